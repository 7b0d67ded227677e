Imports Microsoft.VisualBasic
Imports System.Collections
Imports System.Windows.Forms

''' <summary>
''' Column click history is held in a Static local of SortListViewColumn, so one table serves every
''' ListView in the process.
''' </summary>
Public Module ListViewSorter

  ''' <summary>
  ''' Enumeration to determine sort order.
  ''' </summary>
  Public Enum SortOrders
    ''' <summary>
    ''' FlipOrder depends on these exact values being 0 and 1.
    ''' </summary>
    Ascending = 0
    Descending = 1
  End Enum

  ''' <summary>
  ''' Show an error message in a message box.
  ''' </summary>
  Private Sub ErrorMessage(ByVal Text As String)
    MsgBox(Text, MsgBoxStyle.Exclamation, "Error")
  End Sub

  ''' <summary>
  ''' Columns are autosized to the size of the largest cell in the column.
  ''' </summary>
  ''' <param name="ListView">The ListView object you want to control</param>
  ''' <param name="EvenSpacing">Optional: (Default = False) If True, all columns will be of equal length. If False, all columns will only be wide enough to accomodate the largest cell.</param>
  Public Sub AutoSizeColumns(ByVal ListView As System.Windows.Forms.ListView, Optional ByVal EvenSpacing As Boolean = False)
    Dim intColumnCount As Integer = ListView.Columns.Count
    Dim intTotalWidth As Integer = ListView.ClientRectangle.Width
    Dim intColArr(0 To intColumnCount) As Integer
    Dim intOneColWidth As Integer = 0
    With ListView
      .BeginUpdate()
      Try
        If EvenSpacing Then
          ' The division is floating point and CType rounds. For example, 500 pixels over 3
          ' columns gives 167 each. With no columns the result is infinite and the conversion
          ' throws OverflowException, which the Catch reports.
          intOneColWidth = CType(intTotalWidth / intColumnCount, Integer)
          For Each ch As ColumnHeader In .Columns
            ch.Width = intOneColWidth
          Next
          ' Rounding up can overshoot the client width. Here 167 * 3 = 501, so the last column is
          ' trimmed by 1 to 166.
          If intOneColWidth * intColumnCount > intTotalWidth Then
            With .Columns(intColumnCount - 1)
              .Width = .Width - ((intOneColWidth * intColumnCount) - intTotalWidth)
            End With
          End If
        Else
          ' Autosize to the largest sub item.
          .AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
          ' Content widths are recorded before the header pass replaces them.
          For Each ch As ColumnHeader In .Columns
            intColArr(ch.Index) = ch.Width
          Next
          ' Autosize to the column header.
          .AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
          ' Each column ends at the larger of its content width and its header width.
          For Each ch As ColumnHeader In .Columns
            If ch.Width < intColArr(ch.Index) Then
              ch.Width = intColArr(ch.Index)
            End If
          Next
        End If
      Catch ex As Exception
        ErrorMessage(ex.Message)
      End Try
      ' This sits after the Try, so an error caught above still ends the update.
      .EndUpdate()
    End With
  End Sub

  ''' <summary>
  ''' Determines the lowest of two numbers.
  ''' </summary>
  ''' <param name="value1">The first number to compare.</param>
  ''' <param name="value2">The second number to compare.</param>
  ''' <returns>Returns the value of the lowest asssuming it is the same type. If both values are the same, value1 is returned.</returns>
  Private Function SmallerOf(ByVal value1 As Integer, ByVal value2 As Integer) As Integer
    Dim intReturnValue As Integer = 0
    If value1 <= value2 Then
      intReturnValue = value1
    Else
      intReturnValue = value2
    End If
    Return intReturnValue
  End Function

  ''' <summary>
  ''' Allows you to sort a column by clicking the header. If all values of the column are numbers, they are compared as numbers, otherwise the data is treated as strings.
  ''' </summary>
  ''' <param name="sender">The ListView object that you want to sort.</param>
  ''' <param name="e">The ColumnClickEventArgs of the sender object.</param>
  Public Sub SortListViewColumn(ByVal sender As Object, ByVal e As ColumnClickEventArgs)
    Try
      If sender Is Nothing Then
        Throw New NullReferenceException("[sender] is null.")
      End If
      If e Is Nothing Then
        Throw New NullReferenceException("[ColumnClickEventArgs] is null.")
      End If
      ' This is an exact type match, so a control derived from ListView is rejected.
      If (sender.GetType IsNot GetType(Windows.Forms.ListView)) Then
        Throw New Exception("[sender] must be a ListView control.")
      End If
      ' Keep hash table of column number and last sort order
      Static hash As New Generic.Dictionary(Of Integer, clsClickHistory)
      Dim objClickHistory As clsClickHistory = Nothing
      Dim intHashCode As Integer = sender.GetHashCode
      ' If this is the first time this subroutine has been called, or if the hash table does not yet have an entry for this listview,
      ' there won't be anything in the table for this ListView, so add an intial value so we can just use a single method to alter it.
      If Not hash.ContainsKey(intHashCode) Then
        ' The seed uses the clicked column, so the flip below makes the first click on any
        ' ListView Descending, the same result as clicking a different column.
        hash.Add(intHashCode, New clsClickHistory(e.Column, ListViewSorter.SortOrders.Ascending))
      End If
      objClickHistory = hash.Item(intHashCode)
      ' If this column is the same column clicked last time, flip the order, otherwise, initialize the order to descending.
      With objClickHistory
        If .Column = e.Column Then
          .Order = .FlipOrder
        Else
          .Order = ListViewSorter.SortOrders.Descending
        End If
        .Column = e.Column
      End With
      ' Sort the listview by the current column and sort order.
      With CType(sender, Windows.Forms.ListView)
        .BeginUpdate()
        ' Assigning the comparer sorts the rows. Clearing it right after leaves that order in
        ' place without keeping the comparer for later changes.
        .ListViewItemSorter = New clsListViewSorter(objClickHistory.Column, objClickHistory.Order)
        .ListViewItemSorter = Nothing
        .EndUpdate()
      End With
    Catch ex As Exception
      ' Show the error, make sure the ListView control doesn't get stuck.
      ErrorMessage(ex.Message)
      With CType(sender, Windows.Forms.ListView)
        ' This balances BeginUpdate when the sort threw after it was called.
        .ListViewItemSorter = Nothing
        .EndUpdate()
      End With
    End Try
  End Sub

  ''' <summary>
  ''' Class that compares two ListViewItems.
  ''' </summary>
  Private Class clsListViewSorter
    Implements IComparer

    Private intColumn As Integer = 0
    Private intOrder As SortOrders = ListViewSorter.SortOrders.Ascending

    ''' <summary>
    ''' Create and initialize the sort object with the default values.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Creates and initializes the sort object.
    ''' </summary>
    ''' <param name="Column">The column to be sorted.</param>
    ''' <param name="SortOrder">The order to sort (Ascending or Descending)</param>
    Public Sub New(ByVal Column As Integer, ByVal SortOrder As SortOrders)
      Me.Column = Column
      Me.Order = SortOrder
    End Sub

    ''' <summary>
    ''' Property to set/get the sort order. 
    ''' </summary>
    ''' <value>Sort order in one of SortOrders {Ascending, Descending}.</value>
    ''' <returns>One of SortOrders {Ascending, Descending}</returns>
    Public Property Order() As SortOrders
      Get
        Return intOrder
      End Get
      Set(ByVal Value As SortOrders)
        ' Only 0 and 1 pass this check.
        If Not [Enum].IsDefined(GetType(SortOrders), Value) Then
          Throw New Exception("Value is not defined in Enum " & GetType(SortOrder).Name)
        End If
        intOrder = Value
      End Set
    End Property

    ''' <summary>
    ''' Property to set/get the index of the column to sort.
    ''' </summary>
    ''' <value>The column index.</value>
    ''' <returns>Returns the current column index.</returns>
    Public Property Column() As Integer
      Get
        Return intColumn
      End Get
      Set(ByVal Value As Integer)
        intColumn = Value
      End Set
    End Property

    ''' <summary>
    ''' Determines if the passed character array is a valid numeric.
    ''' </summary>
    ''' <param name="Chars">The array of characters to be tested.</param>
    ''' <returns>true if the array is a valid number, false otherwise.</returns>
    Private Function IsNumeric(ByVal Chars As Char()) As Boolean
      ' Only digits and at most one "." are accepted, so "-5" and "1,000" fall back to text. An
      ' empty cell counts as numeric.
      Dim booHasDecimal As Boolean = False
      For Each chChar As Char In Chars
        If Char.IsNumber(chChar) Then
          Continue For
        End If
        If chChar = "."c Then
          If booHasDecimal Then
            Return False
          Else
            booHasDecimal = True
          End If
        Else
          Return False
        End If
      Next
      Return True
    End Function

    ''' <summary>
    ''' Subroutine that implements the IComparer interface for sorting.
    ''' </summary>
    ''' <param name="Item1">The first item to compare.</param>
    ''' <param name="Item2">The second item to compare.</param>
    ''' <returns>A positive value, a negative value, or 0 if Item1 = Item2, depending on the sort order.</returns>
    Public Function Compare(ByVal Item1 As Object, ByVal Item2 As Object) As Integer Implements System.Collections.IComparer.Compare
      Dim x As Char() = DirectCast(Item1, System.Windows.Forms.ListViewItem).SubItems(intColumn).Text.ToCharArray
      Dim y As Char() = DirectCast(Item2, System.Windows.Forms.ListViewItem).SubItems(intColumn).Text.ToCharArray
      ' Identical text returns 0 before either comparison path runs.
      If New String(x) = New String(y) Then
        Return 0
      End If
      ' The numeric path is chosen per pair of cells, not once per column. Every row needs a
      ' subitem at intColumn, otherwise the lookup throws.
      If IsNumeric(x) AndAlso IsNumeric(y) Then
        If intOrder = ListViewSorter.SortOrders.Descending Then
          ' Val parses with "." as the decimal point and gives 0 for an empty cell. This puts "9"
          ' before "10", where a text comparison would not.
          Return Val(New String(x)).CompareTo(Val(New String(y)))
        Else
          Return Val(New String(y)).CompareTo(Val(New String(x)))
        End If
      Else
        ' An empty cell has an upper bound of -1, so the loop does not run for it.
        For i As Integer = 0 To SmallerOf(x.GetUpperBound(0), y.GetUpperBound(0))
          If x(i) <> y(i) Then
            If intOrder = ListViewSorter.SortOrders.Descending Then
              Return String.Compare(x(i), y(i))
            Else
              Return String.Compare(y(i), x(i))
            End If
          End If
        Next
        ' When one text is a prefix of the other, length decides. For example, "ab" and "abc"
        ' differ only by length, 2 against 3.
        If intOrder = ListViewSorter.SortOrders.Descending Then
          Return x.Length.CompareTo(y.Length)
        Else
          Return y.Length.CompareTo(x.Length)
        End If
      End If
    End Function

  End Class

  ''' <summary>
  ''' Class that holds the column and the sort order used.
  ''' </summary>
  Private Class clsClickHistory

    Private intColumn As Integer = 0
    Private intOrder As SortOrders = ListViewSorter.SortOrders.Ascending

    ''' <summary>
    ''' Initializes the history with the default values.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Initializes the history values.
    ''' </summary>
    ''' <param name="Column">The column that was sorted</param>
    ''' <param name="Order">The order used for sorting</param>
    Public Sub New(ByVal Column As Integer, ByVal Order As SortOrders)
      Me.Column = Column
      Me.Order = Order
    End Sub

    ''' <summary>
    ''' The current column that is being sorted.
    ''' </summary>
    ''' <value>Column index</value>
    ''' <returns>The column the listview is currently sorted with.</returns>
    Public Property Column() As Integer
      Get
        Return intColumn
      End Get
      Set(ByVal Value As Integer)
        intColumn = Value
      End Set
    End Property

    ''' <summary>
    ''' The current sort order
    ''' </summary>
    ''' <value>Desired sort order in one of SortOrders {Ascending, Descending}.</value>
    ''' <returns>Current sort order of the listview.</returns>
    Public Property Order() As SortOrders
      Get
        Return intOrder
      End Get
      Set(ByVal Value As SortOrders)
        If Not [Enum].IsDefined(GetType(SortOrders), Value) Then
          Throw New Exception("Value is not defined in Enum " & GetType(SortOrders).Name)
        End If
        intOrder = Value
      End Set
    End Property

    ''' <summary>
    ''' Switches the sort order
    ''' </summary>
    ''' <returns>The exact opposite of the current sort order.</returns>
    Public Function FlipOrder() As SortOrders
      ' Abs(0 - 1) = 1 and Abs(1 - 1) = 0, so the two orders swap.
      Return CType(Math.Abs(intOrder - 1), SortOrders)
    End Function

  End Class

End Module
