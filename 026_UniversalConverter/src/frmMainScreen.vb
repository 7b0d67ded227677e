' Builds the main conversion window, a Krypton form that also acts as the plugin host through
' IHost. The constructor fixes the start-up order. Session data, the tooltip helper and the cache
' come first, then the designer controls and their descriptive aliases. It then waits until
' DateSource is no longer busy and applies its settings, Krypton palette and DevExpress skin. Only
' after that are plugins initialised, the form registered as the global host and the exception
' handlers attached.
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel

Imports System.Reflection
Imports UCPluginBase.Interfaces

Imports ComponentFactory.Krypton.Toolkit

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMainScreen
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm
    Implements UCPluginBase.Interfaces.IHost

    'Required by the Windows Form Designer
    Private Components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Shadows is needed because Form already has a HelpButton property; this button hides it
    ''' inside the class, and MainMenuStrip does the same for Form's own MainMenuStrip.
    ''' </summary>
    Friend Shadows WithEvents HelpButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ConversionLabel As System.Windows.Forms.ToolStripLabel
    Friend Shadows WithEvents MainMenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents MainStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents CloseItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ForumItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LanguageBox As DevExpress.XtraEditors.MemoExEdit
    Friend WithEvents DetectLanguageButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents QuickSelectCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents MainTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents ResultTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ResultControlsPanel As System.Windows.Forms.Panel
    Friend WithEvents MixedFractionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ScientificNotationCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ThousandSeparatorsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DecimalsLabel As System.Windows.Forms.Label
    Friend WithEvents DecimalsSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents RoundOffButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResultBox As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents ExtraInfoTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ExtraInfoBox As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents ConvReportTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents cmbTemplateToUse As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TemplateLabel As System.Windows.Forms.Label
    Friend WithEvents btnEditTemplates As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReportNameLabel As System.Windows.Forms.Label
    Friend WithEvents ReportNameBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GenerateReportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReportLabel As System.Windows.Forms.Label
    Friend WithEvents RecentConversionsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents RecentConversionsList As DevExpress.XtraEditors.ListBoxControl

    ''' <summary>
    ''' Set through SetConversionData at the very start of the constructor, before any control is
    ''' created.
    ''' </summary>
    Private Session As ConversionData
    Private ToolTipHelper As ToolTip
    Private CacheTable As Hashtable

#Region "Constructor"

    Public Sub New()

        Dim currentDomain As AppDomain

        Me.SetConversionData(New ConversionData())
        Me.SetHintTooltip(New ToolTip())
        CacheTable = New Hashtable

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' The descriptive names are bound to the controls InitializeComponent creates. Being
        ' WithEvents fields, this also attaches their Handles clauses.
        ResultBox = OutputMemo
        DecimalsSpin = CountSpinner
        MixedFractionCheck = FirstCheckBox
        ScientificNotationCheck = SecondCheckBox
        ThousandSeparatorsCheck = ThirdCheckBox
        RoundOffButton = RunButton
        ResetButton = RefreshButton
        MainMenuStrip = MainMenuBar
        CloseItem = NewMenuItem
        ForumItem = WebsiteMenuItem
        LanguageBox = NotesEditor
        DetectLanguageButton = PrimaryButton

        ' Pumps pending window messages with DoEvents until DateSource is idle, so the settings
        ' read below come from a finished load; other queued events can run during this wait.
        Do While DateSource.IsBusy
            Application.DoEvents()
        Loop

        BusinessLevel.UCSettings.ApplySettingsToScreen(Me, DateSource.GetCurrentSettings())

        AppUtilities.ApplyToolTipsFromLabels(Me)

        ' The theme routine runs only when no global settings exist; otherwise the skin file and
        ' style below are taken from those settings.
        If DateSource.GetGlobalSettings() Is Nothing Then
            BusinessLevel.UCSettings.ApplyTheme()
        End If

        Dim kpMain As New ComponentFactory.Krypton.Toolkit.KryptonPalette
        Dim ascii As New System.Text.ASCIIEncoding
        ' The skin file text has its newlines normalized and is encoded as ASCII bytes for the
        ' palette import; the palette then becomes the global one.
        kpMain.Import(ascii.GetBytes(AppUtilities.NormalizeNewlines(DateSource.GetGlobalSettings().GetSkinFile())))
        AppUtilities.SetGlobalPalette(kpMain)

        ' The skin sets are registered before SetSkinStyle, since the style name is looked up
        ' among registered skins.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.XtraThemes).Assembly)
        DevExpress.UserSkins.BonusSkins.Register()
        DevExpress.UserSkins.OfficeSkins.Register()
        DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(DateSource.GetGlobalSettings().GetSkinStyle())
        DevExpress.LookAndFeel.UserLookAndFeel.Default.SetStyle(LookAndFeelStyle.Skin, False, True)

        ' The update thread is started only when current settings ask for update checks.
        If DateSource.GetCurrentSettings().GetCheckForUpdates() Then
            UpdateChecker.UpdateThread.Start()
        End If

        'Initialise the plugins
        PluginFactory.ReInitialise(True)

        'Initialise the global host
        AppUtilities.SetHost(Me)

        ' UnhandledException covers exceptions on any thread of the domain; ThreadException covers
        ' those raised on Windows Forms UI threads.
        currentDomain = AppDomain.CurrentDomain
        AddHandler currentDomain.UnhandledException, AddressOf ShowUnhandledException
        AddHandler Application.ThreadException, AddressOf OnThreadException

    End Sub

#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally disposes the base form even if disposing the container throws; when
        ' disposing is False, only the base runs.
        Try
            If disposing AndAlso Components IsNot Nothing Then
                Components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
