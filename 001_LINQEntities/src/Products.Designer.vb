Imports System.ComponentModel
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Global.System.Serializable(), Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True), Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="NORTHWNDModel", Name:="Products")> _
Public Class Products
    Inherits Global.System.Data.Objects.DataClasses.EntityObject
#Region "Factory Method"

    '''<summary>
    ''' Create a new Products object.
    '''</summary>
    '''<param name="discontinued">Initial value of the Discontinued property.</param>
    '''<param name="productID">Initial value of the ProductID property.</param>
    '''<param name="productName">Initial value of the ProductName property.</param>
    Public Shared Function CreateProducts(ByVal discontinued As Boolean, ByVal productID As Integer, ByVal productName As String) As Products
        Dim products As New Products()
        products.Discontinued = discontinued
        products.ProductID = productID
        products.ProductName = productName
        Return products
    End Function

#End Region
#Region "Primitive Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=False), DataMemberAttribute()> _
    Public Property Discontinued() As Boolean
        Get
            Return _Discontinued
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("Discontinued")
            _Discontinued = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("Discontinued")
        End Set
    End Property
    Private _Discontinued As Boolean

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property ProductID() As Integer
        Get
            Return _ProductID
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("ProductID")
            _ProductID = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("ProductID")
        End Set
    End Property
    Private _ProductID As Integer

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=False), DataMemberAttribute()> _
    Public Property ProductName() As String
        Get
            Return _ProductName
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("ProductName")
            _ProductName = StructuralObject.SetValidValue(value, False)
            ReportPropertyChanged("ProductName")
        End Set
    End Property
    Private _ProductName As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), DataMemberAttribute()> _
    Public Property QuantityPerUnit() As String
        Get
            Return _QuantityPerUnit
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("QuantityPerUnit")
            _QuantityPerUnit = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("QuantityPerUnit")
        End Set
    End Property
    Private _QuantityPerUnit As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), DataMemberAttribute()> _
    Public Property ReorderLevel() As Global.System.Nullable(Of Short)
        Get
            Return _ReorderLevel
        End Get
        Set(ByVal value As Global.System.Nullable(Of Short))
            ReportPropertyChanging("ReorderLevel")
            _ReorderLevel = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("ReorderLevel")
        End Set
    End Property
    Private _ReorderLevel As Global.System.Nullable(Of Short)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), DataMemberAttribute()> _
    Public Property SupplierID() As Global.System.Nullable(Of Integer)
        Get
            Return _SupplierID
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            ReportPropertyChanging("SupplierID")
            _SupplierID = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("SupplierID")
        End Set
    End Property
    Private _SupplierID As Global.System.Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), DataMemberAttribute()> _
    Public Property UnitPrice() As Global.System.Nullable(Of Decimal)
        Get
            Return _UnitPrice
        End Get
        Set(ByVal value As Global.System.Nullable(Of Decimal))
            ReportPropertyChanging("UnitPrice")
            _UnitPrice = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("UnitPrice")
        End Set
    End Property
    Private _UnitPrice As Global.System.Nullable(Of Decimal)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), DataMemberAttribute()> _
    Public Property UnitsInStock() As Global.System.Nullable(Of Short)
        Get
            Return _UnitsInStock
        End Get
        Set(ByVal value As Global.System.Nullable(Of Short))
            ReportPropertyChanging("UnitsInStock")
            _UnitsInStock = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("UnitsInStock")
        End Set
    End Property
    Private _UnitsInStock As Global.System.Nullable(Of Short)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), DataMemberAttribute()> _
    Public Property UnitsOnOrder() As Global.System.Nullable(Of Short)
        Get
            Return _UnitsOnOrder
        End Get
        Set(ByVal value As Global.System.Nullable(Of Short))
            ReportPropertyChanging("UnitsOnOrder")
            _UnitsOnOrder = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("UnitsOnOrder")
        End Set
    End Property
    Private _UnitsOnOrder As Global.System.Nullable(Of Short)

#End Region
#Region "Navigation Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("NORTHWNDModel", "FK_Products_Categories", "Categories"), XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute()> _
    Public Property Categories() As Categories
        Get
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Categories)("NORTHWNDModel.FK_Products_Categories", "Categories").Value
        End Get
        Set(ByVal value As Categories)
            CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Categories)("NORTHWNDModel.FK_Products_Categories", "Categories").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property CategoriesReference() As Global.System.Data.Objects.DataClasses.EntityReference(Of Categories)
        Get
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Categories)("NORTHWNDModel.FK_Products_Categories", "Categories")
        End Get
        Set(ByVal value As Global.System.Data.Objects.DataClasses.EntityReference(Of Categories))
            If Not (value Is Nothing) Then
                CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Categories)("NORTHWNDModel.FK_Products_Categories", "Categories", value)
            End If
        End Set
    End Property

#End Region
End Class
