Option Strict On
Option Explicit On

''' <summary>
''' Maps one row of dbo.Products. Each setter raises PropertyChanging before and PropertyChanged
''' after a real change, which is how a LINQ to SQL DataContext learns that the row needs an update.
''' The Category association keeps CategoryID and the category's Products collection in step.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Products")>  _
Public Class Product
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private _ProductID As Integer
	
	Private _ProductName As String
	
	''' <summary>
	''' Nullable because the column allows NULL, so a product may belong to no category.
	''' </summary>
	Private _CategoryID As System.Nullable(Of Integer)
	
	Private _UnitPrice As System.Nullable(Of Decimal)
	
	''' <summary>
	''' Discontinued is a required Bit column mapped to Boolean, so a new product starts as False.
	''' </summary>
	Private _Discontinued As Boolean
	
	''' <summary>
	''' Holds the associated category. While it has a loaded or assigned value, CategoryID cannot be
	''' set directly.
	''' </summary>
	Private _Category As System.Data.Linq.EntityRef(Of Category)
	
	Public Sub New()
		MyBase.New
		' EntityRef is a structure, so this is its empty default with nothing loaded or assigned.
		' That leaves CategoryID free to be set until a category is loaded or assigned.
		Me._Category = CType(Nothing,System.Data.Linq.EntityRef(Of Category))
	End Sub
  
  ''' <summary>
  ''' The database fills this on insert and it is read back afterwards (AutoSync.OnInsert). A value
  ''' set before SubmitChanges is therefore not the key the row ends up with.
  ''' </summary>
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProductID", AutoSync:=System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
  Public Property ProductID() As Integer
    Get
      Return Me._ProductID
    End Get
    Set
      ' Only a real change raises events; assigning the current value again leaves the entity
      ' unmarked.
      If ((Me._ProductID = value)  _
          = false) Then
        Me.SendPropertyChanging
        Me._ProductID = value
        Me.SendPropertyChanged("ProductID")
      End If
    End Set
  End Property
  
  ''' <summary>
  ''' Required column: NVarChar(40) NOT NULL and CanBeNull false. The setter itself still accepts
  ''' Nothing and strings of any length.
  ''' </summary>
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProductName", DbType:="NVarChar(40) NOT NULL", CanBeNull:=false)>  _
  Public Property ProductName() As String
    Get
      Return Me._ProductName
    End Get
    Set
      ' Shared String.Equals handles Nothing on either side and compares ordinally. So 'Tea' to
      ' 'tea' counts as a change, while Nothing to Nothing does not.
      If (String.Equals(Me._ProductName, value) = false) Then
        Me.SendPropertyChanging
        Me._ProductName = value
        Me.SendPropertyChanged("ProductName")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CategoryID", DbType:="Int")>  _
  Public Property CategoryID() As System.Nullable(Of Integer)
    Get
      Return Me._CategoryID
    End Get
    Set
      ' Nullable Equals treats Nothing as equal to Nothing and unequal to any number, so changing
      ' Nothing to 0 is a change.
      If (Me._CategoryID.Equals(value) = false) Then
        ' Once a category is loaded or assigned, the key must change through Category instead. For
        ' example, after Category is set to category 1, assigning CategoryID = 2 throws here.
        If Me._Category.HasLoadedOrAssignedValue Then
          Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
        End If
        Me.SendPropertyChanging
        Me._CategoryID = value
        Me.SendPropertyChanged("CategoryID")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UnitPrice", DbType:="Money")>  _
  Public Property UnitPrice() As System.Nullable(Of Decimal)
    Get
      Return Me._UnitPrice
    End Get
    Set
      If (Me._UnitPrice.Equals(value) = false) Then
        Me.SendPropertyChanging
        Me._UnitPrice = value
        Me.SendPropertyChanged("UnitPrice")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Discontinued", DbType:="Bit NOT NULL")>  _
  Public Property Discontinued() As Boolean
    Get
      Return Me._Discontinued
    End Get
    Set
      If ((Me._Discontinued = value)  _
          = false) Then
        Me.SendPropertyChanging
        Me._Discontinued = value
        Me.SendPropertyChanged("Discontinued")
      End If
    End Set
  End Property
  
  ''' <summary>
  ''' Foreign-key side of the association: ThisKey CategoryID on this product matches OtherKey
  ''' CategoryID on Category.
  ''' </summary>
  <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Category_Product", Storage:="_Category", ThisKey:="CategoryID", OtherKey:="CategoryID", IsForeignKey:=true)>  _
  Public Property Category() As Category
    Get
      Return Me._Category.Entity
    End Get
    Set
      ' Reading Entity here can trigger a deferred load. The old category is needed so this
      ' product can be detached from it.
      Dim previousValue As Category = Me._Category.Entity
      ' The HasLoadedOrAssignedValue test lets a first assignment of Nothing through on a fresh
      ' reference, so that reference then counts as assigned.
      If ((Object.Equals(previousValue, value) = false)  _
          OrElse (Me._Category.HasLoadedOrAssignedValue = false)) Then
        Me.SendPropertyChanging
        If (Not (previousValue) Is Nothing) Then
          ' Entity is cleared before Remove. If the removal calls back into this setter with
          ' Nothing, the comparison above then finds no change and stops.
          Me._Category.Entity = Nothing
          previousValue.Products.Remove(Me)
        End If
        ' Entity is set before Add for the same reason: a call back into this setter with value
        ' finds it already assigned and returns.
        Me._Category.Entity = value
        If (Not (value) Is Nothing) Then
          ' Moving a product from category 1 to category 2 ends with Entity = category 2, the
          ' product added to its Products and _CategoryID = 2.
          value.Products.Add(Me)
          ' The backing field is written directly, bypassing the CategoryID setter, which would
          ' throw now that a category is assigned.
          Me._CategoryID = value.CategoryID
        Else
          ' Clearing the category also clears the foreign key to NULL.
          Me._CategoryID = CType(Nothing, Nullable(Of Integer))
        End If
        Me.SendPropertyChanged("Category")
      End If
    End Set
  End Property
  
	''' <summary>
	''' A DataContext or data-bound control can subscribe to these events; the properties raise them
	''' through the two Send methods below.
	''' </summary>
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name serves every PropertyChanging event of this
	''' class. No allocation happens per change, and listeners are not told which property is
	''' changing.
	''' </summary>
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the hidden delegate field behind the event. It is Nothing when
		' no one subscribes, and then nothing is raised.
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			' A new args object per call carries the property name, which must match the
			' property's name for data-binding listeners.
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

''' <summary>
''' Maps dbo.Region and owns its side of the Region_Territory association as a collection of
''' Territory rows.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Region")>  _
Public Class Region
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private _RegionID As Integer
	
	Private _RegionDescription As String
	
	''' <summary>
	''' Built in the constructor with attach and detach callbacks that EntitySet calls as
	''' territories are added or removed.
	''' </summary>
	Private _Territories As System.Data.Linq.EntitySet(Of Territory)
	
	Public Sub New()
		MyBase.New
		' EntitySet is a class, so it must be constructed here; the callbacks tie each member back
		' to this region.
		Me._Territories = New System.Data.Linq.EntitySet(Of Territory)(AddressOf Me.attach_Territories, AddressOf Me.detach_Territories)
	End Sub
  
  ''' <summary>
  ''' The key is not database generated, so the caller must supply RegionID before inserting; a
  ''' default 0 would be sent as is.
  ''' </summary>
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RegionID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
  Public Property RegionID() As Integer
    Get
      Return Me._RegionID
    End Get
    Set
      If ((Me._RegionID = value)  _
          = false) Then
        Me.SendPropertyChanging
        Me._RegionID = value
        Me.SendPropertyChanged("RegionID")
      End If
    End Set
  End Property
  
  ''' <summary>
  ''' NChar(50) is fixed length. Descriptions come back from the database padded with spaces to 50
  ''' characters and compare unequal to the unpadded text.
  ''' </summary>
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RegionDescription", DbType:="NChar(50) NOT NULL", CanBeNull:=false)>  _
  Public Property RegionDescription() As String
    Get
      Return Me._RegionDescription
    End Get
    Set
      If (String.Equals(Me._RegionDescription, value) = false) Then
        Me.SendPropertyChanging
        Me._RegionDescription = value
        Me.SendPropertyChanged("RegionDescription")
      End If
    End Set
  End Property
  
  ''' <summary>
  ''' Parent side of the association: Territory rows whose RegionID equals this RegionID.
  ''' IsForeignKey is absent because the key lives on Territory.
  ''' </summary>
  <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Region_Territory", Storage:="_Territories", ThisKey:="RegionID", OtherKey:="RegionID")>  _
  Public Property Territories() As System.Data.Linq.EntitySet(Of Territory)
    Get
      Return Me._Territories
    End Get
    Set
      ' Assign replaces the current members with those of value rather than swapping the
      ' collection. The callbacks below therefore run for each removed and added territory.
      Me._Territories.Assign(value)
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
	
	Private Sub attach_Territories(ByVal entity As Territory)
		' Raises changing on the region before the child is re-pointed. It then sets the
		' territory's Region to this one so both ends of the association agree.
		Me.SendPropertyChanging
		entity.Region = Me
	End Sub
	
	Private Sub detach_Territories(ByVal entity As Territory)
		Me.SendPropertyChanging
		' Detaching clears the territory's Region reference to Nothing.
		entity.Region = Nothing
	End Sub
