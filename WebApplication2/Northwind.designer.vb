Option Strict On
Option Explicit On


<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="Northwind")>  _
Public Class NorthwindDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource
	
  Public Sub New()
    MyBase.New(Global.System.Configuration.ConfigurationManager.ConnectionStrings("NorthwindConnectionString").ConnectionString, mappingSource)
  End Sub
  
  Public Sub New(ByVal connection As String)
    MyBase.New(connection, mappingSource)
  End Sub
  
  Public Sub New(ByVal connection As System.Data.IDbConnection)
    MyBase.New(connection, mappingSource)
  End Sub
  
  Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
    MyBase.New(connection, mappingSource)
  End Sub
  
  Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
    MyBase.New(connection, mappingSource)
  End Sub
  
  Public ReadOnly Property Categories() As System.Data.Linq.Table(Of Category)
    Get
      Return Me.GetTable(Of Category)
    End Get
  End Property
  
  Public ReadOnly Property CustomerCustomerDemos() As System.Data.Linq.Table(Of CustomerCustomerDemo)
    Get
      Return Me.GetTable(Of CustomerCustomerDemo)
    End Get
  End Property
  
  Public ReadOnly Property Territories() As System.Data.Linq.Table(Of Territory)
    Get
      Return Me.GetTable(Of Territory)
    End Get
  End Property
  
  Public ReadOnly Property CustomerDemographics() As System.Data.Linq.Table(Of CustomerDemographic)
    Get
      Return Me.GetTable(Of CustomerDemographic)
    End Get
  End Property
  
  Public ReadOnly Property Customers() As System.Data.Linq.Table(Of Customer)
    Get
      Return Me.GetTable(Of Customer)
    End Get
  End Property
  
  Public ReadOnly Property Employees() As System.Data.Linq.Table(Of Employee)
    Get
      Return Me.GetTable(Of Employee)
    End Get
  End Property
  
  Public ReadOnly Property EmployeeTerritories() As System.Data.Linq.Table(Of EmployeeTerritory)
    Get
      Return Me.GetTable(Of EmployeeTerritory)
    End Get
  End Property
  
  Public ReadOnly Property LargeEmployees() As System.Data.Linq.Table(Of LargeEmployee)
    Get
      Return Me.GetTable(Of LargeEmployee)
    End Get
  End Property
  
  Public ReadOnly Property Order_Details() As System.Data.Linq.Table(Of Order_Detail)
    Get
      Return Me.GetTable(Of Order_Detail)
    End Get
  End Property
  
  Public ReadOnly Property Orders() As System.Data.Linq.Table(Of Order)
    Get
      Return Me.GetTable(Of Order)
    End Get
  End Property
  
  Public ReadOnly Property Products() As System.Data.Linq.Table(Of Product)
    Get
      Return Me.GetTable(Of Product)
    End Get
  End Property
  
  Public ReadOnly Property Regions() As System.Data.Linq.Table(Of Region)
    Get
      Return Me.GetTable(Of Region)
    End Get
  End Property
  
  Public ReadOnly Property Shippers() As System.Data.Linq.Table(Of Shipper)
    Get
      Return Me.GetTable(Of Shipper)
    End Get
  End Property
  
  Public ReadOnly Property Suppliers() As System.Data.Linq.Table(Of Supplier)
    Get
      Return Me.GetTable(Of Supplier)
    End Get
  End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Categories")>  _
