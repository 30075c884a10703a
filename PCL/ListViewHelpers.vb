Namespace PCL

    Public NotInheritable Class ListViewMoveToNext

        ''' <summary>
        ''' Removes the selected items and selects the item that takes the place of the first one,
        ''' or the last item when the removed ones were at the end.
        ''' </summary>
        Public Shared Sub DeleteMoveToNext(ByVal listView As ListView)
            If listView.SelectedItems.Count = 0 Then Return
            Dim index As Integer = listView.SelectedIndices(0)
            For Each item As ListViewItem In listView.SelectedItems.Cast(Of ListViewItem).ToList()
                item.Remove()
            Next
            If listView.Items.Count = 0 Then Return
            Dim nextItem As ListViewItem = listView.Items(Math.Min(index, listView.Items.Count - 1))
            nextItem.Selected = True
            nextItem.Focused = True
            nextItem.EnsureVisible()
        End Sub

    End Class

    ''' <summary>
    ''' Sorts a ListView by a column: numbers by value, other text alphabetically.
    ''' </summary>
    Public Class clsListViewItemSorter
        Implements IComparer

        Private ReadOnly _column As Integer
        Private _order As SortOrder = SortOrder.Ascending

        Public Sub New(ByVal column As Integer)
            _column = column
        End Sub

        ''' <summary>
        ''' Sorts by the clicked column; a second click on the same column reverses the order.
        ''' </summary>
        Public Shared Sub sortListView(ByVal listView As ListView, ByVal e As ColumnClickEventArgs)
            Dim current As clsListViewItemSorter = TryCast(listView.ListViewItemSorter, clsListViewItemSorter)
            If current IsNot Nothing AndAlso current._column = e.Column Then
                current._order = If(current._order = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
            Else
                listView.ListViewItemSorter = New clsListViewItemSorter(e.Column)
            End If
            listView.Sort()
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim a As String = CellText(CType(x, ListViewItem)), b As String = CellText(CType(y, ListViewItem))
            Dim na, nb As Double
            Dim result As Integer
            If Double.TryParse(a, na) AndAlso Double.TryParse(b, nb) Then
                result = na.CompareTo(nb)
            Else
                result = String.Compare(a, b, StringComparison.CurrentCultureIgnoreCase)
            End If
            Return If(_order = SortOrder.Descending, -result, result)
        End Function

        Private Function CellText(ByVal item As ListViewItem) As String
            Return If(_column < item.SubItems.Count, item.SubItems(_column).Text, "")
        End Function

    End Class

End Namespace
