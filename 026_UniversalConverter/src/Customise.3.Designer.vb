Partial Class Customise
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Friend WithEvents xtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents appearanceTimer As System.Windows.Forms.Timer
    Friend WithEvents xtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents xtraScrollableControl3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents btnShowDialog As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents txtShortcuts As System.Windows.Forms.TextBox
    Friend WithEvents xtraScrollableControl4 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents xtraScrollableControl5 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents btnShowDialogFonts As System.Windows.Forms.Button
    Friend WithEvents xtraScrollableControl7 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents lblInfo1 As System.Windows.Forms.Label
    Private WithEvents Label37 As System.Windows.Forms.Label
    Private WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents gbResults As System.Windows.Forms.GroupBox
    Friend WithEvents lblFont As System.Windows.Forms.Label
    Friend WithEvents lbl3 As System.Windows.Forms.Label
    Friend WithEvents lblInfo2 As System.Windows.Forms.Label
    Friend WithEvents xtraScrollableControl8 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents lblInfo3 As System.Windows.Forms.Label
    Friend WithEvents lblInfo4 As System.Windows.Forms.Label
    Friend WithEvents lblInfo5 As System.Windows.Forms.Label
    Friend WithEvents txtFont As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtFontSize As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents lblInfo6 As System.Windows.Forms.Label
    Friend WithEvents btnPlayCompleteSound As DevExpress.XtraEditors.SimpleButton
End Class
