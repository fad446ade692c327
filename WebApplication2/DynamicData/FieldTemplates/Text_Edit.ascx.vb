' Edit template for text in TextBox1: each load sizes the box from the column's maximum length and
' sets up three validators; extraction converts the typed text and stores it under the column
' name.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Public Class Text_EditField
    Inherits System.Web.DynamicData.FieldTemplateUserControl

    Public Overrides ReadOnly Property DataControl() As Control
        Get
            Return TextBox1
        End Get
    End Property

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        TextBox1.MaxLength = Column.MaxLength
        ' Only short columns narrow the box: a MaxLength of 10 gives 10 columns, while 50 keeps
        ' the default width.
        If Column.MaxLength < 20 Then
            TextBox1.Columns = Column.MaxLength
        End If
        TextBox1.ToolTip = Column.Description
        SetUpValidator(RequiredFieldValidator1)
        SetUpValidator(RegularExpressionValidator1)
        SetUpValidator(DynamicValidator1)
    End Sub

    Protected Overrides Sub ExtractValues(ByVal dictionary As System.Collections.Specialized.IOrderedDictionary)
        dictionary(Column.Name) = ConvertEditedValue(TextBox1.Text)
    End Sub
End Class
