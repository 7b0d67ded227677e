Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports ThirstyCrow.WinForms.Controls

Partial Public Class UniversalConverter
    Inherits System.Windows.Forms.Form

    Friend WithEvents crn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cro As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents crp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents crq As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents crr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents crs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents crt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cru As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents crv As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents crw As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents crx As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cry As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents crz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents csa As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents csb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents csc As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents csd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cse As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents csf As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Progress As System.Windows.Forms.ToolStripProgressBar
    Public WithEvents tslConversion As System.Windows.Forms.ToolStripLabel
    Public WithEvents tssMain As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents csj As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents csk As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents csl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents csm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents csn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cso As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents csp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents csq As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents csr As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents css As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cst As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents csu As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents csv As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents csw As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents csx As ComponentFactory.Krypton.Toolkit.KryptonManager
    Friend WithEvents csy As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents csz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctc As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ctd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cte As System.Windows.Forms.Timer
    Friend WithEvents ctf As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ctg As System.Windows.Forms.GroupBox
    Friend WithEvents cth As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents cti As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ctj As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ctk As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ctl As DevExpress.XtraEditors.CheckEdit
End Class
