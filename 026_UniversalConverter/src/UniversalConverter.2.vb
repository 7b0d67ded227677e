' Declares the parts of a Windows Forms window as fields: a picture box, a tool strip container, a
' status strip, a main menu strip, a tool strip, a tooltip and a context menu strip, plus their
' menu items, buttons, status labels and separators. Because every field is declared WithEvents,
' methods with Handles clauses can receive its events, and assigning a new object to a field moves
' those handlers to the new object. Friend access lets code in the same assembly reach each
' control.
Partial Public Class UniversalConverter
    Inherits System.Windows.Forms.Form

    Friend WithEvents cpo As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A ToolStripContainer provides docking panels on each edge for tool strips, around a central
    ''' content panel.
    ''' </summary>
    Friend WithEvents cpp As System.Windows.Forms.ToolStripContainer
    Friend WithEvents cpq As System.Windows.Forms.StatusStrip
    Friend WithEvents cpr As MenuStrip
    Friend WithEvents cps As ToolStripMenuItem
    Friend WithEvents cpt As ToolStripMenuItem
    Friend WithEvents cpu As ToolStripMenuItem
    Friend WithEvents cpv As ToolStripMenuItem
    Friend WithEvents cpw As ToolStripSeparator
    Friend WithEvents cpx As ToolStripMenuItem
    Friend WithEvents cpy As ToolStripMenuItem
    Friend WithEvents cpz As ToolStripMenuItem
    Friend WithEvents cqa As ToolStripStatusLabel
    Friend WithEvents cqb As ToolStripStatusLabel
    Friend WithEvents cqc As ToolStrip
    Friend WithEvents cqd As ToolStripButton
    Friend WithEvents cqe As ToolStripButton
    Friend WithEvents cqf As ToolStripButton
    Friend WithEvents cqg As ToolStripSeparator
    ''' <summary>
    ''' A ToolTip is a component, not a control; it shows hint text only for controls that have been
    ''' registered with it.
    ''' </summary>
    Friend WithEvents cqh As ToolTip
    Friend WithEvents cqi As ToolStripButton
    Friend WithEvents cqj As ToolStripSeparator
    Friend WithEvents cqk As ToolStripButton
    Friend WithEvents cql As ToolStripMenuItem
    Friend WithEvents cqm As ToolStripMenuItem
    Friend WithEvents cqn As ToolStripSeparator
    Friend WithEvents cqo As ToolStripSeparator
    Friend WithEvents cqp As ToolStripMenuItem
    Friend WithEvents cqq As ToolStripMenuItem
    Friend WithEvents cqr As ToolStripButton
    Friend WithEvents cqs As ToolStripMenuItem
    Friend WithEvents cqt As ToolStripButton
    Friend WithEvents cqu As ToolStripSeparator
    Friend WithEvents cqv As ToolStripSeparator
    Friend WithEvents cqw As ToolStripMenuItem
    Friend WithEvents cqx As ToolStripMenuItem
    Friend WithEvents cqy As ToolStripMenuItem
    Friend WithEvents cqz As ToolStripMenuItem
    Friend WithEvents cra As ToolStripMenuItem
    Friend WithEvents crb As ToolStripSeparator
    Friend WithEvents crc As ToolStripMenuItem
    ''' <summary>
    ''' A ContextMenuStrip appears on right-click only for a control whose ContextMenuStrip property
    ''' is set to it.
    ''' </summary>
    Friend WithEvents crd As ContextMenuStrip
    Friend WithEvents cre As ToolStripMenuItem
    Friend WithEvents crf As ToolStripMenuItem
    Friend WithEvents crg As ToolStripMenuItem
    Friend WithEvents crh As ToolStripMenuItem
    Friend WithEvents cri As ToolStripMenuItem
    Friend WithEvents crj As ToolStripMenuItem
    Friend WithEvents crk As ToolStripMenuItem
    Friend WithEvents crl As ToolStripMenuItem
    Friend WithEvents crm As ToolStripMenuItem
End Class
