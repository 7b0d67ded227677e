' Main-form code that serves as the plugin host, hands its controls to helper classes and routes
' every button, menu and toolbar click to those helpers or to modal dialogs. Shared conversion
' state lives in DateSource: the current result, decimal count, loaded plugin, change tracker and
' file name. Load fills the quick-select list, copies default files, refreshes history and lists
' templates. Shown then resets the screen, and closing writes the view settings back. Handlers
' that rebuild much of the screen bracket the work between DateSource.LockWindowUpdate(Me.Handle)
' and DateSource.LockWindowUpdate(IntPtr.Zero) so the form redraws once at the end.
#Region "-using-"

Imports DevExpress.XtraEditors
Imports UCPluginBase.Interfaces
Imports Universal_Converter.BusinessLevel

#End Region

Partial Public Class frmMainScreen
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm
    Implements IHost

#Region "-fields-"

    ''' <summary>
    ''' Reads and writes go straight to the Session member, so ConversionData and Session are two
    ''' names for the same value.
    ''' </summary>
    Private Property ConversionData As ConversionData
        Get
            Return Session
        End Get
        Set(ByVal value As ConversionData)
            Session = value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes pass through to ToolTipHelper, so both names refer to the same ToolTip
    ''' instance.
    ''' </summary>
    Private Property HintTooltip As ToolTip
        Get
            Return ToolTipHelper
        End Get
        Set(ByVal value As ToolTip)
            ToolTipHelper = value
        End Set
    End Property

#End Region