End Class

''' <summary>
''' Maps dbo.EmployeeTerritories, a link row keyed by EmployeeID and TerritoryID together. It holds
''' the foreign-key side of the Territory_EmployeeTerritory association.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.EmployeeTerritories")>  _
Public Class EmployeeTerritory
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' EmployeeID is part of the key but has no association property in this class.
	''' </summary>
	Private _EmployeeID As Integer
	
	Private _TerritoryID As String
	
	''' <summary>
	''' Like Product's category reference, this starts empty, so TerritoryID can be set until a
	''' territory is loaded or assigned.
	''' </summary>
	Private _Territory As System.Data.Linq.EntityRef(Of Territory)
	
	Public Sub New()
		MyBase.New
		Me._Territory = CType(Nothing,System.Data.Linq.EntityRef(Of Territory))
	End Sub
  
  ''' <summary>
  ''' First half of the composite key. Neither half is generated, so the caller sets both, and the
  ''' pair must be unique as a primary key.
  ''' </summary>
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EmployeeID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
  Public Property EmployeeID() As Integer
    Get
      Return Me._EmployeeID
    End Get
    Set
      If ((Me._EmployeeID = value)  _
          = false) Then
        Me.SendPropertyChanging
        Me._EmployeeID = value
        Me.SendPropertyChanged("EmployeeID")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TerritoryID", DbType:="NVarChar(20) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
  Public Property TerritoryID() As String
    Get
      Return Me._TerritoryID
    End Get
    Set
      If (String.Equals(Me._TerritoryID, value) = false) Then
        ' With a territory loaded or assigned, changing the key text directly throws. Set
        ' Territory instead, which copies its TerritoryID.
        If Me._Territory.HasLoadedOrAssignedValue Then
          Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
        End If
        Me.SendPropertyChanging
        Me._TerritoryID = value
        Me.SendPropertyChanged("TerritoryID")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Territory_EmployeeTerritory", Storage:="_Territory", ThisKey:="TerritoryID", OtherKey:="TerritoryID", IsForeignKey:=true)>  _
  Public Property Territory() As Territory
    Get
      Return Me._Territory.Entity
    End Get
    Set
      Dim previousValue As Territory = Me._Territory.Entity
      If ((Object.Equals(previousValue, value) = false)  _
          OrElse (Me._Territory.HasLoadedOrAssignedValue = false)) Then
        Me.SendPropertyChanging
        If (Not (previousValue) Is Nothing) Then
          Me._Territory.Entity = Nothing
          ' The old territory's EmployeeTerritories loses this row before the new one gains it, so
          ' this setter leaves the row only in the new territory's collection.
          previousValue.EmployeeTerritories.Remove(Me)
        End If
        Me._Territory.Entity = value
        If (Not (value) Is Nothing) Then
          value.EmployeeTerritories.Add(Me)
          ' The row's TerritoryID is copied from the new territory, so setting Territory is the
          ' way to change the key once a territory is attached.
          Me._TerritoryID = value.TerritoryID
        Else
          ' A string key has no nullable wrapper, so clearing the territory sets TerritoryID to
          ' Nothing directly.
          Me._TerritoryID = Nothing
        End If
        Me.SendPropertyChanged("Territory")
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

