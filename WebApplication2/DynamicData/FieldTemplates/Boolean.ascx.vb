' Read-only template that shows a field as CheckBox1, ticked from the bound value after base data
' binding; a null value leaves the box as it was.
Imports System.Web.UI
Imports System.Web.UI.WebControls

Public Class BooleanField
    Inherits System.Web.DynamicData.FieldTemplateUserControl

    Public Overrides ReadOnly Property DataControl() As Control
        Get
            Return CheckBox1
        End Get
    End Property

    Protected Overrides Sub OnDataBinding(ByVal e As EventArgs)
        MyBase.OnDataBinding(e)
        Dim value As Object = FieldValue
        If value IsNot Nothing Then
            CheckBox1.Checked = CBool(value)
        End If
    End Sub

End Class
