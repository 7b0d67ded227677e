' Declares the main converter window and the controls it owns. InitializeComponent builds the
' entry row, result memo, a menu item and two overlay panels that share one spot, then binds
' second names to the same controls for the class's handlers. Construction runs the base
' constructor, the field initializers, InitializeComponent and then empties both unit combo boxes.
' Loading publishes the instance through the shared ucForm field, closing lets CheckBeforeExit
' cancel, and Screenshot renders the window into a PNG in the shared application-data folder.
Imports Registry_Actions.Reg, FileFunctions, System.Threading, DevExpress.XtraEditors.Controls, System.Runtime.InteropServices, CPLStrucs
Imports System.Drawing.Printing, System.Globalization, System.IO, ComponentFactory.Krypton.Toolkit, System.Net.NetworkInformation
Imports NumTextbox

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UniversalConverter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by every instance and set in the Load handler, so it holds whichever form loaded last
    ''' and stays Nothing until a form has loaded.
    ''' </summary>
    Private Shared ucForm As ConverterForm

    'For reporting
    Dim rptTotalConverts As Integer = 0

    ''' <summary>
    ''' Built once per form while the field initializers run, and not started here. A Thread object
    ''' can be started only once, so a second Start on this same field raises ThreadStateException;
    ''' Screenshot then runs on the thread that Start creates.
    ''' </summary>
    Dim thrdScreenshot As New Thread(AddressOf Screenshot)

    ''' <summary>
    ''' Flag for whether a tip is currently showing; it starts False for each new form.
    ''' </summary>
    Dim tipIsOpen As Boolean = False

    ''' <summary>
    ''' Created with the form, as part of the field initializers, before any control exists.
    ''' </summary>
    Dim MyNotes1 As New MyNotes
    ''' <summary>
    ''' VB runs MyBase.New, then the instance field initializers above, then the rest of this body.
    ''' The clearing below must follow InitializeComponent, because cmbFrom and cmbTo are Nothing
    ''' until it creates them.
    ''' </summary>
    Sub New()
        MyBase.New()
        InitializeComponent()

        'Clear the form just in case
        cmbFrom.Properties.Items.Clear()
        ' Both lists start empty, so they must be filled before anything can be picked from them.
        cmbTo.Properties.Items.Clear()
        ' Setting the text to empty as well leaves no stray edit text showing while neither list
        ' has an item.
        cmbFrom.Text = String.Empty
        cmbTo.Text = String.Empty
    End Sub

    ''' <summary>
    ''' WithEvents lets Handles clauses anywhere in the class bind to these controls. Assigning a
    ''' new object to one of these fields moves its handlers to that object.
    ''' </summary>
    Friend WithEvents tssCopyright As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsMain As System.Windows.Forms.ToolStrip
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ttMain As System.Windows.Forms.ToolTip
    Friend WithEvents tsbCalculate As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbReset As System.Windows.Forms.ToolStripButton
    Friend WithEvents CalculateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SubmitConversionIdeaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuickCodeFinderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbConversionInfo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ConversionInformationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbFindCode As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportBugToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WhatsNewInThisVersionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutUniversalConverterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsMain As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SubmitFeatureRequestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolbarsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowStatusStripToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowToolStripToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InformationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResultToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConversionShortcutsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiShortcut1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiShortcut2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiShortcut3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiShortcut4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiShortcut5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiShortcut6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiShortcut7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiShortcut8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiShortcut9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiShortcut10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiShortcut11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiShortcut12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents YouCanChangeTheseInCustomiseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RecentFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LockToolbarsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsdbAddRemove As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents NewToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CalculateToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ConversionInformationToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuickCodeFinderToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentConversionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KryptonManager As ComponentFactory.Krypton.Toolkit.KryptonManager
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ReportingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConversionReportViewerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TemplateEditorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GenerateReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents timLicense As System.Windows.Forms.Timer
    Friend WithEvents pnlWindow As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grpResult As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The same object is also reached as changeSecondValueText once InitializeComponent has bound
    ''' the aliases.
    ''' </summary>
    Friend WithEvents tbResult As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnRound As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnReportViewer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents nudRound As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents chkThousandSeparator As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkScientific As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblRound As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grpInfo1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCurrencyInfo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCalc As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSelectConversion As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkInvert As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Aliased as TargetBox and changeSecondSelect. All three names refer to one combo box, so a
    ''' change made through any of them shows through the others.
    ''' </summary>
    Friend WithEvents cmbTo As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' Aliased as SourceTypeBox and changeFirstSelect.
    ''' </summary>
    Friend WithEvents cmbFrom As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents tbConversionCode As NumTextbox.NumberOnlyTextbox
    Friend WithEvents lnkInfo As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblConvertFrom As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lnkConversionCode As System.Windows.Forms.LinkLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' The amount entered by the user, also reachable as NumericUpDown1 and changeFirstText.
    ''' </summary>
    Friend WithEvents tbAmount1 As DevExpress.XtraEditors.CalcEdit
    ''' <summary>
    ''' A plain TextBox, unlike tbAmount1, also reachable as SrcBox and changeSecondText.
    ''' </summary>
    Friend WithEvents tbAmount2 As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RestoreFileAssociationsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CheckForUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegisterProductToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents grpInfoLanguage As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnReset2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTranslate As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' The memo inside grpInfoLanguage, also bound to the name sftPath.
    ''' </summary>
    Friend WithEvents tbTranslation As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlBelow1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnDetectLang As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents picLanguageInfo As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents grpWorldTime As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnReset3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblWorldTimeInstruc As System.Windows.Forms.Label
    Friend WithEvents btnConvert As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Starts hidden inside grpWorldTime and is bound to TimePicker as well.
    ''' </summary>
    Friend WithEvents timeWorldTime As DevExpress.XtraEditors.TimeEdit
    ''' <summary>
    ''' Starts hidden inside grpWorldTime and is bound to DatePicker as well.
    ''' </summary>
    Friend WithEvents dateWorldTime As DevExpress.XtraEditors.DateEdit
    ''' <summary>
    ''' Created hidden, and bound to MixedFracCheck.
    ''' </summary>
    Friend WithEvents chkMixed As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MyNotesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SendFeedbackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripSeparator

    ''' <summary>
    ''' Public flags that other code can set or read directly. Both start False for each new form.
    ''' </summary>
    Public needsConvert As Boolean = False
    Public modified As Boolean = False
    ''' <summary>
    ''' Shared, so it is computed once for the type. The trailing backslash lets callers append a
    ''' bare file name, as Screenshot does.
    ''' </summary>
    Shared strAppFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\UniversalConverter\"

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form releases its own resources even when disposing the
        ' component container throws.
        Try
            ' When disposing is False, the call comes from finalization, and the managed
            ' components in cpn are left alone.
            If disposing AndAlso cpn IsNot Nothing Then
                cpn.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

    Private cpn As System.ComponentModel.IContainer
    Friend WithEvents picTitle1 As System.Windows.Forms.PictureBox
    Friend WithEvents tscMain As System.Windows.Forms.ToolStripContainer
    Friend WithEvents ssMain As System.Windows.Forms.StatusStrip
    Friend WithEvents mstMain As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomiseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents RevertState As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Starts disabled together with ExtraValueLabel, so it stays inert until other code enables
    ''' it.
    ''' </summary>
    Friend WithEvents ExtraValueBox As System.Windows.Forms.TextBox
    Friend WithEvents ExtraValueLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' CheckOnClick flips Checked on every click. This is the only item that InitializeComponent
    ''' adds to mstMain.
    ''' </summary>
    Friend WithEvents MenuOptions_RadioButton_AppModes_EnableOffline As System.Windows.Forms.ToolStripMenuItem

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cpn = New System.ComponentModel.Container()
        Me.mstMain = New System.Windows.Forms.MenuStrip With {.Dock = DockStyle.Top}
        Me.MenuOptions_RadioButton_AppModes_EnableOffline = New System.Windows.Forms.ToolStripMenuItem With {.CheckOnClick = True}
        Me.mstMain.Items.Add(Me.MenuOptions_RadioButton_AppModes_EnableOffline)
        Me.cmbFrom = New DevExpress.XtraEditors.ComboBoxEdit With {.Location = New Point(12, 32), .Size = New Size(200, 21)}
        Me.cmbTo = New DevExpress.XtraEditors.ComboBoxEdit With {.Location = New Point(224, 32), .Size = New Size(200, 21)}
        Me.tbAmount1 = New DevExpress.XtraEditors.CalcEdit With {.Location = New Point(12, 60), .Size = New Size(200, 21)}
        Me.tbAmount2 = New System.Windows.Forms.TextBox With {.Location = New Point(224, 60), .Size = New Size(200, 21)}
        Me.ExtraValueLabel = New System.Windows.Forms.Label With {.Location = New Point(12, 88), .AutoSize = True, .Enabled = False}
        Me.ExtraValueBox = New System.Windows.Forms.TextBox With {.Location = New Point(120, 88), .Size = New Size(92, 21), .Enabled = False}
        Me.chkInvert = New DevExpress.XtraEditors.CheckEdit With {.Location = New Point(224, 88), .AutoSize = True}
        Me.chkMixed = New DevExpress.XtraEditors.CheckEdit With {.Location = New Point(320, 88), .AutoSize = True, .Visible = False}
        Me.btnCalc = New DevExpress.XtraEditors.SimpleButton With {.Location = New Point(12, 116), .Size = New Size(100, 24)}
        Me.RevertState = New DevExpress.XtraEditors.SimpleButton With {.Location = New Point(124, 116), .Size = New Size(100, 24)}
        Me.tbResult = New DevExpress.XtraEditors.MemoEdit With {.Location = New Point(12, 148), .Size = New Size(412, 60)}
        Me.grpInfoLanguage = New DevExpress.XtraEditors.PanelControl With {.Location = New Point(12, 216), .Size = New Size(412, 100), .Visible = False}
        Me.tbTranslation = New DevExpress.XtraEditors.MemoEdit With {.Location = New Point(7, 7), .Size = New Size(300, 86)}
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton With {.Location = New Point(311, 7), .Size = New Size(94, 24)}
        Me.grpInfoLanguage.Controls.AddRange(New Control() {Me.tbTranslation, Me.btnClear})
        Me.grpWorldTime = New DevExpress.XtraEditors.PanelControl With {.Location = New Point(12, 216), .Size = New Size(412, 100), .Visible = False}
        Me.lblWorldTimeInstruc = New System.Windows.Forms.Label With {.Location = New Point(7, 19), .AutoSize = True}
        Me.dateWorldTime = New DevExpress.XtraEditors.DateEdit With {.Location = New Point(7, 12), .Size = New Size(150, 21), .Visible = False}
        Me.timeWorldTime = New DevExpress.XtraEditors.TimeEdit With {.Location = New Point(163, 12), .Size = New Size(100, 21), .Visible = False}
        Me.btnConvert = New DevExpress.XtraEditors.SimpleButton With {.Location = New Point(311, 36), .Size = New Size(94, 24)}
        Me.grpWorldTime.Controls.AddRange(New Control() {Me.lblWorldTimeInstruc, Me.dateWorldTime, Me.timeWorldTime, Me.btnConvert})
        Me.Controls.AddRange(New Control() {Me.cmbFrom, Me.cmbTo, Me.tbAmount1, Me.tbAmount2, Me.ExtraValueLabel, Me.ExtraValueBox, Me.chkInvert, Me.chkMixed, Me.btnCalc, Me.RevertState, Me.tbResult, Me.grpInfoLanguage, Me.grpWorldTime, Me.mstMain})
        Me.MainMenuStrip = Me.mstMain
        SrcBox = tbAmount2 : NumericUpDown1 = tbAmount1 : SourceTypeBox = cmbFrom : TargetBox = cmbTo : sftPath = tbTranslation : RefreshUpDown = btnCalc
        MixedFracCheck = chkMixed : DatePicker = dateWorldTime : TimePicker = timeWorldTime : DateLabel = lblWorldTimeInstruc : SetDateButton = btnConvert
        changeFirstSelect = cmbFrom : changeSecondSelect = cmbTo : changeFirstText = tbAmount1 : changeSecondText = tbAmount2 : changeSecondValueText = tbResult
        Me.ClientSize = New Size(436, 328)
        Me.Name = "UniversalConverter"
    End Sub
