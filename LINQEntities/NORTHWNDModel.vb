' Maps two database tables onto Entity Framework entity classes, Orders and Products, each
' deriving from EntityObject so an object context can track, serialize and save them. Every scalar
' property keeps its value in a private backing field and routes each write through
' ReportPropertyChanging, StructuralObject.SetValidValue and ReportPropertyChanged, in that order.
' The tracker therefore sees the member about to change before the field is replaced and is told
' afterwards that it has changed. Each class has a shared factory that fills its non-nullable
' members. Navigation properties reach the related Customers or Categories entity through the
' relationship manager rather than through a field of their own.
Imports System.ComponentModel
Imports System.Data.Objects.DataClasses
Imports System.Xml.Serialization
Imports System.Runtime.Serialization


'''<summary>
''' There are no comments for Orders in the schema.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="NORTHWNDModel", Name:="Orders"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class Orders
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new Orders object.
    '''</summary>
    '''<param name="orderID">Initial value of OrderID.</param>
    Public Shared Function CreateOrders(orderID As Integer) As Orders
        ' The object built here is detached, so no context tracks it until a caller adds or
        ' attaches it; every scalar other than the key keeps its default, Nothing for the nullable
        ' members.
        Dim newOrders As Orders = New Orders
        ' The key goes through the OrderID setter rather than the backing field, so the same
        ' change notifications run here as for any later assignment.
        newOrders.OrderID = orderID
        Return newOrders
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    '''<summary>
    ''' There are no comments for EmployeeID in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(),  _
     DataMemberAttribute()>  _
    Public Property EmployeeID() As Nullable(Of Integer)
        Get
            Return Me._EmployeeID
        End Get
        Set
            ' The tracker pairs each ReportPropertyChanged with a preceding ReportPropertyChanging
            ' for the same member, so the two calls must stay around the field write in this order
            ' and carry the exact property name as their string.
            Me.ReportPropertyChanging("EmployeeID")
            ' For a Nullable(Of Integer), SetValidValue hands the value back unchanged, so
            ' assigning Nothing stores an empty EmployeeID instead of being rejected.
            Me._EmployeeID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("EmployeeID")
        End Set
    End Property
    Private _EmployeeID As Nullable(Of Integer)
    
    '''<summary>
    ''' There are no comments for Freight in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(),  _
     DataMemberAttribute()>  _
    Public Property Freight() As Nullable(Of Decimal)
        Get
            Return Me._Freight
        End Get
        Set
            Me.ReportPropertyChanging("Freight")
            Me._Freight = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Freight")
        End Set
    End Property
    Private _Freight As Nullable(Of Decimal)
    
    '''<summary>
    ''' There are no comments for OrderDate in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(),  _
     DataMemberAttribute()>  _
    Public Property OrderDate() As Nullable(Of Date)
        Get
            Return Me._OrderDate
        End Get
        Set
            Me.ReportPropertyChanging("OrderDate")
            Me._OrderDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("OrderDate")
        End Set
    End Property
    Private _OrderDate As Nullable(Of Date)
    
    '''<summary>
    ''' There are no comments for OrderID in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property OrderID() As Integer
        Get
            Return Me._OrderID
        End Get
        Set
            ' OrderID is the entity key (EntityKeyProperty:=true), so the tracker uses this value
            ' to identify the row. CreateOrders sets it while the object is still detached.
            Me.ReportPropertyChanging("OrderID")
            Me._OrderID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("OrderID")
        End Set
    End Property
    ''' <summary>
    ''' An Orders created with New rather than CreateOrders starts with OrderID 0, because Integer
    ''' defaults to zero.
    ''' </summary>
    Private _OrderID As Integer
    
    '''<summary>
    ''' There are no comments for RequiredDate in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(),  _
     DataMemberAttribute()>  _
    Public Property RequiredDate() As Nullable(Of Date)
        Get
            Return Me._RequiredDate
        End Get
        Set
            Me.ReportPropertyChanging("RequiredDate")
            Me._RequiredDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("RequiredDate")
        End Set
    End Property
    Private _RequiredDate As Nullable(Of Date)
    
    '''<summary>
    ''' There are no comments for ShipAddress in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(),  _
     DataMemberAttribute()>  _
    Public Property ShipAddress() As String
        Get
            Return Me._ShipAddress
        End Get
        Set
            Me.ReportPropertyChanging("ShipAddress")
            ' Passing True lets ShipAddress hold Nothing. ProductName passes False instead, and
            ' with False a Nothing value makes SetValidValue throw a ConstraintException rather
            ' than store it.
            Me._ShipAddress = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("ShipAddress")
        End Set
    End Property
    Private _ShipAddress As String
    
    '''<summary>
    ''' There are no comments for ShipCity in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(),  _
     DataMemberAttribute()>  _
    Public Property ShipCity() As String
        Get
            Return Me._ShipCity
        End Get
        Set
            Me.ReportPropertyChanging("ShipCity")
            ' ShipCity follows the same nullable-string rule as ShipAddress, so clearing the city
            ' with Nothing is accepted.
            Me._ShipCity = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("ShipCity")
        End Set
    End Property
    Private _ShipCity As String
    
    '''<summary>
    ''' There are no comments for ShipCountry in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(),  _
     DataMemberAttribute()>  _
    Public Property ShipCountry() As String
        Get
            Return Me._ShipCountry
        End Get
        Set
            Me.ReportPropertyChanging("ShipCountry")
            Me._ShipCountry = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("ShipCountry")
        End Set
    End Property
    Private _ShipCountry As String
    
    '''<summary>
    ''' There are no comments for ShipName in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(),  _
     DataMemberAttribute()>  _
    Public Property ShipName() As String
        Get
            Return Me._ShipName
        End Get
        Set
            Me.ReportPropertyChanging("ShipName")
            Me._ShipName = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("ShipName")
        End Set
    End Property
    Private _ShipName As String
    
    '''<summary>
    ''' There are no comments for ShippedDate in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(),  _
     DataMemberAttribute()>  _
    Public Property ShippedDate() As Nullable(Of Date)
        Get
            Return Me._ShippedDate
        End Get
        Set
            Me.ReportPropertyChanging("ShippedDate")
            ' ShippedDate is nullable, so an order with no shipment yet keeps Nothing here rather
            ' than a placeholder date.
            Me._ShippedDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ShippedDate")
        End Set
    End Property
    Private _ShippedDate As Nullable(Of Date)
    
    '''<summary>
    ''' There are no comments for ShipPostalCode in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(),  _
     DataMemberAttribute()>  _
    Public Property ShipPostalCode() As String
        Get
            Return Me._ShipPostalCode
        End Get
        Set
            Me.ReportPropertyChanging("ShipPostalCode")
            Me._ShipPostalCode = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("ShipPostalCode")
        End Set
    End Property
    Private _ShipPostalCode As String
    
    '''<summary>
    ''' There are no comments for ShipRegion in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(),  _
     DataMemberAttribute()>  _
    Public Property ShipRegion() As String
        Get
            Return Me._ShipRegion
        End Get
        Set
            Me.ReportPropertyChanging("ShipRegion")
            Me._ShipRegion = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("ShipRegion")
        End Set
    End Property
    Private _ShipRegion As String
    
    '''<summary>
    ''' There are no comments for ShipVia in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(),  _
     DataMemberAttribute()>  _
    Public Property ShipVia() As Nullable(Of Integer)
        Get
            Return Me._ShipVia
        End Get
        Set
            Me.ReportPropertyChanging("ShipVia")
            ' ShipVia is a plain nullable integer; no navigation property in this class uses it,
            ' so setting it changes only this scalar and no related entity.
            Me._ShipVia = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ShipVia")
        End Set
    End Property
    Private _ShipVia As Nullable(Of Integer)
    
    #End Region
    
    #Region "Navigation Properties"
    
    '''<summary>
    ''' There are no comments for NORTHWNDModel.FK_Orders_Customers in the schema.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("NORTHWNDModel", "FK_Orders_Customers", "Customers")>  _
    Public Property Customers() As Customers
        Get
            ' The getter looks up the EntityReference for association
            ' "NORTHWNDModel.FK_Orders_Customers", end "Customers", and returns its Value, which
            ' is Nothing when no customer is related. Both strings must match the
            ' EdmRelationshipNavigationPropertyAttribute above, or the lookup fails at run time.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Customers)("NORTHWNDModel.FK_Orders_Customers", "Customers").Value
        End Get
        Set
            ' Writing Value changes the relationship itself. Assigning Nothing removes the link to
            ' the current customer, and assigning a customer makes it the related end of
            ' FK_Orders_Customers for this order.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Customers)("NORTHWNDModel.FK_Orders_Customers", "Customers").Value = value
        End Set
    End Property
    
    '''<summary>
    ''' There are no comments for NORTHWNDModel.FK_Orders_Customers in the schema.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property CustomersReference() As EntityReference(Of Customers)
        Get
            ' This property returns the EntityReference object rather than the customer, so
            ' callers can call Load, check IsLoaded or read EntityKey. BrowsableAttribute(false)
            ' keeps it out of designer property grids.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Customers)("NORTHWNDModel.FK_Orders_Customers", "Customers")
        End Get
        Set
            ' A Nothing value is ignored, which leaves the existing reference in place. Any other
            ' value is passed to InitializeRelatedReference, which binds it to this entity's
            ' relationship manager; that is how a reference restored through the
            ' DataMemberAttribute rejoins its owning order.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Customers)("NORTHWNDModel.FK_Orders_Customers", "Customers", value)
            End If
        End Set
    End Property
    
    #End Region
