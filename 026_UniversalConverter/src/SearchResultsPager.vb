' Shows theme search results two at a time, with First, Previous, Next and Last buttons to page
' through them. ShowResults stores the list, works out the page count and fills page one through
' SetItems. The navigation buttons go through ChangeIndex to GoToPage, which keeps the page in
' range, fills both item panels and then calls SetButtonState. Each panel's index label holds the
' item's 1-based position in SearchResults, and the download buttons use it to find the item's
' Path. CurrentPage and PageCount are the shared state that every navigation step reads.
Imports Universal_Converter.UCOnline

Public NotInheritable Class SearchResultsPager

    Public Sub New()
        ' Both counters start at 1 so that SetButtonState and GoToPage see a valid single page
        ' before any results arrive.
        Me.PageCount = 1
        Me.CurrentPage = 1

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SetSearching(False)
    End Sub
    'this class consist of three panels, if one item is searched only item 1 is shown
    'and the max page number is 1
    'if two items is searched items 1 and 2 is shown
    'and the max page number is still 1
    'if 4 items are searched, items 1,2 3 4 is shown 
    'and 
    'page 1 = items 1,2
    'page 2 = items 3,4
    'page 3 = items 5,6
    'so basically, display two items per page.

    Private m_SearchResults As List(Of ThemeSearchResult)
    Private m_CurrentSort As SortStyle
    Private m_PageCount As Integer
    Private m_CurrentPage As Integer

    Public Property SearchResults() As List(Of ThemeSearchResult)
        Get
            Return Me.m_SearchResults
        End Get
        Set(ByVal value As List(Of ThemeSearchResult))
            m_SearchResults = value
        End Set
    End Property

    Public Property CurrentSort() As SortStyle
        Get
            Return Me.m_CurrentSort
        End Get
        Set(ByVal value As SortStyle)
            m_CurrentSort = value
        End Set
    End Property

    Public Property PageCount() As Integer
        Get
            Return Me.m_PageCount
        End Get
        Set(ByVal value As Integer)
            m_PageCount = value
        End Set
    End Property

    Public Property CurrentPage() As Integer
        Get
            Return Me.m_CurrentPage
        End Get
        Set(ByVal value As Integer)
            m_CurrentPage = value
        End Set
    End Property

    ''' <summary>
    ''' The sort mode is stored as given; the results are shown in the order of the list passed in.
    ''' </summary>
    Public Sub ShowResults(ByVal results As List(Of ThemeSearchResult), ByVal mode As SortStyle)
        Me.CurrentPage = 1
        ' This hides the panels and buttons left from an earlier search, then the next two lines
        ' hide both labels again.
        Me.SetSearching(True)
        Me.StartLabel.Visible = False
        Me.NoResultsLabel.Visible = False
        ' An empty list leaves SearchResults as Nothing and calls SetSearching(True) again, so
        ' only the no-results label stays visible.
        If results.Count = 0 Then
            'show no results if there are no search results
            Me.SearchResults() = Nothing
            Me.CurrentSort = mode
            Me.PageCount = 1
            Me.SetSearching(True)
            Return
        End If
        Me.SearchResults() = results
        Me.CurrentSort = mode
        ' Two items per page, rounded up: 5 results give Ceiling(2.5) = 3 pages, and 4 results
        ' give 2.
        Me.PageCount = CInt(Math.Ceiling(results.Count / 2))
        EnableButtons()
        Me.SetItems()
    End Sub

    ''' <summary>
    ''' This sets the ui controls according to the state of the search.
    ''' </summary>
    ''' <param name="showing"></param>
    ''' <remarks></remarks>
    Public Sub SetSearching(ByVal showing As Boolean)
        Me.Item1Panel.Visible = False
        Me.Item2Panel.Visible = False
        Me.FirstButton.Visible = False
        Me.LastButton.Visible = False
        Me.NextButton.Visible = False
        Me.PreviousButton.Visible = False
        Me.SearchingPanel.Visible = False

        If showing Then
            Me.StartLabel.Visible = False
            Me.NoResultsLabel.Visible = True
            Me.NoResultsLabel.BringToFront()
        Else
            Me.StartLabel.Visible = True
            Me.NoResultsLabel.Visible = False
            Me.NoResultsLabel.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' When searching is True only the searching panel shows; False makes every panel, button and
    ''' both labels visible at once.
    ''' </summary>
    Public Sub SetContentHidden(ByVal searching As Boolean)
        Me.Item1Panel.Visible = Not searching
        Me.Item2Panel.Visible = Not searching
        Me.FirstButton.Visible = Not searching
        Me.LastButton.Visible = Not searching
        Me.NextButton.Visible = Not searching
        Me.PreviousButton.Visible = Not searching
        Me.NoResultsLabel.Visible = Not searching
        Me.StartLabel.Visible = Not searching
        Me.SearchingPanel.Visible = searching
    End Sub

    ''' <summary>
    ''' Receives the 1-based page number after GoToPage has clamped it.
    ''' </summary>
    Public Delegate Sub PageChangedHandler(ByVal pageNumber As Integer)

    Public Event PageChanged As PageChangedHandler

    Private Sub EnableButtons()
        FirstButton.Visible = True
        LastButton.Visible = True
        NextButton.Visible = True
        PreviousButton.Visible = True
    End Sub

    Private Sub SetItems()
        Me.CurrentPage() = 1
        ' Callers reach this only with a non-empty list, so the count is at least 1 here.
        Dim searchListCount As Integer = Me.SearchResults.Count
        If searchListCount = 1 Then
            Me.Item1Panel.Visible = True
            Me.SetFirstItem(0)
        ElseIf searchListCount >= 2 Then
            Me.Item1Panel.Visible = True
            Me.Item2Panel.Visible = True

            Me.SetFirstItem(0)
            Me.SetSecondItem(1)
        End If

        Me.SetButtonState()
    End Sub

    ''' <summary>
    ''' The branches need CurrentPage between 1 and PageCount, as GoToPage enforces; a single page
    ''' hides all navigation, the first page disables only the back buttons, the last page disables
    ''' only the forward buttons, and any page in between enables all four.
    ''' </summary>
    Private Sub SetButtonState()
        If Me.CurrentPage = 1 AndAlso Me.PageCount > 1 Then
            'back buttons
            Me.FirstButton.Visible = True
            Me.PreviousButton.Visible = True

            Me.FirstButton.Enabled = False
            Me.PreviousButton.Enabled = False

            'forward buttons
            Me.NextButton.Visible = True
            Me.LastButton.Visible = True

            Me.NextButton.Enabled = True
            Me.LastButton.Enabled = True
        ElseIf Me.CurrentPage = 1 AndAlso Me.PageCount = 1 Then
            'hide nav buttons
            Me.FirstButton.Visible = False
            Me.PreviousButton.Visible = False

            Me.NextButton.Visible = False
            Me.LastButton.Visible = False
        ElseIf Me.CurrentPage < Me.PageCount Then
            'nav buttons
            Me.FirstButton.Visible = True
            Me.PreviousButton.Visible = True
            Me.NextButton.Visible = True
            Me.LastButton.Visible = True

            Me.FirstButton.Enabled = True
            Me.PreviousButton.Enabled = True

            Me.NextButton.Enabled = True
            Me.LastButton.Enabled = True
        ElseIf Me.CurrentPage = Me.PageCount Then
            'back buttons
            Me.FirstButton.Visible = True
            Me.PreviousButton.Visible = True

            Me.FirstButton.Enabled = True
            Me.PreviousButton.Enabled = True

            'forward buttons
            Me.NextButton.Visible = True
            Me.LastButton.Visible = True

            Me.NextButton.Enabled = False
            Me.LastButton.Enabled = False
        End If
    End Sub

    ''' <summary>
    '''  Shows the given page, kept between 1 and the page count.
    ''' </summary>
    ''' <param name="end_index"></param>
    ''' <remarks></remarks>
    Public Sub GoToPage(ByVal end_index As Integer)
        ' Clamping keeps Next on the last page and Previous on the first page from leaving the
        ' range.
        If (end_index > Me.PageCount) Then
            end_index = Me.PageCount
        ElseIf (end_index < 1) Then
            end_index = 1
        End If

        Me.CurrentPage = end_index

        Dim index As Integer = 0
        Dim index2 As Integer = 0
        If end_index = 1 Then
            index = 0
            index2 = 1
        Else
            ' Dividing by 0.5 doubles the value, giving the first item index of the page: page 2
            ' gives (2 - 1) / 0.5 = 2, so items 2 and 3, and page 3 gives items 4 and 5.
            index = CInt((end_index - 1) / 0.5)
            index2 = index + 1
        End If
        Me.Item1Panel.Visible = True
        Me.SetFirstItem(index)

        ' The second panel is hidden when the page has only one item: with 5 results, page 3 has
        ' index2 = 5, and a Count of 5 is less than 6.
        If Me.SearchResults IsNot Nothing AndAlso Me.SearchResults.Count >= index2 + 1 Then
            Me.Item2Panel.Visible = True
            Me.SetSecondItem(index2)
        Else
            Me.Item2Panel.Visible = False
        End If

        SetButtonState()
    End Sub

    ''' <summary>
    ''' Every navigation click ends here, and PageChanged is raised even when clamping leaves the
    ''' page as it was.
    ''' </summary>
    Private Sub ChangeIndex(ByVal index As NavigationCommand)
        Select Case index
            Case NavigationCommand.decrement_to_start
                Me.GoToPage(1)
            Case NavigationCommand.decrement_to_one
                Me.GoToPage(Me.CurrentPage - 1)
            Case NavigationCommand.increment_to_three
                Me.GoToPage(Me.CurrentPage + 1)
            Case NavigationCommand.increment_to_end
                Me.GoToPage(Me.PageCount)
        End Select
        RaiseEvent PageChanged(Me.CurrentPage)
    End Sub

    ''' <summary>
    ''' These values only pick a case in ChangeIndex.
    ''' </summary>
    Private Enum NavigationCommand
        decrement_to_start = 0
        decrement_to_one = 1
        increment_to_three = 2
        increment_to_end = 3
    End Enum

    Private Sub SetFirstItem(ByVal i As Integer)
        Dim item As ThemeSearchResult = Nothing

        ' A bad index, or SearchResults being Nothing, makes the method return and leaves the
        ' panel showing its old content.
        Try
            item = Me.SearchResults()(i)
        Catch ex As Exception
            Return
        End Try

        Me.Preview1Picture.Image = ValueConverters.Base64ToImage(item.DisplayPic)
        Me.Name1Label.Text = item.Name.Trim()
        Me.Description1Label.Text = item.Description.Trim()
        ' The 1-based position is stored in the label because Download1Button_Click reads it back
        ' to find the item.
        Me.Index1Label.Text = (i + 1).ToString
    End Sub

    Private Sub SetSecondItem(ByVal i As Integer)
        Dim item As ThemeSearchResult = Nothing

        Try
            ' As in SetFirstItem, a failed lookup leaves the second panel unchanged.
            item = Me.SearchResults()(i)
        Catch ex As Exception
            Return
        End Try

        Me.Preview2Picture.Image = ValueConverters.Base64ToImage(item.DisplayPic)
        Me.Name2Label.Text = item.Name.Trim()
        Me.Description2Label.Text = item.Description.Trim()
        ' Download2Button_Click reads this label back to find the item, so it must hold the
        ' 1-based position.
        Me.Index2Label.Text = (i + 1).ToString
    End Sub

    Private Sub FirstButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FirstButton.Click
        ChangeIndex(NavigationCommand.decrement_to_start)
        ' After each navigation click, focus moves to the first item's download button.
        Me.Download1Button.Focus()
    End Sub

    Private Sub LastButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LastButton.Click
        ChangeIndex(NavigationCommand.increment_to_end)
        Me.Download1Button.Focus()
    End Sub

    Private Sub NextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextButton.Click
        ChangeIndex(NavigationCommand.increment_to_three)
        Me.Download1Button.Focus()
    End Sub

    Private Sub PreviousButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviousButton.Click
        ChangeIndex(NavigationCommand.decrement_to_one)
        Me.Download1Button.Focus()
    End Sub

    Private Sub Download1Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Download1Button.Click
        ' The label text goes back to a list index by subtracting 1, so the label and
        ' SearchResults must stay in step.
        FileOpener.DownlaodFileOrUrl(Me.SearchResults()(CInt(Me.Index1Label.Text) - 1).Path)
    End Sub

    Private Sub Download2Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Download2Button.Click
        ' Reads the second panel's stored position in the same way as the first download button.
        FileOpener.DownlaodFileOrUrl(Me.SearchResults()(CInt(Me.Index2Label.Text) - 1).Path)
    End Sub

End Class
