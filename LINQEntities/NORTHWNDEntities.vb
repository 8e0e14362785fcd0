' Maps the Northwind data model to .NET types for the Entity Framework. A context class builds
' queries over four entity sets and adds new entities to them, while entity classes expose one
' property per column plus relationship collections. A caller creates a context, reads through its
' set properties or adds objects through the AddTo methods, and the context's state manager tracks
' those objects. Each scalar setter reports the change before and after storing the value, so the
' tracker sees every edit. Navigation properties reach related entities through the association
' names declared in the assembly attributes above, so those strings must stay in step.
Option Strict On
Option Explicit On


Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Data.EntityClient
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

<Assembly: EdmSchemaAttribute()>
<Assembly: EdmRelationshipAttribute("NORTHWNDModel", "FK_Products_Categories", "Categories", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(Categories), "Products", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.Many, GetType(Products))>
<Assembly: EdmRelationshipAttribute("NORTHWNDModel", "FK_Orders_Customers", "Customers", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(Customers), "Orders", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.Many, GetType(Orders))>

#Region "Contexts"

''' <summary>
''' No Metadata Documentation available.
''' </summary>
Public Class NORTHWNDEntities
    Inherits ObjectContext

    ''' <summary>
    ''' Initializes a new NORTHWNDEntities object using the connection string found in the 'NORTHWNDEntities' section of the application configuration file.
    ''' </summary>
    Public Sub New()
        ' The name= form makes the base class look up the connection string of that name in the
        ' application configuration file. The second argument is the default container name, which
        ' lets the bracketed set names in CreateQuery and the plain set names in AddObject resolve
        ' without a container prefix.
        MyBase.New("name=NORTHWNDEntities", "NORTHWNDEntities")

    End Sub

    ''' <summary>
    ''' Initialize a new NORTHWNDEntities object.
    ''' </summary>
    Public Sub New(ByVal connectionString As String)
        ' The caller's string goes to the base class unchanged, so it may be a full entity
        ' connection string or another name= reference; only the container name stays fixed.
        MyBase.New(connectionString, "NORTHWNDEntities")

    End Sub

    ''' <summary>
    ''' Initialize a new NORTHWNDEntities object.
    ''' </summary>
    Public Sub New(ByVal connection As EntityConnection)
        ' Works over an EntityConnection the caller has already built, so no connection string is
        ' read from configuration.
        MyBase.New(connection, "NORTHWNDEntities")

    End Sub

#Region "ObjectSet Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    Public ReadOnly Property Categories() As ObjectQuery(Of Categories)
        Get
            ' The query object is built on first access and kept in the field, so later reads on
            ' the same context return that same ObjectQuery. Building it does not touch the
            ' database; it runs only when enumerated, as ToList does in Form1.
            If _Categories Is Nothing Then
                ' [Categories] is an Entity SQL reference to the entity set of that name in the
                ' default container given to the constructor; the brackets quote the identifier.
                _Categories = MyBase.CreateQuery(Of Categories)("[Categories]")
            End If
            Return _Categories
        End Get
    End Property
    ''' <summary>
    ''' Cache for the Categories query; Nothing until the property is first read, then reused for
    ''' the life of the context.
    ''' </summary>
    Private _Categories As ObjectQuery(Of Categories)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    Public ReadOnly Property Customers() As ObjectQuery(Of Customers)
        Get
            If _Customers Is Nothing Then
                ' Same lazy pattern as Categories, over the Customers entity set.
                _Customers = MyBase.CreateQuery(Of Customers)("[Customers]")
            End If
            Return _Customers
        End Get
    End Property
    Private _Customers As ObjectQuery(Of Customers)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    Public ReadOnly Property Orders() As ObjectQuery(Of Orders)
        Get
            If _Orders Is Nothing Then
                ' Same lazy pattern, over the Orders entity set.
                _Orders = MyBase.CreateQuery(Of Orders)("[Orders]")
            End If
            Return _Orders
        End Get
    End Property
    Private _Orders As ObjectQuery(Of Orders)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    Public ReadOnly Property Products() As ObjectQuery(Of Products)
        Get
            If _Products Is Nothing Then
                ' Form1 composes Where, Order By and Select onto this query. Those operators are
                ' added to the query and translated together, so the stock filter and sort happen
                ' in the store rather than over rows already in memory.
                _Products = MyBase.CreateQuery(Of Products)("[Products]")
            End If
            Return _Products
        End Get
    End Property
    Private _Products As ObjectQuery(Of Products)

#End Region

