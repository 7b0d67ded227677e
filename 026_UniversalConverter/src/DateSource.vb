Imports UCPluginBase.Interfaces

''' <summary>
''' The program's state: settings, current conversion and result, decimals, the F-key conversions,
''' file name and history, theme, plug-in list and licence.
''' </summary>
Public NotInheritable Class DateSource

    ''' <summary>
    ''' A conversion plug-in found outside the program: the assembly that holds it and its type.
    ''' </summary>
    Public Structure PluginEntry
        Public AssemblyPath As String
        Public Name As String
    End Structure

    Private Shared _settings As BusinessLevel.UCSettings
    Private Shared _theme As BusinessLevel.UCTheme
    Private Shared _conversion As IConversion
    Private Shared _lastItem As FormattedNumber
    Private Shared _decimals As Integer
    Private Shared _functionKeys As IConversion() = New IConversion(11) {}
    Private Shared _undo As New StatePair
    Private Shared _plugins As List(Of PluginEntry)
    Private Shared _fileName As String = String.Empty
    Private Shared _fileNameWithOutPath As String = String.Empty
    Private Shared _fileHistory As RecentFileHistory

    ''' <summary>True while the splash screen loads the settings and the theme.</summary>
    Public Shared FirstLoad As Boolean
    Public Shared LicenseKey As String = String.Empty
    Public Shared IsLicensed As Boolean

    Private Declare Function NativeLockWindowUpdate Lib "user32" Alias "LockWindowUpdate" (ByVal hWndLock As IntPtr) As Boolean

    ''' <summary>
    ''' Freezes the drawing of a window (IntPtr.Zero releases it). Only Windows has the call; elsewhere
    ''' drawing is never frozen.
    ''' </summary>
    Public Shared Function LockWindowUpdate(ByVal hWndLock As IntPtr) As Boolean
        If Environment.OSVersion.Platform <> PlatformID.Win32NT Then Return False
        Return NativeLockWindowUpdate(hWndLock)
    End Function

    Public Shared ReadOnly Property IsBusy As Boolean
        Get
            Return FirstLoad
        End Get
    End Property

#Region "Settings and theme"
    Public Shared Function GetSettings() As BusinessLevel.UCSettings
        Return _settings
    End Function
    Public Shared Function GetCurrentSettings() As BusinessLevel.UCSettings
        Return GetSettings()
    End Function
    Public Shared Function GetInstance() As BusinessLevel.UCSettings
        Return GetSettings()
    End Function
    ''' <summary>The settings that show the zero-result dialog and the scientific symbol.</summary>
    Public Shared ReadOnly Property ActiveConverter As BusinessLevel.UCSettings
        Get
            Return GetSettings()
        End Get
    End Property
    Public Shared Sub SetToCurrent(ByVal settings As BusinessLevel.UCSettings)
        _settings = settings
    End Sub

    Public Shared Function GetTheme() As BusinessLevel.UCTheme
        Return _theme
    End Function
    Public Shared Function GetGlobalSettings() As BusinessLevel.UCTheme
        Return GetTheme()
    End Function
    Public Shared Sub SetTheme(ByVal theme As BusinessLevel.UCTheme)
        _theme = theme
    End Sub
    Public Shared Sub SetCurrentTheme(ByVal theme As BusinessLevel.UCTheme)
        SetTheme(theme)
    End Sub

    ''' <summary>The folder the default files are copied to.</summary>
    Public Shared ReadOnly Property GetWorkingDirectoryLocation As String
        Get
            Return IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "Universal Converter")
        End Get
    End Property
    ''' <summary>The folder of the settings file, where imported themes are kept too.</summary>
    Public Shared ReadOnly Property GetApplicationSettingsLocation As String
        Get
            Return My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData)
        End Get
    End Property
#End Region

#Region "Current conversion and result"
    Public Shared Function GetConversion() As IConversion
        Return _conversion
    End Function
    Public Shared Sub SetConversion(ByVal conversion As IConversion)
        _conversion = conversion
    End Sub
    Public Shared Function GetUCPlugin() As IConversion
        Return GetConversion()
    End Function
    Public Shared Function GetSelectedItem() As IConversion
        Return GetConversion()
    End Function
    Public Shared Property CurrentPlugin As IConversion
        Get
            Return GetConversion()
        End Get
        Set(ByVal value As IConversion)
            SetConversion(value)
        End Set
    End Property

    ''' <summary>The most recent conversion result.</summary>
    Public Shared Function GetFormattedNumber() As FormattedNumber
        Return _lastItem
    End Function
    Public Shared Sub SetLastItem(ByVal number As FormattedNumber)
        _lastItem = number
    End Sub
    Public Shared ReadOnly Property CurrentResult As FormattedNumber
        Get
            Return GetFormattedNumber()
        End Get
    End Property

    ''' <summary>The result the zero-result dialog recalculates.</summary>
    Public Shared ReadOnly Property Calculation As FormattedNumber
        Get
            Return GetFormattedNumber()
        End Get
    End Property
    Public Shared ReadOnly Property ConvertCalculator As Calculator
        Get
            Return New Calculator
        End Get
    End Property
    ''' <summary>Formats a result again with the current number of decimals.</summary>
    Public NotInheritable Class Calculator
        Public Function ConvertCalculator(ByVal number As FormattedNumber) As String
            Return number.FormatRounded(Decimals)
        End Function
    End Class

    ''' <summary>The settings the zero-result dialog changes.</summary>
    Public Shared ReadOnly Property mainFormNAndB As BusinessLevel.UCSettings
        Get
            Return GetSettings()
        End Get
    End Property

    ''' <summary>The number of decimals the results are rounded to.</summary>
    Public Shared Property Decimals As Integer
        Get
            Return _decimals
        End Get
        Set(ByVal value As Integer)
            _decimals = value
        End Set
    End Property
    Public Shared Sub SetRoundingNumber(ByVal value As Integer)
        Decimals = value
    End Sub
    Public Shared Sub SetBufferSize(ByVal value As Integer)
        Decimals = value
    End Sub
    Public Shared Property ConversionAccuracy As Integer
        Get
            Return Decimals
        End Get
        Set(ByVal value As Integer)
            Decimals = value
        End Set
    End Property

    ''' <summary>The conversions on the F1 to F12 keys, also listed as the recent conversions.</summary>
    Public Shared Property FunctionKeys As IConversion()
        Get
            Return _functionKeys
        End Get
        Set(ByVal value As IConversion())
            _functionKeys = value
        End Set
    End Property
    Public Shared ReadOnly Property FunctionKeyConversions As IConversion()
        Get
            Return FunctionKeys
        End Get
    End Property
    Public Shared ReadOnly Property RecentConversions As IConversion()
        Get
            Return FunctionKeys
        End Get
    End Property

    ''' <summary>The saved and the latest state of the conversion, which tell unsaved changes.</summary>
    Public Shared Function GetUndo() As StatePair
        Return _undo
    End Function
    Public Shared ReadOnly Property ChangeTracker As StatePair
        Get
            Return GetUndo()
        End Get
    End Property

    ''' <summary>The main screen's progress bar.</summary>
    Public Shared ReadOnly Property GetProgressBar As Object
        Get
            Return My.Forms.frmMainScreen.GetProgressBar1()
        End Get
    End Property

    ''' <summary>The date the built-in conversions were built.</summary>
    Public Shared Function GetDate() As Date
        Return IO.File.GetLastWriteTime(Reflection.Assembly.GetExecutingAssembly().Location).Date
    End Function
