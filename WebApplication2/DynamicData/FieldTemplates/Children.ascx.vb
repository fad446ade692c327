' Template that renders HyperLink1 as a link to the child rows of a related table, labelled with
' that table's display name on each load. GetChildrenPath picks the link target: nothing when
' navigation is off, the base class's default path when NavigateUrl is empty, and otherwise a path
' built from NavigateUrl.
Imports System.Web.DynamicData
Imports System.Web.UI
Imports System.Web.UI.WebControls

Partial Class ChildrenField
    Inherits System.Web.DynamicData.FieldTemplateUserControl

    ''' <summary>
    ''' Navigation stays on unless markup or code turns it off.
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

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        HyperLink1.Text = "View " & ChildrenColumn.ChildTable.DisplayName
    End Sub

    Protected Function GetChildrenPath() As String
        If Not AllowNavigation Then
            Return Nothing
        End If
        If String.IsNullOrEmpty(NavigateUrl) Then
            Return ChildrenPath
        End If
        Return BuildChildrenPath(NavigateUrl)
    End Function
End Class
