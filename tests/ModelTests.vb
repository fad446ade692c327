Imports System.Data.Linq
Imports Xunit

Public Class ModelTests

    <Fact>
    Public Sub AssociationsKeepBothSidesAndKeysInStep()
        Dim beverages As New Category With {.CategoryID = 1}
        Dim chai As New Product
        beverages.Products.Add(chai)
        Assert.Same(beverages, chai.Category)
        Assert.Equal(1, chai.CategoryID)
        ' Removing the product from the set is expected to clear both the reference and the key,
        ' which Assert.Null shows to be a nullable integer.
        beverages.Products.Remove(chai)
        Assert.Null(chai.Category)
        Assert.Null(chai.CategoryID)

        Dim eastern As New Region With {.RegionID = 1}
        Dim western As New Region With {.RegionID = 2}
        Dim boston As New Territory With {.Region = eastern}
        Assert.Contains(boston, eastern.Territories)
        ' Reassigning the reference is expected to move the territory out of the old region's set
        ' into the new one and to copy the new region's key, 2.
        boston.Region = western
        Assert.DoesNotContain(boston, eastern.Territories)
        Assert.Contains(boston, western.Territories)
        Assert.Equal(2, boston.RegionID)
    End Sub

    <Fact>
    Public Sub ForeignKeyCannotChangeOnceItsReferenceIsAssigned()
        Dim demo As New CustomerCustomerDemo With {.Customer = New Customer With {.CustomerID = "ALFKI"}}
        ' With the reference holding a customer, writing the key is expected to throw even though
        ' the new value differs from the assigned customer's.
        Assert.Throws(Of ForeignKeyReferenceAlreadyHasValueException)(Sub() demo.CustomerID = "ANATR")
    End Sub
End Class
