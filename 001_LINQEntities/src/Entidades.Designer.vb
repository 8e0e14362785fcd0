Imports System.ComponentModel
Imports System.Data.EntityClient
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

#Region "Contexts"

''' <summary>
''' There are no comments for NORTHWNDEntities in the schema.
''' </summary>
Public Class NORTHWNDEntities
    Inherits ObjectContext

    Private _Categories As ObjectQuery(Of Categories)
    Private _Customers As ObjectQuery(Of Customers)
    Private _Orders As ObjectQuery(Of Orders)
    Private _Products As ObjectQuery(Of Products)

#Region "Constructors"

    ''' <summary>
    ''' Initializes a new NORTHWNDEntities object using the connection string found in the 'NORTHWNDEntities' section of the application configuration file.
    ''' </summary>
    Public Sub New()
        MyBase.New("name=NORTHWNDEntities", "NORTHWNDEntities")

    End Sub

    ''' <summary>
    ''' Initialize a new NORTHWNDEntities object.
    ''' </summary>
    Public Sub New(ByVal connectionString As String)
        MyBase.New(connectionString, "NORTHWNDEntities")

    End Sub

    ''' <summary>
    ''' Initialize a new NORTHWNDEntities object.
    ''' </summary>
    Public Sub New(ByVal connection As EntityConnection)
        MyBase.New(connection, "NORTHWNDEntities")

    End Sub

#End Region

#Region "ObjectSet Properties"

    ''' <summary>
    ''' There are no comments for Categories in the schema.
    ''' </summary>
    Public ReadOnly Property Categories() As ObjectQuery(Of Categories)
        Get
            If (Me._Categories Is Nothing) Then
                Me._Categories = MyBase.CreateQuery(Of Categories)("[Categories]")
            End If
            Return Me._Categories
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for Customers in the schema.
    ''' </summary>
    Public ReadOnly Property Customers() As ObjectQuery(Of Customers)
        Get
            If (Me._Customers Is Nothing) Then
                Me._Customers = MyBase.CreateQuery(Of Customers)("[Customers]")
            End If
            Return Me._Customers
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for Orders in the schema.
    ''' </summary>
    Public ReadOnly Property Orders() As ObjectQuery(Of Orders)
        Get
            If (Me._Orders Is Nothing) Then
                Me._Orders = MyBase.CreateQuery(Of Orders)("[Orders]")
            End If
            Return Me._Orders
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for Products in the schema.
    ''' </summary>
    Public ReadOnly Property Products() As ObjectQuery(Of Products)
        Get
            If (Me._Products Is Nothing) Then
                Me._Products = MyBase.CreateQuery(Of Products)("[Products]")
            End If
            Return Me._Products
        End Get
    End Property

#End Region
#Region "AddTo Methods"

    ''' <summary>
    ''' Adds a new object to the Categories EntitySet.
    ''' </summary>
    Public Sub AddToCategories(ByVal categories As Categories)
        MyBase.AddObject("Categories", categories)

    End Sub

    ''' <summary>
    ''' Adds a new object to the Customers EntitySet.
    ''' </summary>
    Public Sub AddToCustomers(ByVal customers As Customers)
        MyBase.AddObject("Customers", customers)

    End Sub

    ''' <summary>
    ''' Adds a new object to the Orders EntitySet.
    ''' </summary>
    Public Sub AddToOrders(ByVal orders As Orders)
        MyBase.AddObject("Orders", orders)

    End Sub

    ''' <summary>
    ''' Adds a new object to the Products EntitySet.
    ''' </summary>
    Public Sub AddToProducts(ByVal products As Products)
        MyBase.AddObject("Products", products)

    End Sub

#End Region

End Class

#End Region

#Region "Entities"

