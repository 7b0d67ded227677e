' Declares the controls of a themed editing window as fields of a partial form class. These
' include a tool strip with buttons inside a tool strip container, a status strip, a menu strip
' and a context menu with many items, standard file, font, colour and page setup dialogs, and a
' combo box editor. Every field is Friend WithEvents, so any Handles clause in the class binds to
' whatever instance the field holds at the time. Assigning a new instance moves those handlers to
' it. Each field starts as Nothing and must be assigned before its members are used.
Partial Public Class TemplateModifier
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm
    ''' <summary>
    ''' Declaring a button or separator here does not place it anywhere; its strip is decided when
    ''' it is added to a parent's Items collection.
    ''' </summary>
    Friend WithEvents cdv As System.Windows.Forms.ToolStrip
    Friend WithEvents cdw As System.Windows.Forms.ToolStripButton
    Friend WithEvents cdx As System.Windows.Forms.ToolStripContainer
    Friend WithEvents cdy As System.Windows.Forms.StatusStrip
    Friend WithEvents cdz As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' The menu separators ced, ceh, cem and ceo have their own fields, so code can hide or show
    ''' them like any other item.
    ''' </summary>
    Friend WithEvents cea As System.Windows.Forms.MenuStrip
    Friend WithEvents ceb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ced As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cee As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cef As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ceg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ceh As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cei As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cej As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cem As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ceo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cep As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ceq As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ces As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ceu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cev As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cex As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cey As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cez As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cfa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cfb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cfc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cfd As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' These are components rather than controls. Each is shown modally with ShowDialog, and its
    ''' result is read from properties such as FileName, Font or Color after that call returns.
    ''' </summary>
    Friend WithEvents cfe As System.Windows.Forms.FontDialog
    Friend WithEvents cff As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cfg As System.Windows.Forms.PageSetupDialog
    Friend WithEvents cfh As System.Windows.Forms.ColorDialog
    Friend WithEvents cfi As System.Windows.Forms.SaveFileDialog
    Friend WithEvents cfj As System.Windows.Forms.ToolStripButton
    Friend WithEvents cfk As System.Windows.Forms.ToolStripButton
    Friend WithEvents cfl As System.Windows.Forms.ToolStripButton
    Friend WithEvents cfm As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' This is a full control, not a ToolStripItem, so it cannot go directly into a tool strip's
    ''' Items without a ToolStripControlHost.
    ''' </summary>
    Friend WithEvents cfn As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cfo As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' This menu appears only when it is assigned to a control's ContextMenuStrip property or shown
    ''' explicitly with Show.
    ''' </summary>
    Friend WithEvents cfp As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cfq As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cfr As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cfs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cft As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cfu As System.Windows.Forms.ToolStripMenuItem
End Class
