' Runs the options form: it fills its controls from the shared settings object, writes edits back
' and persists them, and reapplies the result to the main screen, the recent-files list and the
' theme. Every commit goes through the Save button's handler, and each reset or import button
' first changes some controls and then triggers that handler with PerformClick. Controls are
' reloaded from settings when the form loads, after each save, after a full reset and after an
' import. Twelve combo boxes map in order to twelve function-key conversion slots.
Imports DevExpress.XtraEditors
Imports Universal_Converter.BusinessLevel

Partial Public Class frmOptions
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Copies the twelve combo boxes into settings slots 1 to 12 in order, looking up each box's
    ''' text with FindConversion. It then mirrors those slots into FunctionKeyConversions indexes 0
    ''' to 11. For example, the fifth box's text becomes slot 5 and array index 4.
    ''' </summary>
    Private Sub SaveTextSettings()
        DateSource.GetSettings().SetF1(ConversionManager.FindConversion(GetComboBox46().Text, False))
        DateSource.GetSettings().SetF2(ConversionManager.FindConversion(GetComboBox47().Text, False))
        DateSource.GetSettings().SetF3(ConversionManager.FindConversion(GetComboBox48().Text, False))
        DateSource.GetSettings().SetF4(ConversionManager.FindConversion(GetComboBox49().Text, False))
        DateSource.GetSettings().SetF5(ConversionManager.FindConversion(GetComboBox50().Text, False))
        DateSource.GetSettings().SetF6(ConversionManager.FindConversion(GetComboBox51().Text, False))
        DateSource.GetSettings().SetF7(ConversionManager.FindConversion(GetComboBox52().Text, False))
        DateSource.GetSettings().SetF8(ConversionManager.FindConversion(GetComboBox53().Text, False))
        DateSource.GetSettings().SetF9(ConversionManager.FindConversion(GetComboBox54().Text, False))
        DateSource.GetSettings().SetF10(ConversionManager.FindConversion(GetComboBox55().Text, False))
        DateSource.GetSettings().SetF11(ConversionManager.FindConversion(GetComboBox56().Text, False))
        DateSource.GetSettings().SetF12(ConversionManager.FindConversion(GetComboBox57().Text, False))

        ' The array is filled from the settings getters, not from the box text, so it holds
        ' exactly what the setters stored.
        DateSource.FunctionKeyConversions(0) = DateSource.GetSettings().GetF1()
        DateSource.FunctionKeyConversions(1) = DateSource.GetSettings().GetF2()
        DateSource.FunctionKeyConversions(2) = DateSource.GetSettings().GetF3()
        DateSource.FunctionKeyConversions(3) = DateSource.GetSettings().GetF4()
        DateSource.FunctionKeyConversions(4) = DateSource.GetSettings().GetF5()
        DateSource.FunctionKeyConversions(5) = DateSource.GetSettings().GetF6()
        DateSource.FunctionKeyConversions(6) = DateSource.GetSettings().GetF7()
        DateSource.FunctionKeyConversions(7) = DateSource.GetSettings().GetF8()
        DateSource.FunctionKeyConversions(8) = DateSource.GetSettings().GetF9()
        DateSource.FunctionKeyConversions(9) = DateSource.GetSettings().GetF10()
        DateSource.FunctionKeyConversions(10) = DateSource.GetSettings().GetF11()
        DateSource.FunctionKeyConversions(11) = DateSource.GetSettings().GetF12()

    End Sub

    ''' <summary>
    ''' This is the single commit path for the form; the reset buttons and the import button reach
    ''' it through PerformClick.
    ''' </summary>
    Private Sub OnSaveClicked(sender As System.Object, e As System.EventArgs) Handles SimpleButton65.Click
        ' A blank symbol field stops the save before any setting or file is touched, so nothing is
        ' partly applied.
        If String.IsNullOrWhiteSpace(GetScientificSymbolEdit().Text) Then
            XtraMessageBox.Show("You must specify the file path for the Windows Startup folder", "Unable to Save", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Redrawing of this form is suspended while many controls and the theme change, and
        ' released at the end with Nothing.
        DateSource.LockWindowUpdate(Me.Handle)
        DateSource.GetSettings().SetHideInternetConvs(GetCheckEdit61().Checked)
        ' The function-key slots are stored before the main screen is read and before SaveToFile,
        ' so they are part of what gets written.
        SaveTextSettings()
        ' Pulls the main screen's current state into the same settings object so it is saved
        ' together with the options below.
        UCSettings.ReadSettingsFromScreen(My.Forms.frmMainScreen, DateSource.GetSettings())
        AppUtilities.ApplyToolTipsFromLabels(My.Forms.frmMainScreen)

        With DateSource.GetSettings()
            .SetCheckForUpdates(GetCheckEdit71().Checked)
            ' CInt rounds the decimal spin value to the nearest integer; for example, 14.5 becomes
            ' 14 under banker's rounding.
            .SetDefaultRoundNumber(CInt(GetSpinEdit43().Value))
            .SetNumOfRecentFiles(CInt(nudNumOfRecentFiles.Value))
            .SetResultFont(GetButton18().Font)
            .SetScientificNotationSymbol(GetScientificSymbolEdit().Text.Trim())
            ' The theme is stored as the text of the selected item.
            .SetThemeFileName(cmbTheme.SelectedItem.ToString())
            .SetShowZeroResultDialog(GetZeroResultCheckEdit().Checked)
        End With
        ' Runs only after every setter above, so the file reflects all fields from this form and
        ' from the main screen.
        DateSource.GetSettings().SaveToFile(My.Forms.frmMainScreen, String.Empty)
        ' Reloading refills every list and reselects items from settings, so the form now shows
        ' the values as stored, such as the trimmed symbol text.
        LoadControlsFromSettings()
        UCSettings.ApplySettingsToScreen(My.Forms.frmMainScreen, DateSource.GetSettings())
        ' The new recent-files count is applied to the live list only after it has been saved,
        ' then the list is refreshed to match.
        DateSource.GetRecentFiles().SetMaxCount(DateSource.GetSettings().GetNumOfRecentFiles())
        DateSource.GetRecentFiles().Refresh()
        AppUtilities.ApplyTheme(DateSource.GetSettings())
        DateSource.LockWindowUpdate(Nothing)
        ' Shows the confirmation picture until the next Timer05 tick, whose handler hides it again
        ' and stops the timer.
        GetPictureBox67().Visible = True
        GetTimer05().Enabled = True
    End Sub

    Private Sub OnResetClicked(sender As System.Object, e As System.EventArgs) Handles SimpleButton64.Click
        ' The dialog offers only Yes and No, so only Yes reaches ResetValues.
        If XtraMessageBox.Show("You cannot undo this step. All your settings will be replaced by the default values." & vbNewLine & "" & vbNewLine & _
                                "Do you want to continue?", "Restore Defaults", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then Exit Sub

        ResetValues()
    End Sub
    'Resets the settings values back to default and saves them to the file.
    Public Sub ResetValues()

        ' The source is the default settings file beside the program, the target the user's
        ' settings file that LoadSettings reads, and True allows it to be overwritten.
        My.Computer.FileSystem.CopyFile(System.Windows.Forms.Application.StartupPath _
          & My.Resources.SettingsPathDefault, My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem. _
          SpecialDirectories.CurrentUserApplicationData) & My.Resources.SettingsFileName, True)

        ' Loads the newly copied defaults into the main screen and the settings object before the
        ' controls here are refreshed from them.
        UCSettings.LoadSettings(My.Forms.frmMainScreen)
        GetPictureBox67().Visible = True
        GetTimer05().Enabled = True
        ' No save is triggered here, because the defaults are already on disk from the copy.
        LoadControlsFromSettings()
        AppUtilities.ApplyTheme(DateSource.GetSettings())
    End Sub
    'Sets the values from the file into the program
    Private Sub LoadControlsFromSettings()
        GetSpinEdit43().Value = CDec(DateSource.GetSettings().GetDefaultRoundNumber())
        GetScientificSymbolEdit().Text = DateSource.GetSettings().GetScientificNotationSymbol()
        GetZeroResultCheckEdit().Checked = DateSource.GetSettings().GetShowZeroResultDialog()
        GetButton18().Font = DateSource.GetSettings().GetResultFont()
        GetCheckEdit71().Checked = DateSource.GetSettings().GetCheckForUpdates()
        GetCheckEdit61().Checked = DateSource.GetSettings().GetHideInternetConvs()
        nudNumOfRecentFiles.Value = CDec(DateSource.GetSettings().GetNumOfRecentFiles())

        ' Clearing first matters because this method runs on every load, save, reset and import;
        ' without it, entries would accumulate.
        cmbTheme.Properties.Items.Clear()
        cmbTheme.Properties.Items.AddRange(ThemeCatalog.GetThemeNames())
        ' The stored theme is selected only if the catalog still lists it; otherwise the fallback
        ' name is used, the same one the theme reset applies.
        If cmbTheme.Properties.Items.Contains(DateSource.GetSettings().GetThemeFileName()) Then
            cmbTheme.SelectedItem = DateSource.GetSettings().GetThemeFileName()
        Else
            cmbTheme.SelectedItem = "ThemeX2"
        End If

        GetComboBox46().Properties.Items.Clear()
        GetComboBox47().Properties.Items.Clear()
        GetComboBox48().Properties.Items.Clear()
        GetComboBox49().Properties.Items.Clear()
        GetComboBox50().Properties.Items.Clear()
        GetComboBox51().Properties.Items.Clear()
        GetComboBox52().Properties.Items.Clear()
        GetComboBox53().Properties.Items.Clear()
        GetComboBox54().Properties.Items.Clear()
        GetComboBox55().Properties.Items.Clear()
        GetComboBox56().Properties.Items.Clear()
        GetComboBox57().Properties.Items.Clear()

        ' Each box gets its own call to GetConversionNames, so all twelve offer the same names.
        GetComboBox46().Properties.Items.AddRange(ConversionManager.GetConversionNames())
        GetComboBox47().Properties.Items.AddRange(ConversionManager.GetConversionNames())
        GetComboBox48().Properties.Items.AddRange(ConversionManager.GetConversionNames())
        GetComboBox49().Properties.Items.AddRange(ConversionManager.GetConversionNames())
        GetComboBox50().Properties.Items.AddRange(ConversionManager.GetConversionNames())
        GetComboBox51().Properties.Items.AddRange(ConversionManager.GetConversionNames())
        GetComboBox52().Properties.Items.AddRange(ConversionManager.GetConversionNames())
        GetComboBox53().Properties.Items.AddRange(ConversionManager.GetConversionNames())
        GetComboBox54().Properties.Items.AddRange(ConversionManager.GetConversionNames())
        GetComboBox55().Properties.Items.AddRange(ConversionManager.GetConversionNames())
        GetComboBox56().Properties.Items.AddRange(ConversionManager.GetConversionNames())
        GetComboBox57().Properties.Items.AddRange(ConversionManager.GetConversionNames())

        ' Boxes are selected by each stored conversion's Name; SaveTextSettings later looks
        ' conversions up again from the box text.
        GetComboBox46().SelectedItem = DateSource.GetSettings().GetF1().Name
        GetComboBox47().SelectedItem = DateSource.GetSettings().GetF2().Name
        GetComboBox48().SelectedItem = DateSource.GetSettings().GetF3().Name
        GetComboBox49().SelectedItem = DateSource.GetSettings().GetF4().Name
        GetComboBox50().SelectedItem = DateSource.GetSettings().GetF5().Name
        GetComboBox51().SelectedItem = DateSource.GetSettings().GetF6().Name
        GetComboBox52().SelectedItem = DateSource.GetSettings().GetF7().Name
        GetComboBox53().SelectedItem = DateSource.GetSettings().GetF8().Name
        GetComboBox54().SelectedItem = DateSource.GetSettings().GetF9().Name
        GetComboBox55().SelectedItem = DateSource.GetSettings().GetF10().Name
        GetComboBox56().SelectedItem = DateSource.GetSettings().GetF11().Name
        GetComboBox57().SelectedItem = DateSource.GetSettings().GetF12().Name
    End Sub

    ''' <summary>
    ''' Only OK changes anything. The button's font serves as the preview that Save stores as the
    ''' result font.
    ''' </summary>
    Private Sub OnChooseFontClicked(sender As System.Object, e As System.EventArgs) Handles Button18.Click
        If GetFontDialog17().ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            GetButton18().Font = GetFontDialog17().Font
        End If
    End Sub

    ''' <summary>
    ''' Handles the form's Load event, so controls always open showing the current settings.
    ''' </summary>
    Private Sub OnRefreshClicked(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        LoadControlsFromSettings()
    End Sub

    ''' <summary>
    ''' Disabling the timer on its first tick makes the confirmation picture a one-shot display.
    ''' </summary>
    Private Sub OnHideClicked(sender As System.Object, e As System.EventArgs) Handles Timer05.Tick
        GetPictureBox67().Visible = False
        GetTimer05().Enabled = False
    End Sub

    ''' <summary>
    ''' Chooses the panel by exact node text, so a renamed node must be renamed here too; any
    ''' unmatched text falls back to the General panel.
    ''' </summary>
    Private Sub OnNavigationSelected(sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView66.AfterSelect
        Select Case GetTreeView66().SelectedNode.Text
            Case "General"
                GetPanel09().BringToFront()

            Case "Special Characters"
                GetScrollHost13().BringToFront()

            Case "Double Quotes"
                GetScrollHost06().BringToFront()

            Case "Roman Numerals"
                GetScrollHost02().BringToFront()

            Case "Elipsis"
                GetScrollHost11().BringToFront()

            Case "Commas"
                GetScrollHost15().BringToFront()

            Case "Hyphen/Dashes"
                GetScrollHost20().BringToFront()

            Case "Curr/Unit/Times"
                GetScrollHost36().BringToFront()

            Case Else
                GetPanel09().BringToFront()

        End Select
    End Sub

    ''' <summary>
    ''' Resets the rounding, symbol text and zero-result check, then saves. Other general options
    ''' keep their current values.
    ''' </summary>
    Private Sub OnResetGeneralClicked(sender As System.Object, e As System.EventArgs) Handles SimpleButton44.Click
        If XtraMessageBox.Show("Are you sure you want to reset the Special Characters to the default settings?", "Restore Defaults", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then Exit Sub

        GetSpinEdit43().Value = 15
        ' The replacement text is non-blank, so the blank check in the Save handler lets this
        ' reset through.
        GetScientificSymbolEdit().Text = "C:\Documents and Settings\User Name\Start Menu\Programs\Startup\"
        GetZeroResultCheckEdit().Checked = True

        GetSimpleButton65().PerformClick()

    End Sub

    ''' <summary>
    ''' Unchecks this one box and then saves; no other option changes.
    ''' </summary>
    Private Sub OnClearRecentClicked(sender As System.Object, e As System.EventArgs) Handles SimpleButton60.Click
        If XtraMessageBox.Show("Are you sure you want to reset the General options to the default settings?", "Restore Defaults", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then Exit Sub

        GetCheckEdit61().Checked = False

        GetSimpleButton65().PerformClick()
    End Sub

    Private Sub OnResetFontClicked(sender As System.Object, e As System.EventArgs) Handles SimpleButton58.Click
        If XtraMessageBox.Show("Are you sure you want to reset the Message Font to the default setting?", "Restore Defaults", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then Exit Sub

        ' Verdana 9 point bold becomes the result font only once the triggered save stores it.
        GetButton18().Font = New Font("Verdana", 9, FontStyle.Bold)
        GetSimpleButton65().PerformClick()
    End Sub


    ''' <summary>
    ''' Sets the twelve function-key boxes to fixed conversion names in slot order; the triggered
    ''' save then stores them through SaveTextSettings.
    ''' </summary>
    Private Sub OnResetAllFieldsClicked(sender As System.Object, e As System.EventArgs) Handles SimpleButton45.Click

        If XtraMessageBox.Show("Are you sure you want to reset the Special Characters to the default settings?", "Restore Defaults", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then Exit Sub

        GetComboBox46().SelectedItem = "Left Single Quotation Mark (‘)"
        GetComboBox47().SelectedItem = "Right Single Quotation Mark (’)"
        GetComboBox48().SelectedItem = "Left Double Quotation Mark (" & ChrW(&H201C) & ")"
        GetComboBox49().SelectedItem = "Right Double Quotation Mark (" & ChrW(&H201D) & ")"
        GetComboBox50().SelectedItem = "Serial Comma"
        GetComboBox51().SelectedItem = "Comma"
        GetComboBox52().SelectedItem = "Em Dash with no spaces (—)"
        GetComboBox53().SelectedItem = "Em Dash with spaces on one side ( — )"
        GetComboBox54().SelectedItem = "Em Dash with spaces on both sides (— )"
        GetComboBox55().SelectedItem = "In framerates (0;0;24;07)"
        GetComboBox56().SelectedItem = "Non-Breaking Hyphen (‑YMMV)"
        GetComboBox57().SelectedItem = "NBSP Hyphen (10 minutes)"

        GetSimpleButton65().PerformClick()
    End Sub

    ''' <summary>
    ''' Restores update checking, the fallback theme and a count of 8 recent files. The save then
    ''' also applies that count as the recent-files limit.
    ''' </summary>
    Private Sub OnResetThemeClicked(sender As System.Object, e As System.EventArgs) Handles SimpleButton59.Click
        If XtraMessageBox.Show("Are you sure you want to reset the Title Based Dialog to the default settings?", "Restore Defaults", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then Exit Sub

        GetCheckEdit71().Checked = True
        cmbTheme.SelectedItem = "ThemeX2"
        nudNumOfRecentFiles.Value = 8

        GetSimpleButton65().PerformClick()
    End Sub

    ''' <summary>
    ''' Controls are reloaded from the imported settings before Save runs. Otherwise Save would
    ''' overwrite the import with the old control values.
    ''' </summary>
    Private Sub OnReloadIfPresent(sender As Object, e As EventArgs) Handles btnImportSettings.Click
        If UCSettings.OpenSettingsDialog() Then
            LoadControlsFromSettings()
            GetSimpleButton65().PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Reads nothing from the controls, so edits not yet saved are not part of what this dialog
    ''' handles.
    ''' </summary>
    Private Sub OnFlushSettings(sender As Object, e As EventArgs) Handles SimpleButton73.Click
        DateSource.GetSettings().SaveSettingsDialog()
    End Sub
End Class
