-- Stand-in for SQL Server's Northwind database: the SQLite schema of the tables and columns that
-- NorthwindDataContext maps, with no rows.
CREATE TABLE Categories (CategoryID INTEGER PRIMARY KEY AUTOINCREMENT, CategoryName NVARCHAR(15) NOT NULL, Description NTEXT, Picture IMAGE);
CREATE TABLE Products (ProductID INTEGER PRIMARY KEY AUTOINCREMENT, ProductName NVARCHAR(40) NOT NULL,
    CategoryID INT REFERENCES Categories (CategoryID), UnitPrice MONEY, Discontinued BIT NOT NULL);
CREATE TABLE Region (RegionID INT PRIMARY KEY, RegionDescription NCHAR(50) NOT NULL);
CREATE TABLE Territories (TerritoryID NVARCHAR(20) PRIMARY KEY, TerritoryDescription NVARCHAR(50) NOT NULL,
    RegionID INT NOT NULL REFERENCES Region (RegionID));
CREATE TABLE Employees (EmployeeID INTEGER PRIMARY KEY AUTOINCREMENT, LastName NVARCHAR(20) NOT NULL, FirstName NVARCHAR(10) NOT NULL);
CREATE TABLE LargeEmployees (EmployeeID INTEGER PRIMARY KEY AUTOINCREMENT, LastName NVARCHAR(20) NOT NULL, FirstName NVARCHAR(10) NOT NULL);
CREATE TABLE EmployeeTerritories (EmployeeID INT NOT NULL REFERENCES Employees (EmployeeID),
    TerritoryID NVARCHAR(20) NOT NULL REFERENCES Territories (TerritoryID), PRIMARY KEY (EmployeeID, TerritoryID));
CREATE TABLE Customers (CustomerID NCHAR(5) PRIMARY KEY, CompanyName NVARCHAR(40) NOT NULL);
CREATE TABLE CustomerDemographics (CustomerTypeID NCHAR(10) PRIMARY KEY, CustomerDesc NTEXT);
CREATE TABLE CustomerCustomerDemo (CustomerID NCHAR(5) NOT NULL REFERENCES Customers (CustomerID),
    CustomerTypeID NCHAR(10) NOT NULL REFERENCES CustomerDemographics (CustomerTypeID), PRIMARY KEY (CustomerID, CustomerTypeID));
CREATE TABLE Orders (OrderID INTEGER PRIMARY KEY AUTOINCREMENT, OrderDate DATETIME);
CREATE TABLE "Order Details" (OrderID INT NOT NULL REFERENCES Orders (OrderID), ProductID INT NOT NULL REFERENCES Products (ProductID),
    UnitPrice MONEY NOT NULL, Quantity SMALLINT NOT NULL, PRIMARY KEY (OrderID, ProductID));
CREATE TABLE Shippers (ShipperID INTEGER PRIMARY KEY AUTOINCREMENT, CompanyName NVARCHAR(40) NOT NULL);
CREATE TABLE Suppliers (SupplierID INTEGER PRIMARY KEY AUTOINCREMENT, CompanyName NVARCHAR(40) NOT NULL);
