Imports FileFunctions.XML

''' <summary>
''' Saved preferences for the converter. Marked not CLS-compliant, so the compiler does not check
''' public members against CLS rules, such as the toolbar fields whose names begin with an
''' underscore. A new instance starts with every Boolean False, every Integer 0 and every String
''' Nothing, so FontName is Nothing and FontSize is 0 until values are assigned or loaded.
''' ResultBackColour holds Color.ToString() output, for example "Color [Red]" for a named colour or
''' "Color [A=255, R=10, G=20, B=30]" otherwise, so reading it back means parsing that text rather
''' than using it as a colour name. WebTimeout is in seconds, so a value of 30 becomes 30000
''' wherever milliseconds are expected.
''' </summary>
<CLSCompliant(False)>
Public Class UserSettings : Inherits SerializableData
    ''' <summary>
    ''' Placement of toolbar windows. True if locked, false if not.
    ''' </summary>
    Public LockToolbars As Boolean
    ''' <summary>
    ''' Sets whether "extra information" should be displayed or not.
    ''' </summary>
    Public ExtraInfoLink As Boolean
    ''' <summary>
    ''' Sets the font of the application.
    ''' </summary>
    Public FontName As String
    ''' <summary>
    ''' Sets the font size for the application.
    ''' </summary>
    Public FontSize As Integer
    ''' <summary>
    ''' Sets the font style of the application.
    ''' </summary>
    Public FontStyle As FontStyle
    ''' <summary>
    ''' Controls the toolbars.
    ''' </summary>
    Public _New, _Open, _Save, _Reset, _Calculate, _ConversionInformation, _QuickCodeFinder As Boolean
    ''' <summary>
    ''' Whether or not to display a dialog box before resetting the application.
    ''' </summary>
    Public ShowZeroDialog As Boolean
    ''' <summary>
    ''' How many decimals base the conversion result on (when given the calculation)
    ''' </summary>
    Public DefaultRoundNum As Integer
    ''' <summary>
    ''' The check state of the scientific check box.
    ''' </summary>
    Public Scientific As Boolean
    ''' <summary>
    ''' The check state of the SciNotation E check box
    ''' </summary>
    Public SciNotationE As Boolean
    ''' <summary>
    ''' The thousands separator check box check state.
    ''' </summary>
    Public ThouSeparator As Boolean
    ''' <summary>
    ''' If the information panel should be shown or hidden.
    ''' </summary>
    Public ShowInfoPanel As Boolean
    ''' <summary>
    ''' If the toolstrip should be shown or hidden.
    ''' </summary>
    Public ShowToolStrip As Boolean
    ''' <summary>
    ''' If the result template help panel should be shown or hidden.
    ''' </summary>
    Public ShowTemplateHelp As Boolean
    ''' <summary>
    ''' If the status strip should be shown or hidden.
    ''' </summary>
    Public ShowStatusStrip As Boolean
    ''' <summary>
    ''' If the result panel should be shown or hidden.
    ''' </summary>
    Public ShowResultPanel As Boolean
    ''' <summary>
    ''' If the progress bar should be shown or hidden.
    ''' </summary>
    Public ShowProgressBar As Boolean
    ''' <summary>
    ''' If the local time should be taken into account when displaying information about World Time.
    ''' </summary>
    Public AdjustLocalTime As Boolean
    ''' <summary>
    ''' Whether proxy servers are used
    ''' </summary>
    Public UseProxy As Boolean
    ''' <summary>
    ''' The address of the proxy server
    ''' </summary>
    Public ProxyAddress As String
    ''' <summary>
    ''' The port of the proxy server
    ''' </summary>
    Public ProxyPort As Integer
    ''' <summary>
    ''' The timeout in seconds for web connections
    ''' </summary>
    Public WebTimeout As Integer
    ''' <summary>
    ''' If internet conversions should be performed
    ''' </summary>
    Public DisableInternetConv As Boolean
    ''' <summary>
    ''' The conversion that gets launched when the matching function key is pressed
    ''' </summary>
    Public F1, F2, F3, F4, F5, F6, F7, F8, F9, F10, F11, F12 As ConversionSelect.Conversions
    ''' <summary>
    ''' Whether checking for updates is enabled or not.
    ''' </summary>
    Public CheckForUpdates As Boolean
    ''' <summary>
    ''' The result panel background colour. Stored using Color.ToString()
    ''' </summary>
    Public ResultBackColour As String
End Class