#End Region

    ' The names the handlers of UniversalConverter.3.vb use for this form's controls and state (bound in InitializeComponent).
    Private SrcBox As TextBox, NumericUpDown1 As DevExpress.XtraEditors.CalcEdit, SourceTypeBox, TargetBox As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' These fields hold references, not copies, so setting a property through an alias such as
    ''' RefreshUpDown changes btnCalc itself. They are Nothing until InitializeComponent assigns
    ''' them.
    ''' </summary>
    Private sftPath As DevExpress.XtraEditors.MemoEdit, RefreshUpDown, SetDateButton As DevExpress.XtraEditors.SimpleButton, MixedFracCheck As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Bound to dateWorldTime, timeWorldTime and lblWorldTimeInstruc in turn; the two pickers start
    ''' hidden.
    ''' </summary>
    Private DatePicker As DevExpress.XtraEditors.DateEdit, TimePicker As DevExpress.XtraEditors.TimeEdit, DateLabel As Label
    ''' <summary>
    ''' Gives read-only access to currentConversionType, so callers can read the active category but
    ''' cannot assign it through this name.
    ''' </summary>
    Private ReadOnly Property CurrentCategory As String
        Get
            Return currentConversionType
        End Get
    End Property
    ''' <summary>
    ''' In this declaration the As String applies to every name after CancelConversion, so the four
    ''' Last... fields are Strings and start as Nothing.
    ''' </summary>
    Dim CancelConversion As Boolean, LastActiveCategory, LastSourceValue, LastTargetFilename, LastSaveAsFilename As String
    ''' <summary>
    ''' Prompt texts for confirming exit and for offering to go back to the previous conversion.
    ''' </summary>
    Private Const queryExit As String = "Are you sure you want to exit?", queryReturnState As String = "Do you want to return to the last conversion first?"
    ''' <summary>
    ''' Window caption, plus the caption and message used when language detection fails.
    ''' </summary>
    Private Const captTitle As String = "Universal Converter", captErrLangDetect As String = "Language detection", msgFailtureLangDetect As String = "The language could not be detected."
    ' The names ConversionInfo uses for this form's controls (bound in InitializeComponent), and the values it records here.
    Friend changeFirstSelect, changeSecondSelect As DevExpress.XtraEditors.ComboBoxEdit, changeFirstText As DevExpress.XtraEditors.CalcEdit, changeSecondText As TextBox, changeSecondValueText As DevExpress.XtraEditors.MemoEdit
    ''' <summary>
    ''' NoInternet is the only Boolean here; the four names after it share the As String, and
    ''' ConversionInfo records its values in them.
    ''' </summary>
    Public NoInternet As Boolean, currentConversionName, changeFirstSelectText, changeFirstTextText, changeSecondSelectText As String

    ''' <summary>
    ''' Runs on the form's first display, not at construction, so code that reads ucForm must not
    ''' run before then.
    ''' </summary>
    Private Sub UniversalConverter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Me is a UniversalConverter stored in a field typed ConverterForm, so this assignment
        ' compiles only if that conversion is allowed.
        ucForm = Me
    End Sub

    ''' <summary>
    ''' Raised for every close request, whether from the menu, the title bar or code calling Close.
    ''' </summary>
    Private Sub UniversalConverter_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' A True result cancels the close and keeps the form open. Closing goes ahead only when
        ' CheckBeforeExit returns False.
        e.Cancel = CheckBeforeExit()
    End Sub

    ''' <summary>
    ''' Raises the form's KeyDown for a function key, as pressing it does.
    ''' </summary>
    Private Sub PressKey(ByVal key As Keys)
        ' Calls OnKeyDown directly, so the form's KeyDown handlers run as for a real key press.
        ' Menu shortcut processing, which works on real key messages, is bypassed. Modifier flags
        ' combined into key reach the handlers unchanged through KeyEventArgs.
        OnKeyDown(New KeyEventArgs(key))
    End Sub

    ''' <summary>
    ''' Saves a picture of the form in the application folder.
    ''' </summary>
    Private Sub Screenshot()
        ' The bitmap takes the form's outer Width and Height, so it includes the border and title
        ' bar. Using disposes it once the file is written.
        Using picture As New Bitmap(Width, Height)
            ' Size is the same Width by Height pair, so the drawn rectangle covers the whole
            ' bitmap from its top-left corner.
            DrawToBitmap(picture, New Rectangle(Point.Empty, Size))
            ' The file name is fixed, so each call writes to the same path in strAppFolder and a
            ' later screenshot replaces an earlier one.
            picture.Save(strAppFolder & "Screenshot.png", Imaging.ImageFormat.Png)
        End Using
    End Sub

End Class
