Imports System.Web.DynamicData

Partial Public Class Details
    Inherits System.Web.UI.Page

    Protected table As MetaTable

    Protected Sub Page_Init(ByVal sender As Object, ByVal e As EventArgs)
        ' Registering the view during Init lets Dynamic Data supply its fields before the view
        ' builds them.
        DynamicDataManager1.RegisterControl(DetailsView1)
    End Sub

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs)
        table = DetailsDataSource.GetTable()
        ' Back link to this table's list page.
        ListHyperLink.NavigateUrl = table.ListActionPath
    End Sub
End Class
