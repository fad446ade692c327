' Display template that renders the bound date through Literal1, which serves as its data control.
Imports System.Web.UI
Imports System.Web.UI.WebControls

Partial Public Class DateTimeField
    Inherits System.Web.DynamicData.FieldTemplateUserControl

    Public Overrides ReadOnly Property DataControl() As Control
        Get
            Return Literal1
        End Get
    End Property
End Class
