' Displays plugin search results two at a time in a pair of panels, with First, Previous, Next and
' Last buttons to page through them. ShowResults stores the list and sort style, works out the
' page count and loads page one. GoToPage and the navigation buttons then turn a page number into
' list indices and fill the panels. The one-based index shown in each panel's label is what the
' download buttons read back to pick the list item, so the labels and the stored list must stay in
' step. Page-change handlers are called only after button navigation.
Imports System.Runtime.CompilerServices

Public NotInheritable Class SearchResultsControl

    Public Sub New()
        ' Page count and current page start at 1 before any results exist;
        ' ShowNoResultsState(False) then shows the start label.
        SetPageCount(1)
        SetCurrentPage(1)
        InitializeComponent()
        ShowNoResultsState(False)
    End Sub

#Region " Properties "

    ''' <summary>
    ''' Nothing until results are shown, and set back to Nothing when a search returns no items.
    ''' </summary>
    Private _currentSearchResults As System.Collections.Generic.List(Of Universal_Converter.UCOnline.PluginSearchResult)
    Private _currentSortStyle As Universal_Converter.UCOnline.SortStyle
    ''' <summary>
    ''' Number of two-item pages; every assignment inside this class sets it to at least 1.
    ''' </summary>
    Private _pageCount As Integer
    Private _currentPage As Integer
    ''' <summary>
    ''' Multicast delegate built by Combine and Remove; Nothing when no handler is attached.
    ''' </summary>
    Private _pageChangedHandlers As PageChangedHandler

    Public Function GetSearchResults() As System.Collections.Generic.List(Of  _
        Universal_Converter.UCOnline.PluginSearchResult)
        Return _currentSearchResults
    End Function

    Public Sub SetSearchResults(ByVal value As System.Collections.Generic.List(Of  _
        Universal_Converter.UCOnline.PluginSearchResult))
        _currentSearchResults = value
    End Sub

    Public Function GetSortStyle() As Universal_Converter.UCOnline.SortStyle
        Return _currentSortStyle
    End Function

    Public Sub SetSortStyle(ByVal value As Universal_Converter.UCOnline.SortStyle)
        _currentSortStyle = value
    End Sub

    Public Function GetPageCount() As Integer
        Return _pageCount
    End Function

    Public Sub SetPageCount(ByVal value As Integer)
        _pageCount = value
    End Sub

    Public Function GetCurrentPage() As Integer
        Return _currentPage
    End Function

    Public Sub SetCurrentPage(ByVal value As Integer)
        _currentPage = value
    End Sub

#End Region

#Region " Helper Functions "

    Public Sub ShowResults(ByVal NewResults As List(Of  _
    Universal_Converter.UCOnline.PluginSearchResult), ByVal SortStyle As Universal_Converter.UCOnline.SortStyle)

        SetCurrentPage(1)

        ' Hides both item panels, the buttons and the searching panel; the two labels are then
        ' hidden again so neither shows while results load.
        ShowNoResultsState(True)

        ' Clear the sub controls
        Me.lblStart.Visible = False
        Me.lblNoResults.Visible = False

        If NewResults.Count = 0 Then
            SetSearchResults(Nothing)
            SetSortStyle(SortStyle)
            SetPageCount(1)
            ' Called again so the no-results label becomes visible after being hidden above.
            ShowNoResultsState(True)
            Return
        End If

        SetSearchResults(NewResults)
        SetSortStyle(SortStyle)
        ' Page Count
        SetPageCount(CInt(Math.Ceiling(NewResults.Count / 2)))
        ShowPageButtons()
        ' Relies on ShowNoResultsState having hidden pnlItem2 above, because the loader only makes
        ' visible the panels it fills.
        SetIndexAndLoadPageResults()
    End Sub

    Public Sub ShowNoResultsState(ByVal NoResults As Boolean)
        pnlItem1.Visible = False
        pnlItem2.Visible = False

        btnFirst.Visible = False
        btnLast.Visible = False
        btnNext.Visible = False
        btnPrevious.Visible = False
        pnlSearching.Visible = False

        If NoResults = True Then
            lblStart.Visible = False

            lblNoResults.Visible = True
            lblNoResults.BringToFront()

        Else
            lblStart.Visible = True

            lblNoResults.Visible = False
            lblNoResults.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Busy shows only the searching panel; passing False makes all item panels, buttons and both
    ''' labels visible and hides the searching panel.
    ''' </summary>
    Public Sub SetBusyState(ByVal Busy As Boolean)
        pnlItem1.Visible = Not Busy
        pnlItem2.Visible = Not Busy
        btnFirst.Visible = Not Busy
        btnLast.Visible = Not Busy
        btnNext.Visible = Not Busy
        btnPrevious.Visible = Not Busy
        lblNoResults.Visible = Not Busy
        lblStart.Visible = Not Busy
        pnlSearching.Visible = Busy
    End Sub

    ''' <summary>
    ''' Synchronized locks on this instance, so Add and Remove cannot interleave while replacing the
    ''' combined delegate.
    ''' </summary>
    <MethodImpl(MethodImplOptions.Synchronized)> _
    Public Sub AddPageChangedHandler(ByVal Handler As PageChangedHandler)
        _pageChangedHandlers = CType([Delegate].Combine(_pageChangedHandlers, Handler), PageChangedHandler)
    End Sub

    <MethodImpl(MethodImplOptions.Synchronized)> _
    Public Sub RemovePageChangedHandler(ByVal Handler As PageChangedHandler)
        _pageChangedHandlers = CType([Delegate].Remove(_pageChangedHandlers, Handler), PageChangedHandler)
    End Sub

#End Region

#Region " Plugin Display - Pages "

    Private Sub ShowPageButtons()
        btnFirst.Visible = True
        btnLast.Visible = True
        btnNext.Visible = True
        btnPrevious.Visible = True
    End Sub

    Private Sub SetIndexAndLoadPageResults()
        SetCurrentPage(1)
        Dim NewResultCount = GetSearchResults().Count
        If NewResultCount = 1 Then ' If results only has 1 object
            pnlItem1.Visible = True
            LoadSpecificIndexPluginResult(0)
        ElseIf NewResultCount >= 2 Then
            pnlItem1.Visible = True
            pnlItem2.Visible = True
            LoadSpecificIndexPluginResult(0)
            LoadSpecificIndexPluginResult2(1)
        End If
        SetPageNavigationButtonsEnabledState()
    End Sub
    Private Sub SetPageNavigationButtonsEnabledState()
        ' Page 1 of several shows First and Previous disabled with Next and Last enabled; a single
        ' page hides all four; a middle page enables all; the last page disables Next and Last.
        If GetCurrentPage() = 1 AndAlso GetPageCount() > 1 Then ' There is more than 1 page
            btnFirst.Visible = True
            btnPrevious.Visible = True
            btnFirst.Enabled = False
            btnPrevious.Enabled = False
            btnNext.Visible = True
            btnLast.Visible = True
            btnNext.Enabled = True
            btnLast.Enabled = True
        ElseIf GetCurrentPage() = 1 AndAlso GetPageCount() = 1 Then
            btnFirst.Visible = False
            btnPrevious.Visible = False
            btnNext.Visible = False
            btnLast.Visible = False
        ElseIf GetCurrentPage() < GetPageCount() Then
            btnFirst.Visible = True
            btnPrevious.Visible = True
            btnNext.Visible = True
            btnLast.Visible = True
            btnFirst.Enabled = True
            btnPrevious.Enabled = True
            btnNext.Enabled = True
            btnLast.Enabled = True
        ElseIf GetCurrentPage() = GetPageCount() Then
            btnFirst.Visible = True
            btnPrevious.Visible = True
            btnFirst.Enabled = True
            btnPrevious.Enabled = True

            btnNext.Visible = True
            btnLast.Visible = True
            btnNext.Enabled = False
            btnLast.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Manages the subsequent process of updating what items are currently displayed, 
    ''' what buttons are enabled, and updating the index number itself.
    ''' </summary>
    ''' <param name="NewIndex">
    ''' Goes from 1 to the page count.
    ''' </param>
    ''' <remarks></remarks>
    Public Sub GoToPage(ByVal NewIndex As Integer)
        ' Check the index is inbounds.
        If NewIndex > GetPageCount() Then
            NewIndex = GetPageCount()
        ElseIf NewIndex < 1 Then
            NewIndex = 1
        End If

        ' NewIndex is now clamped to 1 through the page count, so 7 with 3 pages becomes 3 and 0
        ' becomes 1.
        SetCurrentPage(NewIndex)

        ' Calculate it relative the list.
        Dim j = 0
        Dim CurrentListIndex = 0
        If NewIndex = 1 Then
            CurrentListIndex = 0
            j = 1
        Else
            ' Each page holds two items, so dividing by 0.5 doubles: page 3 gives (3 - 1) / 0.5 =
            ' 4, showing zero-based items 4 and 5, labelled 5 and 6.
            CurrentListIndex = CInt((NewIndex - 1) / 0.5)
            j = CurrentListIndex + 1
        End If
        pnlItem1.Visible = True
        LoadSpecificIndexPluginResult(CurrentListIndex)
        ' The second panel is shown only if index j exists: with 5 results on page 3, j = 5 and
        ' Count 5 is below 6, so pnlItem2 is hidden.
        If GetSearchResults().Count >= j + 1 Then
            pnlItem2.Visible = True
            LoadSpecificIndexPluginResult2(j)
        Else
            pnlItem2.Visible = False
        End If
        SetPageNavigationButtonsEnabledState()
    End Sub

    Private Sub FirstNextPrevLast(ByVal ButtonClicked As NavigationAction)
        ' Determine what button is clicked.
        Select Case ButtonClicked
            Case NavigationAction.First
                GoToPage(1)
            Case NavigationAction.Previous
                GoToPage(GetCurrentPage() - 1)
            Case NavigationAction.Next
                GoToPage(GetCurrentPage() + 1)
            Case NavigationAction.Last
                GoToPage(GetPageCount())
        End Select
        ' Copies the delegate to a local before the Nothing check so a concurrent
        ' RemovePageChangedHandler cannot clear it between the check and Invoke. Handlers receive
        ' the clamped page, even when it did not change.
        Dim Handlers As PageChangedHandler = _pageChangedHandlers
        If Handlers IsNot Nothing Then
            Handlers.Invoke(GetCurrentPage())
        End If
    End Sub

    Private Sub LoadSpecificIndexPluginResult(ByVal Index As Integer)
        Dim Result As Universal_Converter.UCOnline.PluginSearchResult = Nothing

        ' Any exception while fetching the item, such as an index past the end or no stored list,
        ' returns early and leaves the panel's previous contents in place.
        Try
            Result = GetSearchResults()(Index)

        Catch ex As Exception
            Return
        End Try
        ' Add information from results to the panel.
        picPreview1.Image = ValueConverters.Base64ToImage(Result.DisplayPic)
        lblName1.Text = Result.Name.Trim
        lblDescription1.Text = Result.Description.Trim
        lblType1.Text = Result.Type.Trim
        ' One-based index kept in the label; btnDownload1_Click subtracts 1 from it to find the
        ' item again.
        lblIndex1.Text = (Index + 1).ToString
    End Sub

    ''' <summary>
    ''' Same steps as LoadSpecificIndexPluginResult, but fills the second panel's controls, and its
    ''' label is read by btnDownload2_Click.
    ''' </summary>
    Private Sub LoadSpecificIndexPluginResult2(ByVal Index As Integer)
        Dim Result As Universal_Converter.UCOnline.PluginSearchResult = Nothing

        Try
            Result = GetSearchResults()(Index)
        Catch ex As Exception
            Return
        End Try
        ' Add information from results to the panel.
        picPreview2.Image = ValueConverters.Base64ToImage(Result.DisplayPic)
        lblName2.Text = Result.Name.Trim
        lblDescription2.Text = Result.Description.Trim
        lblType2.Text = Result.Type.Trim
        lblIndex2.Text = (Index + 1).ToString
    End Sub

#End Region

#Region " Events "

    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        FirstNextPrevLast(NavigationAction.First)
        ' Moves focus off the navigation button, which the page change may have just disabled.
        btnDownload1.Focus()
    End Sub

    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        FirstNextPrevLast(NavigationAction.Last)
        btnDownload1.Focus()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        FirstNextPrevLast(NavigationAction.Next)
        btnDownload1.Focus()
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        FirstNextPrevLast(NavigationAction.Previous)
        btnDownload1.Focus()
    End Sub

    Private Sub btnDownload1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownload1.Click
        ' Finds the item through the one-based index shown in lblIndex1, minus 1, and passes its
        ' Path to FileOpener.DownloadPlugin.
        FileOpener.DownloadPlugin(GetSearchResults()(CInt(lblIndex1.Text) - 1).Path)
    End Sub

    Private Sub btnDownload2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownload2.Click
        ' Uses lblIndex2 the same way for the second panel's item.
        FileOpener.DownloadPlugin(GetSearchResults()(CInt(lblIndex2.Text) - 1).Path)
    End Sub

#End Region

    ''' <summary>
    ''' Receives the one-based page number after a navigation button moves the view.
    ''' </summary>
    Public Delegate Sub PageChangedHandler(ByVal NewPage As Integer)

End Class
