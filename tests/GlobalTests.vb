Imports System.Web.DynamicData
Imports System.Web.Routing
Imports Xunit

Public Class GlobalTests

    <Fact>
    Public Sub StartRegistersEveryTableAndTheRoute()
        Dim routes As New RouteCollection
        Global_asax.RegisterRoutes(routes)
        ' The table count is checked right after RegisterRoutes alone, so that call must leave
        ' DefaultModel with its 14 tables registered.
        Assert.Equal(14, Global_asax.DefaultModel.Tables.Count)
        Dim route As DynamicDataRoute = Assert.IsType(Of DynamicDataRoute)(Assert.Single(routes))
        Assert.Equal("{table}/{action}.aspx", route.Url)
        Assert.Same(Global_asax.DefaultModel, route.Model)
    End Sub
End Class
