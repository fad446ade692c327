' Edit template that ticks CheckBox1 from the bound value during data binding and writes the box's
' state back under the column name when values are extracted.
Imports System.Web.UI
Imports System.Web.UI.WebControls

Public Class Boolean_EditField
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

    ''' <summary>
    ''' The stored value is always a Boolean, so a field that was null is saved as True or False.
    ''' </summary>
    Protected Overrides Sub ExtractValues(ByVal dictionary As System.Collections.Specialized.IOrderedDictionary)
        dictionary(Column.Name) = CheckBox1.Checked
    End Sub
End Class