''' <summary>
''' There are no comments for Categories in the schema.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="NORTHWNDModel", Name:="Categories"), Serializable(), DataContractAttribute(IsReference:=True)> _
Public Class Categories
    Inherits EntityObject

    Private _CategoryID As Integer
    Private _CategoryName As String
    Private _Description As String
    Private _Picture As Byte()

    Public Shared Function CreateCategories(ByVal categoryID As Integer, ByVal categoryName As String) As Categories
        Dim categories As New Categories
        categories.CategoryID = categoryID
        categories.CategoryName = categoryName
        Return categories
    End Function

    ''' <summary>
    ''' There are no comments for Property CategoryID in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property CategoryID() As Integer
        Get
            Return _CategoryID
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("CategoryID")
            _CategoryID = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("CategoryID")
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Property CategoryName in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=False), DataMemberAttribute()> _
    Public Property CategoryName() As String
        Get
            Return _CategoryName
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CategoryName")
            _CategoryName = StructuralObject.SetValidValue(value, False)
            ReportPropertyChanged("CategoryName")
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Property Description in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(), DataMemberAttribute()> _
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Description")
            _Description = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Description")
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Property Picture in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(), DataMemberAttribute()> _
    Public Property Picture() As Byte()
        Get
            Return StructuralObject.GetValidValue(_Picture)
        End Get
        Set(ByVal value As Byte())
            ReportPropertyChanging("Picture")
            _Picture = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Picture")
        End Set
    End Property

    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("NORTHWNDModel", "FK_Products_Categories", "Products")> _
    Public Property Products() As EntityCollection(Of Products)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Products)("NORTHWNDModel.FK_Products_Categories", "Products")
        End Get
        Set(ByVal value As EntityCollection(Of Products))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Products)("NORTHWNDModel.FK_Products_Categories", "Products", value)
            End If
        End Set
    End Property

End Class
''' <summary>
''' There are no comments for Customers in the schema.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="NORTHWNDModel", Name:="Customers"), Serializable(), DataContractAttribute(IsReference:=True)> _
Public Class Customers
    Inherits EntityObject

    Private _Address As String
    Private _City As String
    Private _CompanyName As String
    Private _ContactName As String
    Private _ContactTitle As String
    Private _Country As String
    Private _CustomerID As String
    Private _Fax As String
    Private _Phone As String
    Private _PostalCode As String
    Private _Region As String

    Public Shared Function CreateCustomers(ByVal companyName As String, ByVal customerID As String) As Customers
        Dim customers As New Customers()
        customers.CompanyName = companyName
        customers.CustomerID = customerID
        Return customers
    End Function

    ''' <summary>
    ''' There are no comments for Property Address in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(), DataMemberAttribute()> _
    Public Property Address() As String
        Get
            Return _Address
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Address")
            _Address = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Address")
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Property City in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(), DataMemberAttribute()> _
    Public Property City() As String
        Get
            Return _City
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("City")
            _City = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("City")
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Property CompanyName in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=False), DataMemberAttribute()> _
    Public Property CompanyName() As String
        Get
            Return _CompanyName
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CompanyName")
            _CompanyName = StructuralObject.SetValidValue(value, False)
            ReportPropertyChanged("CompanyName")
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Property ContactName in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(), DataMemberAttribute()> _
    Public Property ContactName() As String
        Get
            Return _ContactName
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("ContactName")
            _ContactName = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("ContactName")
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Property ContactTitle in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(), DataMemberAttribute()> _
    Public Property ContactTitle() As String
        Get
            Return _ContactTitle
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("ContactTitle")
            _ContactTitle = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("ContactTitle")
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Property Country in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(), DataMemberAttribute()> _
    Public Property Country() As String
        Get
            Return _Country
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Country")
            _Country = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Country")
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Property CustomerID in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property CustomerID() As String
        Get
            Return _CustomerID
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CustomerID")
            _CustomerID = StructuralObject.SetValidValue(value, False)
            ReportPropertyChanged("CustomerID")
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Property Fax in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(), DataMemberAttribute()> _
    Public Property Fax() As String
        Get
            Return _Fax
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Fax")
            _Fax = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Fax")
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Property Phone in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(), DataMemberAttribute()> _
    Public Property Phone() As String
        Get
            Return _Phone
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Phone")
            _Phone = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Phone")
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Property PostalCode in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(), DataMemberAttribute()> _
    Public Property PostalCode() As String
        Get
            Return _PostalCode
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("PostalCode")
            _PostalCode = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("PostalCode")
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Property Region in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(), DataMemberAttribute()> _
    Public Property Region() As String
        Get
            Return _Region
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Region")
            _Region = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Region")
        End Set
    End Property

    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("NORTHWNDModel", "FK_Orders_Customers", "Orders")> _
    Public Property Orders() As EntityCollection(Of Orders)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Orders)("NORTHWNDModel.FK_Orders_Customers", "Orders")
        End Get
        Set(ByVal value As EntityCollection(Of Orders))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Orders)("NORTHWNDModel.FK_Orders_Customers", "Orders", value)
            End If
        End Set
    End Property