Public Class Category
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private _CategoryID As Integer
	
	Private _CategoryName As String
	
	Private _Description As String
	
	Private _Picture As System.Data.Linq.Binary
	
	Private _Products As System.Data.Linq.EntitySet(Of Product)
	
	Public Sub New()
		MyBase.New
		Me._Products = New System.Data.Linq.EntitySet(Of Product)(AddressOf Me.attach_Products, AddressOf Me.detach_Products)
	End Sub
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CategoryID", AutoSync:=System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
  Public Property CategoryID() As Integer
    Get
      Return Me._CategoryID
    End Get
    Set
      If ((Me._CategoryID = value)  _
          = false) Then
        Me.SendPropertyChanging
        Me._CategoryID = value
        Me.SendPropertyChanged("CategoryID")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CategoryName", DbType:="NVarChar(15) NOT NULL", CanBeNull:=false)>  _
  Public Property CategoryName() As String
    Get
      Return Me._CategoryName
    End Get
    Set
      If (String.Equals(Me._CategoryName, value) = false) Then
        Me.SendPropertyChanging
        Me._CategoryName = value
        Me.SendPropertyChanged("CategoryName")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NText", UpdateCheck:=System.Data.Linq.Mapping.UpdateCheck.Never)>  _
  Public Property Description() As String
    Get
      Return Me._Description
    End Get
    Set
      If (String.Equals(Me._Description, value) = false) Then
        Me.SendPropertyChanging
        Me._Description = value
        Me.SendPropertyChanged("Description")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Picture", DbType:="Image", UpdateCheck:=System.Data.Linq.Mapping.UpdateCheck.Never)>  _
  Public Property Picture() As System.Data.Linq.Binary
    Get
      Return Me._Picture
    End Get
    Set
      If (Object.Equals(Me._Picture, value) = false) Then
        Me.SendPropertyChanging
        Me._Picture = value
        Me.SendPropertyChanged("Picture")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Category_Product", Storage:="_Products", ThisKey:="CategoryID", OtherKey:="CategoryID")>  _
  Public Property Products() As System.Data.Linq.EntitySet(Of Product)
    Get
      Return Me._Products
    End Get
    Set
      Me._Products.Assign(value)
    End Set
  End Property
  
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_Products(ByVal entity As Product)
		Me.SendPropertyChanging
		entity.Category = Me
	End Sub
	
	Private Sub detach_Products(ByVal entity As Product)
		Me.SendPropertyChanging
		entity.Category = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.CustomerCustomerDemo")>  _
