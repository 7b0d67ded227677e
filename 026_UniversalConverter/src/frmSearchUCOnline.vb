Imports DevExpress.XtraEditors
Imports UCOnline = Universal_Converter.UCOnline

Public Class frmSearchUCOnline

    ''' <summary>
    ''' This one field is shared by all three panels. Each search or display-all click overwrites
    ''' it, and most completion handlers pass its current value to the grid, not the value in
    ''' effect when that handler's request began.
    ''' </summary>
    Private SortOrder As UCOnline.SortStyle

    ' Sort order in effect when the last theme search began.
    Private ThemesSortOrder As UCOnline.SortStyle

#Region " Constructors & Destructor "

    Public Sub New()

        ' InitializeComponent must run first; every control touched below is created there.
        Me.InitializeComponent()
        ' The template and plug-in grids take page-change handlers through Add…Handler.
        Me.TemplatesGrid.AddPageChangedHandler(AddressOf OnTemplatesPageChanged)
        Me.PluginsGrid.AddPageChangedHandler(AddressOf OnPluginsPageChanged)

        'Configure search object.
        Me.SearchObj = New UCOnline.Search

        'Show themes panel first.
        With Me
            ' The three group panels share the same location and size. Only the one brought to the
            ' front is visible, so this call alone decides which panel shows.
            .grpThemes.BringToFront()
            ' AcceptButton follows the visible panel so Enter runs that panel's search. Each
            ' nav-item handler resets it when it switches panels.
            .AcceptButton = .btnSearchThemes
        End With

        'Populate sort and plugin type combo boxes.
        With Me.cmbSortThemesBy.Properties.Items
            .Clear()
            ' Properties.Sorted is set in the designer, so the list shows these entries in sorted
            ' order, not in the order they are added. Each entry is later parsed into a SortStyle,
            ' so its text must map to a member name.
            .Add(SearchTexts.ThumbnailsXLarge)
            .Add(SearchTexts.ThumbnailsLarge)
            .Add(SearchTexts.ThumbnailsMedium)
            .Add(SearchTexts.ThumbnailsSmall)
            .Add(SearchTexts.ThumbnailsTile)
            .Add(SearchTexts.ThumbnailsDetails)
        End With

        With cmbSortTemplatesBy.Properties.Items
            .Clear()
            .Add(SearchTexts.ThumbnailsXLarge)
            .Add(SearchTexts.ThumbnailsLarge)
            .Add(SearchTexts.ThumbnailsMedium)
            .Add(SearchTexts.ThumbnailsSmall)
            .Add(SearchTexts.ThumbnailsTile)
            .Add(SearchTexts.ThumbnailsDetails)
        End With

        With cmbSortPluginsBy.Properties.Items
            .Clear()
            .Add(SearchTexts.ThumbnailsXLarge)
            .Add(SearchTexts.ThumbnailsLarge)
            .Add(SearchTexts.ThumbnailsMedium)
            .Add(SearchTexts.ThumbnailsSmall)
            .Add(SearchTexts.ThumbnailsTile)
            .Add(SearchTexts.ThumbnailsDetails)
            ' Only the plugins sort list offers the two name orders.
            .Add(SearchTexts.NameAscending)
            .Add(SearchTexts.NameDescending)
        End With

        With cmbPluginType.Properties.Items
            .Clear()
            .Add(SearchTexts.ConversionFunctions)
            .Add(SearchTexts.CombinationFunctions)
            .Add(SearchTexts.AllFunctions)
        End With

        With Me.cmbSortThemesBy
            ' This must run after the items are added, because the selection is matched against
            ' the list contents.
            .SelectedItem = CStr(SearchTexts.ThumbnailsLarge)
        End With

        With Me.cmbSortTemplatesBy
            .SelectedItem = CStr(SearchTexts.ThumbnailsLarge)
        End With

        With Me.cmbSortPluginsBy
            .SelectedItem = CStr(SearchTexts.ThumbnailsLarge)
        End With

        'Populate pages combo boxes.
        With Me.cmbThemesPage
            ' The page list starts with a single page, "1". The completion handlers replace it
            ' with one entry per page of results.
            .Properties.Items.Clear()
            .Properties.Items.Add(SearchTexts.One)
            .SelectedItem = CStr(SearchTexts.One)
        End With

        With Me.cmbTemplatesPage
            .Properties.Items.Clear()
            .Properties.Items.Add(SearchTexts.One)
            .SelectedItem = CStr(SearchTexts.One)
        End With

        With Me.cmbPluginsPage
            .Properties.Items.Clear()
            .Properties.Items.Add(SearchTexts.One)
            .SelectedItem = CStr(SearchTexts.One)
        End With

        'Set focus on the themes search button.
        With Me.btnSearchThemes
            .Focus()
        End With

        'Clear match counts.
        With Me
            .lblThemeMatchesFound.Text = String.Empty
            .lblTemplateMatchesFound.Text = String.Empty
            .lblPluginMatchesFound.Text = String.Empty
        End With

    End Sub

#End Region

#Region " Properties "

    Public WithEvents SearchObj As UCOnline.Search

#End Region

#Region " Methods "
    Private Sub btnSearchThemes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearchThemes.Click

        ' The term is trimmed before the check, so an empty or whitespace-only entry shows the
        ' message and sends no request. The designer mask allows only letters and whitespace.
        If String.IsNullOrWhiteSpace(Me.tbSearchTermThemes.Text.Trim()) Then
            XtraMessageBox.Show(SearchTexts.NoSearchInput, SearchTexts.SearchTooltip, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            With Me.tbSearchTermThemes
                .Focus()
            End With
            Exit Sub
        End If

        'Disable buttons and start search.
        With Me
            ' Both buttons stay disabled until a completed result is shown, so a second request
            ' cannot start from this panel while one is pending.
            .btnSearchThemes.Enabled = False
            .btnDisplayAllThemes.Enabled = False

            ' The combo text goes through RemoveIgnoreCaseMatches and then Enum.Parse. Every sort
            ' entry must therefore become the exact name of a SortStyle member, or Parse throws
            ' ArgumentException. The constructor's initial selection is what keeps SelectedItem
            ' from being Nothing here.
            .SortOrder = CType([Enum].Parse(GetType(UCOnline.SortStyle), AppUtilities.RemoveIgnoreCaseMatches(.cmbSortThemesBy.SelectedItem.ToString().Trim())), UCOnline.SortStyle)
            .ThemesSortOrder = .SortOrder
            .SearchObj.SearchThemesAsync("YOUR_APP_ID", .tbSearchTermThemes.Text.Trim(), .SortOrder)

            ' The grid's content is hidden while the request is pending and stays hidden until a
            ' completion handler sets new results or clears the searching state.
            .ThemesGrid.SetContentHidden(True)
        End With

    End Sub

    Private Sub btnSearchTemplates_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearchTemplates.Click

        If String.IsNullOrWhiteSpace(Me.tbSearchTermTemplates.Text.Trim()) Then
            XtraMessageBox.Show(SearchTexts.NoSearchInput, SearchTexts.SearchTooltip, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            With Me.tbSearchTermTemplates
                .Focus()
            End With
            Exit Sub
        End If

        'Disable buttons and start search.
        With Me
            .btnSearchTemplates.Enabled = False
            .btnDisplayAllTemplates.Enabled = False

            .SortOrder = CType([Enum].Parse(GetType(UCOnline.SortStyle), AppUtilities.RemoveIgnoreCaseMatches(.cmbSortTemplatesBy.SelectedItem.ToString().Trim())), UCOnline.SortStyle)
            .SearchObj.SearchReportTemplatesAsync("YOUR_APP_ID", .tbSearchTermTemplates.Text.Trim(), .SortOrder)

            .TemplatesGrid.ToggleSearching(True)
        End With

    End Sub

    Private Sub btnSearchPlugins_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearchPlugins.Click

        If String.IsNullOrWhiteSpace(Me.tbSearchTermPlugins.Text.Trim()) Then
            XtraMessageBox.Show(SearchTexts.NoSearchInput, SearchTexts.SearchTooltip, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            With Me.tbSearchTermPlugins
                .Focus()
            End With
            Exit Sub
        End If

        'Disable buttons and start search.
        With Me
            .btnSearchPlugins.Enabled = False
            .btnDisplayAllPlugins.Enabled = False

            ' The Select Case does not match if no type is selected; the constructor never selects
            ' one. In that case PluginType keeps its default, the SortStyle-independent enum
            ' member with value 0.
            Dim PluginType As UCOnline.PluginType
            Select Case .cmbPluginType.SelectedItem
                Case SearchTexts.ConversionFunctions : PluginType = UCOnline.PluginType.Conversion
                Case SearchTexts.CombinationFunctions : PluginType = UCOnline.PluginType.Combination
                Case SearchTexts.AllFunctions : PluginType = UCOnline.PluginType.All
            End Select

            .SortOrder = CType([Enum].Parse(GetType(UCOnline.SortStyle), AppUtilities.RemoveIgnoreCaseMatches(.cmbSortPluginsBy.SelectedItem.ToString().Trim())), UCOnline.SortStyle)
            .SearchObj.SearchPluginsAsync("YOUR_APP_ID", .tbSearchTermPlugins.Text.Trim(), PluginType, .SortOrder)

            .PluginsGrid.SetBusyState(True)
        End With

    End Sub

    Private Sub lnkUCOnline_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkUCOnline.LinkClicked

        Try
            ' This opens the catalogue page with the system's default handler for the address. Any
            ' failure to start it is caught and shown as a message, so the form stays open.
            System.Diagnostics.Process.Start("http://www.ucportal.example/ucOnline/default.aspx")
        Catch ex As Exception
            XtraMessageBox.Show(SearchTexts.UCOnlineLoginError, SearchTexts.Error, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub btnDisplayAllThemes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDisplayAllThemes.Click

        With Me
            .btnSearchThemes.Enabled = False
            .btnDisplayAllThemes.Enabled = False

            .SortOrder = CType([Enum].Parse(GetType(UCOnline.SortStyle), AppUtilities.RemoveIgnoreCaseMatches(.cmbSortThemesBy.SelectedItem.ToString().Trim())), UCOnline.SortStyle)
            .SearchObj.GetAllThemesAsync("YOUR_APP_ID", .SortOrder)

            .ThemesGrid.SetContentHidden(True)
        End With

    End Sub

    Private Sub btnDisplayAllTemplates_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDisplayAllTemplates.Click

        With Me
            .btnSearchTemplates.Enabled = False
            .btnDisplayAllTemplates.Enabled = False

            .SortOrder = CType([Enum].Parse(GetType(UCOnline.SortStyle), AppUtilities.RemoveIgnoreCaseMatches(.cmbSortTemplatesBy.SelectedItem.ToString().Trim())), UCOnline.SortStyle)
            .SearchObj.GetAllReportTemplatesAsync("YOUR_APP_ID", .SortOrder)

            .TemplatesGrid.ToggleSearching(True)
        End With

    End Sub

    Private Sub btnDisplayAllPlugins_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDisplayAllPlugins.Click

        With Me
            .btnSearchPlugins.Enabled = False
            .btnDisplayAllPlugins.Enabled = False

            ' The type combo is set to All so it matches what GetAllPluginsAsync returns, and a
            ' later search on this panel starts from that type.
            .cmbPluginType.SelectedItem = SearchTexts.AllFunctions

            .SortOrder = CType([Enum].Parse(GetType(UCOnline.SortStyle), AppUtilities.RemoveIgnoreCaseMatches(.cmbSortPluginsBy.SelectedItem.ToString().Trim())), UCOnline.SortStyle)
            .SearchObj.GetAllPluginsAsync("YOUR_APP_ID", .SortOrder)

            .PluginsGrid.SetBusyState(True)
        End With

    End Sub

    ''' <summary>
    ''' Handles search completion for search results in themes tab.
    ''' </summary>
    ''' <param name="sender">Object that throws the event.</param>
    ''' <param name="e">Event arguments.</param>
    ''' <remarks></remarks>
    Public Sub OnThemesSearchCompleted(ByVal sender As Object, ByVal e As UCOnline.SearchThemesCompletedEventArgs) Handles SearchObj.SearchThemesCompleted

        'Check for errors.
        If e.Error IsNot Nothing Then
            ' Exit Sub leaves the match count and page list from the previous result in place. The
            ' buttons are re-enabled here as on the success path below.
            XtraMessageBox.Show(SearchTexts.SearchError & e.Error.ToString())
            Me.ThemesGrid.SetSearching(False)
            Me.btnSearchThemes.Enabled = True
            Me.btnDisplayAllThemes.Enabled = True
            Exit Sub
        End If

        'Set grid datasource.
        Me.ThemesGrid.ShowResults(e.Result.ToList(), Me.ThemesSortOrder)

        'Set total matches found.
        Me.lblThemeMatchesFound.Text = e.Result.Count.ToString()

        'Populate page combobox.
        Me.cmbThemesPage.Properties.Items.Clear()
        ' Items are cleared first so pages do not pile up across searches. Example: with a
        ' PageCount of 3 the list becomes "1", "2", "3". With a PageCount of 0 the loop does not
        ' run and the list stays empty.
        For i As Integer = 1 To Me.ThemesGrid.PageCount
            Me.cmbThemesPage.Properties.Items.Add(i.ToString())
        Next

        'Renable search button.
        Me.btnSearchThemes.Enabled = True
        Me.btnDisplayAllThemes.Enabled = True

    End Sub

    ''' <summary>
    ''' Handles search completed for displaying all themes.
    ''' </summary>
    ''' <param name="sender">Object that throws the event.</param>
    ''' <param name="e">Event arguments.</param>
    ''' <remarks></remarks>
    Public Sub OnGetAllThemesSearchCompleted(ByVal sender As Object, ByVal e As UCOnline.GetAllThemesCompletedEventArgs) Handles SearchObj.GetAllThemesCompleted

        'Check for errors.
        If e.Error IsNot Nothing Then
            XtraMessageBox.Show(SearchTexts.SearchError & e.Error.ToString())
            Me.ThemesGrid.SetSearching(False)
            Me.btnSearchThemes.Enabled = True
            Me.btnDisplayAllThemes.Enabled = True
            Exit Sub
        End If

        'Set grid datasource.
        Me.ThemesGrid.ShowResults(e.Result.ToList(), Me.SortOrder)

        'Set total matches found.
        Me.lblThemeMatchesFound.Text = e.Result.Count.ToString()

        'Populate page combobox.
        Me.cmbThemesPage.Properties.Items.Clear()
        For i As Integer = 1 To Me.ThemesGrid.PageCount
            Me.cmbThemesPage.Properties.Items.Add(i.ToString())
        Next

        'Renable search buttons.
        Me.btnSearchThemes.Enabled = True
        Me.btnDisplayAllThemes.Enabled = True

    End Sub

    ''' <summary>
    ''' Handles page change for themes tab.
    ''' </summary>
    ''' <param name="newPage">New page to load up.</param>
    ''' <remarks></remarks>
    Public Sub OnThemesPageChanged(ByVal newPage As Integer) Handles ThemesGrid.PageChanged
        Me.cmbThemesPage.SelectedItem = newPage.ToString()
    End Sub

    ''' <summary>
    ''' Handles page selection from user in cmbThemesPage combo box.
    ''' </summary>
    ''' <param name="sender">Object that throws the event.</param>
    ''' <param name="e">Event arguments.</param>
    ''' <remarks></remarks>
    Private Sub cmbThemesPage_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbThemesPage.SelectedIndexChanged

        ' Page items are always added as decimal strings of whole numbers, from SearchTexts.One or from the
        ' completion handlers, so CInt receives a numeric string.
        Dim iPage As Integer = CInt(Me.cmbThemesPage.SelectedItem.ToString())

        ' This guards against a page below 1 reaching the grid. The grid's pages start at 1.
        If iPage < 1 Then Exit Sub

        ' The equality check stops a loop. OnThemesPageChanged sets the combo to the grid's new
        ' page, which raises SelectedIndexChanged again. By then the page already equals
        ' CurrentPage, so GoToPage is not called a second time.
        If iPage <> Me.ThemesGrid.CurrentPage Then Me.ThemesGrid.GoToPage(iPage)

    End Sub

    ''' <summary>
    ''' Delegate for receiving completion handling for searching report templates.
    ''' </summary>
    ''' <param name="sender">Object that throws the event.</param>
    ''' <param name="e">Event arguments.</param>
    ''' <remarks></remarks>
    Public Sub OnTemplatesSearchCompleted(ByVal sender As Object, ByVal e As UCOnline.SearchReportTemplatesCompletedEventArgs) Handles SearchObj.SearchReportTemplatesCompleted

        'Check for errors.
        If e.Error IsNot Nothing Then
            XtraMessageBox.Show(SearchTexts.SearchError & e.Error.ToString())
            ' On error the templates grid is taken out of its pending state. The match count and
            ' page list from the last result stay as they were.
            Me.TemplatesGrid.ShowNoResults(False)
            Me.btnSearchTemplates.Enabled = True
            Me.btnDisplayAllTemplates.Enabled = True
            Exit Sub
        End If

        'Set grid datasource.
        Me.TemplatesGrid.ShowResults(e.Result.ToList(), Me.SortOrder)

        'Set total matches found.
        Me.lblTemplateMatchesFound.Text = e.Result.Count.ToString()

        'Populate page combobox.
        Me.cmbTemplatesPage.Properties.Items.Clear()
        For i As Integer = 1 To Me.TemplatesGrid.GetPageCount()
            Me.cmbTemplatesPage.Properties.Items.Add(i.ToString())
        Next

        'Renable search buttons.
        Me.btnSearchTemplates.Enabled = True
        Me.btnDisplayAllTemplates.Enabled = True

    End Sub

    ''' <summary>
    ''' Delegate for receiving completion handling for displaying all templates.
    ''' </summary>
    ''' <param name="sender">Object that throws the event.</param>
    ''' <param name="e">Event arguments.</param>
    ''' <remarks></remarks>
    Public Sub OnGetAllTemplatesSearchCompleted(ByVal sender As Object, ByVal e As UCOnline.GetAllReportTemplatesCompletedEventArgs) Handles SearchObj.GetAllReportTemplatesCompleted

        'Check for errors.
        If e.Error IsNot Nothing Then
            XtraMessageBox.Show(SearchTexts.SearchError & e.Error.ToString())
            Me.TemplatesGrid.ShowNoResults(False)
            Me.btnSearchTemplates.Enabled = True
            Me.btnDisplayAllTemplates.Enabled = True
            Exit Sub
        End If

        'Set grid datasource.
        Me.TemplatesGrid.ShowResults(e.Result.ToList(), Me.SortOrder)

        'Set total matches found.
        Me.lblTemplateMatchesFound.Text = e.Result.Count.ToString()

        'Populate page combobox.
        Me.cmbTemplatesPage.Properties.Items.Clear()
        For i As Integer = 1 To Me.TemplatesGrid.GetPageCount()
            Me.cmbTemplatesPage.Properties.Items.Add(i.ToString())
        Next

        'Renable search buttons.
        Me.btnSearchTemplates.Enabled = True
        Me.btnDisplayAllTemplates.Enabled = True

    End Sub

    ''' <summary>
    ''' Handles page change for templates tab.
    ''' </summary>
    ''' <param name="newPage">New page to load up.</param>
    ''' <remarks></remarks>
    Public Sub OnTemplatesPageChanged(ByVal newPage As Integer)
        Me.cmbTemplatesPage.SelectedItem = newPage.ToString()
    End Sub

    ''' <summary>
    ''' Handles page selection from user in cmbTemplatesPage combo box.
    ''' </summary>
    ''' <param name="sender">Object that throws the event.</param>
    ''' <param name="e">Event arguments.</param>
    ''' <remarks></remarks>
    Private Sub cmbTemplatesPage_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbTemplatesPage.SelectedIndexChanged

        Dim iPage As Integer = CInt(Me.cmbTemplatesPage.SelectedItem.ToString())

        If iPage < 1 Then Exit Sub

        ' The equality check stops the loop with OnTemplatesPageChanged, as on the themes panel.
        If iPage <> Me.TemplatesGrid.GetCurrentPage() Then Me.TemplatesGrid.GoToPage(iPage)

    End Sub

    ''' <summary>
    ''' Handles plugins search results.
    ''' </summary>
    ''' <param name="sender">Object that throws the event.</param>
    ''' <param name="e">Event arguments.</param>
    ''' <remarks></remarks>
    Public Sub OnPluginsSearchCompleted(ByVal sender As Object, ByVal e As UCOnline.SearchPluginsCompletedEventArgs) Handles SearchObj.SearchPluginsCompleted

        'Check for errors.
        If e.Error IsNot Nothing Then
            XtraMessageBox.Show(SearchTexts.SearchError & e.Error.ToString())
            ' On error the plugins grid is taken out of its pending state. The match count and
            ' page list from the last result stay as they were.
            Me.PluginsGrid.ShowNoResultsState(False)
            Me.btnSearchPlugins.Enabled = True
            Me.btnDisplayAllPlugins.Enabled = True
            Exit Sub
        End If

        'Set grid datasource.
        Me.PluginsGrid.ShowResults(e.Result.ToList(), Me.SortOrder)

        'Set total matches found.
        Me.lblPluginMatchesFound.Text = e.Result.Count.ToString()

        'Populate page combobox.
        Me.cmbPluginsPage.Properties.Items.Clear()
        For i As Integer = 1 To Me.PluginsGrid.GetPageCount()
            Me.cmbPluginsPage.Properties.Items.Add(i.ToString())
        Next

        'Renable search buttons.
        Me.btnSearchPlugins.Enabled = True
        Me.btnDisplayAllPlugins.Enabled = True

    End Sub

    ''' <summary>
    ''' Handles search results for display all plugins.
    ''' </summary>
    ''' <param name="sender">Object that throws the event.</param>
    ''' <param name="e">Event arguments.</param>
    ''' <remarks></remarks>
    Public Sub OnGetAllPluginsSearchCompleted(ByVal sender As Object, ByVal e As UCOnline.GetAllPluginsCompletedEventArgs) Handles SearchObj.GetAllPluginsCompleted

        'Check for errors.
        If e.Error IsNot Nothing Then
            XtraMessageBox.Show(SearchTexts.SearchError & e.Error.ToString())
            Me.PluginsGrid.ShowNoResultsState(False)
            Me.btnSearchPlugins.Enabled = True
            Me.btnDisplayAllPlugins.Enabled = True
            Exit Sub
        End If

        'Set grid datasource.
        Me.PluginsGrid.ShowResults(e.Result.ToList(), Me.SortOrder)

        'Set total matches found.
        Me.lblPluginMatchesFound.Text = e.Result.Count.ToString()

        'Populate page combobox.
        Me.cmbPluginsPage.Properties.Items.Clear()
        For i As Integer = 1 To Me.PluginsGrid.GetPageCount()
            Me.cmbPluginsPage.Properties.Items.Add(i.ToString())
        Next

        'Renable search buttons.
        Me.btnSearchPlugins.Enabled = True
        Me.btnDisplayAllPlugins.Enabled = True

    End Sub

    ''' <summary>
    ''' Handles page change for plugins tab.
    ''' </summary>
    ''' <param name="newPage">Page to change to.</param>
    ''' <remarks></remarks>
    Public Sub OnPluginsPageChanged(ByVal newPage As Integer)
        Me.cmbPluginsPage.SelectedItem = newPage.ToString()
    End Sub

    ''' <summary>
    ''' Handles page selection in plugins tab.
    ''' </summary>
    ''' <param name="sender">Object that throws the event.</param>
    ''' <param name="e">Event arguments.</param>
    ''' <remarks></remarks>
    Private Sub cmbPluginsPage_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbPluginsPage.SelectedIndexChanged

        Dim iPage As Integer = CInt(Me.cmbPluginsPage.SelectedItem.ToString())

        If iPage < 1 Then Exit Sub

        ' The equality check stops the loop with OnPluginsPageChanged, as on the themes panel.
        If iPage <> Me.PluginsGrid.GetCurrentPage() Then Me.PluginsGrid.GoToPage(iPage)

    End Sub

    ''' <summary>
    ''' Returning to the themes panel clears the previous term, match count and page selection
    ''' before bringing the panel forward.
    ''' </summary>
    Private Sub nbiThemes_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles nbiThemes.LinkClicked

        Me.ThemesGrid.SetSearching(False)

        With Me
            .cmbThemesPage.SelectedItem = SearchTexts.One
            .tbSearchTermThemes.Text = String.Empty
            .lblThemeMatchesFound.Text = String.Empty
            .grpThemes.BringToFront()
            .tbSearchTermThemes.Focus()

            .AcceptButton = .btnSearchThemes
        End With

    End Sub

    Private Sub nbiReportTemplates_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles nbiReportTemplates.LinkClicked

        Me.TemplatesGrid.ShowNoResults(False)

        With Me
            .cmbTemplatesPage.SelectedItem = SearchTexts.One
            .tbSearchTermTemplates.Text = String.Empty
            .lblTemplateMatchesFound.Text = String.Empty
            .grpReportTemplates.BringToFront()
            .tbSearchTermTemplates.Focus()

            .AcceptButton = .btnSearchTemplates
        End With

    End Sub

    ''' <summary>
    ''' Handles click event for Conversion plugins item listed in NavigationBar.
    ''' </summary>
    ''' <param name="sender">Object that throws the event.</param>
    ''' <param name="e">Event arguments.</param>
    ''' <remarks></remarks>
    Private Sub nbiConversionPlugins_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles nbiConversionPlugins.LinkClicked
        'Reset plugins panel.
        SetPluginNBIClickDetails()

        'show that only Conversion plugins should be shown.
        Me.cmbPluginType.SelectedItem = SearchTexts.ConversionFunctions
    End Sub

    ''' <summary>
    ''' Handles click event for Combination plugins item listed in NavigationBar.
    ''' </summary>
    ''' <param name="sender">Object that throws the event.</param>
    ''' <param name="e">Event arguments.</param>
    ''' <remarks></remarks>
    Private Sub nbiCombinationPlugins_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles nbiCombinationPlugins.LinkClicked
        'Reset plugins panel.
        SetPluginNBIClickDetails()

        'show that only Combination plugins should be shown.
        Me.cmbPluginType.SelectedItem = SearchTexts.CombinationFunctions
    End Sub

    ''' <summary>
    ''' Resets the plugins panel and brings it to the front.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetPluginNBIClickDetails()

        ' This is shared by both plugin nav items. Each caller sets the plugin type after this
        ' reset, so the reset does not overwrite the caller's choice.
        With Me
            .PluginsGrid.ShowNoResultsState(False)

            .cmbPluginsPage.SelectedItem = SearchTexts.One
            .tbSearchTermPlugins.Text = String.Empty
            .lblPluginMatchesFound.Text = String.Empty

            .grpPlugins.BringToFront()
            .tbSearchTermPlugins.Focus()

            .AcceptButton = Me.btnSearchPlugins
        End With

    End Sub

#End Region

End Class
