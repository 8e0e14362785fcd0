''' <summary>
''' Each button click reads a number from the combo box, queries products stocked above it, orders
''' them by stock and shows them in the grid.
''' </summary>
Public Class Form1

  Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

    Using nw As New NORTHWNDEntities

      Dim n As Integer = CInt(Val(ComboBox1.Text))

      Dim q = From p In nw.Products _
          Where p.UnitsInStock > n _
          Select p.ProductID, p.ProductName, p.UnitsInStock, p.UnitPrice _
          Order By UnitsInStock

      DataGridView1.DataSource = q.ToList

    End Using

  End Sub

End Class