#End Region

#Region "Plug-ins"
    Public Shared Function GetPlugins() As List(Of PluginEntry)
        Return _plugins
    End Function
    Public Shared Sub SetPlugins(ByVal plugins As List(Of PluginEntry))
        _plugins = plugins
    End Sub
    Public Shared Function GetPluginEntries() As IEnumerable(Of PluginEntry)
        If GetPlugins() Is Nothing Then SetPlugins(New List(Of PluginEntry))
        Return GetPlugins()
    End Function
#End Region

#Region "Files"
    Public Shared Function GetFileName() As String
        Return _fileName
    End Function
    Public Shared Sub SetFileName(ByVal value As String)
        _fileName = value
    End Sub
    Public Shared Sub SetFileNameWithOutPath(ByVal value As String)
        _fileNameWithOutPath = value
    End Sub

    ''' <summary>
    ''' The recently used conversion files, listed under the main screen's recent-files menu; a click
    ''' opens the file.
    ''' </summary>
    Public Shared Function GetFileHistory() As RecentFileHistory
        If _fileHistory Is Nothing Then
            _fileHistory = New RecentFileHistory(GetSettings().GetNumOfRecentFiles())
            _fileHistory.SetHistoryMenu(My.Forms.frmMainScreen.MenuItem252)
            _fileHistory.SetHistoryFilePath(GetApplicationSettingsLocation)
            _fileHistory.SetItemClickHandler(AddressOf OpenRecentFile)
        End If
        Return _fileHistory
    End Function
    Public Shared Function GetRecentFiles() As RecentFileHistory
        Return GetFileHistory()
    End Function
    Private Shared Sub OpenRecentFile(ByVal sender As Object, ByVal e As EventArgs)
        Dim item As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        BusinessLevel.UCConversion.LoadFromFile(CStr(If(item.Tag, item.Text)), My.Forms.frmMainScreen, True)
    End Sub
#End Region

#Region "Licence"
    ''' <summary>Empty unless an installed licence was accepted.</summary>
    Public Shared Function GetLicenseAuthor() As String
        If Not IsLicensed Then Return String.Empty
        Return LicenseKey
    End Function
#End Region

End Class