End Class

'''<summary>
''' No Metadata Documentation available.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="NORTHWNDModel", Name:="Products"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class Products
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new Products object.
    '''</summary>
    '''<param name="discontinued">Initial value of Discontinued.</param>
    '''<param name="productID">Initial value of ProductID.</param>
    '''<param name="productName">Initial value of ProductName.</param>
    Public Shared Function CreateProducts(discontinued As Boolean, productID As Integer, productName As String) As Products
        ' As with CreateOrders, the new Products is detached, and every member the factory does
        ' not take stays at its default until set.
        Dim newProducts As Products = New Products
        newProducts.Discontinued = discontinued
        ' ProductID is the key of Products and, like OrderID, is set through its setter while the
        ' object is still detached.
        newProducts.ProductID = productID
        ' ProductName is declared non-nullable and its setter passes False to SetValidValue, so
        ' CreateProducts(False, 7, Nothing) throws a ConstraintException on this line and returns
        ' no object.
        newProducts.ProductName = productName
        Return newProducts
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Discontinued() As Boolean
        Get
            Return Me._Discontinued
        End Get
        Set
            Me.ReportPropertyChanging("Discontinued")
            Me._Discontinued = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Discontinued")
        End Set
    End Property
    ''' <summary>
    ''' Discontinued is a non-nullable Boolean, so a Products built with New reads False until it is
    ''' set.
    ''' </summary>
    Private _Discontinued As Boolean
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ProductID() As Integer
        Get
            Return Me._ProductID
        End Get
        Set
            Me.ReportPropertyChanging("ProductID")
            Me._ProductID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ProductID")
        End Set
    End Property
    Private _ProductID As Integer
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ProductName() As String
        Get
            Return Me._ProductName
        End Get
        Set
            Me.ReportPropertyChanging("ProductName")
            ' False here is what enforces IsNullable:=false for ProductName: Nothing is refused at
            ' assignment time rather than when the context saves.
            Me._ProductName = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("ProductName")
        End Set
    End Property
    Private _ProductName As String
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(),  _
     DataMemberAttribute()>  _
    Public Property QuantityPerUnit() As String
        Get
            Return Me._QuantityPerUnit
        End Get
        Set
            Me.ReportPropertyChanging("QuantityPerUnit")
            ' QuantityPerUnit passes True, so unlike ProductName it accepts Nothing.
            Me._QuantityPerUnit = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("QuantityPerUnit")
        End Set
    End Property
    Private _QuantityPerUnit As String
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(),  _
     DataMemberAttribute()>  _
    Public Property ReorderLevel() As Nullable(Of Short)
        Get
            Return Me._ReorderLevel
        End Get
        Set
            Me.ReportPropertyChanging("ReorderLevel")
            ' ReorderLevel, UnitsInStock and UnitsOnOrder are Nullable(Of Short), so their values
            ' must lie from -32768 to 32767. Assigning the Integer 40000 fails in the conversion
            ' to Short before this setter runs.
            Me._ReorderLevel = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ReorderLevel")
        End Set
    End Property
    Private _ReorderLevel As Nullable(Of Short)
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(),  _
     DataMemberAttribute()>  _
    Public Property SupplierID() As Nullable(Of Integer)
        Get
            Return Me._SupplierID
        End Get
        Set
            Me.ReportPropertyChanging("SupplierID")
            ' SupplierID is a plain nullable integer; no navigation property in this class uses
            ' it, so setting it changes only this scalar.
            Me._SupplierID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("SupplierID")
        End Set
    End Property
    Private _SupplierID As Nullable(Of Integer)
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(),  _
     DataMemberAttribute()>  _
    Public Property UnitPrice() As Nullable(Of Decimal)
        Get
            Return Me._UnitPrice
        End Get
        Set
            Me.ReportPropertyChanging("UnitPrice")
            ' UnitPrice is a Decimal, so a price such as 18.00 keeps its exact decimal digits
            ' instead of picking up binary rounding.
            Me._UnitPrice = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("UnitPrice")
        End Set
    End Property
    Private _UnitPrice As Nullable(Of Decimal)
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(),  _
     DataMemberAttribute()>  _
    Public Property UnitsInStock() As Nullable(Of Short)
        Get
            Return Me._UnitsInStock
        End Get
        Set
            Me.ReportPropertyChanging("UnitsInStock")
            Me._UnitsInStock = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("UnitsInStock")
        End Set
    End Property
    Private _UnitsInStock As Nullable(Of Short)
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(),  _
     DataMemberAttribute()>  _
    Public Property UnitsOnOrder() As Nullable(Of Short)
        Get
            Return Me._UnitsOnOrder
        End Get
        Set
            Me.ReportPropertyChanging("UnitsOnOrder")
            Me._UnitsOnOrder = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("UnitsOnOrder")
        End Set
    End Property
    Private _UnitsOnOrder As Nullable(Of Short)
    
    #End Region
    
    #Region "Navigation Properties"
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("NORTHWNDModel", "FK_Products_Categories", "Categories")>  _
    Public Property Categories() As Categories
        Get
            ' Same lookup as Orders.Customers but for association
            ' "NORTHWNDModel.FK_Products_Categories", end "Categories". It returns Nothing when no
            ' category is related.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Categories)("NORTHWNDModel.FK_Products_Categories", "Categories").Value
        End Get
        Set
            ' Assigning a category relates this product to it, and assigning Nothing removes the
            ' product's link to its current category.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Categories)("NORTHWNDModel.FK_Products_Categories", "Categories").Value = value
        End Set
    End Property
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property CategoriesReference() As EntityReference(Of Categories)
        Get
            ' This property returns the EntityReference itself, so callers can load the category
            ' or read its EntityKey without going through the Categories property.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Categories)("NORTHWNDModel.FK_Products_Categories", "Categories")
        End Get
        Set
            ' As in Orders.CustomersReference, Nothing leaves the current reference alone, and a
            ' deserialized reference is bound to this product's relationship manager through
            ' InitializeRelatedReference.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Categories)("NORTHWNDModel.FK_Products_Categories", "Categories", value)
            End If
        End Set
    End Property
    
    #End Region
End Class
