' Edit template for whole numbers in TextBox1: every load sets the column description as the
' tooltip and prepares five validators from the column. Extraction runs the typed text through
' ConvertEditedValue and stores the result under the column name.
Imports System.Web.UI
Imports System.Web.UI.WebControls

Public Class Integer_EditField
    Inherits System.Web.DynamicData.FieldTemplateUserControl

    Public Overrides ReadOnly Property DataControl() As Control
        Get
            Return TextBox1
        End Get
    End Property

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        TextBox1.ToolTip = Column.Description
        SetUpValidator(RequiredFieldValidator1)
        SetUpValidator(CompareValidator1)
        SetUpValidator(RegularExpressionValidator1)
        SetUpValidator(RangeValidator1)
        SetUpValidator(DynamicValidator1)
    End Sub

    Protected Overrides Sub ExtractValues(ByVal dictionary As System.Collections.Specialized.IOrderedDictionary)
        dictionary(Column.Name) = ConvertEditedValue(TextBox1.Text)
    End Sub
End Class
