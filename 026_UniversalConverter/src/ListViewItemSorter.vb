''' <summary>
''' Orders ListView items by the text in one sub-item column, compared case-insensitively through
''' CaseInsensitiveComparer, so it can serve as a ListView's item sorter. The column and direction
''' are set through the setter methods before sorting. Under the default order None, every pair
''' compares equal.
''' </summary>
Public NotInheritable Class ListViewItemSorter
    Implements System.Collections.IComparer

    ''' <summary>
    ''' Sub-item index to compare, where 0 is the item's own text.
    ''' </summary>
    Private col As Integer
    Private ord As System.Windows.Forms.SortOrder
    Private comp As System.Collections.CaseInsensitiveComparer

    Public Sub New()
        col = 0
        ord = System.Windows.Forms.SortOrder.None
        comp = New System.Collections.CaseInsensitiveComparer()
    End Sub
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare

        Dim compareResult As Integer
        Dim lvx As System.Windows.Forms.ListViewItem
        Dim lvy As System.Windows.Forms.ListViewItem

        lvx = CType(x, System.Windows.Forms.ListViewItem)
        lvy = CType(y, System.Windows.Forms.ListViewItem)

        Dim itemX, itemY As String
        ' An item with too few sub-items throws on the index. The message is written to the
        ' console and a single space is compared instead, so that item sorts as if its cell held a
        ' space.
        Try
            itemX = lvx.SubItems(col).Text
        Catch ex As Exception
            Console.Write(ex.Message)
            itemX = " "
        End Try
        Try
            itemY = lvy.SubItems(col).Text
        Catch ex As Exception
            Console.Write(ex.Message)
            itemY = " "
        End Try
        compareResult = comp.Compare(itemX, itemY)
        If ord = Windows.Forms.SortOrder.Ascending Then
            Return compareResult
        ElseIf ord = Windows.Forms.SortOrder.Descending Then
            ' Descending order negates the comparison, which reverses the ascending order.
            Return (-compareResult)
        Else
            Return 0
        End If

    End Function

    Public Function GetColumnIndex() As Integer
        Return col
    End Function

    Public Sub SetColumnIndex(ByVal value As Integer)
        col = value
    End Sub

    Public Function GetSortOrder() As System.Windows.Forms.SortOrder
        Return ord
    End Function
    Public Sub SetSortOrder(ByVal value As System.Windows.Forms.SortOrder)
        ord = value
    End Sub
End Class
