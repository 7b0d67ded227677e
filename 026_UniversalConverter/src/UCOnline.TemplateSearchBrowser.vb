' Shows template search results two at a time, one per item panel, with First/Previous/Next/Last
' paging and a download button per panel. ShowResults stores the list, computes the page count and
' calls BuildPage, which fills the panels and sets the paging buttons through
' RegeneratePageControls. Button clicks go through HandleAction to GoToPage, which keeps the page
' in range, refills both panels and then notifies any registered PageChangedHandler with the new
' page number. The download buttons find their result by reading back the 1-based index that
' ShowPage or ShowPage2 wrote into the index labels. So those labels must stay in step with the
' current list.
Partial Public NotInheritable Class TemplateSearchBrowser

    ''' <summary>
    ''' Set to Nothing when a search returns nothing. Only BuildPage, GoToPage and the download
    ''' handlers index into it.
    ''' </summary>
    Private SearchResults As List(Of Universal_Converter.UCOnline.ReportTemplateSearchResult)
    Private CurrentSortStyle As Universal_Converter.UCOnline.SortStyle
    ''' <summary>
    ''' Always ceiling(count / 2), with two results per page, or 1 for an empty search. GoToPage
    ''' clamps to it.
    ''' </summary>
    Private TotalPages As Integer
    Private CurrentPage As Integer
    ''' <summary>
    ''' Multicast delegate built by Delegate.Combine, or Nothing when no handler is registered.
    ''' </summary>
    Private PageChangedHandlers As PageChangedHandler

    Public Sub New()
        ' These only set fields, so they can run before InitializeComponent. ShowNoResults touches
        ' controls, so it must come after.
        Me.SetPageCount(1)
        Me.SetCurrentPage(1)
        InitializeComponent()
        ' False hides every result control and shows StartLabel, the state before any search.
        ShowNoResults(False)
    End Sub

    Public Function GetResults() As List(Of Universal_Converter.UCOnline.ReportTemplateSearchResult)
        Return Me.SearchResults
    End Function

    Public Sub SetResults(ByVal value As List(Of Universal_Converter.UCOnline.ReportTemplateSearchResult))
        Me.SearchResults = value
    End Sub

    Public Function GetSortStyle() As Universal_Converter.UCOnline.SortStyle
        Return Me.CurrentSortStyle
    End Function

    Public Sub SetSortStyle(ByVal value As Universal_Converter.UCOnline.SortStyle)
        Me.CurrentSortStyle = value
    End Sub

    Public Function GetPageCount() As Integer
        Return Me.TotalPages
    End Function

    Public Sub SetPageCount(ByVal value As Integer)
        Me.TotalPages = value
    End Sub

    Public Function GetCurrentPage() As Integer
        Return Me.CurrentPage
    End Function

    Public Sub SetCurrentPage(ByVal value As Integer)
        Me.CurrentPage = value
    End Sub

    Public Sub ShowResults(ByVal obj As List(Of Universal_Converter.UCOnline.ReportTemplateSearchResult), ByVal style As Universal_Converter.UCOnline.SortStyle)
        ' Resets to page 1 and hides every panel and button first, so nothing from an earlier
        ' search stays on screen.
        Me.SetCurrentPage(1)
        Me.ShowNoResults(True)
        Me.StartLabel.Visible = False
        Me.NoResultsLabel.Visible = False
        ' An empty list leaves NoResultsLabel showing and clears the stored results. BuildPage is
        ' skipped because it would index into a Nothing list.
        If obj.Count = 0 Then
            Me.SetResults(Nothing)
            Me.SetSortStyle(style)
            Me.SetPageCount(1)
            Me.ShowNoResults(True)
            Return
        End If
        Me.SetResults(obj)
        Me.SetSortStyle(style)
        ' Two results per page. For example, 5 results give Ceiling(2.5) = 3 pages, and 4 give
        ' exactly 2.
        Me.SetPageCount(CInt(Math.Ceiling(obj.Count / 2)))
        Me.RegenerateButtons()
        Me.BuildPage()
    End Sub

    ''' <summary>
    ''' Hides both item panels, the four paging buttons and the searching panel. B then chooses
    ''' NoResultsLabel (True) or StartLabel (False).
    ''' </summary>
    Public Sub ShowNoResults(ByVal B As Boolean)
        Me.ItemPanel1.Visible = False
        Me.ItemPanel2.Visible = False
        Me.FirstButton.Visible = False
        Me.LastButton.Visible = False
        Me.NextButton.Visible = False
        Me.PreviousButton.Visible = False
        Me.SearchingPanel.Visible = False
        If B = True Then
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
    ''' True leaves only SearchingPanel visible. False shows both item panels, all four buttons and
    ''' both labels, and hides SearchingPanel.
    ''' </summary>
    Public Sub ToggleSearching(ByVal B As Boolean)

        Me.ItemPanel1.Visible = Not (B)
        Me.ItemPanel2.Visible = Not (B)
        Me.FirstButton.Visible = Not (B)
        Me.LastButton.Visible = Not (B)
        Me.NextButton.Visible = Not (B)
        Me.PreviousButton.Visible = Not (B)
        Me.NoResultsLabel.Visible = Not (B)
        Me.StartLabel.Visible = Not (B)
        Me.SearchingPanel.Visible = B

    End Sub

    ''' <summary>
    ''' Synchronized locks on this instance. Combine returns a new delegate, so a copy taken earlier
    ''' by HandleAction is not changed.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)> _
    Public Sub AddPageChangedHandler(ByVal handler As PageChangedHandler)
        Me.PageChangedHandlers = CType([Delegate].Combine(Me.PageChangedHandlers, handler), PageChangedHandler)
    End Sub

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)> _
    Public Sub RemovePageChangedHandler(ByVal handler As PageChangedHandler)
        Me.PageChangedHandlers = CType([Delegate].Remove(Me.PageChangedHandlers, handler), PageChangedHandler)
    End Sub

    Private Sub RegenerateButtons()

        Me.FirstButton.Visible = True
        Me.LastButton.Visible = True
        Me.NextButton.Visible = True
        Me.PreviousButton.Visible = True

    End Sub

    ''' <summary>
    ''' Called only after a non-empty list is stored, so Count is at least 1. With one result the
    ''' second panel stays hidden from ShowResults.
    ''' </summary>
    Private Sub BuildPage()

        Me.SetCurrentPage(1)
        Dim Count As Integer = Me.GetResults().Count
        If Count = 1 Then
            ' Just one entry, one page.
            Me.ItemPanel1.Visible = True
            Me.ShowPage(0)
        ElseIf Count >= 2 Then
            Me.ItemPanel1.Visible = True
            Me.ItemPanel2.Visible = True
            Me.ShowPage(0)
            Me.ShowPage2(1)
        End If
        Me.RegeneratePageControls()

    End Sub

    ''' <summary>
    ''' Paging buttons are enabled only where a move is possible. On the single-page case they are
    ''' all hidden. The branches assume the current page lies between 1 and the page count, which
    ''' GoToPage ensures.
    ''' </summary>
    Private Sub RegeneratePageControls()

        ' Enable/disable the buttons depending on what page we're on.
        If Me.GetCurrentPage() = 1 AndAlso Me.GetPageCount() > 1 Then
            ' First page, but not last. Disable Previous and First
            Me.FirstButton.Visible = True
            Me.PreviousButton.Visible = True
            Me.FirstButton.Enabled = False
            Me.PreviousButton.Enabled = False
            Me.NextButton.Visible = True
            Me.LastButton.Visible = True
            Me.NextButton.Enabled = True
            Me.LastButton.Enabled = True
        ElseIf Me.GetCurrentPage() = 1 AndAlso Me.GetPageCount() = 1 Then
            ' First page, AND last page. Hide everything
            Me.FirstButton.Visible = False
            Me.PreviousButton.Visible = False
            Me.NextButton.Visible = False
            Me.LastButton.Visible = False
        ElseIf Me.GetCurrentPage() < Me.GetPageCount() Then
            ' Not first or last page. Enable everything
            Me.FirstButton.Visible = True
            Me.PreviousButton.Visible = True
            Me.NextButton.Visible = True
            Me.LastButton.Visible = True
            Me.FirstButton.Enabled = True
            Me.PreviousButton.Enabled = True
            Me.NextButton.Enabled = True
            Me.LastButton.Enabled = True
        ElseIf Me.GetCurrentPage() = Me.GetPageCount() Then
            ' Last page, and not first page. Enable First/Previous; disable next/last
            Me.FirstButton.Visible = True
            Me.PreviousButton.Visible = True
            Me.FirstButton.Enabled = True
            Me.PreviousButton.Enabled = True
            Me.NextButton.Visible = True
            Me.LastButton.Visible = True
            Me.NextButton.Enabled = False
            Me.LastButton.Enabled = False
        End If

    End Sub

    Public Sub GoToPage(ByVal P As Integer)

        ' Clamping means Next on the last page or Previous on page 1 just redraws the same page.
        If P > Me.GetPageCount() Then
            P = Me.GetPageCount()
        ElseIf P < 1 Then
            P = 1
        End If

        Me.SetCurrentPage(P)

        Dim I1 As Integer = 0
        Dim I2 As Integer = 0

        ' The first result index on a page is (P - 1) * 2, written here as a division by 0.5. For
        ' example, P = 3 gives I1 = 4 and I2 = 5, the fifth and sixth results. P = 1 gives 0 and 1
        ' either way.
        If P = 1 Then
            I1 = 0
            I2 = 1
        Else
            I1 = CInt((P - 1) / 0.5)
            I2 = I1 + 1
        End If

        ' Move to page X.
        Me.ItemPanel1.Visible = True
        Me.ShowPage(I1)

        ' On the last page of an odd-sized list, I2 is past the end. Example: 5 results, page 3
        ' gives I2 = 5, and Count 5 is less than 6, so panel 2 is hidden.
        If Me.GetResults().Count >= (I2 + 1) Then
            Me.ItemPanel2.Visible = True
            Me.ShowPage2(I2)
        Else
            Me.ItemPanel2.Visible = False
        End If

        ' Do we need to change the settings for the up/down buttons?
        Me.RegeneratePageControls()

    End Sub

    ''' <summary>
    ''' Navigates first and then notifies handlers with the page actually shown after clamping.
    ''' Handlers are notified even when the page did not change.
    ''' </summary>
    Private Sub HandleAction(ByVal Act As NavigationCommand)

        Select Case Act
            Case NavigationCommand.FirstPage
                ' first
                Me.GoToPage(1)
            Case NavigationCommand.PreviousPage
                ' previous
                Me.GoToPage(Me.GetCurrentPage() - 1)
            Case NavigationCommand.NextPage
                ' next
                Me.GoToPage(Me.GetCurrentPage() + 1)
            Case NavigationCommand.LastPage
                ' last
                Me.GoToPage(Me.GetPageCount())
        End Select

        ' Copied to a local so a concurrent Remove cannot set the field to Nothing between the
        ' check and the Invoke.
        Dim handler As PageChangedHandler = Me.PageChangedHandlers
        If handler IsNot Nothing Then
            handler.Invoke(Me.GetCurrentPage())
        End If

    End Sub

    Private Sub ShowPage(ByVal Index As Integer)

        Dim RTSRPtr As Universal_Converter.UCOnline.ReportTemplateSearchResult = Nothing
        ' An out-of-range index returns without touching the panel, so it keeps whatever it showed
        ' before.
        Try
            RTSRPtr = Me.GetResults()(Index)
        Catch ex As Exception
            Return
        End Try

        Me.PreviewImage1.Image = ValueConverters.Base64ToImage(RTSRPtr.DisplayPic)
        Me.Name1Label.Text = RTSRPtr.Name.Trim()
        Me.Description1Label.Text = RTSRPtr.Description.Trim()
        ' Stored 1-based. Download1Button_Click subtracts 1 to get back to the list index.
        Me.Index1Label.Text = (Index + 1).ToString()

    End Sub

    ''' <summary>
    ''' Same as ShowPage but fills the second panel. Its index label feeds Download2Button_Click.
    ''' </summary>
    Private Sub ShowPage2(ByVal Index As Integer)

        Dim RTSRPtr As Universal_Converter.UCOnline.ReportTemplateSearchResult = Nothing
        Try
            RTSRPtr = Me.GetResults()(Index)
        Catch ex As Exception
            Return
        End Try

        Me.PreviewImage2.Image = ValueConverters.Base64ToImage(RTSRPtr.DisplayPic)
        Me.Name2Label.Text = RTSRPtr.Name.Trim()
        Me.Description2Label.Text = RTSRPtr.Description.Trim()
        Me.Index2Label.Text = (Index + 1).ToString()

    End Sub

    Private Sub FirstButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FirstButton.Click
        Me.HandleAction(NavigationCommand.FirstPage)
        ' Moves focus off the clicked button, which may have just been disabled by
        ' RegeneratePageControls.
        Me.Download1Button.Focus()
    End Sub

    Private Sub LastButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LastButton.Click
        Me.HandleAction(NavigationCommand.LastPage)
        Me.Download1Button.Focus()
    End Sub

    Private Sub NextButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NextButton.Click
        Me.HandleAction(NavigationCommand.NextPage)
        Me.Download1Button.Focus()
    End Sub

    Private Sub PreviousButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PreviousButton.Click
        Me.HandleAction(NavigationCommand.PreviousPage)
        Me.Download1Button.Focus()
    End Sub

    Private Sub Download1Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Download1Button.Click
        ' Parses the index label written by ShowPage. For example, label "5" opens the Path of
        ' GetResults()(4).
        FileOpener.LaunchURL(Me.GetResults()(CInt(Me.Index1Label.Text) - 1).Path)
    End Sub

    Private Sub Download2Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Download2Button.Click
        FileOpener.LaunchURL(Me.GetResults()(CInt(Me.Index2Label.Text) - 1).Path)
    End Sub

    ''' <summary>
    ''' Receives the 1-based page number after First, Previous, Next or Last navigation.
    ''' </summary>
    Public Delegate Sub PageChangedHandler(ByVal page As Integer)

End Class
