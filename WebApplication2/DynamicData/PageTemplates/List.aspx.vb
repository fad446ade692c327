Imports System.Web.DynamicData

Partial Public Class List
    Inherits System.Web.UI.Page

    Protected table As MetaTable

    Protected Sub Page_Init(ByVal sender As Object, ByVal e As EventArgs)
        DynamicDataManager1.RegisterControl(GridView1, True)
    End Sub

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs)
        table = GridDataSource.GetTable()
        InsertHyperLink.NavigateUrl = table.GetActionPath(PageAction.Insert)
    End Sub

    Protected Sub OnFilterSelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Another filter value gives other rows, so the grid starts again at its first page.
        GridView1.PageIndex = 0
    End Sub
End Class