''' <summary>
''' Maps dbo.Customers and owns a collection of CustomerCustomerDemo link rows joined on CustomerID.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Customers")>  _
Public Class Customer
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private _CustomerID As String
	
	Private _CompanyName As String
	
	''' <summary>
	''' Collection of link rows, constructed in New with callbacks that set each row's Customer.
	''' </summary>
	Private _CustomerCustomerDemos As System.Data.Linq.EntitySet(Of CustomerCustomerDemo)
	
	Public Sub New()
		MyBase.New
		Me._CustomerCustomerDemos = New System.Data.Linq.EntitySet(Of CustomerCustomerDemo)(AddressOf Me.attach_CustomerCustomerDemos, AddressOf Me.detach_CustomerCustomerDemos)
	End Sub
  
  ''' <summary>
  ''' NChar(5) primary key supplied by the caller. The database pads a shorter ID with spaces, and
  ''' string comparison here is case-sensitive.
  ''' </summary>
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CustomerID", DbType:="NChar(5) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
  Public Property CustomerID() As String
    Get
      Return Me._CustomerID
    End Get
    Set
      If (String.Equals(Me._CustomerID, value) = false) Then
        Me.SendPropertyChanging
        Me._CustomerID = value
        Me.SendPropertyChanged("CustomerID")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CompanyName", DbType:="NVarChar(40) NOT NULL", CanBeNull:=false)>  _
  Public Property CompanyName() As String
    Get
      Return Me._CompanyName
    End Get
    Set
      If (String.Equals(Me._CompanyName, value) = false) Then
        Me.SendPropertyChanging
        Me._CompanyName = value
        Me.SendPropertyChanged("CompanyName")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Customer_CustomerCustomerDemo", Storage:="_CustomerCustomerDemos", ThisKey:="CustomerID", OtherKey:="CustomerID")>  _
  Public Property CustomerCustomerDemos() As System.Data.Linq.EntitySet(Of CustomerCustomerDemo)
    Get
      Return Me._CustomerCustomerDemos
    End Get
    Set
      Me._CustomerCustomerDemos.Assign(value)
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
	
	''' <summary>
	''' Adding a link row to CustomerCustomerDemos points its Customer at this customer; removing it
	''' sets that to Nothing below.
	''' </summary>
	Private Sub attach_CustomerCustomerDemos(ByVal entity As CustomerCustomerDemo)
		Me.SendPropertyChanging
		entity.Customer = Me
	End Sub
	
	Private Sub detach_CustomerCustomerDemos(ByVal entity As CustomerCustomerDemo)
		Me.SendPropertyChanging
		entity.Customer = Nothing
	End Sub
End Class

''' <summary>
''' Maps dbo.CustomerDemographics. Like Customer, it is one parent of CustomerCustomerDemo link
''' rows, here joined on CustomerTypeID.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.CustomerDemographics")>  _
Public Class CustomerDemographic
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private _CustomerTypeID As String
	
	Private _CustomerDesc As String
	
	Private _CustomerCustomerDemos As System.Data.Linq.EntitySet(Of CustomerCustomerDemo)
	
	Public Sub New()
		MyBase.New
		Me._CustomerCustomerDemos = New System.Data.Linq.EntitySet(Of CustomerCustomerDemo)(AddressOf Me.attach_CustomerCustomerDemos, AddressOf Me.detach_CustomerCustomerDemos)
	End Sub
  
  ''' <summary>
  ''' Fixed-length NChar(10) key supplied by the caller, not by the database.
  ''' </summary>
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CustomerTypeID", DbType:="NChar(10) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
  Public Property CustomerTypeID() As String
    Get
      Return Me._CustomerTypeID
    End Get
    Set
      If (String.Equals(Me._CustomerTypeID, value) = false) Then
        Me.SendPropertyChanging
        Me._CustomerTypeID = value
        Me.SendPropertyChanged("CustomerTypeID")
      End If
    End Set
  End Property
  
  ''' <summary>
  ''' UpdateCheck.Never leaves this NText column out of the WHERE clause LINQ to SQL builds for
  ''' updates and deletes. Its original value therefore takes no part in the concurrency check.
  ''' </summary>
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CustomerDesc", DbType:="NText", UpdateCheck:=System.Data.Linq.Mapping.UpdateCheck.Never)>  _
  Public Property CustomerDesc() As String
    Get
      Return Me._CustomerDesc
    End Get
    Set
      ' String.Equals treats Nothing and an empty string as different, so changing NULL to empty
      ' counts as a change.
      If (String.Equals(Me._CustomerDesc, value) = false) Then
        Me.SendPropertyChanging
        Me._CustomerDesc = value
        Me.SendPropertyChanged("CustomerDesc")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="CustomerDemographic_CustomerCustomerDemo", Storage:="_CustomerCustomerDemos", ThisKey:="CustomerTypeID", OtherKey:="CustomerTypeID")>  _
  Public Property CustomerCustomerDemos() As System.Data.Linq.EntitySet(Of CustomerCustomerDemo)
    Get
      Return Me._CustomerCustomerDemos
    End Get
    Set
      Me._CustomerCustomerDemos.Assign(value)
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
	
	Private Sub attach_CustomerCustomerDemos(ByVal entity As CustomerCustomerDemo)
		Me.SendPropertyChanging
		' Sets the link row's CustomerDemographic to this record, the counterpart of Customer's
		' callback, which sets Customer.
		entity.CustomerDemographic = Me
	End Sub
	
	Private Sub detach_CustomerCustomerDemos(ByVal entity As CustomerCustomerDemo)
		Me.SendPropertyChanging
		entity.CustomerDemographic = Nothing
	End Sub
End Class

''' <summary>
''' Maps dbo.Employees with a database-generated key and two name columns. It has no associations,
''' so it raises only column change events.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Employees")>  _
Public Class Employee
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private _EmployeeID As Integer
	
	Private _LastName As String
	
	Private _FirstName As String
	
	Public Sub New()
		MyBase.New
	End Sub
  
  ''' <summary>
  ''' Its value before insert is not sent. After SubmitChanges, the database's identity value is
  ''' read back here.
  ''' </summary>
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EmployeeID", AutoSync:=System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
  Public Property EmployeeID() As Integer
    Get
      Return Me._EmployeeID
    End Get
    Set
      If ((Me._EmployeeID = value)  _
          = false) Then
        Me.SendPropertyChanging
        Me._EmployeeID = value
        Me.SendPropertyChanged("EmployeeID")
      End If
    End Set
  End Property
  
  ''' <summary>
  ''' The setter does not check length; the 20-character limit is enforced by the database when the
  ''' row is saved.
  ''' </summary>
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LastName", DbType:="NVarChar(20) NOT NULL", CanBeNull:=false)>  _
  Public Property LastName() As String
    Get
      Return Me._LastName
    End Get
    Set
      If (String.Equals(Me._LastName, value) = false) Then
        Me.SendPropertyChanging
        Me._LastName = value
        Me.SendPropertyChanged("LastName")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FirstName", DbType:="NVarChar(10) NOT NULL", CanBeNull:=false)>  _
  Public Property FirstName() As String
    Get
      Return Me._FirstName
    End Get
    Set
      If (String.Equals(Me._FirstName, value) = false) Then
        Me.SendPropertyChanging
        Me._FirstName = value
        Me.SendPropertyChanged("FirstName")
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

