' Edit template for dates: Page_Load puts the column's description and three validators on
' TextBox1, and ExtractValues turns the typed text back into a column value under the column name.
Imports System.Web.UI
Imports System.Web.UI.WebControls

Public Class DateTime_EditField
    Inherits System.Web.DynamicData.FieldTemplateUserControl

    Public Overrides ReadOnly Property DataControl() As Control
        Get
            Return TextBox1
        End Get
    End Property

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        TextBox1.ToolTip = Column.Description
        SetUpValidator(RequiredFieldValidator1)
        SetUpValidator(RegularExpressionValidator1)
        SetUpValidator(DynamicValidator1)
    End Sub

    Protected Overrides Sub ExtractValues(ByVal dictionary As System.Collections.Specialized.IOrderedDictionary)
        dictionary(Column.Name) = ConvertEditedValue(TextBox1.Text)
    End Sub
End Class
