Imports System.Data.Linq
Imports System.IO
Imports Xunit

''' <summary>
''' NorthwindDataContext over the stand-in for SQL Server, in a new SQLite file per test.
''' </summary>
Public Class StandInTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for every test, so each test gets its own empty temporary file,
    ''' which Dispose deletes afterwards.
    ''' </summary>
    Private ReadOnly _file As String = Path.GetTempFileName()

    Public Sub New()
        Using standIn As New SqlServerStandIn(_file)
            standIn.Open()
            Dim schema = standIn.CreateCommand()
            schema.CommandText = File.ReadAllText("northwind.sql")
            schema.ExecuteNonQuery()
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        File.Delete(_file)
    End Sub

    Private Function NewContext() As NorthwindDataContext
        ' Each context gets its own new connection to the same file, so contexts share nothing but
        ' the rows saved there.
        Return New NorthwindDataContext(New SqlServerStandIn(_file))
    End Function

    <Fact>
    Public Sub InsertsReadsUpdatesAndDeletesRows()
        Dim beverages As New Category With {.CategoryName = "Beverages"}
        Dim chai As New Product With {.ProductName = "Chai", .UnitPrice = 18D}
        Dim chang As New Product With {.ProductName = "Chang", .UnitPrice = 19D}
        beverages.Products.Add(chai)
        beverages.Products.Add(chang)
        Using db = NewContext()
            db.Categories.InsertOnSubmit(beverages)
            db.SubmitChanges()
        End Using
        ' The generated keys were read back into the objects through the rewritten identity query;
        ' chang's key being one above chai's expects the products inserted in the order they were
        ' added.
        Assert.NotEqual(0, beverages.CategoryID)
        Assert.Equal(chai.ProductID + 1, chang.ProductID)
        Assert.Equal(beverages.CategoryID, chang.CategoryID)

        Using db = NewContext()
            Dim category = db.Categories.First()
            Assert.Equal({"Chai", "Chang"}, category.Products.Select(Function(p) p.ProductName).OrderBy(Function(n) n))
            ' Both prices are above 10, so descending by name gives Chang then Chai; skipping one
            ' and taking one leaves Chai.
            Dim page = db.Products.Where(Function(p) p.UnitPrice > 10D).OrderByDescending(Function(p) p.ProductName).Skip(1).Take(1)
            Assert.Equal(chai.ProductID, Assert.Single(page).ProductID)

            Dim product = db.Products.Single(Function(p) p.ProductID = chai.ProductID)
            product.UnitPrice = 20.5D
            product.Discontinued = True
            db.SubmitChanges()
            ' The delete is submitted separately, after the update has been saved.
            db.Products.DeleteOnSubmit(db.Products.Single(Function(p) p.ProductID = chang.ProductID))
            db.SubmitChanges()
        End Using

        Using db = NewContext()
            Dim left = Assert.Single(db.Products)
            Assert.Equal(20.5D, left.UnitPrice)
            Assert.True(left.Discontinued)
            Assert.Equal("Beverages", left.Category.CategoryName)
        End Using
    End Sub

    <Fact>
    Public Sub SavingARowThatAnotherContextChangedMeanwhileIsAConflict()
        Using db = NewContext()
            db.Products.InsertOnSubmit(New Product With {.ProductName = "Chai", .UnitPrice = 18D})
            db.SubmitChanges()
        End Using
        Using first = NewContext(), second = NewContext()
            ' Second loads the row before first changes it, so second's update checks the old
            ' price of 18 while the row holds 19; no row matches and SubmitChanges throws
            ' ChangeConflictException.
            Dim mine = second.Products.First()
            first.Products.First().UnitPrice = 19D
            first.SubmitChanges()
            mine.UnitPrice = 20D
            Assert.Throws(Of ChangeConflictException)(Sub() second.SubmitChanges())
        End Using
    End Sub
End Class
