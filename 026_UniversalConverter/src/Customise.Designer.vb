<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Customise
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' The names Customise.vb uses are bound to the controls InitializeComponent creates.
        tvCustomise = treatOptions
        pnlGeneral = KryptonPanel7
        ckMinimally = CheckEdit4
        tbFontLexia = txtVersion_install
        num_FontLexia = NumBackupCardDays
        num_OpacityOnMinimize = Label4444
        tb_OpacityOnMinimize = Label44444
        rbStartuptab = CheckEdit1
        tbStartupTab = NumStartNumPad
        cbStartupTab = cboStartUpPage
        rbRememberTab = CheckEdit12
        btApply = btnOK
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pnlCalculation As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents timShowTick As System.Windows.Forms.Timer
    Friend WithEvents pnlVisual As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents pnlDescriptions As System.Windows.Forms.Panel
    Friend WithEvents pnlAll As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pnlFontsAndColours As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnMainColour As System.Windows.Forms.Button
    Friend WithEvents colMainBack As System.Windows.Forms.ColorDialog
    Friend WithEvents ttMain As System.Windows.Forms.ToolTip
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents pnlProgram As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents pnlOther As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents fontMainResult As System.Windows.Forms.FontDialog
    Friend WithEvents btnResultFont As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents pnlFunctionKeys As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents lblLabel12 As System.Windows.Forms.Label
    Friend WithEvents lblPort As System.Windows.Forms.Label
    Friend WithEvents lblProxyAddress As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents grpProxy As System.Windows.Forms.GroupBox
    Friend WithEvents lblWebTimeout As System.Windows.Forms.Label
    Friend WithEvents lblLabel33 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents pnlConversions As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents tbWebTimeout As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents tbProxyAddress As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnImportExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents nudRound As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents btnCalcRestore As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbScienceE As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnFuncRestore As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbF1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbF2 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbF3 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbF4 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbF5 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbF6 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbF7 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbF8 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbF9 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbF10 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbF11 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbF12 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnFontsRestore As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOtherRestore As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkShowProgrss As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkExtraInfo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkProxy As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents nudPort As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents btnConvRestore As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkHideConversions As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAdjustToLocal As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkShowTemplateHelp As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkShowZeroResult As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents pnlItems As System.Windows.Forms.Panel
    Friend WithEvents btnResetAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents treeItems As System.Windows.Forms.TreeView
    Friend WithEvents picTick As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkCheckForUpdates As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents tbMain As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents tvCustomise As System.Windows.Forms.TreeView
    Friend pnlGeneral As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents ckMinimally As DevExpress.XtraEditors.CheckEdit
    Friend tbFontLexia As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend num_FontLexia As DevExpress.XtraEditors.SpinEdit
    Friend num_OpacityOnMinimize As System.Windows.Forms.Label
    Friend tb_OpacityOnMinimize As System.Windows.Forms.Label
    Friend rbStartuptab As DevExpress.XtraEditors.CheckEdit
    Friend tbStartupTab As DevExpress.XtraEditors.SpinEdit
    Friend cbStartupTab As DevExpress.XtraEditors.ComboBoxEdit
    Friend rbRememberTab As DevExpress.XtraEditors.CheckEdit
    Friend btApply As DevExpress.XtraEditors.SimpleButton
    ' No created control starts btCloseCustomise, btRevertTabOrder, btRevert, btRevertHotkey or btRevertReading,
    ' and no node's text selects the panels but General: their names are declared only.
    Friend pnlConversion As System.Windows.Forms.Panel
    Friend pnlCurrency As System.Windows.Forms.Panel
    Friend pnlOpenFormat As System.Windows.Forms.Panel
    Friend pnlReading As System.Windows.Forms.Panel
    Friend pnlTabOrder As System.Windows.Forms.Panel
    Friend pnlHotkeys As System.Windows.Forms.Panel
    Friend pnlSaveformat As System.Windows.Forms.Panel
    Friend pnlUpdateFiletypes As System.Windows.Forms.Panel
    Friend kbUpdateFiletypes As System.Windows.Forms.Button
    Friend rbCustomTabOrder As DevExpress.XtraEditors.CheckEdit
    Friend rbDefaultTabOrder As DevExpress.XtraEditors.CheckEdit
    Friend lbDragTab As System.Windows.Forms.Label
    Friend lbTabPreview As System.Windows.Forms.Label
    Friend kpLanguageEdit As Object
    Friend cbHotkeys As List(Of DevExpress.XtraEditors.ComboBoxEdit)
    Friend ckClipboardMonitoring As DevExpress.XtraEditors.CheckEdit
    Friend ckNewDocAutomatic As DevExpress.XtraEditors.CheckEdit
    Friend ckEnterMoveToNext As DevExpress.XtraEditors.CheckEdit
    Friend tbSpeedLexia As ComponentFactory.Krypton.Toolkit.KryptonTextBox

End Class
