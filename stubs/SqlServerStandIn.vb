' Stand-in for SQL Server, which can't run here. NorthwindDataContext, handed this DbConnection,
' reads and saves Northwind's rows in a SQLite file through Mono.Data.Sqlite. The file is also
' attached as dbo, so that LINQ to SQL's [dbo].[Table] names resolve, and every command goes to
' SQLite as it is, but for the T-SQL that SQLite lacks and this model meets: SCOPE_IDENTITY() after
' an insert, and TOP (n).
Imports System.Data
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Public Class SqlServerStandIn
    Inherits DbConnection

    Private ReadOnly _file As String
    Friend ReadOnly Inner As SqliteConnection

    Public Sub New(ByVal databaseFile As String)
        _file = databaseFile
        Inner = New SqliteConnection("Data Source=" & databaseFile)
    End Sub

    Public Overrides Sub Open()
        Inner.Open()
        Using attach As New SqliteCommand("ATTACH DATABASE @file AS dbo", Inner)
            attach.Parameters.AddWithValue("@file", _file)
            attach.ExecuteNonQuery()
        End Using
    End Sub

    Public Overrides Sub Close()
        Inner.Close()
    End Sub

    Public Overrides Property ConnectionString() As String
        Get
            Return Inner.ConnectionString
        End Get
        Set(ByVal value As String)
            Inner.ConnectionString = value
        End Set
    End Property

    Public Overrides ReadOnly Property Database() As String
        Get
            Return Inner.Database
        End Get
    End Property

    Public Overrides ReadOnly Property DataSource() As String
        Get
            Return Inner.DataSource
        End Get
    End Property

    Public Overrides ReadOnly Property ServerVersion() As String
        Get
            Return Inner.ServerVersion
        End Get
    End Property

    Public Overrides ReadOnly Property State() As ConnectionState
        Get
            Return Inner.State
        End Get
    End Property

    Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
        Inner.ChangeDatabase(databaseName)
    End Sub

    Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
        Return New StandInTransaction(Me, Inner.BeginTransaction(isolationLevel))
    End Function

    Protected Overrides Function CreateDbCommand() As DbCommand
        Return New StandInCommand(Me)
    End Function
End Class

''' <summary>
''' SQLite's transaction, seen by LINQ to SQL as one of the stand-in's connection.
''' </summary>
Friend Class StandInTransaction
    Inherits DbTransaction

    Private ReadOnly _connection As SqlServerStandIn
    Friend ReadOnly Inner As SqliteTransaction

    Public Sub New(ByVal connection As SqlServerStandIn, ByVal inner As SqliteTransaction)
        _connection = connection
        Me.Inner = inner
    End Sub

    Protected Overrides ReadOnly Property DbConnection() As DbConnection
        Get
            Return _connection
        End Get
    End Property

    Public Overrides ReadOnly Property IsolationLevel() As IsolationLevel
        Get
            Return Inner.IsolationLevel
        End Get
    End Property

    Public Overrides Sub Commit()
        Inner.Commit()
    End Sub

    Public Overrides Sub Rollback()
        Inner.Rollback()
    End Sub
End Class

Friend Class StandInCommand
    Inherits DbCommand

    Private ReadOnly _inner As SqliteCommand
    Private _connection As SqlServerStandIn
    Private _transaction As StandInTransaction

    Public Sub New(ByVal connection As SqlServerStandIn)
        _connection = connection
        _inner = connection.Inner.CreateCommand()
    End Sub

    ''' <summary>
    ''' The T-SQL that LINQ to SQL sends, in SQLite's words: last_insert_rowid() for the identity
    ''' that SCOPE_IDENTITY() reads, and the outer query's TOP (n) as a LIMIT at its end.
    ''' </summary>
    Public Overrides Property CommandText() As String
        Get
            Return _inner.CommandText
        End Get
        Set(ByVal value As String)
            ' T-SQL runs a batch of statements with no separator between them, but SQLite needs a
            ' semicolon between statements, so the whitespace before the identity query is
            ' swallowed and replaced by "; " to make it a second statement.
            value = Regex.Replace(value, "\s*SELECT CONVERT\(Int,SCOPE_IDENTITY\(\)\) AS \[value\]", "; SELECT last_insert_rowid() AS [value]")
            ' Only a TOP (n) that opens the whole text is rewritten: SELECT TOP (1)
            ' [t0].[ProductID] FROM [dbo].[Products] AS [t0] becomes SELECT [t0].[ProductID] FROM
            ' [dbo].[Products] AS [t0] LIMIT 1, while a TOP inside a subquery reaches SQLite
            ' unchanged, where SQL Server would take it.
            Dim top As Match = Regex.Match(value, "^SELECT TOP \(([^)]+)\) ")
            If top.Success Then
                value = "SELECT " & value.Substring(top.Length) & " LIMIT " & top.Groups(1).Value
            End If
            _inner.CommandText = value
        End Set
    End Property

    Public Overrides Property CommandTimeout() As Integer
        Get
            Return _inner.CommandTimeout
        End Get
        Set(ByVal value As Integer)
            _inner.CommandTimeout = value
        End Set
    End Property

    Public Overrides Property CommandType() As CommandType
        Get
            Return _inner.CommandType
        End Get
        Set(ByVal value As CommandType)
            _inner.CommandType = value
        End Set
    End Property

    Public Overrides Property DesignTimeVisible() As Boolean

    Public Overrides Property UpdatedRowSource() As UpdateRowSource

    Protected Overrides Property DbConnection() As DbConnection
        Get
            Return _connection
        End Get
        Set(ByVal value As DbConnection)
            _connection = CType(value, SqlServerStandIn)
            _inner.Connection = _connection.Inner
        End Set
    End Property

    Protected Overrides ReadOnly Property DbParameterCollection() As DbParameterCollection
        Get
            Return _inner.Parameters
        End Get
    End Property

    Protected Overrides Property DbTransaction() As DbTransaction
        Get
            Return _transaction
        End Get
        Set(ByVal value As DbTransaction)
            _transaction = CType(value, StandInTransaction)
            _inner.Transaction = If(_transaction Is Nothing, Nothing, _transaction.Inner)
        End Set
    End Property

    Public Overrides Sub Cancel()
        _inner.Cancel()
    End Sub

    Public Overrides Sub Prepare()
        _inner.Prepare()
    End Sub

    Protected Overrides Function CreateDbParameter() As DbParameter
        Return _inner.CreateParameter()
    End Function

    Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
        Return _inner.ExecuteReader(behavior)
    End Function

    Public Overrides Function ExecuteNonQuery() As Integer
        Return _inner.ExecuteNonQuery()
    End Function

    Public Overrides Function ExecuteScalar() As Object
        Return _inner.ExecuteScalar()
    End Function
End Class
