''' <summary>
''' Checks the Northwind entity context against the NORTHWND.db file copied beside the tests: its
''' three constructors, reading each entity set, inserting, updating, loading relationships and the
''' factory methods' null rules. Tests that only read use the configured file directly, while every
''' test that saves works on its own copy, so the shared file keeps the counts that other tests,
''' such as the twelve products, depend on.
''' </summary>
Public Class ModelTests

    ' Copies the built database to a file of this test's own and returns the configured entity
    ' connection string pointed at that copy.
    Private Shared Function CopyOfDatabase() As String
        ' GetTempFileName already creates an empty file under that name, which is why the copy
        ' below must be allowed to overwrite it.
        Dim copy = IO.Path.GetTempFileName()
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "NORTHWND.db"), copy, True)
        ' The builder keeps the metadata and provider of the configured entity string and swaps
        ' only the inner provider connection string.
        Dim builder As New EntityConnectionStringBuilder(Configuration.ConfigurationManager.ConnectionStrings("NORTHWNDEntities").ConnectionString)
        ' FailIfMissing makes a wrong path fail on open instead of quietly creating a new empty
        ' database.
        builder.ProviderConnectionString = "Data Source=" & copy & ";FailIfMissing=True"
        Return builder.ToString()
    End Function

    <Fact>
    Public Sub OpensByConfiguredNameByConnectionStringAndByEntityConnection()
        ' The parameterless constructor resolves the named connection from configuration; the
        ' other two take a full entity connection string and a ready EntityConnection.
        Using nw As New NORTHWNDEntities
            Assert.Equal(12, nw.Products.Count())
        End Using
        Using nw As New NORTHWNDEntities(CopyOfDatabase())
            Assert.Equal(12, nw.Products.Count())
        End Using
        Using nw As New NORTHWNDEntities(New EntityConnection(CopyOfDatabase()))
            Assert.Equal(12, nw.Products.Count())
        End Using
    End Sub

    <Fact>
    Public Sub ReadsEachSetWithNullColumnsAsNothing()
        Using nw As New NORTHWNDEntities
            ' Ordering by key makes the list indexes stable, so index 2 here is the third category
            ' by ID.
            Dim categories = nw.Categories.OrderBy(Function(c) c.CategoryID).ToList()
            Assert.Equal({"Bebidas", "Condimentos", "Laticinios"}, categories.Select(Function(c) c.CategoryName))
            Assert.Null(categories(2).Description)
            Assert.Null(categories(0).Picture)

            Dim customers = nw.Customers.OrderBy(Function(c) c.CustomerID).ToList()
            Assert.Equal({"BRASA", "MERCO", "PADAU"}, customers.Select(Function(c) c.CustomerID))
            Assert.Equal("Mercado Central", customers(1).CompanyName)
            Assert.Null(customers(1).Fax)

            Dim orders = nw.Orders.OrderBy(Function(o) o.OrderID).ToList()
            Assert.Equal({1001, 1002, 1003}, orders.Select(Function(o) o.OrderID))
            Assert.Equal(New Date(2026, 3, 16), orders(2).OrderDate.Value)
            Assert.Equal(65.83D, orders(2).Freight.Value)
            Assert.Null(orders(2).ShippedDate)

            Dim products = nw.Products.OrderBy(Function(p) p.ProductID).ToList()
            Assert.Equal(12, products.Count)
            Assert.Equal(18D, products(0).UnitPrice.Value)
            Assert.True(products(4).Discontinued)
            ' Index 10 in ID order has both stock columns null, which must come back as Nothing
            ' rather than zero.
            Assert.Null(products(10).UnitsInStock)
            Assert.Null(products(10).UnitsOnOrder)
        End Using
    End Sub

    <Fact>
    Public Sub AddsAndSavesObjectsMadeByTheirFactories()
        Dim connection = CopyOfDatabase()
        Using nw As New NORTHWNDEntities(connection)
            nw.AddToCategories(Categories.CreateCategories(4, "Padaria"))
            nw.AddToCustomers(Customers.CreateCustomers("Emporio Novo", "EMPNO"))
            nw.AddToOrders(Orders.CreateOrders(2001))
            Dim product = Products.CreateProducts(False, 13, "Farinha de Trigo")
            product.UnitsInStock = 30
            nw.AddToProducts(product)
            ' SaveChanges returns the number of entries it wrote, one per added object, so four
            ' here; the order goes in without any customer.
            Assert.Equal(4, nw.SaveChanges())
        End Using
        ' A second context on the same copy has to read from the file rather than the first
        ' context's cache, proving the rows were stored.
        Using nw As New NORTHWNDEntities(connection)
            Assert.Equal("Padaria", nw.Categories.Single(Function(c) c.CategoryID = 4).CategoryName)
            Assert.Equal("Emporio Novo", nw.Customers.Single(Function(c) c.CustomerID = "EMPNO").CompanyName)
            Assert.Equal(1, nw.Orders.Count(Function(o) o.OrderID = 2001))
            Dim product = nw.Products.Single(Function(p) p.ProductID = 13)
            Assert.Equal("Farinha de Trigo", product.ProductName)
            Assert.Equal(30S, product.UnitsInStock.Value)
            Assert.False(product.Discontinued)
        End Using
    End Sub

    <Fact>
    Public Sub ChangesAndSavesAPropertyOfALoadedEntity()
        Dim connection = CopyOfDatabase()
        Using nw As New NORTHWNDEntities(connection)
            Dim product = nw.Products.Single(Function(p) p.ProductID = 2)
            product.UnitsInStock = 99
            ' Assigning a property of a tracked entity marks it Modified before any save, so
            ' SaveChanges writes exactly that one row.
            Assert.Equal(EntityState.Modified, product.EntityState)
            Assert.Equal(1, nw.SaveChanges())
        End Using
        Using nw As New NORTHWNDEntities(connection)
            Assert.Equal(99S, nw.Products.Single(Function(p) p.ProductID = 2).UnitsInStock.Value)
        End Using
    End Sub

    <Fact>
    Public Sub LoadsAndSavesRelatedEntities()
        Dim connection = CopyOfDatabase()
        Using nw As New NORTHWNDEntities(connection)
            Dim product = nw.Products.Single(Function(p) p.ProductID = 1)
            ' Related ends are not filled by the query; Load on the reference or the collection
            ' runs a separate query for them.
            product.CategoriesReference.Load()
            Assert.Equal("Bebidas", product.Categories.CategoryName)

            Dim category = nw.Categories.Single(Function(c) c.CategoryID = 1)
            category.Products.Load()
            Assert.Equal({1, 2, 3}, category.Products.Select(Function(p) p.ProductID).OrderBy(Function(id) id))

            Dim order = nw.Orders.Single(Function(o) o.OrderID = 1003)
            order.CustomersReference.Load()
            Assert.Equal("MERCO", order.Customers.CustomerID)

            Dim customer = nw.Customers.Single(Function(c) c.CustomerID = "BRASA")
            customer.Orders.Load()
            Assert.Equal({1001, 1002}, customer.Orders.Select(Function(o) o.OrderID).OrderBy(Function(id) id))

            Dim newOrder = Orders.CreateOrders(2002)
            ' Setting the navigation property links the new order to a customer the context
            ' already tracks, and the save stores that link, checked below by reloading in a fresh
            ' context.
            newOrder.Customers = customer
            nw.AddToOrders(newOrder)
            nw.SaveChanges()
        End Using
        Using nw As New NORTHWNDEntities(connection)
            Dim order = nw.Orders.Single(Function(o) o.OrderID = 2002)
            order.CustomersReference.Load()
            Assert.Equal("BRASA", order.Customers.CustomerID)
        End Using
    End Sub

    <Fact>
    Public Sub NonNullableStringsRejectNothingWhileNullableOnesTakeIt()
        ' The factory methods check required strings as they assign them, throwing
        ' ConstraintException with no context involved, while the nullable Description accepts
        ' Nothing.
        Assert.Throws(Of ConstraintException)(Sub() Products.CreateProducts(False, 14, Nothing))
        Assert.Throws(Of ConstraintException)(Sub() Categories.CreateCategories(5, Nothing))
        Assert.Throws(Of ConstraintException)(Sub() Customers.CreateCustomers(Nothing, "NULOS"))
        Assert.Throws(Of ConstraintException)(Sub() Customers.CreateCustomers("Sem Codigo", Nothing))
        Dim category = Categories.CreateCategories(5, "Congelados")
        category.Description = Nothing
        Assert.Null(category.Description)
    End Sub

End Class
