''' <summary>
''' Sorts the items of a ListView by the text of column SortColumn, in Order; with Order None the
''' items keep the order they have.
''' </summary>
Public Class ListViewColumnSorter
    Implements IComparer

    Private ObjectCompare As New CaseInsensitiveComparer()

    Public Property SortColumn As Integer = 0
    Public Property Order As SortOrder = SortOrder.None

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim listviewX As ListViewItem = CType(x, ListViewItem)
        Dim listviewY As ListViewItem = CType(y, ListViewItem)
        Dim compareResult As Integer = ObjectCompare.Compare(listviewX.SubItems(SortColumn).Text, listviewY.SubItems(SortColumn).Text)

        If Order = SortOrder.Ascending Then
            Return compareResult
        ElseIf Order = SortOrder.Descending Then
            Return -compareResult
        Else
            Return 0
        End If
    End Function

End Class
