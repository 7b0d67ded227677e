Imports System.IO
Imports System.Text.RegularExpressions
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraTab
Imports UCPluginBase

Public Module AppUtilities

    ''' <summary>
    ''' One manager is shared by the whole module. Its GlobalPalette applies to all Krypton controls
    ''' in the application.
    ''' </summary>
    Private kryp As KryptonManager = New KryptonManager()

    ''' <summary>
    ''' The host the conversions report to: the main screen.
    ''' </summary>
    Private host As UCPluginBase.Interfaces.IHost

    Public Sub SetHost(ByVal _host As UCPluginBase.Interfaces.IHost)
        host = _host
    End Sub

    ''' <summary>
    '''   Unsets the *ReadOnly* attribute of the file specified, 
    '''   and any exception will be caught and ignored.
    ''' </summary>
    Public Sub ClearFileAttributes(ByVal _filepath As String)
        ' Normal clears every attribute, not only read-only. Failures, such as a missing file, are
        ' ignored.
        Try
            File.SetAttributes(_filepath, FileAttributes.Normal)
        Catch
        End Try
    End Sub

    Public Sub ResetConversionSelection(ByRef _frm As frmSelectConversion)
        ConversionManager.BuildConversionTabs(ConversionManager.CreateConversionButtons(), _frm)
    End Sub

    ''' <summary>
    ''' Only the first of the two type names found is replaced. Every occurrence of that name is
    ''' replaced, and if both names appear the second one stays.
    ''' </summary>
    Public Function NormalizeNewlines(ByVal _str As String) As String
        If _str.Contains("GUI_Level.BusinessLevel") Then
            Return _str.Replace("GUI_Level.BusinessLevel", "ATT")
        ElseIf _str.Contains("Universal_Converter.frmSelectConversion") Then
            Return _str.Replace("Universal_Converter.frmSelectConversion", "ATT")
        End If
        Return _str
    End Function

    ''' <summary>
    ''' Removes every ", " sequence, e.g. "A, B, C" becomes "ABC". IgnoreCase has no effect on these
    ''' characters.
    ''' </summary>
    Public Function RemoveIgnoreCaseMatches(ByVal _typeName As String) As String
        Return Regex.Replace(_typeName, ", ", String.Empty, RegexOptions.IgnoreCase)
    End Function

    ''' <summary>
    ''' Only the first match is removed, e.g. "a-b-c" with "-" gives "ab-c". IndexOf(String)
    ''' compares using the current culture.
    ''' </summary>
    Public Function RemoveFirstOccurrence(ByVal _source As String, ByVal _iden As String) As String
        Dim iStart = _source.IndexOf(_iden)
        If iStart >= 0 Then
            Return _source.Remove(iStart, _iden.Length)
        Else
            Return _source
        End If
    End Function

    ''' <summary>
    ''' Sets the stopped state of the progress bar on the Main Screen.
    ''' </summary>
    Public Sub SetStopped(ByRef _frm As frmMainScreen, ByVal _sett As Boolean)
        With _frm
            .GetProgressBar1.Properties.Stopped = _sett
        End With
    End Sub

    ''' <summary>
    ''' Removes any active Conversions, clears all content and events on the Main Screen.
    ''' </summary>
    Public Sub ResetMainScreen(ByRef _frm As frmMainScreen)
        With My.Forms.frmMainScreen

            'initial setup
            .GetProgressBar1.Properties.Stopped = True
            .GetOutputMemo.Text = String.Empty
            .GetButtonEditor1.Text = String.Empty
            .GetChoiceBox2.Properties.Items.Clear()
            .GetChoiceBox1.Properties.Items.Clear()
            .GetChoiceBox2.SelectedItem = Nothing
            .GetChoiceBox1.SelectedItem = Nothing
            .tssMain.Text = "Ready"
            .GetConversionCombo.SelectedItem = Nothing
            .tslConversion.Text = "No Conversion Loaded"
            .AcceptButton = .GetActionButton2()
            ' The current conversion is deinitialized before it is cleared, so it can undo its own
            ' changes to the form. Afterwards no conversion is loaded.
            If Not DateSource.GetConversion() Is Nothing Then
                DateSource.GetConversion.DeInitialize(_frm)
            End If
            DateSource.SetConversion(Nothing)
            DateSource.SetLastItem(New FormattedNumber())
            .GetActionButton2.Text = "Convert"
            .GetFirstCheckBox.Visible = False
            .GetButtonEditor1.Enabled = True

            'set the super tips for the from conversion box
            Dim superFrom As SuperToolTip = New SuperToolTip()
            Dim suptipStatusFrom As ToolTipTitleItem = New ToolTipTitleItem()
            suptipStatusFrom.Text = "Convert from selection:"
            Dim suptipTextFrom As ToolTipItem = New ToolTipItem()
            suptipTextFrom.LeftIndent = 6
            suptipTextFrom.Text = "Click the edit box to view additonal operations."
            superFrom.Items.Add(suptipStatusFrom)
            superFrom.Items.Add(suptipTextFrom)
            .GetChoiceBox2.SuperTip = superFrom

            'set the super tips for the to conversion box
            Dim superTo As SuperToolTip = New SuperToolTip()
            Dim suptipStatusTo As ToolTipTitleItem = New ToolTipTitleItem()
            suptipStatusTo.Text = "Convert to selection:"
            Dim suptipTextTo As ToolTipItem = New ToolTipItem()
            suptipTextTo.LeftIndent = 6
            suptipTextTo.Text = "Click the edit box to view additonal operations."
            superTo.Items.Add(suptipStatusTo)
            superTo.Items.Add(suptipTextTo)
            .GetChoiceBox1.SuperTip = superTo

            'remove the super tip for the convert button
            .GetActionButton2.SuperTip = Nothing

            Dim xpgPage As XtraTabPage

            ' Only pages whose text is exactly "Welcome", "Standard Open" or "Guided Open" stay
            ' visible; every other page is hidden.
            For Each xpgPage In .GetMainTabs.TabPages
                If Not xpgPage.Text = "Welcome" AndAlso Not xpgPage.Text = "Standard Open" AndAlso Not xpgPage.Text = "Guided Open" Then
                    xpgPage.PageVisible = False
                Else
                    xpgPage.PageVisible = True
                End If
            Next

            'enable a clear button for both combo boxes
            DirectCast(.GetChoiceBox2.Properties, RepositoryItemButtonEdit).Buttons(0).Kind = ButtonPredefines.Clear
            DirectCast(.GetChoiceBox1.Properties, RepositoryItemButtonEdit).Buttons(0).Kind = ButtonPredefines.Clear

            .GetToolbarButton3.Enabled = True
            .GetMenuItem72.Enabled = True
            .GetSliderItem.Enabled = True
            .GetSecondaryButton.Enabled = True

            .Refresh() 'refresh the ribbon form

            .GetActionButton3.Focus()

            .GetToolButton1.Enabled = False
            .GetMenuItem23.Enabled = False
            .GetToolButton2.Enabled = False
            .GetEditMenuItem.Enabled = False
            .GetToolbarButton5.Enabled = False
            .GetMenuItem24.Enabled = False

            ' The conversion combo is cleared by both item and index.
            .GetConversionCombo.SelectedIndex = (-1)

            .GetActionButton1.Enabled = True

        End With
    End Sub

    ''' <summary>
    ''' Opens a conversion from its saved state.
    ''' </summary>
    Public Function TryOpenConversion(ByVal _cState As UCPluginBase.State, ByVal _frm As frmMainScreen) As Boolean

        ' Any exception from the steps below, including a Nothing Data, lands in the Catch. There
        ' the screen is reset, the title cleared and False returned, so callers must check the
        ' result.
        Try

            'set the last used conversion
            ConversionManager.ApplyConversion(_cState.Conversion)

            'set the current conversion
            DateSource.SetConversion(_cState.Conversion)

            ' When the conversion overrides the default open, the form's selections are left
            ' untouched for AfterOpen to fill in.
            If DateSource.GetConversion.OverrideDefaultOpen = False Then

                With _frm
                    .GetChoiceBox2.SelectedItem = _cState.ConvertFrom
                    .GetChoiceBox1.SelectedItem = _cState.ConvertTo
                    .GetButtonEditor1.Text = _cState.Data.ToString()
                End With

            End If

            'execute the AfterOpen property
            _cState.Conversion.AfterOpen(_cState, _frm)

            Return True

        Catch _exc As Exception
            XtraMessageBox.Show("An error occured whilst attempting to load a Conversion via an override window." & ControlChars.CrLf & "The Conversion process cannot continue and will be terminated.", _
                                "Critical Error - Override Open", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ResetMainScreen(_frm)

            SetWindowTitle(String.Empty, _frm)

            Return False
        End Try

    End Function

    Public Function GetVersionString() As String
        Dim version As String = String.Empty
        If My.Application.Info.Version.Build = 0 AndAlso My.Application.Info.Version.Revision = 0 Then
            version = "v{0}.{1}"
            version = String.Format(version, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
        ElseIf My.Application.Info.Version.Build <> 0 AndAlso My.Application.Info.Version.Revision = 0 Then
            version = "v{0}.{1}.{2}"
            version = String.Format(version, My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build)
        Else
            version = "v{0}.{1}.{2}.{3}"
            version = String.Format(version, My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build, My.Application.Info.Version.Revision)
        End If
        Return version
    End Function

    ''' <summary>
    ''' Same rules as GetVersionString, applied to the version passed in.
    ''' </summary>
    Public Function FormatVersion(ByVal _version As System.Version) As String
        Dim version As String = String.Empty
        If _version.Build = 0 AndAlso _version.Revision = 0 Then
            version = "v{0}.{1}"
            version = String.Format(version, _version.Major, _version.Minor)
        ElseIf _version.Build <> 0 AndAlso _version.Revision = 0 Then
            version = "v{0}.{1}.{2}"
            version = String.Format(version, _version.Major, _version.Minor, _version.Build)
        Else
            version = "v{0}.{1}.{2}.{3}"
            version = String.Format(version, _version.Major, _version.Minor, _version.Build, _version.Revision)
        End If
        Return version
    End Function

    Public Function GetAppVersion() As Version
        Return My.Application.Info.Version
    End Function

    ''' <summary>
    ''' Nothing and an empty string both give the no-conversion title. Otherwise only the file name
    ''' part of the path is shown.
    ''' </summary>
    Public Sub SetWindowTitle(ByVal _str As String, ByVal _frm As frmMainScreen)
        If String.IsNullOrEmpty(_str) Then
            _frm.Text = "Universal Converter " & GetVersionString() & " - No Conversion Loaded"
        Else
            _frm.Text = System.IO.Path.GetFileName(_str) & " - Universal Converter " & GetVersionString()
        End If
    End Sub

    ''' <summary>
    ''' Window updates are locked so the labels and list fill without repainting in between.
    ''' </summary>
    Public Sub ShowConversionInfo(ByVal _conv As UCPluginBase.ConvInfo, ByVal _frm As frmConversionInfo)
        DateSource.LockWindowUpdate(_frm.Handle)
        Dim s As String
        With _frm
            .lblConversionName.Text = _conv.ConversionName
            ' The month name is written with the invariant culture, followed by a two-digit day
            ' and then the year.
            .lblDateAdded.Text = _conv.DateAdded.ToString("MMMM dd", System.Globalization.CultureInfo.InvariantCulture) & ", " & _conv.DateAdded.Year.ToString()
            If _conv.Common = True Then
                .lblCommon.Text = "Yes"
            Else
                .lblCommon.Text = "No"
            End If
            .GetInformationMemo.Text = _conv.Information
            .GetOptionsList.Items.Clear()
            For Each s In _conv.ConvItems
                ' Each option is indented with a tab.
                .GetOptionsList.Items.Add(vbTab & s)
            Next
        End With
        DateSource.LockWindowUpdate(IntPtr.Zero)
    End Sub

    Public Sub LoadAssemblyList(ByVal _lvList As OwnerDrawListView)
        _lvList.Items.Clear()
        Dim asm As System.Reflection.Assembly
        ' Lists only assemblies already loaded into this AppDomain, so the result depends on when
        ' this is called.
        For Each asm In AppDomain.CurrentDomain.GetAssemblies()
            _lvList.Items.Add(New ListViewItem(New String() {asm.GetName.Name, asm.GetName.Version.ToString}))
        Next
        _lvList.SortByColumn(0)
    End Sub

    Public Sub LoadPluginList(ByVal _lvList As OwnerDrawListView)

        _lvList.Items.Clear()
        Dim asm As System.Reflection.Assembly
        ' Each entry loads both its conversion and its assembly. An exception from either stops
        ' the loop and leaves the list partly filled and unsorted.
        For Each cnv As DateSource.PluginEntry In DateSource.GetPluginEntries()

            Dim _name = DirectCast(PluginFactory.LoadConversion(cnv), UCPluginBase.Interfaces.IConversion).Name
            asm = System.Reflection.Assembly.LoadFrom(cnv.AssemblyPath)
            _lvList.Items.Add(New ListViewItem(New String() {_name, asm.GetName.Version.ToString}))

        Next

        _lvList.SortByColumn(0)
    End Sub

    Public Sub ShowSystemInfo(ByVal _lvList As ListView)
        _lvList.Items.Clear()

        Dim grHead As New ListViewGroup
        grHead.Header = "System"
        ' Each group is added to the list before any item is assigned to it.
        _lvList.Groups.Add(grHead)

        Dim grCore As New ListViewGroup
        grCore.Header = "ATT Version"
        _lvList.Groups.Add(grCore)

        Dim grIO As New ListViewGroup
        grIO.Header = "Environment"
        _lvList.Groups.Add(grIO)

        Dim grHardware As New ListViewGroup
        grHardware.Header = "Mouse Controller"
        _lvList.Groups.Add(grHardware)

        Dim grOS As New ListViewGroup
        grOS.Header = "Operating System"
        _lvList.Groups.Add(grOS)

        Dim grDisplay As New ListViewGroup
        grDisplay.Header = "Display"
        _lvList.Groups.Add(grDisplay)

        Dim grTime As New ListViewGroup
        grTime.Header = "Time"
        _lvList.Groups.Add(grTime)

        ListViewItems(_lvList, "Operating System:", "Universal Converter", grHead)
        ListViewItems(_lvList, "Version:", GetVersionString(), grHead)
        ListViewItems(_lvList, "Operating System:", My.Computer.Name, grCore)
        ListViewItems(_lvList, "System Culture", My.Computer.Info.InstalledUICulture.Name, grCore)
        ListViewItems(_lvList, "Drives", My.Computer.FileSystem.Drives.Count.ToString, grCore)
        Dim DeviceList As String = String.Empty
        Dim drv As DriveInfo
        For Each drv In My.Computer.FileSystem.Drives
            DeviceList &= drv.Name & ", "
        Next
        ' Each drive name is followed by ", ", and the trailing separator is trimmed, e.g. "C:\,
        ' D:\".
        ListViewItems(_lvList, "Device Names:", DeviceList.TrimEnd(","c, " "c), grCore)
        ListViewItems(_lvList, "Ports:", My.Computer.Ports.SerialPortNames.Count.ToString, grCore)
        Dim PortList As String = String.Empty
        Dim prt As String
        For Each prt In My.Computer.Ports.SerialPortNames
            PortList &= prt & "."
        Next
        ListViewItems(_lvList, "Port Names:", PortList.TrimEnd(","c, " "c), grCore)
        ListViewItems(_lvList, "Installed Physical Memory:", FormatByteSize(My.Computer.Info.TotalPhysicalMemory), grCore)
        ListViewItems(_lvList, "Available Physical Memory:", FormatByteSize(My.Computer.Info.AvailablePhysicalMemory), grCore)
        ListViewItems(_lvList, "Installed Virtual Memory:", FormatByteSize(My.Computer.Info.TotalVirtualMemory), grCore)
        ListViewItems(_lvList, "Available Virtual Memory:", FormatByteSize(My.Computer.Info.AvailableVirtualMemory), grCore)
        ListViewItems(_lvList, "Memory Used:", FormatByteSize(My.Application.Info.WorkingSet.ToString), grCore)
        ListViewItems(_lvList, "Network Connected:", My.Computer.Network.IsAvailable.ToString(), grCore)
        ListViewItems(_lvList, "All Users Application Data:", My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData, grIO)
        ListViewItems(_lvList, "Current Users Application Data:", My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, grIO)
        ListViewItems(_lvList, "Current Working Directory:", My.Computer.FileSystem.CurrentDirectory, grIO)
        ListViewItems(_lvList, "Desktop:", My.Computer.FileSystem.SpecialDirectories.Desktop, grIO)
        ListViewItems(_lvList, "Folder Path:", My.Application.Info.DirectoryPath, grIO)
        ListViewItems(_lvList, "My Documents:", My.Computer.FileSystem.SpecialDirectories.MyDocuments, grIO)
        ListViewItems(_lvList, "Program Files:", My.Computer.FileSystem.SpecialDirectories.ProgramFiles, grIO)
        ListViewItems(_lvList, "Program Menu:", My.Computer.FileSystem.SpecialDirectories.Programs, grIO)
        ListViewItems(_lvList, "Temp:", My.Computer.FileSystem.SpecialDirectories.Temp, grIO)
        ListViewItems(_lvList, "Buttons Swapped:", My.Computer.Mouse.ButtonsSwapped.ToString, grHardware)
        ListViewItems(_lvList, "Wheel Exists:", My.Computer.Mouse.WheelExists.ToString, grHardware)
        ListViewItems(_lvList, "Scroll Lines:", My.Computer.Mouse.WheelScrollLines.ToString, grHardware)
        ListViewItems(_lvList, "Full Name:", My.Computer.Info.OSFullName, grOS)
        ListViewItems(_lvList, "Platform:", My.Computer.Info.OSPlatform, grOS)
        ListViewItems(_lvList, "Version:", My.Computer.Info.OSVersion, grOS)
        ListViewItems(_lvList, "Bits Per Pixel:", My.Computer.Screen.BitsPerPixel.ToString, grDisplay)
        ListViewItems(_lvList, "Working Area:", My.Computer.Screen.WorkingArea.Width.ToString & " x " & My.Computer.Screen.WorkingArea.Height.ToString, grDisplay)
        ListViewItems(_lvList, "Working Area Empty:", My.Computer.Screen.WorkingArea.IsEmpty.ToString, grDisplay)
        ListViewItems(_lvList, "Primary Display:", My.Computer.Screen.Primary.ToString, grDisplay)
        ' Hour and minute are padded to two digits, e.g. 9 and 5 give "09:05". The date parts are
        ' not padded.
        ListViewItems(_lvList, "Current Time:", FormatTwoDigits(Now.Hour) & ":" & FormatTwoDigits(Now.Minute), grTime)
        ListViewItems(_lvList, "Current Date:", Now.Day.ToString & "/" & Now.Month.ToString() & "/" & Now.Year.ToString(), grTime)

    End Sub

    ''' <summary>
    ''' The parameter is Object, so the comparisons and divisions are late-bound on whatever is
    ''' passed in. Examples: 3221225472 gives "3.00 GB", 1536 gives "1.50 KB", 500 gives "500 b".
    ''' Any conversion failure yields "Unknown".
    ''' </summary>
    Public Function FormatByteSize(ByVal _ramAmount As Object) As String
        Dim formatted As String = String.Empty
        Try
            If _ramAmount >= 1073741824 Then
                formatted = Format(_ramAmount / 1024 / 1024 / 1024, "#,###.00") & " GB"
            ElseIf _ramAmount >= 1048576 Then
                formatted = Format(_ramAmount / 1024 / 1024, "#,###.00") & " MB"
            ElseIf _ramAmount >= 1024 Then
                formatted = Format(_ramAmount / 1024, "#,###.00") & " KB"
            ElseIf _ramAmount < 1024 Then
                formatted = Fix(_ramAmount) & " b"
            End If
        Catch ex As Exception
            formatted = "Unknown"
        End Try
        Return formatted
    End Function

    ''' <summary>
    ''' Values below 10 get a leading "0", e.g. 7 gives "07" and 15 gives "15".
    ''' </summary>
    Public Function FormatTwoDigits(ByVal value As Integer) As String
        Dim paddedvalue As String = String.Empty
        If value < 10 Then
            paddedvalue = "0" & value.ToString
        Else
            paddedvalue = value.ToString
        End If
        Return paddedvalue
    End Function

    Public Sub ApplyConversionSettings(ByVal _lastconv As Universal_Converter.BusinessLevel.UCConversion, ByVal _frm As frmMainScreen)
        With _frm
            .GetSecondCheckBox.Checked = _lastconv.GetScientificNotation
            .GetThirdCheckBox.Checked = _lastconv.GetThousandSeparators
            .GetCountSpinner.Value = _lastconv.GetRoundingNumber
            ' Convert.ToInt32 on a Decimal rounds halves to even, e.g. 2.5 becomes 2 and 3.5
            ' becomes 4.
            DateSource.SetBufferSize(Convert.ToInt32(CDec(_lastconv.GetRoundingNumber)))
            ' The options above are applied before the open is attempted. On failure the progress
            ' bar is hidden and the New menu item is not enabled.
            If TryOpenConversion(_lastconv.GetState, _frm) = False Then
                DateSource.GetProgressBar.Hide()
                Exit Sub
            End If
            DateSource.GetProgressBar.Hide()
            DateSource.GetProgressBar.Step(_lastconv.GetState)
            .GetNewMenuItem.Enabled = True
        End With
    End Sub

    ''' <summary>
    ''' Builds an RTF string by walking the text one character at a time. A new font group is opened
    ''' whenever colour, family or size differs from the previous character, and \b or \i toggles
    ''' are written when bold or italic changes. Empty text returns an empty string before anything
    ''' is selected or locked.
    ''' </summary>
    Public Function ExtractFormattedText(ByVal _TextBox As System.Windows.Forms.RichTextBox)
        If _TextBox.Text.Length = 0 Then
            Return String.Empty
        End If
        DateSource.LockWindowUpdate(_TextBox.Handle)

        Dim strRTF As String
        Dim startIndex As Long
        Dim TextLength As Long

        startIndex = 0
        TextLength = _TextBox.TextLength

        Dim i As Integer

        'Opening Tags 
        _TextBox.Select(0, 1)

        strRTF = "{\rtf1\ansi"

        Dim Fontcolor As String = _TextBox.SelectionColor.ToKnownColor().ToString
        Dim bolds As Boolean = _TextBox.SelectionFont.Bold
        Dim itals As Boolean = _TextBox.SelectionFont.Italic
        Dim Fontfamily As String = _TextBox.SelectionFont.FontFamily.Name
        ' Assigning the Single size to a Short rounds it to a whole number, e.g. 9.75 becomes 10.
        Dim Fontsize As Short = _TextBox.SelectionFont.Size

        strRTF = strRTF & "{\fonttbl{\f0 " & Fontfamily & "\fs" & Fontsize & " \cf" & Fontcolor & " "
        If bolds Then
            strRTF &= "\b "
        End If

        If itals Then
            strRTF &= "\i "
        End If

        strRTF &= _TextBox.Text.Substring(0, 1)

        ' i is a 1-based position. Select and Substring use i - 1, while Mid(…, i, 1) reads the
        ' same character because Mid is 1-based. For "ab", i = 2 selects index 1 and appends "b".
        For i = 2 To _TextBox.Text.Length
            _TextBox.Select(i - 1, 1)

            ' A line feed writes \par first, and the character itself is still appended below.
            If _TextBox.Text.Substring(i - 1, 1) = Convert.ToChar(10) Then
                strRTF &= "\par "
            End If

            If _TextBox.SelectionColor.ToKnownColor().ToString <> _
                Fontcolor Or _
                _TextBox.SelectionFont.FontFamily.Name <> _
                Fontfamily Or _
                _TextBox.SelectionFont.Size <> _
                Fontsize Then
                strRTF &= "}{\f" & _
                    _TextBox.SelectionFont.FontFamily.Name & _
                    "\fs" & _
                    _TextBox.SelectionFont.Size & _
                    " \cf" & _
                    _TextBox.SelectionColor.ToKnownColor.ToString & _
                    " "
            End If

            If _TextBox.SelectionFont.Bold <> bolds Then
                If _TextBox.SelectionFont.Bold = False Then
                    strRTF &= "\b0 "
                Else
                    strRTF &= "\b "
                End If
            End If

            If _TextBox.SelectionFont.Italic <> itals Then
                If _TextBox.SelectionFont.Italic = False Then
                    strRTF &= "\i0 "
                Else
                    strRTF &= "\i "
                End If
            End If
            strRTF &= Mid(_TextBox.Text, i, 1)

            ' The state is refreshed after every character, so the next comparison is against the
            ' character just before it, not against the first one.
            Fontcolor = _
                _TextBox.SelectionColor.ToKnownColor.ToString
            bolds = _
                _TextBox.SelectionFont.Bold
            itals = _
                _TextBox.SelectionFont.Italic
            Fontfamily = _
                _TextBox.SelectionFont.FontFamily.Name
            Fontsize = _
                CType(_TextBox.SelectionFont.Size, Short)
        Next

        If bolds Then
            strRTF &= "}"
        End If

        If itals Then
            strRTF &= "}"
        End If

        'Closing Tags 
        strRTF &= "}"

        ' Reselects the whole text from 0 to its full length, not whatever the caller had selected
        ' before.
        _TextBox.Select(startIndex, TextLength)

        ' Paired with the lock taken above. An exception thrown between the two calls skips this
        ' release.
        DateSource.LockWindowUpdate(IntPtr.Zero)
        Return strRTF
    End Function

    ''' <summary>
    ''' Changes the family one character at a time so that each character keeps its own size and
    ''' style. With a zero-length selection the loop does not run. The original selection is
    ''' restored afterwards.
    ''' </summary>
    Public Sub ChangeFontFamily(ByVal rich As ExtRTB.AdvRTB, ByVal sFontFamily As String)

        DateSource.LockWindowUpdate(rich.Handle)

        Dim i As Integer
        Dim start As Integer
        Dim _end As Integer

        start = rich.SelectionStart
        _end = rich.SelectionLength

        For i = start To start + _end - 1
            rich.Select(i, 1)
            rich.SelectionFont2 = New Font(sFontFamily, rich.SelectionFont2.Size, rich.SelectionFont2.Style)
        Next i

        rich.SelectionStart = start
        rich.SelectionLength = _end

        DateSource.LockWindowUpdate(IntPtr.Zero)

    End Sub

    ''' <summary>
    '''   Run when Universal Converter is loading, this copies the files
    '''   from within the NoOpen folder to the working directory.
    '''   Furthermore, if the UC settings file is non-existent,
    '''   that too will be copied to the application data folder.
    ''' </summary>
    Public Sub CopyDefaultFiles()

        'if the working directory does not exist then create it
        If Not New DirectoryInfo(DateSource.GetWorkingDirectoryLocation).Exists Then
            Directory.CreateDirectory(DateSource.GetWorkingDirectoryLocation)
        End If

        'copy the files of the NoOpen folder to the working directory
        Dim internalfolder As DirectoryInfo = New DirectoryInfo(Path.Combine(Application.StartupPath, "NoOpen"))
        ' Only top-level files are copied; subfolders of NoOpen are not.
        Dim internalfiles() As FileInfo = internalfolder.GetFiles("*", SearchOption.TopDirectoryOnly)
        Dim f As FileInfo
        For Each f In internalfiles
            ' Copy is called with overwrite False, so a target that already exists throws. That
            ' exception is swallowed, and the existing file is left in place.
            If Not New FileInfo(Path.Combine(DateSource.GetWorkingDirectoryLocation, f.Name)).Exists AndAlso Not f.Name = "Office 2007 Silver" OrElse Not f.Name = "datatypes.xml" OrElse Not f.Name = "ucthemes.xml" Then
                Try
                    File.Copy(f.FullName, Path.Combine(DateSource.GetWorkingDirectoryLocation, f.Name), False)
                Catch _noExcept As Exception

                End Try
            End If
        Next

        'if the settings file does not exist then copy it
        If Not New FileInfo(Path.Combine(Directory.GetParent(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData).FullName, "convsettings.xml")).Exists Then
            Try
                File.Copy(Path.Combine(Application.StartupPath, "convsettings.xml"), Path.Combine(Directory.GetParent(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData).FullName, "convsettings.xml"), False)
            Catch _exc As Exception
                XtraMessageBox.Show("An error occured while attempting to copy required components to the Application Settings folder." & ControlChars.CrLf & _
                                    "Some items may be temporarily unavailable." & ControlChars.CrLf & _
                                    "Please close and open the application in order to fix this issue.", _
                                "System Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Populates the 'recent' conversions on 'open' panels.
    ''' </summary>
    Public Sub ApplyToolTipsFromLabels(ByVal _frm As frmMainScreen)
        ' RecentConversions must hold at least twelve entries; fewer throws when an index is read.
        With _frm
            .GetMenuItem102.Text = DateSource.RecentConversions(0).Name
            .GetMenuItem112.Text = DateSource.RecentConversions(1).Name
            .GetMenuItem122.Text = DateSource.RecentConversions(2).Name
            .GetMenuItem132.Text = DateSource.RecentConversions(3).Name
            .GetMenuItem14.Text = DateSource.RecentConversions(4).Name
            .GetMenuItem152.Text = DateSource.RecentConversions(5).Name
            .GetMenuItem16.Text = DateSource.RecentConversions(6).Name
            .GetMenuItem17.Text = DateSource.RecentConversions(7).Name
            .GetMenuItem18.Text = DateSource.RecentConversions(8).Name
            .GetMenuItem19.Text = DateSource.RecentConversions(9).Name
            .GetMenuItem20.Text = DateSource.RecentConversions(10).Name
            .GetMenuItem212.Text = DateSource.RecentConversions(11).Name

            ' The tooltips read back the Text set above, so this block must stay after it.
            .GetMenuItem102.ToolTipText = "Open " & .GetMenuItem102.Text
            .GetMenuItem112.ToolTipText = "Open " & .GetMenuItem112.Text
            .GetMenuItem122.ToolTipText = "Open " & .GetMenuItem122.Text
            .GetMenuItem132.ToolTipText = "Open " & .GetMenuItem132.Text
            .GetMenuItem14.ToolTipText = "Open " & .GetMenuItem14.Text
            .GetMenuItem152.ToolTipText = "Open " & .GetMenuItem152.Text
            .GetMenuItem16.ToolTipText = "Open " & .GetMenuItem16.Text
            .GetMenuItem17.ToolTipText = "Open " & .GetMenuItem17.Text
            .GetMenuItem18.ToolTipText = "Open " & .GetMenuItem18.Text
            .GetMenuItem19.ToolTipText = "Open " & .GetMenuItem19.Text
            .GetMenuItem20.ToolTipText = "Open " & .GetMenuItem20.Text
            .GetMenuItem212.ToolTipText = "Open " & .GetMenuItem212.Text
        End With
    End Sub

    ''' <summary>
    ''' Performs validation on the source input of conversion data.
    ''' </summary>
    Private Function PerformValidation(ByVal frm As frmMainScreen) As Boolean
        'get the current conversion
        If DateSource.GetConversion Is Nothing Then
            MessageBoxes.ShowNoSelectionWarning()
            Return False
        End If

        'perform validation
        If DateSource.GetConversion.OverrideDefaultValidation = False Then
            If Not ValidationHelper.PerformValidation(frm, DateSource.GetConversion) Then
                Return False
            End If
        Else
            If DateSource.GetConversion.PerformValidation(frm) = False Then
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Replaces the palette on the shared manager, which affects every Krypton control at once.
    ''' </summary>
    Public Sub SetGlobalPalette(ByVal _palette As IPalette)
        kryp.GlobalPalette = _palette
    End Sub

    Private Sub ListViewItems(ByRef lvList As ListView, ByVal Header As String, ByVal Value As String, ByVal Group As ListViewGroup)
        Dim sysItem As New ListViewItem(New String() {Header, Value})
        sysItem.Group = Group
        lvList.Items.Add(sysItem)
    End Sub

    ''' <summary>
    ''' The theme file is looked up first in the application settings location, then in the Themes
    ''' folder under the startup path. If neither has it, the fallback file is used.
    ''' </summary>
    Public Sub ApplyTheme(ByVal _theme As Universal_Converter.BusinessLevel.UCSettings)
        'get the current Theme
        Dim themeLocation As String = String.Empty
        If New System.IO.FileInfo(System.IO.Path.Combine(DateSource.GetApplicationSettingsLocation, _theme.GetThemeFileName & ".app")).Exists Then
            themeLocation = System.IO.Path.Combine(DateSource.GetApplicationSettingsLocation, _theme.GetThemeFileName & ".app")
        ElseIf New System.IO.FileInfo(System.IO.Path.Combine(System.IO.Path.Combine(Application.StartupPath, "Themes"), _theme.GetThemeFileName & ".app")).Exists Then
            themeLocation = System.IO.Path.Combine(System.IO.Path.Combine(Application.StartupPath, "Themes"), _theme.GetThemeFileName & ".app")
        Else
            'if theme is not found, use Office 2007 Silver
            themeLocation = System.IO.Path.Combine(System.IO.Path.Combine(Application.StartupPath, "Themes"), "Office 2007 Silver")
        End If

        Dim ThemeX2wd2 As New KryptonPalette()
        Dim currentTheme As Universal_Converter.BusinessLevel.UCTheme = Universal_Converter.BusinessLevel.UCTheme.LoadTheme(themeLocation)

        ' A theme that is not a DevExpress custom theme gets the Krypton palette and the
        ' DevExpress skin, is stored as current, and returns at the Exit Sub further down.
        If currentTheme.GetDevXCustomTheme = False Then
            If currentTheme Is Nothing Then
                Exit Sub
            End If
            ' The XML is encoded as ASCII, so any non-ASCII character reaches the palette as '?'.
            ThemeX2wd2.Import(New System.Text.ASCIIEncoding().GetBytes(NormalizeNewlines(currentTheme.GetThemeXml)))
            SetGlobalPalette(ThemeX2wd2)
        End If

        ' The skin assemblies are registered before any SetSkinStyle call so that the style names
        ' can be found.
        DevExpress.UserSkins.BonusSkins.Register()
        DevExpress.UserSkins.OfficeSkins.Register()

        If currentTheme.GetDevXCustomTheme = False Then
            DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(currentTheme.GetDevXStyleName)
        End If
        'This command sets the Skin Mode active
        DevExpress.LookAndFeel.UserLookAndFeel.Default.SetStyle(DevExpress.LookAndFeel.LookAndFeelStyle.Skin, False, True)

        If currentTheme.GetDevXCustomTheme = False Then
            'assign the current theme
            DateSource.SetCurrentTheme(currentTheme)
            Exit Sub
        End If

        ' Each path through the import prompt still stores the loaded theme as current before
        ' leaving.
        If ThemeCatalog.PrepareForImport Then
            If XtraMessageBox.Show("You have chosen to import XtraThemes.  Please note these themes are now obsolete and no longer distributed. " & vbCrLf _
                                       & "To use this theme you must manually install them on your system by simply extracting the file XtraThemes.zip which can be found in the Applications sub-folder " & vbCrLf & "in the files Universal Converter was installed." & _
                                       vbCrLf & "Would you like to continue with theme import?", "Theme Import", MessageBoxButtons.OK, MessageBoxIcon.Information) = Windows.Forms.DialogResult.OK Then
                If Not ThemeCatalog.ProceedWithImport Then
                    'assign the current theme
                    DateSource.SetCurrentTheme(currentTheme)
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show("You have chosen not to import the theme.  The selected theme has now been replaced with the Office 2007 Silver theme.", _
                                   "Theme Import Aborted", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                'assign the current theme
                DateSource.SetCurrentTheme(currentTheme)
                Exit Sub
            End If
        End If


        'set the controls theme
        Try
            ThemeX2wd2.Import(New System.Text.ASCIIEncoding().GetBytes(NormalizeNewlines(currentTheme.GetThemeXml)))
            SetGlobalPalette(ThemeX2wd2)
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.XtraThemes).Assembly)

            'Select a Skin here:
            DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(currentTheme.GetDevXStyleName)

            'This command sets the Skin Mode active
            DevExpress.LookAndFeel.UserLookAndFeel.Default.SetStyle(DevExpress.LookAndFeel.LookAndFeelStyle.Skin, False, True)
        Catch _exc As Exception
            XtraMessageBox.Show("The theme could not be loaded due to an error." & vbCrLf _
                               & "The theme Office 2007 Silver has now been set as your current theme." & vbCrLf & _
                               "If this problem persists, you can contact the author at author@mail.example", "System Error", _
                               MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            'assign the current theme
            DateSource.SetCurrentTheme(currentTheme)
        End Try
    End Sub

End Module
