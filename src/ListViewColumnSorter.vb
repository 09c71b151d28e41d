''' <summary>
''' Compares two ListView items by the text of the column SortColumn, in the direction Order.
''' With SortOrder.None every pair compares equal, so the items keep their order.
''' </summary>
Public Class ListViewColumnSorter
    Implements IComparer

    Public Property SortColumn As Integer = 0
    Public Property Order As SortOrder = SortOrder.None

    Public Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare
        If Order = SortOrder.None Then Return 0
        Dim result As Integer = String.Compare(CType(x, ListViewItem).SubItems(SortColumn).Text, CType(y, ListViewItem).SubItems(SortColumn).Text, StringComparison.CurrentCultureIgnoreCase)
        If Order = SortOrder.Descending Then Return -result
        Return result
    End Function
End Class