#Region "-accessors-"

    ''' <summary>
    ''' The value goes through the ConversionData property, so it ends up in Session.
    ''' </summary>
    Private Sub SetConversionData(ByVal value As ConversionData)
        ConversionData = value
    End Sub

    ''' <summary>
    ''' The value goes through HintTooltip, so it ends up in ToolTipHelper.
    ''' </summary>
    Private Sub SetHintTooltip(ByVal value As ToolTip)
        HintTooltip = value
    End Sub

    ' Each accessor returns the control InitializeComponent creates for that role. Where the
    ' name differs, the target is the item with the same place in the menus or toolbar: the
    ' F2, F7 and F9 shortcut items, the Next and Save As items, and the drop-down's Open,
    ' Help and quick-select entries.
    Friend Function GetActionButton1() As SimpleButton
        Return ActionButton1
    End Function
    Friend Function GetActionButton2() As SimpleButton
        Return ActionButton2
    End Function
    Friend Function GetActionButton3() As SimpleButton
        Return ActionButton3
    End Function
    Friend Function GetButtonEditor1() As PlainCalcEdit
        Return ButtonEditor1
    End Function
    Friend Function GetChoiceBox1() As ComboBoxEdit
        Return ChoiceBox1
    End Function
    Friend Function GetChoiceBox2() As ComboBoxEdit
        Return ChoiceBox2
    End Function
    Friend Function GetConversionCombo() As ComboBoxEdit
        Return ConversionCombo
    End Function
    Friend Function GetCountSpinner() As SpinEdit
        Return CountSpinner
    End Function
    Friend Function GetFirstCheckBox() As CheckEdit
        Return FirstCheckBox
    End Function
    Friend Function GetSecondCheckBox() As CheckEdit
        Return SecondCheckBox
    End Function
    Friend Function GetThirdCheckBox() As CheckEdit
        Return ThirdCheckBox
    End Function
    Friend Function GetOutputMemo() As MemoEdit
        Return OutputMemo
    End Function
    Friend Function GetInputMemo() As MemoEdit
        Return InputMemo
    End Function
    Friend Function GetMainTabs() As DevExpress.XtraTab.XtraTabControl
        Return MainTabs
    End Function
    Friend Function GetOutputTabPage() As DevExpress.XtraTab.XtraTabPage
        Return OutputTabPage
    End Function
    Friend Function GetTemplateList() As ListBoxControl
        Return TemplateList
    End Function
    Friend Function GetSecondaryButton() As SimpleButton
        Return SecondaryButton
    End Function
    Friend Function GetProgressBar1() As MarqueeProgressBarControl
        Return ProgressBar1
    End Function
    Friend Function GetMainMenuStrip() As MenuStrip
        ' Returns the MainMenuBar field. LockToolStripGrips instead works through the form's own
        ' MainMenuStrip property.
        Return MainMenuBar
    End Function
    Friend Function GetToolStrip() As ToolStrip
        Return ToolStrip
    End Function
    Friend Function GetStatusStrip1() As StatusStrip
        Return StatusStrip1
    End Function
    Friend Function GetToolbarButton1() As ToolStripButton
        Return ToolbarButton1
    End Function
    Friend Function GetToolbarButton2() As ToolStripButton
        Return ToolbarButton2
    End Function
    Friend Function GetToolbarButton3() As ToolStripButton
        Return ToolbarButton3
    End Function
    Friend Function GetToolbarButton4() As ToolStripButton
        Return ToolbarButton4
    End Function
    Friend Function GetToolbarButton5() As ToolStripButton
        Return ToolbarButton5
    End Function
    Friend Function GetToolbarButton6() As ToolStripButton
        Return ToolbarButton6
    End Function
    Friend Function GetToolbarButton7() As ToolStripButton
        Return ToolbarButton7
    End Function
    Friend Function GetToolButton1() As ToolStripButton
        Return ToolButton1
    End Function
    Friend Function GetToolButton2() As ToolStripButton
        Return ToolButton2
    End Function
    Friend Function GetToolbarSeparator4() As ToolStripSeparator
        Return ToolbarSeparator4
    End Function
    Friend Function GetQuickSelectButton() As ToolStripLabel
        ' The control returned is ToolLabel1, a ToolStripLabel, so callers get label members
        ' rather than button members.
        Return ToolLabel1
    End Function
    Friend Function GetNewMenuItem() As ToolStripMenuItem
        Return NewMenuItem
    End Function
    Friend Function GetMenuItem72() As ToolStripMenuItem
        Return MenuItem72
    End Function
    ''' <summary>
    ''' MenuItem82 is the item whose click runs LaunchConversionPluginAsNew.
    ''' </summary>
    Friend Function GetSliderItem() As ToolStripMenuItem
        Return MenuItem82
    End Function
    Friend Function GetMenuItem23() As ToolStripMenuItem
        Return MenuItem23
    End Function
    Friend Function GetMenuItem25() As ToolStripMenuItem
        ' Both this accessor and GetEditMenuItem return MenuItem222, the item whose click runs
        ' MoveItemDown.
        Return MenuItem222
    End Function
    Friend Function GetEditMenuItem() As ToolStripMenuItem
        Return MenuItem222
    End Function
    Friend Function GetMenuItem24() As ToolStripMenuItem
        Return MenuItem24
    End Function
    Friend Function GetMenuItem29() As ToolStripMenuItem
        Return MenuItem29
    End Function
    Friend Function GetMenuItem30() As ToolStripMenuItem
        Return MenuItem30
    End Function
    Friend Function GetMenuItem31() As ToolStripMenuItem
        Return MenuItem31
    End Function
    Friend Function GetOpenMenuItem() As ToolStripMenuItem
        ' CheckableMenuItem2 is returned here; the item's own click handling is not in this class.
        Return CheckableMenuItem2
    End Function
    Friend Function GetCheckableMenuItem3() As ToolStripMenuItem
        Return CheckableMenuItem3
    End Function
    Friend Function GetCheckableMenuItem4() As ToolStripMenuItem
        Return CheckableMenuItem4
    End Function
    Friend Function GetMenuItem192() As ToolStripMenuItem
        Return MenuItem192
    End Function
    Friend Function GetMenuItem202() As ToolStripMenuItem
        Return MenuItem202
    End Function
    Friend Function GetMenuItem21() As ToolStripMenuItem
        Return MenuItem21
    End Function
    Friend Function GetMenuItem1() As ToolStripMenuItem
        Return MenuItem1
    End Function
    Friend Function GetMenuItem28() As ToolStripMenuItem
        Return MenuItem28
    End Function
    Friend Function GetHelpMenuItem() As ToolStripMenuItem
        Return CheckableMenuItem5
    End Function
    Friend Function GetMenuItem32() As ToolStripMenuItem
        Return MenuItem32
    End Function
    Friend Function GetMenuItem102() As ToolStripMenuItem
        Return MenuItem102
    End Function
    Friend Function GetMenuItem112() As ToolStripMenuItem
        Return MenuItem11
    End Function
    Friend Function GetMenuItem122() As ToolStripMenuItem
        Return MenuItem122
    End Function
    Friend Function GetMenuItem132() As ToolStripMenuItem
        Return MenuItem132
    End Function
    Friend Function GetMenuItem14() As ToolStripMenuItem
        Return MenuItem14
    End Function
    Friend Function GetMenuItem152() As ToolStripMenuItem
        Return MenuItem152
    End Function
    Friend Function GetMenuItem16() As ToolStripMenuItem
        ' Returns MenuItemF7, one of the items RunMenuCommand handles. It is not MenuItem16, whose
        ' click opens the feedback dialog.
        Return MenuItemF7
    End Function
    Friend Function GetMenuItem17() As ToolStripMenuItem
        Return MenuItem17
    End Function
    Friend Function GetMenuItem18() As ToolStripMenuItem
        ' Returns MenuItemF9, one of the items RunMenuCommand handles. It is not MenuItem18, whose
        ' click opens the About box.
        Return MenuItemF9
    End Function
    Friend Function GetMenuItem19() As ToolStripMenuItem
        Return MenuItem19
    End Function
    Friend Function GetMenuItem20() As ToolStripMenuItem
        Return MenuItem20
    End Function
    Friend Function GetMenuItem212() As ToolStripMenuItem
        Return MenuItem212
    End Function

#End Region

#Region "-host-"

    ''' <summary>
    ''' The icon starts as Error, so any feedback type other than Warning, Information or
    ''' ConversionPerformed shows the error icon. For example, Warning gives the warning icon and
    ''' ConversionPerformed gives the information icon. Every message has only an OK button.
    ''' </summary>
    Private Sub ShowHostFeedback(ByVal message As String, ByVal title As String, ByVal type As IHost.FeedbackType) Implements IHost.ShowFeedback
        Dim icon As MessageBoxIcon = MessageBoxIcon.Error
        If type = IHost.FeedbackType.Warning Then icon = MessageBoxIcon.Warning
        If type = IHost.FeedbackType.Information OrElse type = IHost.FeedbackType.ConversionPerformed Then icon = MessageBoxIcon.Information
        XtraMessageBox.Show(message, title, MessageBoxButtons.OK, icon)
    End Sub

    ''' <summary>
    ''' The conversion's Name becomes the caption, so the argument must not be Nothing. The message
    ''' text is the same for every conversion.
    ''' </summary>
    Private Sub ShowInvalidEntryError(ByVal conversion As IConversion) Implements IHost.ShowInvalidEntryError
        XtraMessageBox.Show("The value entered is not valid for this conversion.", conversion.Name, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' A fixed string that plugins can read through IHost to word their own messages.
    ''' </summary>
    Private ReadOnly Property InvalidEntryErrorMessage As String Implements IHost.InvalidEntryErrorMessage
        Get
            Return "Invalid entry"
        End Get
    End Property

    ''' <summary>
    ''' A fixed string that plugins can read through IHost to word their own messages.
    ''' </summary>
    Private ReadOnly Property TryAgainLaterMessage As String Implements IHost.TryAgainLaterMessage
        Get
            Return "Please try again later."
        End Get
    End Property

#End Region

#Region "-form events-"

    ''' <summary>
    ''' While the program loads, the quick-select combo lists the conversions, the default files
    ''' reach the working folder, the recent-files menu is filled from the saved history and the
    ''' report tab lists the templates found there.
    ''' </summary>
    Private Sub OnLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Adding items does not select one, so QuickSelectConversion's guard keeps filling the
        ' list from loading a conversion.
        ConversionCombo.Properties.Items.AddRange(ConversionManager.GetConversionNames())
        AppUtilities.CopyDefaultFiles()
        DateSource.GetFileHistory().Refresh()
        ' Templates are listed after CopyDefaultFiles has run, so any default templates copied
        ' there are already in the folder when the list is built.
        TemplateManager.RefreshTemplateList(SourceCombo)
    End Sub

    ''' <summary>
    ''' The screen starts in its reset state. This runs once the form is visible, so the focus set
    ''' by the reset takes effect.
    ''' </summary>
    Private Sub OnShown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        AppUtilities.ResetMainScreen(Me)
    End Sub

    ''' <summary>
    ''' The view choices made on the main screen are kept in the settings file.
    ''' </summary>
    Private Sub OnFormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' The screen's state is copied into the settings object before saving; if the order were
        ' reversed, the file would hold the values from before this session.
        UCSettings.ReadSettingsFromScreen(Me, DateSource.GetSettings())
        DateSource.GetSettings().SaveToFile(Me, String.Empty)
    End Sub

#End Region

#Region "-Click methods-"


    ''' <summary>
    ''' The selector form is registered with ConversionManager before ShowDialog, which blocks until
    ''' it closes. Afterwards ActionButton2 becomes the AcceptButton, so pressing Enter runs the
    ''' conversion.
    ''' </summary>
    Private Sub OpenConversionSelector(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActionButton3.Click
        Dim ci As New frmSelectConversion
        ConversionManager.SetSelectConversionForm(ci)
        ci.ShowDialog()
        Me.AcceptButton = ActionButton2
    End Sub

    ''' <summary>
    ''' Loads the conversion picked in the quick-select combo. Loading resets the screen, which
    ''' clears the combo's selection again.
    ''' </summary>
    Private Sub QuickSelectConversion(ByVal sender As Object, ByVal e As System.EventArgs) Handles ConversionCombo.SelectedIndexChanged
        ' Loading resets the screen and clears the selection, which raises this event again with
        ' nothing selected; the check makes that second call do nothing.
        If ConversionCombo.SelectedItem IsNot Nothing Then
            ConversionManager.SelectConversion(Me, ConversionCombo.SelectedItem)
        End If
    End Sub

    ''' <summary>
    ''' Both selections are read before either is written. If ChoiceBox2 were assigned first without
    ''' the temporaries, its old value would be lost. With A in ChoiceBox1 and B in ChoiceBox2, the
    ''' result is B in ChoiceBox1 and A in ChoiceBox2.
    ''' </summary>
    Private Sub SwapComboSelections(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActionButton1.Click
        Dim detemp As Object = ChoiceBox2.SelectedItem
        Dim retemp As Object = ChoiceBox1.SelectedItem
        ChoiceBox2.SelectedItem = retemp
        ChoiceBox1.SelectedItem = detemp
    End Sub

    ''' <summary>
    ''' ActionButton2 is the single entry point for running a conversion. ClickRunButton and
    ''' ClickRunOnCheck call PerformClick on it, and it becomes the AcceptButton after a conversion
    ''' is picked.
    ''' </summary>
    Private Sub ApplyPluginLayout(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActionButton2.Click
        ConversionManager.RunConversion(Me)
    End Sub

    Private Sub RunConversion(ByVal sender As Object, ByVal e As System.EventArgs) Handles RoundOffButton.Click
        ' The spinner value is stored in DateSource.Decimals first, because every format call
        ' below and the check-box handlers read the count from there.
        DateSource.Decimals = CInt(DecimalsSpin.Value)

        ResultBox.Text = DateSource.CurrentResult.FormatPlain(DateSource.Decimals)

        ' Plain text is written first and then overwritten. Scientific wins over grouped, and
        ' grouped wins over plain: with both boxes checked the result is scientific, and with only
        ' separators checked it is grouped.
        If ScientificNotationCheck.Checked Then
            ResultBox.Text = DateSource.CurrentResult.FormatScientific(DateSource.Decimals)
        ElseIf ThousandSeparatorsCheck.Checked Then
            ResultBox.Text = DateSource.CurrentResult.FormatGrouped(DateSource.Decimals)
        End If

        Try
            ' The zero-result dialog appears only when the converter is active, the plugin has not
            ' turned the dialogue off, a target unit is set, and the text starts with one of two
            ' table prefixes (the second followed by the unit symbol). If any object read here is
            ' Nothing, the exception is caught, the dialog is skipped and the status text is still
            ' updated.
            If DateSource.ActiveConverter.IsActive AndAlso Not DateSource.CurrentPlugin.DisableZeroResultDialogue Then
                If DateSource.CurrentResult.Conversion.TargetUnit IsNot Nothing Then
                    If ResultBox.Text.StartsWith(StringTable.GetString(-1266326028)) OrElse ResultBox.Text.StartsWith(StringTable.GetString(-1266326035) & DateSource.ActiveConverter.UnitSymbol) Then
                        Dim r As New frmZeroResult
                        r.ShowDialog()
                    End If
                End If
            End If
        Catch nul As NullReferenceException
        End Try


        ' The status text is the stored decimal count placed between two table strings.
        tssMain.Text = StringTable.GetString(-1266326248) & DateSource.Decimals.ToString() & StringTable.GetString(-1266326257)
    End Sub

    Private Sub RefreshMainScreen(ByVal sender As Object, ByVal e As System.EventArgs) Handles ResetButton.Click, MenuItem242.Click
        ' The lock, reset and unlock steps are the same pattern the history handlers and
        ' ResetConversion use; the unlock with IntPtr.Zero lets the window redraw again.
        DateSource.LockWindowUpdate(Me.Handle)
        AppUtilities.ResetMainScreen(Me)
        DateSource.LockWindowUpdate(IntPtr.Zero)
    End Sub

    Private Sub ShowAboutBox(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem18.Click
        Dim p As New frmAboutUC
        p.ShowDialog()
    End Sub

    Private Sub ShowReportViewer(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem92.Click
        ' The viewer opens with no content, unlike GenerateReport, which loads RTF into it first.
        Dim a As New frmReportViewer
        a.ShowDialog()
    End Sub

    ''' <summary>
    ''' The report tab's button fills the chosen template (the initial one when none is chosen)
    ''' with the last conversion under the report name given, and shows the report.
    ''' </summary>
    Private Sub GenerateReport(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondaryButton.Click
        Dim report As String = TemplateManager.ReadTemplateFile(Me, ResultTextBox.Text, SourceCombo.Text)
        ' When ReadTemplateFile hands back an empty string, no viewer is created.
        If report = String.Empty Then Exit Sub
        Dim viewer As New frmReportViewer
        viewer.LoadRtf(report)
        viewer.ShowDialog()
    End Sub

    Private Sub ShowTemplateEditor(ByVal sender As Object, ByVal e As System.EventArgs) Handles TemplateButton.Click, MenuItem10.Click
        Dim t As New frmTemplateEditor

        t.ShowDialog()
    End Sub

    Private Sub OpenConversionPlugin(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem6.Click, ToolbarButton2.Click
        ' The form is passed in so OpenConversion can fill this screen from the file it opens.
        UCConversion.OpenConversion(Me)
    End Sub

    Private Sub LaunchConversionPlugin(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem72.Click, ToolbarButton3.Click
        ' The state holds the entry text, then the ChoiceBox2 and ChoiceBox1 selections in that
        ' order, then the loaded plugin. Passing False to SaveWithDialog is the only difference
        ' from LaunchConversionPluginAsNew.
        Dim c As New UCConversion(New UCPluginBase.State(ButtonEditor1.Text, ChoiceBox2.SelectedItem, ChoiceBox1.SelectedItem, DateSource.CurrentPlugin, Nothing), Me)
        c.SaveWithDialog(Me, False)
    End Sub


    Private Sub LaunchConversionPluginAsNew(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem82.Click
        ' Unlike LaunchConversionPlugin, this handler first copies the spinner into
        ' DateSource.Decimals, then saves with True passed to SaveWithDialog.
        DateSource.Decimals = CInt(DecimalsSpin.Value)

        Dim c As New UCConversion(New UCPluginBase.State(ButtonEditor1.Text, ChoiceBox2.SelectedItem, ChoiceBox1.SelectedItem, DateSource.CurrentPlugin, Nothing), Me)
        c.SaveWithDialog(Me, True)

    End Sub

    Private Sub ClickRunButton(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem232.Click, ToolbarButton4.Click
        ' The menu item and the toolbar button go through ActionButton2's own Click handler, so
        ' all three share one path to ConversionManager.RunConversion.
        ActionButton2.PerformClick()
    End Sub

    Private Sub MoveItemUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem23.Click, ToolButton1.Click
        DateSource.LockWindowUpdate(Me.Handle)
        ' Steps one entry up in the history; the lock keeps the screen from repainting while
        ' HistoryManager refills it.
        HistoryManager.Navigate(Me, HistoryManager.NavigationDirection.Up)
        DateSource.LockWindowUpdate(IntPtr.Zero)
    End Sub

    Private Sub MoveItemDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem222.Click, ToolButton2.Click
        DateSource.LockWindowUpdate(Me.Handle)
        ' Steps one entry down in the history. MenuItem222, the item returned by both
        ' GetMenuItem25 and GetEditMenuItem, also triggers this.
        HistoryManager.Navigate(Me, HistoryManager.NavigationDirection.Down)
        DateSource.LockWindowUpdate(IntPtr.Zero)
    End Sub

    Private Sub OpenHistoryEntry(ByVal sender As Object, ByVal e As System.EventArgs) Handles TemplateList.DoubleClick
        ' A double-click on an empty part of the list leaves nothing selected, and the handler
        ' stops there.
        If TemplateList.SelectedItem Is Nothing Then Exit Sub
        DateSource.LockWindowUpdate(Me.Handle)
        ' The selected text is used as a path. FindPathIndex turns it into a position, and
        ' NavigateToIndex loads that entry.
        HistoryManager.NavigateToIndex(Me, HistoryManager.FindPathIndex(CStr(TemplateList.SelectedItem)))
        DateSource.LockWindowUpdate(IntPtr.Zero)
    End Sub

    Private Sub ResetListOrder(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem24.Click, ToolbarButton5.Click
        DateSource.LockWindowUpdate(Me.Handle)
        ' HistoryManager rebuilds the history order and the screen together, inside the same
        ' redraw lock.
        HistoryManager.RestoreStack(Me)
        DateSource.LockWindowUpdate(IntPtr.Zero)
    End Sub

    Private Sub ShowConversionInfo(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem62.Click, ToolbarButton6.Click
        Dim i As New frmConversionInfo
        i.ShowDialog()
    End Sub

    Private Sub OpenUserGuide(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem12.Click, ToolbarButton7.Click
        Try
            ' The file is looked for beside the program's executable. Any exception from
            ' Process.Start is caught and shown as a message instead of leaving the handler.
            System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, StringTable.GetString(-1266410758)))
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(StringTable.GetString(-1266410781), StringTable.GetString(-1266321633), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub InstallLicense(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        Dim proEdition As LicenseInfo
        ' The folder comes from the parent of the all-users application-data folder, formatted
        ' into a table string.
        Dim bin As String = String.Format(StringTable.GetString(-1266321538), IO.Directory.GetParent(My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData))

        Dim locator As New LicenseFileLocator
        ' Passing True asks the locator to search for an existing license file, and its result
        ' pre-fills the install form.
        proEdition = locator.Locate(StringTable.GetString(-1266321455), bin, True)

        Dim jq As New AuthenticatedLicenseInstallForm

        ' The install form's ShowDialog overload returns the license that results. A Nothing
        ' result clears any key held before and marks the program as unlicensed.
        proEdition = jq.ShowDialog(bin, proEdition)

        If Not proEdition Is Nothing Then
            DateSource.LicenseKey = proEdition.Key
            DateSource.IsLicensed = True
        Else
            DateSource.LicenseKey = String.Empty
            DateSource.IsLicensed = False
        End If
    End Sub

    Private Sub RunMenuCommand(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem102.Click, MenuItem11.Click, MenuItem122.Click, MenuItem132.Click, MenuItem14.Click, MenuItem152.Click, _
        MenuItemF7.Click, MenuItem17.Click, MenuItemF9.Click, MenuItem19.Click, MenuItem20.Click, MenuItem212.Click
        ' Every event listed here comes from a ToolStripMenuItem, so the cast holds for these
        ' handlers.
        Dim item As ToolStripMenuItem = CType(sender, ToolStripMenuItem)

        ' The item's caption is the name handed to SelectConversion, so changing an item's text
        ' changes which conversion it asks for.
        ConversionManager.SelectConversion(Me, item.Text)
    End Sub

    Private Sub ExitApplication(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem26.Click
        ' Closing raises FormClosing, which saves the view settings before the form goes away.
        Me.Close()
    End Sub

    Private Sub ToggleToolbarVisibility(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem29.Click
        ' Visibility copies the item's Checked state as it is when the click is handled; this
        ' handler does not toggle the check itself.
        ToolStrip.Visible = MenuItem29.Checked
    End Sub

    Private Sub ToggleSecondStripVisibility(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem30.Click
        ' The status strip's visibility copies the item's Checked state; the handler does not
        ' change the check mark.
        StatusStrip1.Visible = MenuItem30.Checked
    End Sub

    Private Sub LockToolStripGrips(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem31.Click
        ' All three strips hide or show their grips together, so they never get out of step with
        ' the menu item's check state.
        If MenuItem31.CheckState = CheckState.Checked Then
            MainMenuStrip.GripStyle = ToolStripGripStyle.Hidden
            ToolStrip.GripStyle = ToolStripGripStyle.Hidden
            StatusStrip1.GripStyle = ToolStripGripStyle.Hidden
        Else
            MainMenuStrip.GripStyle = ToolStripGripStyle.Visible
            ToolStrip.GripStyle = ToolStripGripStyle.Visible
            StatusStrip1.GripStyle = ToolStripGripStyle.Visible
        End If
    End Sub

    Private Sub ResetConversion(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseItem.Click, MenuItem5.Click, ToolbarButton1.Click
        ' The save prompt needs unsaved changes, a loaded plugin and a plugin that allows saving.
        ' Testing for Nothing before reading AllowsSave keeps the property read off an empty
        ' plugin. The reset below runs whatever the answer.
        If DateSource.ChangeTracker.HasChanges Then
            If Not DateSource.CurrentPlugin Is Nothing Then
                If DateSource.CurrentPlugin.AllowsSave Then
                    If XtraMessageBox.Show(StringTable.GetString(-1266329724), StringTable.GetString(-1266330009), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        Dim c As New UCConversion(New UCPluginBase.State(ButtonEditor1.Text, ChoiceBox2.SelectedItem, ChoiceBox1.SelectedItem, DateSource.CurrentPlugin, Nothing), Me)
                        ' Yes saves the same way LaunchConversionPlugin does, with False passed to
                        ' SaveWithDialog.
                        c.SaveWithDialog(Me, False)
                    End If
                End If
            End If
        End If

        DateSource.LockWindowUpdate(Me.Handle)
        AppUtilities.ResetMainScreen(Me)
        AppUtilities.SetWindowTitle(String.Empty, Me)
        DateSource.SetFileName(String.Empty)
        DateSource.SetFileNameWithOutPath(String.Empty)
        ' The file name, title and change tracker are cleared together, so the next edit counts as
        ' a change to an unnamed conversion.
        DateSource.ChangeTracker.Reset()

        ' With nothing open, the close item is disabled, and focus moves to the conversion
        ' selector button as the next step.
        CloseItem.Enabled = False
        ActionButton3.Focus()

        DateSource.LockWindowUpdate(IntPtr.Zero)
    End Sub

    Private Sub ShowConversionRequest(ByVal sender As Object, ByVal e As System.EventArgs) Handles WindowMenuItem.Click
        Dim frm As New frmConversionRequest
        frm.ShowDialog()
    End Sub

    Private Sub ShowFeatureRequest(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem52.Click
        Dim frm As New frmFeatureRequest
        frm.ShowDialog()
    End Sub

    Private Sub ShowMyNotes(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        Dim frm As New frmMyNotes
        frm.ShowDialog()
    End Sub

    Private Sub ShowUpdater(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem142.Click
        Dim frm As New frmUpdator()
        ' InProgram is set before the modal call, because ShowDialog returns only after the form
        ' has closed.
        frm.InProgram = True
        frm.ShowDialog()

    End Sub

    Private Sub OpenWebsite(ByVal sender As Object, ByVal e As System.EventArgs) Handles ForumItem.Click
        Try
            ' Any failure to start the link is caught and reported with the same message and
            ' caption as OpenSupportLink.
            System.Diagnostics.Process.Start(StringTable.GetString(-1266410807))
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(StringTable.GetString(-1266410856), StringTable.GetString(-1266321633), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub ShowWhatsNew(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem172.Click
        Dim frm As New frmWhatsNew
        frm.ShowDialog()
    End Sub

    Private Sub ShowBugReport(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem15.Click
        Dim frm As New frmBugReport
        frm.ShowDialog()
    End Sub

    Private Sub ShowFeedback(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem16.Click
        Dim frm As New frmFeedback
        frm.ShowDialog()
    End Sub

    Private Sub ShowOptions(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Dim frm As New frmOptions()
        frm.ShowDialog()
    End Sub

    Private Sub OpenSupportLink(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem272.Click
        Try
            ' Any failure to start the link is caught and reported with the same message and
            ' caption as OpenWebsite.
            System.Diagnostics.Process.Start(StringTable.GetString(-1266411147))
        Catch ex As Exception
            XtraMessageBox.Show(StringTable.GetString(-1266410856), StringTable.GetString(-1266321633), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub ShowOnlineSearch(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem262.Click
        Dim frm As New frmSearchUCOnline()
        frm.ShowDialog()
    End Sub

    Private Sub ShowOptionsNode(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem22.Click
        Dim opt As New frmOptions()
        ' Preselects a node three levels down: the first child of the first root node, then a
        ' child found by its key. A missing key makes the string indexer return Nothing, and an
        ' empty node list makes Nodes(0) throw.
        opt.TreeView66.SelectedNode = opt.TreeView66.Nodes(0).Nodes(0).Nodes(StringTable.GetString(-1266411199))

        opt.ShowDialog()
    End Sub

    Private Sub OnThreadException(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        ' Passes the event straight on so the marshalling in ShowThreadExceptionDialog applies.
        ShowThreadExceptionDialog(sender, e)
    End Sub

    Private Sub ShowThreadExceptionDialog(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        ' An exception raised on another thread is marshalled to the form's UI thread with the
        ' same arguments. The call comes back into this method, which then takes the Else branch
        ' and shows the dialog.
        If Me.InvokeRequired Then
            Me.Invoke(New System.Threading.ThreadExceptionEventHandler(AddressOf ShowThreadExceptionDialog), New Object() {sender, e})
        Else
            Dim exHost As New ExceptionDialog2(e.Exception)
            exHost.ShowDialog()
        End If
    End Sub

    Private Sub ShowUnhandledException(ByVal sender As Object, ByVal e As System.UnhandledExceptionEventArgs)
        ' ExceptionObject is typed Object, so it is cast to Exception for the dialog. There is no
        ' InvokeRequired check here, so the dialog is shown on whichever thread raises the event.
        Dim ExHost As New ExceptionDialog2(CType(e.ExceptionObject, Exception))
        ExHost.ShowDialog()
    End Sub


    Private Sub UpdateOutputFromCheckC(ByVal sender As Object, ByVal e As System.EventArgs) Handles ThousandSeparatorsCheck.CheckedChanged
        ' The same precedence applies as in RunConversion: separators pick grouped or plain, and
        ' then scientific overwrites either. Unchecking separators while scientific is on still
        ' leaves scientific text.
        If ThousandSeparatorsCheck.Checked Then
            ResultBox.Text = DateSource.CurrentResult.FormatGrouped(DateSource.Decimals)
        Else
            ResultBox.Text = DateSource.CurrentResult.FormatPlain(DateSource.Decimals)
        End If

        If ScientificNotationCheck.Checked Then
            ResultBox.Text = DateSource.CurrentResult.FormatScientific(DateSource.Decimals)
        End If
    End Sub

    Private Sub UpdateOutputFromCheckB(ByVal sender As Object, ByVal e As System.EventArgs) Handles ScientificNotationCheck.CheckedChanged
        ' The same order as the other handlers: scientific first, then grouped, then plain. With
        ' scientific just unchecked and separators on, the text becomes grouped.
        If ScientificNotationCheck.Checked Then
            ResultBox.Text = DateSource.CurrentResult.FormatScientific(DateSource.Decimals)
        ElseIf ThousandSeparatorsCheck.Checked Then
            ResultBox.Text = DateSource.CurrentResult.FormatGrouped(DateSource.Decimals)
        Else
            ResultBox.Text = DateSource.CurrentResult.FormatPlain(DateSource.Decimals)
        End If
    End Sub

    Private Sub ClickRunOnCheck(ByVal sender As Object, ByVal e As System.EventArgs) Handles MixedFractionCheck.CheckedChanged
        ' Toggling mixed fractions reruns the whole conversion through ActionButton2 instead of
        ' reformatting the current result.
        ActionButton2.PerformClick()
    End Sub

#End Region


End Class