End Class
''' <summary>
''' There are no comments for Orders in the schema.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="NORTHWNDModel", Name:="Orders"), Serializable(), DataContractAttribute(IsReference:=True)> _
Public Class Orders
    Inherits EntityObject

    Private _EmployeeID As Nullable(Of Integer)
    Private _Freight As Nullable(Of Decimal)
    Private _OrderDate As Nullable(Of Date)
    Private _OrderID As Integer
    Private _RequiredDate As Nullable(Of Date)
    Private _ShipAddress As String
    Private _ShipCity As String
    Private _ShipCountry As String
    Private _ShipName As String
    Private _ShippedDate As Nullable(Of Date)
    Private _ShipPostalCode As String
    Private _ShipRegion As String
    Private _ShipVia As Nullable(Of Integer)

    Public Shared Function CreateOrders(ByVal orderID As Integer) As Orders
        Dim orders As New Orders()
        orders.OrderID = orderID
        Return orders
    End Function

    ''' <summary>
    ''' There are no comments for Property EmployeeID in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(), DataMemberAttribute()> _
    Public Property EmployeeID() As Nullable(Of Integer)
        Get
            Return _EmployeeID
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("EmployeeID")
            _EmployeeID = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("EmployeeID")
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Property Freight in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(), DataMemberAttribute()> _
    Public Property Freight() As Nullable(Of Decimal)
        Get
            Return _Freight
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ReportPropertyChanging("Freight")
            _Freight = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("Freight")
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Property OrderDate in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(), DataMemberAttribute()> _
    Public Property OrderDate() As Nullable(Of Date)
        Get
            Return _OrderDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            ReportPropertyChanging("OrderDate")
            _OrderDate = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("OrderDate")
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Property OrderID in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property OrderID() As Integer
        Get
            Return _OrderID
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("OrderID")
            _OrderID = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("OrderID")
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Property RequiredDate in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(), DataMemberAttribute()> _
    Public Property RequiredDate() As Nullable(Of Date)
        Get
            Return _RequiredDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            ReportPropertyChanging("RequiredDate")
            _RequiredDate = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("RequiredDate")
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Property ShipAddress in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(), DataMemberAttribute()> _
    Public Property ShipAddress() As String
        Get
            Return _ShipAddress
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("ShipAddress")
            _ShipAddress = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("ShipAddress")
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Property ShipCity in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(), DataMemberAttribute()> _
    Public Property ShipCity() As String
        Get
            Return _ShipCity
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("ShipCity")
            _ShipCity = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("ShipCity")
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Property ShipCountry in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(), DataMemberAttribute()> _
    Public Property ShipCountry() As String
        Get
            Return _ShipCountry
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("ShipCountry")
            _ShipCountry = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("ShipCountry")
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Property ShipName in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(), DataMemberAttribute()> _
    Public Property ShipName() As String
        Get
            Return _ShipName
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("ShipName")
            _ShipName = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("ShipName")
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Property ShippedDate in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(), DataMemberAttribute()> _
    Public Property ShippedDate() As Nullable(Of Date)
        Get
            Return _ShippedDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            ReportPropertyChanging("ShippedDate")
            _ShippedDate = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("ShippedDate")
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Property ShipPostalCode in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(), DataMemberAttribute()> _
    Public Property ShipPostalCode() As String
        Get
            Return _ShipPostalCode
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("ShipPostalCode")
            _ShipPostalCode = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("ShipPostalCode")
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Property ShipRegion in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(), DataMemberAttribute()> _
    Public Property ShipRegion() As String
        Get
            Return _ShipRegion
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("ShipRegion")
            _ShipRegion = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("ShipRegion")
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Property ShipVia in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(), DataMemberAttribute()> _
    Public Property ShipVia() As Nullable(Of Integer)
        Get
            Return _ShipVia
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("ShipVia")
            _ShipVia = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("ShipVia")
        End Set
    End Property

    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("NORTHWNDModel", "FK_Orders_Customers", "Customers")> _
    Public Property Customers() As Customers
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Customers)("NORTHWNDModel.FK_Orders_Customers", "Customers").Value
        End Get
        Set(ByVal value As Customers)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Customers)("NORTHWNDModel.FK_Orders_Customers", "Customers").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property CustomersReference() As EntityReference(Of Customers)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Customers)("NORTHWNDModel.FK_Orders_Customers", "Customers")
        End Get
        Set(ByVal value As EntityReference(Of Customers))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Customers)("NORTHWNDModel.FK_Orders_Customers", "Customers", value)
            End If
        End Set
    End Property

End Class
#End Region
