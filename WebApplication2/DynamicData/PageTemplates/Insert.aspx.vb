Imports System.Web.DynamicData
Imports System.Web.UI.WebControls

Partial Public Class Insert
    Inherits System.Web.UI.Page

    Protected table As MetaTable

    Protected Sub Page_Init(ByVal sender As Object, ByVal e As EventArgs)
        ' Done in Init so Dynamic Data can supply the view's fields before it builds them.
        DynamicDataManager1.RegisterControl(DetailsView1)
    End Sub

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' Kept for the handlers below; both redirect using the table's list path.
        table = DetailsDataSource.GetTable()
    End Sub

    Protected Sub DetailsView1_ItemCommand(ByVal sender As Object, ByVal e As DetailsViewCommandEventArgs)
        ' Cancelling the new row discards it and returns to the list.
        If e.CommandName = DataControlCommands.CancelCommandName Then
            Response.Redirect(table.ListActionPath)
        End If
    End Sub

    Protected Sub DetailsView1_ItemInserted(ByVal sender As Object, ByVal e As DetailsViewInsertedEventArgs)
        ' A failed save stays on this page, where the validators show why.
        If e.Exception Is Nothing OrElse e.ExceptionHandled Then
            ' A successful insert, or one whose exception a handler marked handled, returns to the
            ' list.
            Response.Redirect(table.ListActionPath)
        End If
    End Sub
End Class
