''' <summary>
''' Drives Form1 as a user would, finding its combo box, button and grid by control name, and checks
''' which products the grid shows and in what order. Each test builds and shows its own form and
''' closes it when done.
''' </summary>
Public Class Form1Tests

    ' Shows Form1, picks the number (Nothing picks none) or types one, clicks "Processar" and reads the grid.
    Private Shared Function Processar(ByVal pick As String, Optional ByVal typed As String = Nothing) As DataGridView
        Dim form As New Form1
        form.Show()
        If pick IsNot Nothing Then CType(form.Controls("ComboBox1"), ComboBox).SelectedItem = pick
        If typed IsNot Nothing Then CType(form.Controls("ComboBox1"), ComboBox).Text = typed
        CType(form.Controls("Button1"), Button).PerformClick()
        Return CType(form.Controls("DataGridView1"), DataGridView)
    End Function

    ''' <summary>
    ''' Skips the grid's placeholder new row and returns the named column's cell values in display
    ''' order.
    ''' </summary>
    Private Shared Function Column(ByVal grid As DataGridView, ByVal name As String) As Object()
        Return (From row As DataGridViewRow In grid.Rows Where Not row.IsNewRow Select row.Cells(name).Value).ToArray()
    End Function

    <Fact>
    Public Sub ProcessarListsProductsWithMoreStockThanThePickedNumberInAscendingOrder()
        Dim grid = Processar("20")
        Assert.Equal({"ProductID", "ProductName", "UnitsInStock", "UnitPrice"}, From c As DataGridViewColumn In grid.Columns Select c.DataPropertyName)
        ' With 20 picked, product 9, whose stock is exactly 20, is absent, so the filter is
        ' strictly greater than the pick, and the rows run by stock ascending.
        Assert.Equal(New Object() {7, 1, 4, 8, 6}, Column(grid, "ProductID"))
        Assert.Equal(New Object() {"Queijo Minas", "Cafe Torrado", "Molho de Pimenta", "Requeijao", "Sal Grosso"}, Column(grid, "ProductName"))
        ' The expected values are boxed Short and Decimal because equality on boxed values also
        ' compares their type, so 22 as an Integer would not match.
        Assert.Equal(New Object() {22S, 39S, 53S, 86S, 120S}, Column(grid, "UnitsInStock"))
        Assert.Equal(New Object() {38D, 18D, 22D, 7.75D, 6.25D}, Column(grid, "UnitPrice"))
        grid.FindForm().Close()
    End Sub

    <Fact>
    Public Sub ProcessarWithNothingPickedListsEveryProductInStock()
        Dim grid = Processar(Nothing)
        Assert.Equal(New Object() {12, 3, 10, 2, 9, 7, 1, 4, 8, 6}, Column(grid, "ProductID"))
        Assert.Equal(New Object() {5S, 13S, 15S, 17S, 20S, 22S, 39S, 53S, 86S, 120S}, Column(grid, "UnitsInStock"))
        grid.FindForm().Close()
    End Sub

    <Fact>
    Public Sub ProcessarTakesANumberTypedIntoTheComboBox()
        Dim grid = Processar(Nothing, "30")
        Assert.Equal(New Object() {1, 4, 8, 6}, Column(grid, "ProductID"))
        grid.FindForm().Close()
    End Sub

End Class