''' <summary>
''' Same columns and change notification as Employee, mapped to dbo.LargeEmployees instead. The two
''' classes share no code, so a change to one is not reflected in the other.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.LargeEmployees")>  _
Public Class LargeEmployee
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private _EmployeeID As Integer
	
	Private _LastName As String
	
	Private _FirstName As String
	
	Public Sub New()
		MyBase.New
	End Sub
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EmployeeID", AutoSync:=System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
  Public Property EmployeeID() As Integer
    Get
      Return Me._EmployeeID
    End Get
    Set
      If ((Me._EmployeeID = value)  _
          = false) Then
        Me.SendPropertyChanging
        Me._EmployeeID = value
        Me.SendPropertyChanged("EmployeeID")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LastName", DbType:="NVarChar(20) NOT NULL", CanBeNull:=false)>  _
  Public Property LastName() As String
    Get
      Return Me._LastName
    End Get
    Set
      If (String.Equals(Me._LastName, value) = false) Then
        Me.SendPropertyChanging
        Me._LastName = value
        Me.SendPropertyChanged("LastName")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FirstName", DbType:="NVarChar(10) NOT NULL", CanBeNull:=false)>  _
  Public Property FirstName() As String
    Get
      Return Me._FirstName
    End Get
    Set
      If (String.Equals(Me._FirstName, value) = false) Then
        Me.SendPropertyChanging
        Me._FirstName = value
        Me.SendPropertyChanged("FirstName")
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

''' <summary>
''' Maps dbo.Orders with an identity key and a nullable order date only. No association to
''' Order_Detail is declared here.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Orders")>  _
Public Class Order
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private _OrderID As Integer
	
	Private _OrderDate As System.Nullable(Of Date)
	
	Public Sub New()
		MyBase.New
	End Sub
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OrderID", AutoSync:=System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
  Public Property OrderID() As Integer
    Get
      Return Me._OrderID
    End Get
    Set
      If ((Me._OrderID = value)  _
          = false) Then
        Me.SendPropertyChanging
        Me._OrderID = value
        Me.SendPropertyChanged("OrderID")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OrderDate", DbType:="DateTime")>  _
  Public Property OrderDate() As System.Nullable(Of Date)
    Get
      Return Me._OrderDate
    End Get
    Set
      ' Nullable(Of Date).Equals compares the full date and time, so the same day at another time
      ' counts as a change.
      If (Me._OrderDate.Equals(value) = false) Then
        Me.SendPropertyChanging
        Me._OrderDate = value
        Me.SendPropertyChanged("OrderDate")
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