Public Class CustomerCustomerDemo
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private _CustomerID As String
	
	Private _CustomerTypeID As String
	
	Private _CustomerDemographic As System.Data.Linq.EntityRef(Of CustomerDemographic)
	
	Private _Customer As System.Data.Linq.EntityRef(Of Customer)
	
	Public Sub New()
		MyBase.New
		Me._CustomerDemographic = CType(Nothing,System.Data.Linq.EntityRef(Of CustomerDemographic))
		Me._Customer = CType(Nothing,System.Data.Linq.EntityRef(Of Customer))
	End Sub
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CustomerID", DbType:="NChar(5) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
  Public Property CustomerID() As String
    Get
      Return Me._CustomerID
    End Get
    Set
      If (String.Equals(Me._CustomerID, value) = false) Then
        If Me._Customer.HasLoadedOrAssignedValue Then
          Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
        End If
        Me.SendPropertyChanging
        Me._CustomerID = value
        Me.SendPropertyChanged("CustomerID")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CustomerTypeID", DbType:="NChar(10) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
  Public Property CustomerTypeID() As String
    Get
      Return Me._CustomerTypeID
    End Get
    Set
      If (String.Equals(Me._CustomerTypeID, value) = false) Then
        If Me._CustomerDemographic.HasLoadedOrAssignedValue Then
          Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
        End If
        Me.SendPropertyChanging
        Me._CustomerTypeID = value
        Me.SendPropertyChanged("CustomerTypeID")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="CustomerDemographic_CustomerCustomerDemo", Storage:="_CustomerDemographic", ThisKey:="CustomerTypeID", OtherKey:="CustomerTypeID", IsForeignKey:=true, DeleteOnNull:=true, DeleteRule:="CASCADE")>  _
  Public Property CustomerDemographic() As CustomerDemographic
    Get
      Return Me._CustomerDemographic.Entity
    End Get
    Set
      Dim previousValue As CustomerDemographic = Me._CustomerDemographic.Entity
      If ((Object.Equals(previousValue, value) = false)  _
          OrElse (Me._CustomerDemographic.HasLoadedOrAssignedValue = false)) Then
        Me.SendPropertyChanging
        If (Not (previousValue) Is Nothing) Then
          Me._CustomerDemographic.Entity = Nothing
          previousValue.CustomerCustomerDemos.Remove(Me)
        End If
        Me._CustomerDemographic.Entity = value
        If (Not (value) Is Nothing) Then
          value.CustomerCustomerDemos.Add(Me)
          Me._CustomerTypeID = value.CustomerTypeID
        Else
          Me._CustomerTypeID = Nothing
        End If
        Me.SendPropertyChanged("CustomerDemographic")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Customer_CustomerCustomerDemo", Storage:="_Customer", ThisKey:="CustomerID", OtherKey:="CustomerID", IsForeignKey:=true, DeleteOnNull:=true, DeleteRule:="CASCADE")>  _
  Public Property Customer() As Customer
    Get
      Return Me._Customer.Entity
    End Get
    Set
      Dim previousValue As Customer = Me._Customer.Entity
      If ((Object.Equals(previousValue, value) = false)  _
          OrElse (Me._Customer.HasLoadedOrAssignedValue = false)) Then
        Me.SendPropertyChanging
        If (Not (previousValue) Is Nothing) Then
          Me._Customer.Entity = Nothing
          previousValue.CustomerCustomerDemos.Remove(Me)
        End If
        Me._Customer.Entity = value
        If (Not (value) Is Nothing) Then
          value.CustomerCustomerDemos.Add(Me)
          Me._CustomerID = value.CustomerID
        Else
          Me._CustomerID = Nothing
        End If
        Me.SendPropertyChanged("Customer")
      End If
    End Set
  End Property
  
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Territories")>  _
Public Class Territory
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private _TerritoryID As String
	
	Private _TerritoryDescription As String
	
	Private _RegionID As Integer
	
	Private _EmployeeTerritories As System.Data.Linq.EntitySet(Of EmployeeTerritory)
	
	Private _Region As System.Data.Linq.EntityRef(Of Region)
	
	Public Sub New()
		MyBase.New
		Me._EmployeeTerritories = New System.Data.Linq.EntitySet(Of EmployeeTerritory)(AddressOf Me.attach_EmployeeTerritories, AddressOf Me.detach_EmployeeTerritories)
		Me._Region = CType(Nothing,System.Data.Linq.EntityRef(Of Region))
	End Sub
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TerritoryID", DbType:="NVarChar(20) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
  Public Property TerritoryID() As String
    Get
      Return Me._TerritoryID
    End Get
    Set
      If (String.Equals(Me._TerritoryID, value) = false) Then
        Me.SendPropertyChanging
        Me._TerritoryID = value
        Me.SendPropertyChanged("TerritoryID")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TerritoryDescription", DbType:="NVarChar(50) NOT NULL", CanBeNull:=false)>  _
  Public Property TerritoryDescription() As String
    Get
      Return Me._TerritoryDescription
    End Get
    Set
      If (String.Equals(Me._TerritoryDescription, value) = false) Then
        Me.SendPropertyChanging
        Me._TerritoryDescription = value
        Me.SendPropertyChanged("TerritoryDescription")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RegionID", DbType:="Int NOT NULL")>  _
  Public Property RegionID() As Integer
    Get
      Return Me._RegionID
    End Get
    Set
      If ((Me._RegionID = value)  _
          = false) Then
        If Me._Region.HasLoadedOrAssignedValue Then
          Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
        End If
        Me.SendPropertyChanging
        Me._RegionID = value
        Me.SendPropertyChanged("RegionID")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Territory_EmployeeTerritory", Storage:="_EmployeeTerritories", ThisKey:="TerritoryID", OtherKey:="TerritoryID")>  _
  Public Property EmployeeTerritories() As System.Data.Linq.EntitySet(Of EmployeeTerritory)
    Get
      Return Me._EmployeeTerritories
    End Get
    Set
      Me._EmployeeTerritories.Assign(value)
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Region_Territory", Storage:="_Region", ThisKey:="RegionID", OtherKey:="RegionID", IsForeignKey:=true, DeleteOnNull:=true, DeleteRule:="CASCADE")>  _
  Public Property Region() As Region
    Get
      Return Me._Region.Entity
    End Get
    Set
      Dim previousValue As Region = Me._Region.Entity
      If ((Object.Equals(previousValue, value) = false)  _
          OrElse (Me._Region.HasLoadedOrAssignedValue = false)) Then
        Me.SendPropertyChanging
        If (Not (previousValue) Is Nothing) Then
          Me._Region.Entity = Nothing
          previousValue.Territories.Remove(Me)
        End If
        Me._Region.Entity = value
        If (Not (value) Is Nothing) Then
          value.Territories.Add(Me)
          Me._RegionID = value.RegionID
        Else
          Me._RegionID = CType(Nothing,Integer)
        End If
        Me.SendPropertyChanged("Region")
      End If
    End Set
  End Property
  
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_EmployeeTerritories(ByVal entity As EmployeeTerritory)
		Me.SendPropertyChanging
		entity.Territory = Me
	End Sub
	
	Private Sub detach_EmployeeTerritories(ByVal entity As EmployeeTerritory)
		Me.SendPropertyChanging
		entity.Territory = Nothing
	End Sub
End Class
