Imports System.Runtime.Serialization
Imports DevExpress.XtraEditors
Imports UCPluginBase.Interfaces

Namespace BusinessLevel
''' <summary>
''' With the Serializable attribute, runtime serialization saves the private fields below as the
''' state of the object. BinaryFileStore(Of UCSettings) writes and reads whole instances. Renaming,
''' retyping or removing a field therefore changes what a stored settings file holds.
''' </summary>
<Serializable>
Public NotInheritable Class UCSettings

    ''' <summary>
    ''' These are visibility flags for single toolbar items. ApplySettingsToScreen copies each one
    ''' to a menu item's check mark and to one or more toolbar controls. ReadSettingsFromScreen
    ''' fills each one back from the check mark only.
    ''' </summary>
    Private __NewTBVisible As Boolean
    Private __OpenTBVisible As Boolean
    Private __SaveTBVisible As Boolean
    Private __ConvertTBVisible As Boolean
    Private __PreviousConversionTBVisible As Boolean
    Private __NextConversionTBVisible As Boolean
    Private __DeleteFromListTBVisible As Boolean
    Private __ConversionInformationTBVisible As Boolean
    Private __QuickSelectTBVisible As Boolean
    Private __HelpTBVisible As Boolean
    Private __CurrentConversionTBVisible As Boolean
    ''' <summary>
    ''' ApplySettingsToScreen copies this value unchanged into the main form's count spinner. No
    ''' range is enforced in this class.
    ''' </summary>
    Private _DefaultRoundNumber As Integer
    Private _HideInternetConvs As Boolean
    ''' <summary>
    ''' One stored conversion per function key, F1 through F12. ApplySettingsToScreen packs them, in
    ''' this order, into a new 12-element DateSource.FunctionKeys array. ReadSettingsFromScreen
    ''' unpacks that array back, index 0 into F1 up to index 11 into F12.
    ''' </summary>
    Private _F1 As IConversion
    Private _F2 As IConversion
    Private _F3 As IConversion
    Private _F4 As IConversion
    Private _F5 As IConversion
    Private _F6 As IConversion
    Private _F7 As IConversion
    Private _F8 As IConversion
    Private _F9 As IConversion
    Private _F10 As IConversion
    Private _F11 As IConversion
    Private _F12 As IConversion
    ''' <summary>
    ''' The constructor does not assign this font, so it stays Nothing until SetResultFont or a
    ''' loaded file supplies one.
    ''' </summary>
    Private _ResultFont As Font
    Private _ScientificNotationSymbol As String
    ''' <summary>
    ''' ApplySettingsToScreen uses the two strip flags for both a menu check mark and the strip's
    ''' Visible property. The toolbar lock flag sets the grip style of all three strips.
    ''' </summary>
    Private _ShowStatusStrip As Boolean
    Private _ShowToolStrip As Boolean
    Private _LockToolbars As Boolean
    ''' <summary>
    ''' IsActive and DisplayResultWhenZero also expose this flag, so it can be reached under three
    ''' names.
    ''' </summary>
    Private _ShowZeroResultDialog As Boolean
    Private _CheckForUpdates As Boolean
    Private _NumOfRecentFiles As Integer
    ''' <summary>
    ''' SaveToFile overwrites this with AppUtilities.GetAppVersion() on every save. A written file
    ''' therefore records the version that wrote it, not a value set earlier by a caller.
    ''' </summary>
    Private _ProgramVersion As Version
    Private _ThemeFileName As String

    Public Sub New()
        ' The recent-files count is the only non-default value set here. Every flag starts False,
        ' the round number starts at 0, and every reference (conversions, font, strings, version)
        ' starts as Nothing until a setter or a loaded file fills it.
        Me.SetNumOfRecentFiles(8)
    End Sub

#Region "Toolbar buttons' visibility"
    ''' <summary>
    ''' Each toolbar flag has a plain get/set pair with no checks and no side effects. Changing a
    ''' flag does nothing on screen until ApplySettingsToScreen runs.
    ''' </summary>
    Public Function GetNewTBVisible() As Boolean
        Return __NewTBVisible
    End Function
    Public Sub SetNewTBVisible(ByVal value As Boolean)
        __NewTBVisible = value
    End Sub
    Public Function GetOpenTBVisible() As Boolean
        Return __OpenTBVisible
    End Function
    Public Sub SetOpenTBVisible(ByVal value As Boolean)
        __OpenTBVisible = value
    End Sub
    Public Function GetSaveTBVisible() As Boolean
        Return __SaveTBVisible
    End Function
    Public Sub SetSaveTBVisible(ByVal value As Boolean)
        __SaveTBVisible = value
    End Sub
    Public Function GetConvertTBVisible() As Boolean
        Return __ConvertTBVisible
    End Function
    Public Sub SetConvertTBVisible(ByVal value As Boolean)
        __ConvertTBVisible = value
    End Sub
    Public Function GetPreviousConversionTBVisible() As Boolean
        Return __PreviousConversionTBVisible
    End Function
    Public Sub SetPreviousConversionTBVisible(ByVal value As Boolean)
        __PreviousConversionTBVisible = value
    End Sub
    Public Function GetNextConversionTBVisible() As Boolean
        Return __NextConversionTBVisible
    End Function
    Public Sub SetNextConversionTBVisible(ByVal value As Boolean)
        __NextConversionTBVisible = value
    End Sub
    Public Function GetDeleteFromListTBVisible() As Boolean
        Return __DeleteFromListTBVisible
    End Function
    Public Sub SetDeleteFromListTBVisible(ByVal value As Boolean)
        __DeleteFromListTBVisible = value
    End Sub
    Public Function GetConversionInformationTBVisible() As Boolean
        Return __ConversionInformationTBVisible
    End Function
    Public Sub SetConversionInformationTBVisible(ByVal value As Boolean)
        __ConversionInformationTBVisible = value
    End Sub
    Public Function GetQuickSelectTBVisible() As Boolean
        Return __QuickSelectTBVisible
    End Function
    Public Sub SetQuickSelectTBVisible(ByVal value As Boolean)
        __QuickSelectTBVisible = value
    End Sub
    Public Function GetHelpTBVisible() As Boolean
        Return __HelpTBVisible
    End Function
    Public Sub SetHelpTBVisible(ByVal value As Boolean)
        __HelpTBVisible = value
    End Sub
    Public Function GetCurrentConversionTBVisible() As Boolean
        Return __CurrentConversionTBVisible
    End Function
    Public Sub SetCurrentConversionTBVisible(ByVal value As Boolean)
        __CurrentConversionTBVisible = value
    End Sub
#End Region

#Region "Tools->Options settings"
    Public Function GetDefaultRoundNumber() As Integer
        Return _DefaultRoundNumber
    End Function
    Public Sub SetDefaultRoundNumber(ByVal value As Integer)
        _DefaultRoundNumber = value
    End Sub
    Public Function GetHideInternetConvs() As Boolean
        Return _HideInternetConvs
    End Function
    Public Sub SetHideInternetConvs(ByVal value As Boolean)
        _HideInternetConvs = value
    End Sub
    ''' <summary>
    ''' The F-key getters return Nothing until set. ReadSettingsFromScreen fills every empty
    ''' DateSource.FunctionKeys slot before storing, so settings taken from the screen hold a
    ''' conversion for all twelve keys.
    ''' </summary>
    Public Function GetF1() As IConversion
        Return _F1
    End Function
    Public Sub SetF1(ByVal value As IConversion)
        _F1 = value
    End Sub
    Public Function GetF2() As IConversion
        Return _F2
    End Function
    Public Sub SetF2(ByVal value As IConversion)
        _F2 = value
    End Sub
    Public Function GetF3() As IConversion
        Return _F3
    End Function
    Public Sub SetF3(ByVal value As IConversion)
        _F3 = value
    End Sub
    Public Function GetF4() As IConversion
        Return _F4
    End Function
    Public Sub SetF4(ByVal value As IConversion)
        _F4 = value
    End Sub
    Public Function GetF5() As IConversion
        Return _F5
    End Function
    Public Sub SetF5(ByVal value As IConversion)
        _F5 = value
    End Sub
    Public Function GetF6() As IConversion
        Return _F6
    End Function
    Public Sub SetF6(ByVal value As IConversion)
        _F6 = value
    End Sub
    Public Function GetF7() As IConversion
        Return _F7
    End Function
    Public Sub SetF7(ByVal value As IConversion)
        _F7 = value
    End Sub
    Public Function GetF8() As IConversion
        Return _F8
    End Function
    Public Sub SetF8(ByVal value As IConversion)
        _F8 = value
    End Sub
    Public Function GetF9() As IConversion
        Return _F9
    End Function
    Public Sub SetF9(ByVal value As IConversion)
        _F9 = value
    End Sub
    Public Function GetF10() As IConversion
        Return _F10
    End Function
    Public Sub SetF10(ByVal value As IConversion)
        _F10 = value
    End Sub
    Public Function GetF11() As IConversion
        Return _F11
    End Function
    Public Sub SetF11(ByVal value As IConversion)
        _F11 = value
    End Sub
    Public Function GetF12() As IConversion
        Return _F12
    End Function
    Public Sub SetF12(ByVal value As IConversion)
        _F12 = value
    End Sub
    Public Function GetResultFont() As Font
        Return _ResultFont
    End Function
    Public Sub SetResultFont(ByVal value As Font)
        _ResultFont = value
    End Sub
    Public Function GetScientificNotationSymbol() As String
        Return _ScientificNotationSymbol
    End Function
    Public Sub SetScientificNotationSymbol(ByVal value As String)
        _ScientificNotationSymbol = value
    End Sub
    ''' <summary>
    ''' A read-only alias with no storage of its own. It returns the same value as
    ''' GetScientificNotationSymbol, so setting the symbol changes UnitSymbol too.
    ''' </summary>
    Public ReadOnly Property UnitSymbol As String
        Get
            Return GetScientificNotationSymbol()
        End Get
    End Property