#Region "AddTo Methods"

    ''' <summary>
    ''' Adds a new object to the Categories EntitySet.
    ''' </summary>
    Public Sub AddToCategories(ByVal categories As Categories)
        ' AddObject places the entity in the context's state manager as Added under the named
        ' entity set. The string must name a set in the container, and the row reaches the
        ' database only when the context saves its changes.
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
        ' Same as AddToCategories, for the Orders set.
        MyBase.AddObject("Orders", orders)

    End Sub

    ''' <summary>
    ''' Adds a new object to the Products EntitySet.
    ''' </summary>
    Public Sub AddToProducts(ByVal products As Products)
        ' Same as AddToCategories, for the Products set.
        MyBase.AddObject("Products", products)

    End Sub

#End Region


End Class

#End Region

#Region "Entities"


#Region "Categories"

''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="NORTHWNDModel", Name:="Categories")> _
<Serializable(), DataContractAttribute(IsReference:=True)> _
Public Class Categories
    Inherits EntityObject

    ''' <summary>
    ''' Create a new Categories object.
    ''' </summary>
    ''' <param name="categoryID">Initial value of the CategoryID property.</param>
    ''' <param name="categoryName">Initial value of the CategoryName property.</param>
    Public Shared Function CreateCategories(ByVal categoryID As Integer, ByVal categoryName As String) As Categories
        ' The factory assigns only the properties marked non-nullable for this type, so the new
        ' entity passes the setters' null checks; Description and Picture stay Nothing. For
        ' example, CreateCategories(9, "Snacks") returns an unattached entity with CategoryID 9
        ' and CategoryName "Snacks", while passing Nothing for the name throws in the CategoryName
        ' setter.
        Dim newCategories As New Categories
        newCategories.CategoryID = categoryID
        newCategories.CategoryName = categoryName
        Return newCategories
    End Function


#Region "Primitive Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property CategoryID() As Integer
        Get
            Return _CategoryID
        End Get
        Set(ByVal value As Integer)
            ' Reporting before the field is written lets the change tracker record the old value,
            ' and ReportPropertyChanged after the write records the new one. The name string in
            ' both calls must match the property name exactly, or the tracker cannot find the
            ' member.
            Me.ReportPropertyChanging("CategoryID")
            ' For an Integer, SetValidValue returns the value unchanged.
            Me._CategoryID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("CategoryID")
        End Set
    End Property
    ''' <summary>
    ''' Key field; it holds 0 until the setter or the factory assigns it.
    ''' </summary>
    Private _CategoryID As Integer

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(isnullable:=False)> _
    <DataMemberAttribute()> _
    Public Property CategoryName() As String
        Get
            Return _CategoryName
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CategoryName")
            ' False marks the value as non-nullable, so assigning Nothing throws instead of
            ' storing it, which matches isnullable:=False on the attribute above.
            Me._CategoryName = StructuralObject.SetValidValue(value, False)
            Me.ReportPropertyChanged("CategoryName")
        End Set
    End Property
    Private _CategoryName As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute()> _
    <DataMemberAttribute()> _
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Description")
            ' True allows Nothing, which stands for a database null in this column.
            Me._Description = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Description")
        End Set
    End Property
    Private _Description As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute()> _
    <DataMemberAttribute()> _
    Public Property Picture() As Byte()
        Get
            ' Unlike the string getters, this one passes the array through GetValidValue, and the
            ' setter passes it through SetValidValue. Byte arrays are therefore handled by the
            ' library's own rules for binary values instead of being returned as the raw field.
            Return StructuralObject.GetValidValue(_Picture)
        End Get
        Set(ByVal value As Byte())
            Me.ReportPropertyChanging("Picture")
            ' True allows Nothing, so a category may have no picture.
            Me._Picture = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Picture")
        End Set
    End Property
    Private _Picture As Byte()

#End Region

#Region "Navigation Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
     <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("NORTHWNDModel", "FK_Products_Categories", "Products")> _
    Public Property Products() As EntityCollection(Of Products)
        Get
            ' The collection comes from the relationship manager, keyed by the full association
            ' name and the target role. Both strings must match the assembly-level EdmRelationship
            ' attribute, where Categories is the ZeroOrOne end and Products the Many end, so one
            ' category can hold many products.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Products)("NORTHWNDModel.FK_Products_Categories", "Products")
        End Get
        Set(ByVal value As EntityCollection(Of Products))
            ' A Nothing value is ignored, so this setter can never clear the collection. A
            ' non-null collection is passed to InitializeRelatedCollection, which attaches it as
            ' this entity's Products end, as when the entity is rebuilt by data contract
            ' deserialization.
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Products)("NORTHWNDModel.FK_Products_Categories", "Products", value)
            End If
        End Set
    End Property

