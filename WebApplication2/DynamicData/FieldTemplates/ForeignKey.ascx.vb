' Template that shows a foreign-key field as HyperLink1. The link text is the parent row's display
' string, formatted for the field. GetNavigateUrl picks the target: nothing when navigation is
' off, the default foreign-key path when NavigateUrl is empty, and otherwise a path built from
' NavigateUrl.
Imports System.Web.DynamicData
Imports System.Web.UI
Imports System.Web.UI.WebControls

Partial Class ForeignKeyField
    Inherits System.Web.DynamicData.FieldTemplateUserControl

    ''' <summary>
    ''' Links stay active unless AllowNavigation is set to False.
    ''' </summary>
    Private _allowNavigation As Boolean = True

    Public Property NavigateUrl() As String
        Get
            Return _navigateUrl
        End Get
        Set(ByVal value As String)
            _navigateUrl = value
        End Set
    End Property
    Private _navigateUrl As String

    Public Property AllowNavigation() As Boolean
        Get
            Return _allowNavigation
        End Get
        Set(ByVal value As Boolean)
            _allowNavigation = value
        End Set
    End Property

    Public Overrides ReadOnly Property DataControl() As Control
        Get
            Return HyperLink1
        End Get
    End Property

    Protected Function GetDisplayString() As String
        Return FormatFieldValue(ForeignKeyColumn.ParentTable.GetDisplayString(FieldValue))
    End Function

    Protected Function GetNavigateUrl() As String
        If Not AllowNavigation Then
            Return Nothing
        End If
        If String.IsNullOrEmpty(NavigateUrl) Then
            Return ForeignKeyPath
        End If
        Return BuildForeignKeyPath(NavigateUrl)
    End Function
End Class