''' <summary>
''' The mapped name needs brackets because the table name contains a space. Each row is keyed by
''' OrderID and ProductID together.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.[Order Details]")>  _
Public Class Order_Detail
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private _OrderID As Integer
	
	Private _ProductID As Integer
	
	Private _UnitPrice As Decimal
	
	Private _Quantity As Short
	
	Public Sub New()
		MyBase.New
	End Sub
  
  ''' <summary>
  ''' Neither key part is generated, so the caller sets both. They name an order and a product, but
  ''' no association properties link them here.
  ''' </summary>
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OrderID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
  Public Property OrderID() As Integer
    Get
      Return Me._OrderID
    End Get
    Set
      If ((Me._OrderID = value)  _
          = false) Then
        Me.SendPropertyChanging
        Me._OrderID = value
        Me.SendPropertyChanged("OrderID")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProductID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
  Public Property ProductID() As Integer
    Get
      Return Me._ProductID
    End Get
    Set
      If ((Me._ProductID = value)  _
          = false) Then
        Me.SendPropertyChanging
        Me._ProductID = value
        Me.SendPropertyChanged("ProductID")
      End If
    End Set
  End Property
  
  ''' <summary>
  ''' Not nullable, unlike Product.UnitPrice. Each detail row carries its own price, and a new row
  ''' starts at 0 until set.
  ''' </summary>
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UnitPrice", DbType:="Money NOT NULL")>  _
  Public Property UnitPrice() As Decimal
    Get
      Return Me._UnitPrice
    End Get
    Set
      ' Decimal equality ignores trailing zeros, so 18.0 and 18.00 count as the same price and
      ' raise no events.
      If ((Me._UnitPrice = value)  _
          = false) Then
        Me.SendPropertyChanging
        Me._UnitPrice = value
        Me.SendPropertyChanged("UnitPrice")
      End If
    End Set
  End Property
  
  ''' <summary>
  ''' Short matches SmallInt, so quantities range from -32768 to 32767 and larger values cannot be
  ''' assigned.
  ''' </summary>
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Quantity", DbType:="SmallInt NOT NULL")>  _
  Public Property Quantity() As Short
    Get
      Return Me._Quantity
    End Get
    Set
      If ((Me._Quantity = value)  _
          = false) Then
        Me.SendPropertyChanging
        Me._Quantity = value
        Me.SendPropertyChanged("Quantity")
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

''' <summary>
''' Maps dbo.Shippers with an identity key and a required company name.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Shippers")>  _
Public Class Shipper
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private _ShipperID As Integer
	
	Private _CompanyName As String
	
	Public Sub New()
		MyBase.New
	End Sub
  
  ''' <summary>
  ''' A new Shipper holds 0 here until SubmitChanges reads the database value back.
  ''' </summary>
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShipperID", AutoSync:=System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
  Public Property ShipperID() As Integer
    Get
      Return Me._ShipperID
    End Get
    Set
      If ((Me._ShipperID = value)  _
          = false) Then
        Me.SendPropertyChanging
        Me._ShipperID = value
        Me.SendPropertyChanged("ShipperID")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CompanyName", DbType:="NVarChar(40) NOT NULL", CanBeNull:=false)>  _
  Public Property CompanyName() As String
    Get
      Return Me._CompanyName
    End Get
    Set
      If (String.Equals(Me._CompanyName, value) = false) Then
        Me.SendPropertyChanging
        Me._CompanyName = value
        Me.SendPropertyChanged("CompanyName")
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

''' <summary>
''' Maps dbo.Suppliers with the same shape as Shipper: an identity key and a company name of at most
''' 40 characters.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Suppliers")>  _
Public Class Supplier
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private _SupplierID As Integer
	
	Private _CompanyName As String
	
	Public Sub New()
		MyBase.New
	End Sub
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SupplierID", AutoSync:=System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
  Public Property SupplierID() As Integer
    Get
      Return Me._SupplierID
    End Get
    Set
      If ((Me._SupplierID = value)  _
          = false) Then
        Me.SendPropertyChanging
        Me._SupplierID = value
        Me.SendPropertyChanged("SupplierID")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CompanyName", DbType:="NVarChar(40) NOT NULL", CanBeNull:=false)>  _
  Public Property CompanyName() As String
    Get
      Return Me._CompanyName
    End Get
    Set
      If (String.Equals(Me._CompanyName, value) = false) Then
        Me.SendPropertyChanging
        Me._CompanyName = value
        Me.SendPropertyChanged("CompanyName")
      End If
    End Set
  End Property
  
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Events are per instance, so each Supplier keeps its own subscribers, while this args object
	''' is shared by all Supplier instances.
	''' </summary>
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
