Partial Public Class _Default
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Lists the shared model's visible tables; each becomes one menu entry after DataBind.
        Menu1.DataSource = Global_asax.DefaultModel.VisibleTables
        Menu1.DataBind()
    End Sub
End Class
