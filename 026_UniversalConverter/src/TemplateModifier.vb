' A template editor form built around the rich-text box RichTextBoxMain. The constructor places
' four extra controls inside the toolbar menus, sets the default menu checks and attaches the
' editor's events. Those events feed two refreshers: SelectChanged mirrors the selection's font
' and alignment into the menu check marks, and UpdateEditorState enables the editing commands. The
' template bar's buttons pass this form to TemplateManager along with the name chosen in
' cboTemplates.
Partial Public Class TemplateModifier
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Private cdu As System.ComponentModel.IContainer
    ''' <summary>
    ''' Built when the form is created, from the folder the executable started in; being public,
    ''' other code can read or replace it.
    ''' </summary>
    Public templateFile As String = (Application.StartupPath & bt.ant(865377043))
    Private cko As Color = SystemColors.ControlText
    Private ckq As Boolean = False

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim test2 As New ToolStripControlHost(ButtonColorMenuItem)
        ' Wrapping the controls in ToolStripControlHost lets ordinary controls sit in a tool strip
        ' menu; this needs InitializeComponent to have run first.
        Dim test4 As New ToolStripControlHost(EvalButtonMenuItem)
        Dim test3 As ToolStripControlHost
        Dim test5 As New ToolStripControlHost(ButtonCustomComparing)
        test3 = New ToolStripControlHost(ButtonObjectsCommandTest)

        ' Layout is suspended so the four inserts cause one relayout per strip instead of one per
        ' insert.
        ToolStrip.SuspendLayout()
        tsmTools.SuspendLayout()
        tsmSpell.SuspendLayout()
        ' Each control goes right after its anchor item, and IndexOf is looked up fresh for each
        ' insert, so earlier inserts cannot shift later ones. If an anchor were missing, IndexOf
        ' would give -1, and -1 + 1 = 0 would put the control first.
        tsmTools.Items.Insert(tsmTools.Items.IndexOf(tsbtnFontBackColor) + 1, test5)
        tsmTools.Items.Insert(tsmTools.Items.IndexOf(tstxtNum) + 1, test4)
        tsmTools.Items.Insert(tsmTools.Items.IndexOf(tscomBox) + 1, test2)
        tsmSpell.Items.Insert(tsmSpell.Items.IndexOf(tsbtnSpell) + 1, test3)
        ToolStrip.ResumeLayout()
        tsmTools.ResumeLayout()
        tsmSpell.ResumeLayout()

        ' The Local input language starts checked and the other three unchecked; hyphenation
        ' starts on and spell checking off.
        InputLanguageMenuItemLocal.Checked = True
        InputLanguageMenuItemRus.Checked = False
        InputLanguageMenuItemUkr.Checked = False
        InputLanguageMenuItemSys.Checked = False
        InputLanguageMenuItemHyphenation.Checked = True
        InputLanguageMenuItemSpellCheck.Checked = False


        'add handlers
        AddHandler RichTextBoxMain.Click, AddressOf RichTextBoxMain_Click
        ' Click, mouse-click and selection change refresh the format checks; key, mouse-up and
        ' text change refresh the Undo, Redo, Cut and Copy items.
        AddHandler RichTextBoxMain.KeyPress, AddressOf RichTextBoxMain_KeyPress
        AddHandler RichTextBoxMain.KeyUp, AddressOf RichTextBoxMain_KeyUp
        AddHandler RichTextBoxMain.LinkClicked, AddressOf RichTextBoxMain_LinkClicked
        AddHandler RichTextBoxMain.MouseClick, AddressOf RichTextBoxMain_MouseClick
        AddHandler RichTextBoxMain.MouseUp, AddressOf RichTextBoxMain_MouseUp
        AddHandler RichTextBoxMain.SelectionChanged, AddressOf RichTextBoxMain_SelectionChanged
        AddHandler RichTextBoxMain.TextChanged, AddressOf RichTextBoxMain_TextChanged

        ' The add-template popup and both filter-word panels start hidden, so the form opens
        ' showing the editor.
        Me.HideTemplatePopup()
        panelAddFilterWord.Visible = False
        panelEditFilterWord.Visible = False

        ' Clearing the flag last makes the new editor count as unchanged after this setup.
        RichTextBoxMain.Modified = False
        RichTextBoxMain.Refresh()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is released only on explicit disposal, not on the finalizer
        ' path.
        If disposing AndAlso cdu IsNot Nothing Then
            cdu.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' The add-template popup: TemplateManager shows it to ask a new template's name.
    Public Sub HideTemplatePopup()
        panelAddPreset.Visible = False
    End Sub

    Public Sub ShowAddTemplatePopup()
        ' Clearing first stops a name typed earlier from reappearing. Focus comes after Visible
        ' because a hidden control cannot take focus.
        txtNewTemplateName.Clear()
        panelAddPreset.Visible = True
        txtNewTemplateName.Focus()
    End Sub

    ' The menus follow the selection's format, so the toggles in TemplateModifier.3.vb start from it.
    Public Sub SelectChanged()
        ' When SelectionFont is Nothing, the bold, italic and underline marks keep their previous
        ' state.
        If RichTextBoxMain.SelectionFont IsNot Nothing Then
            BoldToolStripMenuItem.Checked = RichTextBoxMain.SelectionFont.Bold
            ' The bold state is copied to two more menu items so every menu shows the same mark.
            ToolStripMenuItem13.Checked = BoldToolStripMenuItem.Checked
            ToolStripMenuItem16.Checked = BoldToolStripMenuItem.Checked
            ToolStripMenuItem14.Checked = RichTextBoxMain.SelectionFont.Italic
            ToolStripMenuItem15.Checked = RichTextBoxMain.SelectionFont.Underline
        End If
        Dim align As ExtRTB.AdvRTB.RichTextAlign = RichTextBoxMain.SelectionAlignment
        ' At most one of the four alignment items ends up checked. An alignment other than these
        ' four leaves all of them unchecked.
        AlignLeftToolStripMenuItem.Checked = align = ExtRTB.AdvRTB.RichTextAlign.Left
        CenterToolStripMenuItem1.Checked = align = ExtRTB.AdvRTB.RichTextAlign.Center
        AlignRightToolStripMenuItem.Checked = align = ExtRTB.AdvRTB.RichTextAlign.Right
        JustifyToolStripMenuItem.Checked = align = ExtRTB.AdvRTB.RichTextAlign.Justify
        ToolStripMenuItem18.Checked = AlignLeftToolStripMenuItem.Checked
        ToolStripMenuItem19.Checked = CenterToolStripMenuItem1.Checked
        ToolStripMenuItem20.Checked = AlignRightToolStripMenuItem.Checked
        ToolStripMenuItem21.Checked = JustifyToolStripMenuItem.Checked
    End Sub

    ' Undo, redo, cut and copy are offered only when the editor can do them.
    Private Sub UpdateEditorState()
        UndoToolStripMenuItem.Enabled = RichTextBoxMain.CanUndo
        RedoToolStripMenuItem.Enabled = RichTextBoxMain.CanRedo
        ' With only a caret (SelectionLength 0), Cut and Copy are both disabled.
        CutToolStripMenuItem.Enabled = RichTextBoxMain.SelectionLength > 0
        CopyToolStripMenuItem.Enabled = CutToolStripMenuItem.Enabled
    End Sub

    Private Sub RichTextBoxMain_Click(sender As Object, e As EventArgs)
        SelectChanged()
    End Sub

    Private Sub RichTextBoxMain_KeyPress(sender As Object, e As KeyPressEventArgs)
        UpdateEditorState()
    End Sub

    ''' <summary>
    ''' Handles Me.KeyUp attaches this to the form's own KeyUp, while the constructor also attaches
    ''' it to the editor's KeyUp.
    ''' </summary>
    Private Sub RichTextBoxMain_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        SelectChanged()
        UpdateEditorState()
    End Sub

    Private Sub RichTextBoxMain_LinkClicked(sender As Object, e As LinkClickedEventArgs)
        Process.Start(e.LinkText)
    End Sub

    Private Sub RichTextBoxMain_MouseClick(sender As Object, e As MouseEventArgs)
        SelectChanged()
    End Sub

    Private Sub RichTextBoxMain_MouseUp(sender As Object, e As MouseEventArgs)
        UpdateEditorState()
    End Sub

    Private Sub RichTextBoxMain_SelectionChanged(sender As Object, e As EventArgs)
        SelectChanged()
        UpdateEditorState()
    End Sub

    Private Sub RichTextBoxMain_TextChanged(sender As Object, e As EventArgs)
        UpdateEditorState()
    End Sub

    ' The template bar: open, delete, add, save and preview go through TemplateManager.
    Private Sub TemplateModifier_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fills the template list before the form is first shown; the state refresh makes the edit
        ' commands match the new, empty editor.
        TemplateManager.RefreshTemplateList(cboTemplates)
        UpdateEditorState()
    End Sub

    Private Sub btnOpenSelectedTemplate_Click(sender As Object, e As EventArgs) Handles btnOpenSelectedTemplate.Click
        ' SelectedIndex is -1 when nothing is chosen. Load and delete get the name with ".rtf"
        ' added, so "Report" becomes "Report.rtf".
        If cboTemplates.SelectedIndex >= 0 Then TemplateManager.LoadTemplate(Me, cboTemplates.SelectedItem.ToString & ".rtf")
    End Sub

    Private Sub btnDeleteSelectedTemplate_Click(sender As Object, e As EventArgs) Handles btnDeleteSelectedTemplate.Click
        If cboTemplates.SelectedIndex >= 0 Then TemplateManager.DeleteTemplate(Me, cboTemplates.SelectedItem.ToString & ".rtf")
    End Sub

    Private Sub btnSaveTemplate_Click(sender As Object, e As EventArgs) Handles btnSaveTemplate.Click
        ' Save gets the bare name without the extension. With nothing selected it falls back to
        ' Save As, passing Nothing in place of a name.
        If cboTemplates.SelectedIndex >= 0 Then
            TemplateManager.SaveTemplate(Me, cboTemplates.SelectedItem.ToString)
        Else
            TemplateManager.RunTemplateCommand(Me, Nothing, TemplateCommand.SaveAs)
        End If
    End Sub

    Private Sub btnSaveAs_Click(sender As Object, e As EventArgs) Handles btnSaveAs.Click
        TemplateManager.RunTemplateCommand(Me, Nothing, TemplateCommand.SaveAs)
    End Sub

    Private Sub btnPreviewTemplate_Click(sender As Object, e As EventArgs) Handles btnPreviewTemplate.Click
        TemplateManager.PreviewTemplate(Me)
    End Sub

    Private Sub btnAddNewTemplate_Click(sender As Object, e As EventArgs) Handles btnAddNewTemplate.Click
        Dim add As New frmAddTemplate
        ' Set before ShowDialog so the modal dialog can reach this form while it is open.
        add.ModifierWin = Me
        add.ShowDialog()
    End Sub

    Private Sub btnSaveNewTemplate_Click(sender As Object, e As EventArgs) Handles btnSaveNewTemplate.Click
        ' Trim drops stray spaces, so "  Report " is saved as "Report".
        TemplateManager.SaveTemplate(Me, txtNewTemplateName.Text.Trim)
    End Sub

End Class