#End Region

End Class

#End Region

#Region "Customers"

''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="NORTHWNDModel", Name:="Customers")> _
<Serializable(), DataContractAttribute(IsReference:=True)> _
Public Class Customers
    Inherits EntityObject

    ''' <summary>
    ''' Create a new Customers object.
    ''' </summary>
    ''' <param name="companyName">Initial value of the CompanyName property.</param>
    ''' <param name="customerID">Initial value of the CustomerID property.</param>
    Public Shared Function CreateCustomers(ByVal companyName As String, ByVal customerID As String) As Customers
        ' The factory sets the two non-nullable properties; CustomerID is the string key, and
        ' every other column stays Nothing until assigned.
        Dim newCustomers As New Customers
        newCustomers.CompanyName = companyName
        newCustomers.CustomerID = customerID
        Return newCustomers
    End Function


#Region "Primitive Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute()> _
    <DataMemberAttribute()> _
    Public Property Address() As String
        Get
            Return _Address
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Address")
            ' Nullable column: True lets Nothing through and stores it as a null.
            Me._Address = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Address")
        End Set
    End Property
    Private _Address As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute()> _
    <DataMemberAttribute()> _
    Public Property City() As String
        Get
            Return _City
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("City")
            Me._City = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("City")
        End Set
    End Property
    Private _City As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(isnullable:=False)> _
    <DataMemberAttribute()> _
    Public Property CompanyName() As String
        Get
            Return _CompanyName
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CompanyName")
            ' Required column: False makes a Nothing company name throw at assignment time rather
            ' than at save time.
            Me._CompanyName = StructuralObject.SetValidValue(value, False)
            Me.ReportPropertyChanged("CompanyName")
        End Set
    End Property
    Private _CompanyName As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute()> _
    <DataMemberAttribute()> _
    Public Property ContactName() As String
        Get
            Return _ContactName
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("ContactName")
            Me._ContactName = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("ContactName")
        End Set
    End Property
    Private _ContactName As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute()> _
    <DataMemberAttribute()> _
    Public Property ContactTitle() As String
        Get
            Return _ContactTitle
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("ContactTitle")
            Me._ContactTitle = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("ContactTitle")
        End Set
    End Property
    Private _ContactTitle As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute()> _
    <DataMemberAttribute()> _
    Public Property Country() As String
        Get
            Return _Country
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Country")
            Me._Country = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Country")
        End Set
    End Property
    Private _Country As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property CustomerID() As String
        Get
            Return _CustomerID
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CustomerID")
            ' Key property held as a string; because it is non-nullable, a Nothing key throws
            ' here.
            Me._CustomerID = StructuralObject.SetValidValue(value, False)
            Me.ReportPropertyChanged("CustomerID")
        End Set
    End Property
    Private _CustomerID As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute()> _
    <DataMemberAttribute()> _
    Public Property Fax() As String
        Get
            Return _Fax
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Fax")
            Me._Fax = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Fax")
        End Set
    End Property
    Private _Fax As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute()> _
    <DataMemberAttribute()> _
    Public Property Phone() As String
        Get
            Return _Phone
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Phone")
            Me._Phone = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Phone")
        End Set
    End Property
    Private _Phone As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute()> _
    <DataMemberAttribute()> _
    Public Property PostalCode() As String
        Get
            Return _PostalCode
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("PostalCode")
            Me._PostalCode = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("PostalCode")
        End Set
    End Property
    Private _PostalCode As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute()> _
    <DataMemberAttribute()> _
    Public Property Region() As String
        Get
            Return _Region
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Region")
            ' Region is an ordinary property name here; the #Region directives around it are
            ' separate because directives begin with #.
            Me._Region = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Region")
        End Set
    End Property
    Private _Region As String

#End Region

#Region "Navigation Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
     <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("NORTHWNDModel", "FK_Orders_Customers", "Orders")> _
    Public Property Orders() As EntityCollection(Of Orders)
        Get
            ' Resolves this customer's orders through FK_Orders_Customers. Customers is the
            ' ZeroOrOne end of that association, so an order belongs to at most one customer while
            ' a customer may have many orders.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Orders)("NORTHWNDModel.FK_Orders_Customers", "Orders")
        End Get
        Set(ByVal value As EntityCollection(Of Orders))
            ' As with Categories.Products, a Nothing value is skipped, and only a real collection
            ' is attached as this entity's Orders end.
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Orders)("NORTHWNDModel.FK_Orders_Customers", "Orders", value)
            End If
        End Set
    End Property

#End Region

End Class

#End Region


#End Region
