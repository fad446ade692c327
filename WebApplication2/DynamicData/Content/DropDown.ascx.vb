' Filter control backed by DropDownList1: the list is filled once, its selection is reported
' through SelectedValue, and its selection change is re-raised with this control as sender.
Imports System.Web.UI.WebControls

Partial Class FilterUserControl
    Inherits System.Web.DynamicData.FilterUserControlBase

    Protected Sub Page_Init(ByVal sender As Object, ByVal e As EventArgs)
        ' Filling and preselecting only on the first request avoids resetting a selection the user
        ' posted back.
        If Not Page.IsPostBack Then
            PopulateListControl(DropDownList1)
            If Not String.IsNullOrEmpty(InitialValue) Then
                DropDownList1.SelectedValue = InitialValue
            End If
        End If
    End Sub

    Public Overrides ReadOnly Property SelectedValue() As String
        Get
            Return DropDownList1.SelectedValue
        End Get
    End Property

    Public Event SelectedIndexChanged As EventHandler

    Protected Sub DropDownList1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent SelectedIndexChanged(Me, e)
    End Sub

End Class
