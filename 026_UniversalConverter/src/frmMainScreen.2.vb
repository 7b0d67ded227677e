#Region "-using-"

Imports DevExpress.XtraEditors
Imports UCPluginBase.Interfaces
Imports Universal_Converter.BusinessLevel

#End Region

Partial Public Class frmMainScreen
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm
    Implements IHost

#Region "-fields-"

    Private Property ConversionData As ConversionData
        Get
            Return Session
        End Get
        Set(ByVal value As ConversionData)
            Session = value
        End Set
    End Property

    Private Property HintTooltip As ToolTip
        Get
            Return ToolTipHelper
        End Get
        Set(ByVal value As ToolTip)
            ToolTipHelper = value
        End Set
    End Property

#End Region

#Region "-Click methods-"


    Private Sub OpenConversionSelector(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ci As New frmSelectConversion
        ConversionManager.SetSelectConversionForm(ci)
        ci.ShowDialog()
        ' After the selector closes, Enter triggers ActionButton2.
        Me.AcceptButton = ActionButton2
    End Sub

    ''' <summary>
    ''' Both selections are read before either is set, because setting one first would lose its old
    ''' value.
    ''' </summary>
    Private Sub SwapComboSelections(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim detemp As Object = ChoiceBox2.SelectedItem
        Dim retemp As Object = ChoiceBox1.SelectedItem
        ChoiceBox2.SelectedItem = retemp
        ChoiceBox1.SelectedItem = detemp
    End Sub

    Private Sub ApplyPluginLayout(ByVal sender As Object, ByVal e As System.EventArgs)
        ConversionManager.RunConversion(Me)
    End Sub

    Private Sub RunConversion(ByVal sender As Object, ByVal e As System.EventArgs) Handles RoundOffButton.Click
        ' Decimals is stored here before formatting. The checkbox handlers reuse the stored value,
        ' so a spin box change shows there only after this button has run.
        DateSource.Decimals = CInt(DecimalsSpin.Value)

        ' Plain output is written first and then replaced. Scientific wins over grouped, and
        ' grouped wins over plain, the same precedence as in the two checkbox handlers.
        ResultBox.Text = DateSource.CurrentResult.FormatPlain(DateSource.Decimals)

        If ScientificNotationCheck.Checked Then
            ResultBox.Text = DateSource.CurrentResult.FormatScientific(DateSource.Decimals)
        ElseIf ThousandSeparatorsCheck.Checked Then
            ResultBox.Text = DateSource.CurrentResult.FormatGrouped(DateSource.Decimals)
        End If

        ' A null anywhere in this chain (active converter, plugin, result conversion) only skips
        ' the zero-result dialog. The status text below is still updated.
        Try
            If DateSource.ActiveConverter.IsActive AndAlso Not DateSource.CurrentPlugin.DisableZeroResultDialogue Then
                If DateSource.CurrentResult.Conversion.TargetUnit IsNot Nothing Then
                    ' This test reads the formatted text, so it has to stay after the format
                    ' choice above. The plain, grouped and scientific outputs can each start
                    ' differently.
                    If ResultBox.Text.StartsWith(StringTable.GetString(-1266326028)) OrElse ResultBox.Text.StartsWith(StringTable.GetString(-1266326035) & DateSource.ActiveConverter.UnitSymbol) Then
                        Dim r As New frmZeroResult
                        r.ShowDialog()
                    End If
                End If
            End If
        Catch nul As NullReferenceException
        End Try


        ' The status text reports the decimals count stored at the top of this method.
        tssMain.Text = StringTable.GetString(-1266326248) & DateSource.Decimals.ToString() & StringTable.GetString(-1266326257)
    End Sub

    Private Sub RefreshMainScreen(ByVal sender As Object, ByVal e As System.EventArgs) Handles ResetButton.Click
        ' Bracketed by the IntPtr.Zero call below. Keep the pair together around any change to the
        ' reset.
        DateSource.LockWindowUpdate(Me.Handle)
        AppUtilities.ResetMainScreen(Me)
        DateSource.LockWindowUpdate(IntPtr.Zero)
    End Sub

    Private Sub ShowAboutBox(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim p As New frmAboutUC
        p.ShowDialog()
    End Sub

    Private Sub ShowReportViewer(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim a As New frmReportViewer
        a.ShowDialog()
    End Sub

    Private Sub ShowTemplateEditor(ByVal sender As Object, ByVal e As System.EventArgs) Handles TemplateButton.Click
        Dim t As New frmTemplateEditor

        t.ShowDialog()
    End Sub

    Private Sub OpenConversionPlugin(ByVal sender As Object, ByVal e As System.EventArgs)
        UCConversion.OpenConversion(Me)
    End Sub

    Private Sub LaunchConversionPlugin(ByVal sender As Object, ByVal e As System.EventArgs)
        ' ChoiceBox2 is passed before ChoiceBox1, in the same order as the other two State
        ' constructions.
        Dim c As New UCConversion(New UCPluginBase.State(ButtonEditor1.Text, ChoiceBox2.SelectedItem, ChoiceBox1.SelectedItem, DateSource.CurrentPlugin, Nothing), Me)
        c.SaveWithDialog(Me, False)
    End Sub


    Private Sub LaunchConversionPluginAsNew(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Decimals is taken from the spin box before saving, which LaunchConversionPlugin does not
        ' do. The True argument is the only other difference between them.
        DateSource.Decimals = CInt(DecimalsSpin.Value)

        Dim c As New UCConversion(New UCPluginBase.State(ButtonEditor1.Text, ChoiceBox2.SelectedItem, ChoiceBox1.SelectedItem, DateSource.CurrentPlugin, Nothing), Me)
        c.SaveWithDialog(Me, True)

    End Sub

    Private Sub ClickRunButton(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Goes through PerformClick so the same handlers run as for a real click.
        ActionButton2.PerformClick()
    End Sub

    Private Sub MoveItemUp(ByVal sender As Object, ByVal e As System.EventArgs)
        DateSource.LockWindowUpdate(Me.Handle)
        HistoryManager.Navigate(Me, HistoryManager.NavigationDirection.Up)
        DateSource.LockWindowUpdate(IntPtr.Zero)
    End Sub

    Private Sub MoveItemDown(ByVal sender As Object, ByVal e As System.EventArgs)
        DateSource.LockWindowUpdate(Me.Handle)
        HistoryManager.Navigate(Me, HistoryManager.NavigationDirection.Down)
        DateSource.LockWindowUpdate(IntPtr.Zero)
    End Sub

    Private Sub ResetListOrder(ByVal sender As Object, ByVal e As System.EventArgs)
        DateSource.LockWindowUpdate(Me.Handle)
        HistoryManager.RestoreStack(Me)
        DateSource.LockWindowUpdate(IntPtr.Zero)
    End Sub

    Private Sub ShowConversionInfo(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim i As New frmConversionInfo
        i.ShowDialog()
    End Sub

    Private Sub OpenUserGuide(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The guide is looked up next to the executable. Any failure to start it shows the
            ' same message.
            System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, StringTable.GetString(-1266410758)))
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(StringTable.GetString(-1266410781), StringTable.GetString(-1266321633), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub InstallLicense(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim proEdition As LicenseInfo
        Dim bin As String = String.Format(StringTable.GetString(-1266321538), IO.Directory.GetParent(My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData))

        Dim locator As New LicenseFileLocator
        proEdition = locator.Locate(StringTable.GetString(-1266321455), bin, True)

        Dim jq As New AuthenticatedLicenseInstallForm

        ' The returned LicenseInfo replaces the one the locator found.
        proEdition = jq.ShowDialog(bin, proEdition)

        ' A Nothing result clears any key and licensed flag held before, not just the one offered
        ' here.
        If Not proEdition Is Nothing Then
            DateSource.LicenseKey = proEdition.Key
            DateSource.IsLicensed = True
        Else
            DateSource.LicenseKey = String.Empty
            DateSource.IsLicensed = False
        End If
    End Sub

    Private Sub RunMenuCommand(ByVal sender As Object, ByVal e As System.EventArgs)
        ' CType throws InvalidCastException for any other sender, so wire this only to menu items.
        ' The item's text is passed as the conversion name.
        Dim item As ToolStripMenuItem = CType(sender, ToolStripMenuItem)

        ConversionManager.SelectConversion(Me, item.Text)
    End Sub

    Private Sub ExitApplication(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub ToggleToolbarVisibility(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Visibility follows the item's checked state at the time of the click.
        ToolStrip.Visible = MenuItem29.Checked
    End Sub

    Private Sub ToggleSecondStripVisibility(ByVal sender As System.Object, ByVal e As System.EventArgs)
        StatusStrip1.Visible = MenuItem30.Checked
    End Sub

    Private Sub LockToolStripGrips(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Only Checked hides the grips. Unchecked and Indeterminate both show them on all three
        ' strips.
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

    ''' <summary>
    ''' The save prompt appears only with pending changes, a current plugin and AllowsSave. The
    ''' reset below runs whatever the answer, so declining discards the changes.
    ''' </summary>
    Private Sub ResetConversion(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseItem.Click
        If DateSource.ChangeTracker.HasChanges Then
            If Not DateSource.CurrentPlugin Is Nothing Then
                If DateSource.CurrentPlugin.AllowsSave Then
                    If XtraMessageBox.Show(StringTable.GetString(-1266329724), StringTable.GetString(-1266330009), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        Dim c As New UCConversion(New UCPluginBase.State(ButtonEditor1.Text, ChoiceBox2.SelectedItem, ChoiceBox1.SelectedItem, DateSource.CurrentPlugin, Nothing), Me)
                        c.SaveWithDialog(Me, False)
                    End If
                End If
            End If
        End If

        ' Locked with Me.Handle and released with IntPtr.Zero at the end. Every path between the
        ' two should reach the release.
        DateSource.LockWindowUpdate(Me.Handle)
        AppUtilities.ResetMainScreen(Me)
        AppUtilities.SetWindowTitle(String.Empty, Me)
        ' Cleared after the screen reset, so the emptied screen starts with no pending changes.
        DateSource.ChangeTracker.Reset()

        ' Focus moves before the window update is released.
        CloseItem.Enabled = False
        ActionButton3.Focus()

        DateSource.LockWindowUpdate(IntPtr.Zero)
    End Sub

    Private Sub ShowConversionRequest(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frm As New frmConversionRequest
        frm.ShowDialog()
    End Sub

    Private Sub ShowFeatureRequest(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frm As New frmFeatureRequest
        frm.ShowDialog()
    End Sub

    Private Sub ShowMyNotes(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frm As New frmMyNotes
        frm.ShowDialog()
    End Sub

    Private Sub ShowUpdater(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frm As New frmUpdator()
        ' Set before ShowDialog so the updater knows it was opened from inside the program.
        frm.InProgram = True
        frm.ShowDialog()

    End Sub

    Private Sub OpenWebsite(ByVal sender As Object, ByVal e As System.EventArgs) Handles ForumItem.Click
        Try
            System.Diagnostics.Process.Start(StringTable.GetString(-1266410807))
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(StringTable.GetString(-1266410856), StringTable.GetString(-1266321633), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub ShowWhatsNew(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frm As New frmWhatsNew
        frm.ShowDialog()
    End Sub

    Private Sub ShowBugReport(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frm As New frmBugReport
        frm.ShowDialog()
    End Sub

    Private Sub ShowFeedback(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frm As New frmFeedback
        frm.ShowDialog()
    End Sub

    Private Sub ShowOptions(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frm As New frmOptions()
        frm.ShowDialog()
    End Sub

    Private Sub OpenSupportLink(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            System.Diagnostics.Process.Start(StringTable.GetString(-1266411147))
        Catch ex As Exception
            XtraMessageBox.Show(StringTable.GetString(-1266410856), StringTable.GetString(-1266321633), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub ShowOnlineSearch(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frm As New frmSearchUCOnline()
        frm.ShowDialog()
    End Sub

    Private Sub ShowOptionsNode(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim opt As New frmOptions()
        ' Nodes(0) throws if a level is empty. A key that matches no node gives Nothing, which
        ' leaves no node selected. The node is chosen before the dialog opens.
        opt.TreeView66.SelectedNode = opt.TreeView66.Nodes(0).Nodes(0).Nodes(StringTable.GetString(-1266411199))

        opt.ShowDialog()
    End Sub

    Private Sub OnThreadException(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        ShowThreadExceptionDialog(sender, e)
    End Sub

    Private Sub ShowThreadExceptionDialog(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        ' Invoke runs the dialog on the UI thread and blocks the calling thread until it closes.
        If Me.InvokeRequired Then
            Me.Invoke(New ExceptionInvokeHandler(AddressOf ShowThreadExceptionDialog), New Object() {sender, e})
        Else
            Dim exHost As New ExceptionDialog(e.Exception)
            exHost.ShowDialog()
        End If
    End Sub

    Private Sub ShowUnhandledException(ByVal sender As Object, ByVal e As System.UnhandledExceptionEventArgs)
        ' ExceptionObject is typed Object, and the cast assumes it is an Exception. Unlike the
        ' thread handler, this one shows the dialog on whichever thread raised the event.
        Dim ExHost As New ExceptionDialog(CType(e.ExceptionObject, Exception))
        ExHost.ShowDialog()
    End Sub


    ''' <summary>
    ''' Grouped or plain is written first, then scientific overrides it. The result matches the
    ''' precedence in UpdateOutputFromCheckB and RunConversion.
    ''' </summary>
    Private Sub UpdateOutputFromCheckC(ByVal sender As Object, ByVal e As System.EventArgs) Handles ThousandSeparatorsCheck.CheckedChanged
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
        If ScientificNotationCheck.Checked Then
            ResultBox.Text = DateSource.CurrentResult.FormatScientific(DateSource.Decimals)
        ElseIf ThousandSeparatorsCheck.Checked Then
            ResultBox.Text = DateSource.CurrentResult.FormatGrouped(DateSource.Decimals)
        Else
            ResultBox.Text = DateSource.CurrentResult.FormatPlain(DateSource.Decimals)
        End If
    End Sub

    Private Sub ClickRunOnCheck(ByVal sender As Object, ByVal e As System.EventArgs) Handles MixedFractionCheck.CheckedChanged
        ' A mixed-fraction change reruns the whole conversion through ActionButton2 instead of
        ' reformatting the stored result.
        ActionButton2.PerformClick()
    End Sub

#End Region


End Class
