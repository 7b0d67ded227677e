Partial Public Class TemplateModifier
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Private cdu As System.ComponentModel.IContainer
    Public templateFile As String = (Application.StartupPath & bt.ant(865377043))
    Private cko As Color = SystemColors.ControlText
    Private ckq As Boolean = False

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim test2 As New ToolStripControlHost(ButtonColorMenuItem)
        ' A ToolStripControlHost lets an ordinary control sit inside a toolbar menu.
        Dim test4 As New ToolStripControlHost(EvalButtonMenuItem)
        Dim test3 As ToolStripControlHost
        Dim test5 As New ToolStripControlHost(ButtonCustomComparing)
        test3 = New ToolStripControlHost(ButtonObjectsCommandTest)

        ' Layout is suspended so the four inserts cause one layout pass rather than one each.
        ToolStrip.SuspendLayout()
        tsmTools.SuspendLayout()
        tsmSpell.SuspendLayout()
        ' Each host goes right after its anchor item. If an anchor is missing, IndexOf gives -1,
        ' so the host lands at position 0 instead.
        tsmTools.Items.Insert(tsmTools.Items.IndexOf(tsbtnFontBackColor) + 1, test5)
        tsmTools.Items.Insert(tsmTools.Items.IndexOf(tstxtNum) + 1, test4)
        tsmTools.Items.Insert(tsmTools.Items.IndexOf(tscomBox) + 1, test2)
        tsmSpell.Items.Insert(tsmSpell.Items.IndexOf(tsbtnSpell) + 1, test3)
        ToolStrip.ResumeLayout()
        tsmTools.ResumeLayout()
        tsmSpell.ResumeLayout()

        ' Start with exactly one input language checked, Local, with hyphenation on and spell
        ' checking off.
        InputLanguageMenuItemLocal.Checked = True
        InputLanguageMenuItemRus.Checked = False
        InputLanguageMenuItemUkr.Checked = False
        InputLanguageMenuItemSys.Checked = False
        InputLanguageMenuItemHyphenation.Checked = True
        InputLanguageMenuItemSpellCheck.Checked = False


        'add handlers
        AddHandler RichTextBoxMain.Click, AddressOf RichTextBoxMain_Click
        AddHandler RichTextBoxMain.KeyPress, AddressOf RichTextBoxMain_KeyPress
        AddHandler RichTextBoxMain.KeyUp, AddressOf RichTextBoxMain_KeyUp
        AddHandler RichTextBoxMain.LinkClicked, AddressOf RichTextBoxMain_LinkClicked
        AddHandler RichTextBoxMain.MouseClick, AddressOf RichTextBoxMain_MouseClick
        AddHandler RichTextBoxMain.MouseUp, AddressOf RichTextBoxMain_MouseUp
        AddHandler RichTextBoxMain.SelectionChanged, AddressOf RichTextBoxMain_SelectionChanged
        AddHandler RichTextBoxMain.TextChanged, AddressOf RichTextBoxMain_TextChanged
        l.ms(Me)

        Me.HideAddPresetPopup()
        Me.HideEditPresetPopup()
        panelAddFilterWord.Visible = False
        panelEditFilterWord.Visible = False

        ' Clear the flag so setup changes do not count as unsaved user edits.
        RichTextBoxMain.Modified = False
        RichTextBoxMain.Refresh()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on explicit disposal, not during finalization.
        If disposing AndAlso cdu IsNot Nothing Then
            cdu.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
