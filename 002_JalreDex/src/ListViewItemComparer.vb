Imports System.Windows.Forms

Class ListViewItemComparer
    Implements IComparer
    ''' <summary>
    ''' Index into each item's SubItems, where 0 is the item's own text; an index past the subitem
    ''' count makes Compare throw.
    ''' </summary>
    Private col As Integer
    Private order As SortOrder
    Public Sub New()
        col = 0
        order = SortOrder.Ascending
    End Sub
    Public Sub New(ByVal column As Integer, ByVal order As SortOrder)
        col = column
        Me.order = order
    End Sub
    ''' <summary>
    ''' Compares subitem text as strings, so "10" sorts before "9". Descending order only negates
    ''' the result.
    ''' </summary>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim returnVal As Integer = -1
        ' DirectCast fails unless both arguments are ListViewItems.
        returnVal = [String].Compare(DirectCast(x, ListViewItem).SubItems(col).Text, DirectCast(y, ListViewItem).SubItems(col).Text)

        ' SortOrder.None falls through here and sorts ascending, the same as Ascending.
        If order = SortOrder.Descending Then
            returnVal *= -1
        End If
        Return returnVal
    End Function
End Class
