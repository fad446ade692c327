Imports System.Web.DynamicData
Imports System.Web.Routing

Public Class Global_asax
    Inherits System.Web.HttpApplication

    ''' <summary>
    ''' One model for the whole application; the menu on the default page and the route below both
    ''' read it through DefaultModel.
    ''' </summary>
    Private Shared s_defaultModel As New MetaModel

    Public Shared ReadOnly Property DefaultModel() As MetaModel
        Get
            Return s_defaultModel
        End Get
    End Property

    ''' <summary>
    ''' Puts every table of NorthwindDataContext into the model and routes {table}/{action}.aspx to
    ''' the page templates.
    ''' </summary>
    Public Shared Sub RegisterRoutes(ByVal routes As RouteCollection)
        ' Registration must come before the route is used, since the route resolves {table}
        ' against this model's tables.
        DefaultModel.RegisterContext(GetType(NorthwindDataContext), New ContextConfiguration() With {.ScaffoldAllTables = True})
        ' The constraint limits {action} to the four page templates, so a URL like
        ' Products/Delete.aspx matches no route.
        routes.Add(New DynamicDataRoute("{table}/{action}.aspx") With { _
            .Constraints = New RouteValueDictionary(New With {.Action = "List|Details|Edit|Insert"}), _
            .Model = DefaultModel})
    End Sub

    Protected Sub Application_Start(ByVal sender As Object, ByVal e As EventArgs)
        RegisterRoutes(RouteTable.Routes)
    End Sub
End Class