#End Region

#Region "View settings"
    Public Function GetShowStatusStrip() As Boolean
        Return _ShowStatusStrip
    End Function
    Public Sub SetShowStatusStrip(ByVal value As Boolean)
        _ShowStatusStrip = value
    End Sub
    Public Function GetShowToolStrip() As Boolean
        Return _ShowToolStrip
    End Function
    Public Sub SetShowToolStrip(ByVal value As Boolean)
        _ShowToolStrip = value
    End Sub
    Public Function GetLockToolbars() As Boolean
        Return _LockToolbars
    End Function
    Public Sub SetLockToolbars(ByVal value As Boolean)
        _LockToolbars = value
    End Sub
#End Region

#Region "Other"
    Public Function GetShowZeroResultDialog() As Boolean
        Return _ShowZeroResultDialog
    End Function
    Public Sub SetShowZeroResultDialog(ByVal value As Boolean)
        _ShowZeroResultDialog = value
    End Sub
    ''' <summary>
    ''' IsActive and DisplayResultWhenZero both read the zero-result dialog flag, and the setter of
    ''' DisplayResultWhenZero writes it. A change through any of the three paths is seen by the
    ''' other two.
    ''' </summary>
    Public ReadOnly Property IsActive As Boolean
        Get
            Return GetShowZeroResultDialog()
        End Get
    End Property
    Public Property DisplayResultWhenZero As Boolean
        Get
            Return GetShowZeroResultDialog()
        End Get
        Set(ByVal value As Boolean)
            SetShowZeroResultDialog(value)
        End Set
    End Property
    Public Function GetCheckForUpdates() As Boolean
        Return _CheckForUpdates
    End Function
    Public Sub SetCheckForUpdates(ByVal value As Boolean)
        _CheckForUpdates = value
    End Sub
    Public Function GetNumOfRecentFiles() As Integer
        Return _NumOfRecentFiles
    End Function
    Public Sub SetNumOfRecentFiles(ByVal value As Integer)
        _NumOfRecentFiles = value
    End Sub
#End Region

#Region "Version and theme"
    Public Function GetProgramVersion() As Version
        Return _ProgramVersion
    End Function
    Public Sub SetProgramVersion(ByVal value As Version)
        _ProgramVersion = value
    End Sub
    Public Function GetThemeFileName() As String
        Return _ThemeFileName
    End Function
    Public Sub SetThemeFileName(ByVal value As String)
        _ThemeFileName = value
    End Sub
#End Region

#Region "File functions"
    ''' <summary>
    ''' Writes this instance through BinaryFileStore. After a successful write it makes the instance
    ''' current through DateSource.SetToCurrent. It returns True only when no exception was raised;
    ''' otherwise it shows one of three messages chosen by exception type and returns False.
    ''' </summary>
    Public Function SaveToFile(ByVal mainForm As frmMainScreen, ByVal path As String) As Boolean
        ' The version is stamped before the Try block, so this instance carries the new version
        ' even when the write fails.
        Me.SetProgramVersion(AppUtilities.GetAppVersion())
        Try
            'If there's no path given, save to the user application data folder
            If path = String.Empty Then
                ' In VB, comparing a Nothing string with String.Empty gives True, so Nothing also
                ' falls back to this default location. The location is the parent of the user's
                ' application data folder with the settings file name resource appended directly;
                ' no separator is inserted between them.
                path = My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData) + My.Resources.SettingsFileName
            End If

            AppUtilities.ClearFileAttributes(path)
            Dim s As New BinaryFileStore(Of UCSettings)
            s.Save(path, Me)
            ' Reached only when Save returned without throwing, so a failed write never replaces
            ' the current settings in DateSource.
            DateSource.SetToCurrent(Me)

        Catch ex As System.IO.IOException
            ' Catch clauses are tried in order, so the more specific IOException and
            ' SerializationException get their own messages and the last clause takes everything
            ' else. Each clause reports failure with False instead of rethrowing.
            XtraMessageBox.Show(My.Resources.msg_CurrentConfig_Unable_To_Save_File_IOE, My.Resources.Uconverter, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        Catch ex As SerializationException
            XtraMessageBox.Show(My.Resources.msg_CurrentConfig_Unable_To_Save_File, My.Resources.Uconverter, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        Catch ex As Exception
            XtraMessageBox.Show(My.Resources.msg_CurrentConfig_Unable_To_Save_File_Unknown, My.Resources.Uconverter, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Loads default configuration if none is found in user's application data
    ''' </summary>
    ''' <param name="mainForm">The main form (it is required for the settings function so if there's no main form pass nothing)</param>
    ''' <remarks></remarks>
    Public Shared Sub LoadSettings(ByVal mainForm As frmMainScreen)
        'Load the settings from the user's application data folder
        Dim path As New IO.FileInfo(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData) + My.Resources.SettingsFileName)
        Dim currentConfig As UCSettings = Nothing
        Try
            ' When the per-user file exists, it is loaded and handed straight to DateSource as the
            ' current settings. The code after the Try block reads it back from DateSource.
            If path.Exists Then
                AppUtilities.ClearFileAttributes(path.FullName)
                Dim s As New BinaryFileStore(Of UCSettings)
                DateSource.SetToCurrent(s.Load(path.FullName))
            Else
                ' With no per-user file yet, the default file shipped next to the executable is
                ' copied into place, with overwriting allowed. The recursive call then takes the
                ' Exists branch with the same mainForm.
                My.Computer.FileSystem.CopyFile(Application.StartupPath + My.Resources.SettingsPathDefault, My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData) + My.Resources.SettingsFileName, True)
                'Set the config file to default one
                LoadSettings(mainForm)
            End If

        Catch ex As System.IO.IOException
            ' ApplyTheme runs before each error dialog in this method, so the message box appears
            ' with the skin applied even though loading failed.
            ApplyTheme()
            ' Answering Yes overwrites the per-user file with the default and retries with
            ' Nothing, so the nested call only loads. This outer call then applies the result to
            ' mainForm after the Try block. Any other answer ends the process at once through End.
            If XtraMessageBox.Show(My.Resources.msg_unable_to_load_settings, My.Resources.ErrorMessage, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                My.Computer.FileSystem.CopyFile(Application.StartupPath + My.Resources.SettingsPathDefault, My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData) + My.Resources.SettingsFileName, True)
                'Set the config file to default one
                LoadSettings(Nothing)
            Else
                End
            End If
        Catch ex As SerializationException
            ApplyTheme()
            ' The SerializationException cases are told apart by comparing the start of the
            ' exception message with resource strings. A message that matches neither string falls
            ' through to the last ElseIf. That ElseIf shows its Yes/No dialog while its condition
            ' is being evaluated.
            If ex.Message.StartsWith(My.Resources.msg_unable_to_deserialize) Then
                If XtraMessageBox.Show(My.Resources.msg_Should_I_Delete_And_Try_To_Load_Default, My.Resources.msg_error_loading_settings, MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = DialogResult.OK Then
                    My.Computer.FileSystem.CopyFile(Application.StartupPath + My.Resources.SettingsPathDefault, My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData) + My.Resources.SettingsFileName, True)
                    'Set the config file to default one
                    LoadSettings(Nothing)
                Else
                    End
                End If

            ElseIf ex.Message.StartsWith(My.Resources.msg_not_of_correct_type) Then
                ' The serializer's own message text is placed between the two resource strings, so
                ' the user sees the reported type problem before choosing.
                If XtraMessageBox.Show(My.Resources.msg_settings_not_of_correct_type & ex.Message & My.Resources.msg_Should_I_try_to_Load_Default, My.Resources.ErrorMessage, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                    My.Computer.FileSystem.CopyFile(Application.StartupPath + My.Resources.SettingsPathDefault, My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData) + My.Resources.SettingsFileName, True)
                    'Set the config file to default one
                    LoadSettings(Nothing)
                Else
                    End
                End If
            ElseIf XtraMessageBox.Show(My.Resources.msg_unable_to_deserialize_Configuration_ISSUE, My.Resources.ErrorMessage, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                My.Computer.FileSystem.CopyFile(Application.StartupPath + My.Resources.SettingsPathDefault, My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData) + My.Resources.SettingsFileName, True)
                'Set the config file to default one
                LoadSettings(Nothing)
            Else
                End
            End If
        Catch ex As Exception
            ' Exceptions not matched above land here. These include failures of the default-file
            ' copy in the Else branch whenever their type is not an IOException. All of them get
            ' the same choice: restore the default or quit.
            ApplyTheme()
            If XtraMessageBox.Show(My.Resources.msg_unable_to_load_settings_unknown, My.Resources.ErrorMessage, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                My.Computer.FileSystem.CopyFile(Application.StartupPath + My.Resources.SettingsPathDefault, My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData) + My.Resources.SettingsFileName, True)
                'Set the config file to default one
                LoadSettings(Nothing)
            Else
                End
            End If
        End Try
        'MainForm can be nothing when this function is called by other in order to set to current configuration
        If Not mainForm Is Nothing Then
            ' The instance is read back from DateSource rather than from a local, so whichever
            ' load succeeded, possibly in a nested call, is the one applied. When mainForm is
            ' Nothing, only DateSource is updated.
            ApplySettingsToScreen(mainForm, DateSource.GetInstance())
        End If
    End Sub

    ''' <summary>
    ''' Makes settings current in DateSource first, then pushes its values onto the form. Each
    ''' toolbar flag drives both a menu item's Checked and the matching toolbar control's Visible,
    ''' so menu and toolbar agree. ReadSettingsFromScreen relies on this because it reads the menu
    ''' items only.
    ''' </summary>
    Public Shared Sub ApplySettingsToScreen(ByVal mainForm As frmMainScreen, ByVal settings As UCSettings)
        DateSource.SetToCurrent(settings)
        With settings
            mainForm.GetCountSpinner().Value = .GetDefaultRoundNumber() 'Default number of decimal places for result rounding
            mainForm.GetOutputMemo().Font = .GetResultFont() 'Set the result font
            'Set the default conversions
            DateSource.FunctionKeys = New IConversion() {.GetF1(), .GetF2(), .GetF3(), .GetF4(), .GetF5(), .GetF6(), .GetF7(), .GetF8(), .GetF9(), .GetF10(), .GetF11(), .GetF12()}
            'Options view
            mainForm.GetCheckableMenuItem4().Checked = .GetConvertTBVisible()
            mainForm.GetToolbarButton4().Visible = .GetConvertTBVisible()
            mainForm.GetMenuItem1().Checked = .GetConversionInformationTBVisible()
            mainForm.GetToolbarButton6().Visible = .GetConversionInformationTBVisible()
            mainForm.GetNewMenuItem().Checked = .GetNewTBVisible()
            mainForm.GetToolbarButton1().Visible = .GetNewTBVisible()
            mainForm.GetOpenMenuItem().Checked = .GetOpenTBVisible()
            mainForm.GetToolbarButton2().Visible = .GetOpenTBVisible()
            mainForm.GetMenuItem32().Checked = .GetCurrentConversionTBVisible()
            ' The current-conversion flag shows or hides the tslConversion label and its separator
            ' together.
            mainForm.tslConversion.Visible = .GetCurrentConversionTBVisible()
            mainForm.GetToolbarSeparator4().Visible = .GetCurrentConversionTBVisible()
            mainForm.GetMenuItem21().Checked = .GetDeleteFromListTBVisible()
            mainForm.GetToolbarButton5().Visible = .GetDeleteFromListTBVisible()
            mainForm.GetHelpMenuItem().Checked = .GetHelpTBVisible()
            mainForm.GetToolbarButton7().Visible = .GetHelpTBVisible()
            mainForm.GetMenuItem202().Checked = .GetNextConversionTBVisible()
            mainForm.GetToolButton2().Visible = .GetNextConversionTBVisible()
            mainForm.GetMenuItem192().Checked = .GetPreviousConversionTBVisible()
            mainForm.GetToolButton1().Visible = .GetPreviousConversionTBVisible()
            mainForm.GetMenuItem28().Checked = .GetQuickSelectTBVisible()
            ' One quick-select flag controls both the quick-select button and the conversion combo
            ' next to it.
            mainForm.GetQuickSelectButton().Visible = .GetQuickSelectTBVisible()
            mainForm.GetConversionCombo().Visible = .GetQuickSelectTBVisible()
            mainForm.GetCheckableMenuItem3().Checked = .GetSaveTBVisible()
            mainForm.GetToolbarButton3().Visible = .GetSaveTBVisible()
            mainForm.GetMenuItem31().Checked = .GetLockToolbars()
            ' Locking maps to grip styles on the menu strip, tool strip and status strip alike.
            ' For example, LockToolbars True gives ToolStripGripStyle.Hidden on all three strips,
            ' and False gives Visible.
            mainForm.GetMainMenuStrip().GripStyle = If(.GetLockToolbars(), ToolStripGripStyle.Hidden, ToolStripGripStyle.Visible)
            mainForm.GetToolStrip().GripStyle = If(.GetLockToolbars(), ToolStripGripStyle.Hidden, ToolStripGripStyle.Visible)
            mainForm.GetStatusStrip1().GripStyle = If(.GetLockToolbars(), ToolStripGripStyle.Hidden, ToolStripGripStyle.Visible)
            mainForm.GetMenuItem29().Checked = .GetShowToolStrip()
            ' Visibility and grip style come from separate flags. A hidden tool strip still keeps
            ' the grip style set above for when it is shown again.
            mainForm.GetToolStrip().Visible = .GetShowToolStrip()
            mainForm.GetMenuItem30().Checked = .GetShowStatusStrip()
            mainForm.GetStatusStrip1().Visible = .GetShowStatusStrip()
        End With
    End Sub

    ''' <summary>
    ''' Puts these settings' default values back on the main screen.
    ''' </summary>
    Public Sub MainFormSetDefaultValues(ByVal mainForm As frmMainScreen, ByVal fileName As String)
        ' Applies this instance itself to the form and makes it current in DateSource. Nothing is
        ' loaded from disk.
        ApplySettingsToScreen(mainForm, Me)
    End Sub

    ''' <summary>
    ''' Reverse of ApplySettingsToScreen for the toolbar and view flags only. Values come from menu
    ''' check marks, not from the toolbar controls' visibility. The round number, font and other
    ''' options are not read here. The function keys come from DateSource.FunctionKeys, so that
    ''' array must already have twelve slots, as ApplySettingsToScreen creates it.
    ''' </summary>
    Public Shared Sub ReadSettingsFromScreen(ByVal mainForm As frmMainScreen, ByVal settings As UCSettings)
        'Save toolbars
        With settings
            .SetConvertTBVisible(mainForm.GetCheckableMenuItem4().Checked)
            .SetConversionInformationTBVisible(mainForm.GetMenuItem1().Checked)
            .SetNewTBVisible(mainForm.GetNewMenuItem().Checked)
            .SetOpenTBVisible(mainForm.GetOpenMenuItem().Checked)
            .SetCurrentConversionTBVisible(mainForm.GetMenuItem32().Checked)
            .SetDeleteFromListTBVisible(mainForm.GetMenuItem21().Checked)
            .SetHelpTBVisible(mainForm.GetHelpMenuItem().Checked)
            .SetNextConversionTBVisible(mainForm.GetMenuItem202().Checked)
            .SetPreviousConversionTBVisible(mainForm.GetMenuItem192().Checked)
            .SetQuickSelectTBVisible(mainForm.GetMenuItem28().Checked)
            .SetSaveTBVisible(mainForm.GetCheckableMenuItem3().Checked)
            .SetLockToolbars(mainForm.GetMenuItem31().Checked)
            .SetShowToolStrip(mainForm.GetMenuItem29().Checked)
            .SetShowStatusStrip(mainForm.GetMenuItem30().Checked)
        End With

        'Save the function keys' assigned actions
        'If there are null spots in the function buttons' assigned actions assign a random conversion to them
        Dim rng = New Random()
        ' Empty slots are filled in place in the shared DateSource array, so the random picks stay
        ' there as well as in settings. For example, with 40 conversions, rng.Next(0, 40) returns
        ' an index from 0 to 39. The list is fetched with GetConversions(True) both for the count
        ' and for the pick.
        For i = 0 To DateSource.FunctionKeys.Length - 1
            If DateSource.FunctionKeys(i) Is Nothing Then
                Dim rand = rng. _
                              Next(0, ConversionManager.GetConversions(True).Count)
                DateSource.FunctionKeys(i) = ConversionManager.GetConversions(True)(rand)
            End If
        Next
        ' Index i maps to key F(i+1): FunctionKeys(0) becomes F1 and FunctionKeys(11) becomes F12.
        settings.SetF1(DateSource.FunctionKeys(0))
        settings.SetF2(DateSource.FunctionKeys(1))
        settings.SetF3(DateSource.FunctionKeys(2))
        settings.SetF4(DateSource.FunctionKeys(3))
        settings.SetF5(DateSource.FunctionKeys(4))
        settings.SetF6(DateSource.FunctionKeys(5))
        settings.SetF7(DateSource.FunctionKeys(6))
        settings.SetF8(DateSource.FunctionKeys(7))
        settings.SetF9(DateSource.FunctionKeys(8))
        settings.SetF10(DateSource.FunctionKeys(9))
        settings.SetF11(DateSource.FunctionKeys(10))
        settings.SetF12(DateSource.FunctionKeys(11))
    End Sub

    ''' <summary>
    ''' Loads a settings file from path. Any load error shows a message and returns without changing
    ''' the current settings. On success, the confirmation appears before the imported settings are
    ''' written to the per-user default location. A later save error message therefore follows the
    ''' success message.
    ''' </summary>
    Public Shared Sub ImportSettings(ByVal path As String)
        Dim settings As UCSettings = Nothing
        Try
            Dim s = New BinaryFileStore(Of UCSettings)
            settings = s.Load(path)
        Catch ex As System.IO.IOException
            XtraMessageBox.Show(My.Resources.msg_CurrentConfig_Unable_To_Load_File_IOE, My.Resources.ErrorMessage, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        Catch ex As SerializationException
            XtraMessageBox.Show(My.Resources.msg_CurrentConfig_Unable_To_Load_File, My.Resources.ErrorMessage, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        Catch ex As Exception
            XtraMessageBox.Show(My.Resources.msg_CurrentConfig_Unable_To_Load_File_Unknown, My.Resources.ErrorMessage, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
        XtraMessageBox.Show(My.Resources.msg_op_succ, My.Resources.msg_op_succ_head, MessageBoxButtons.OK, MessageBoxIcon.Information)

        'Save the settings and apply them to the main screen
        settings.SaveToFile(My.Forms.frmMainScreen, String.Empty)
        ' Runs whatever Boolean SaveToFile returned. ApplySettingsToScreen makes settings current
        ' in DateSource in either case.
        ApplySettingsToScreen(My.Forms.frmMainScreen, settings)
    End Sub

    ''' <summary>
    ''' Lets the user pick a settings file, loads it and, on success, stores it as the per-user
    ''' settings and applies it. Only that path returns True. A load error returns False explicitly,
    ''' and a cancelled dialog reaches End Function, which returns the Boolean default, False.
    ''' </summary>
    Public Shared Function OpenSettingsDialog() As Boolean
        Dim filters As New AssociationList
        filters.AddItem(AssociationList.Association.uct)
        Using openFileDialog1 As New OpenFileDialog()
            With openFileDialog1
                .AddExtension = True
                .AutoUpgradeEnabled = True
                .CheckFileExists = True
                .CheckPathExists = True
                .Multiselect = False
                ' The default extension and the filter both come from the uct entry added to this
                ' AssociationList, so the dialog offers only that association.
                .DefaultExt = filters.ExtractValue(AssociationList.Association.uct, True)
                .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                .Filter = filters.ToString()
                .FilterIndex = 1
                .SupportMultiDottedExtensions = False
                .Title = My.Resources.msg_LoadConfig_Select_Config_Folder
            End With

            If openFileDialog1.ShowDialog() = DialogResult.OK Then
                Dim settings As UCSettings = Nothing
                Try
                    'Load the settings
                    Dim s = New BinaryFileStore(Of UCSettings)
                    settings = s.Load(openFileDialog1.FileName)

                Catch ex As System.IO.IOException
                    XtraMessageBox.Show(My.Resources.msg_CurrentConfig_Unable_To_Load_File_IOE, My.Resources.ErrorMessage, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                Catch ex As SerializationException
                    XtraMessageBox.Show(My.Resources.msg_CurrentConfig_Unable_To_Load_File, My.Resources.ErrorMessage, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                Catch ex As Exception
                    XtraMessageBox.Show(My.Resources.msg_CurrentConfig_Unable_To_Load_File_Unknown, My.Resources.ErrorMessage, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End Try

                'Apply the settings to the application
                settings.SaveToFile(My.Forms.frmMainScreen, String.Empty)
                ' LoadSettings rereads the per-user file just written and applies it, then the
                ' in-memory copy is applied once more. After both, DateSource holds settings
                ' itself, because ApplySettingsToScreen sets it current last.
                LoadSettings(My.Forms.frmMainScreen)
                ApplySettingsToScreen(My.Forms.frmMainScreen, settings)
                XtraMessageBox.Show(My.Resources.msg_op_succ, My.Resources.msg_op_succ_head, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return True
            End If
        End Using
    End Function

    ''' <summary>
    ''' Asks for a target with overwrite confirmation. The suggested name is the default config file
    ''' name resource plus the uct extension. SaveToFile reports its own errors, so this method only
    ''' adds the success message and returns True; a cancel or a failure ends with the Boolean
    ''' default, False. SaveToFile also makes this instance current in DateSource.
    ''' </summary>
    Public Function SaveSettingsDialog() As Boolean
        Dim filters As New AssociationList
        filters.AddItem(AssociationList.Association.uct)
        Using saveFileDialog1 As New SaveFileDialog
            With saveFileDialog1
                .AddExtension = True
                .AutoUpgradeEnabled = True
                .DefaultExt = filters.ExtractValue(AssociationList.Association.uct, True)
                .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                .Filter = filters.ToString()
                .FilterIndex = 1
                .SupportMultiDottedExtensions = False
                .OverwritePrompt = True
                .AddExtension = True
                .FileName = My.Resources.default_config_filename + filters.ExtractValue(AssociationList.Association.uct, True)
                .Title = My.Resources.msg_SaveConfig
            End With

            If saveFileDialog1.ShowDialog() = DialogResult.OK Then
                If Me.SaveToFile(My.Forms.frmMainScreen, saveFileDialog1.FileName) Then
                    XtraMessageBox.Show(My.Resources.msg_config_saved, My.Resources.msg_op_succ_head, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return True
                End If
            End If
        End Using
    End Function
#End Region

#Region "Skins"
    ''' <summary>
    ''' Sets the global look in two toolkits: the DevExpress skin named by the SkinName resource,
    ''' and a Krypton palette imported from theme XML. The Office skins are registered before
    ''' SetSkinStyle so the skin name can be resolved. ForceDefaultLookAndFeelChanged notifies
    ''' controls that already exist. It uses only resources, not loaded settings, so LoadSettings
    ''' can call it from its error handlers.
    ''' </summary>
    Public Shared Sub ApplyTheme()
        'Apply the specified skin to the application
        DevExpress.UserSkins.OfficeSkins.Register()

        DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(My.Resources.SkinName)
        DevExpress.LookAndFeel.UserLookAndFeel.Default.SetStyle(DevExpress.LookAndFeel.LookAndFeelStyle.Skin, False, True)
        DevExpress.Skins.SkinManager.EnableFormSkins()
        DevExpress.LookAndFeel.LookAndFeelHelper.ForceDefaultLookAndFeelChanged()


        ' A UCTheme is built from resources and stored in DateSource. The palette below is then
        ' read back through DateSource.GetTheme(), so the XML of the stored theme is what Krypton
        ' imports.
        Dim theme As New UCTheme()
        theme.SetDevXStyleName(My.Resources.SkinName)
        theme.SetDevXCustomTheme(False)
        theme.SetThemeXml(My.Resources.Appversion)
        DateSource.SetTheme(theme)

        'Set application theme
        Dim palette = New ComponentFactory.Krypton.Toolkit.KryptonPalette()
        ' ASCIIEncoding turns any character outside 7-bit ASCII into a question mark. Only ASCII
        ' theme XML reaches the palette unchanged. AppUtilities normalizes the newlines before the
        ' text is encoded.
        Dim encoding = New System.Text.ASCIIEncoding()
        palette.Import(encoding.GetBytes(AppUtilities.NormalizeNewlines(DateSource.GetTheme().GetThemeXml())))
        AppUtilities.SetGlobalPalette(palette)
    End Sub
#End Region
End Class
End Namespace
