Partial Class TemplateModifier
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Friend WithEvents EditTemplateValueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RemoveTemplateValueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ClearAllTemplateValuesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowReplacePanelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowGoToToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FoldUnfoldAllTemplateValuesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Toolbar As System.Windows.Forms.ToolStrip
    Friend WithEvents btnSeparator1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel1 As Stepi.UI.ExtendedPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents sep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblTopLblGoTo As System.Windows.Forms.Label
    Friend WithEvents lblBottomLblFindText As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents Panel3 As Stepi.UI.ExtendedPanel
    Friend WithEvents lblTopLblFindText As System.Windows.Forms.Label
    Friend WithEvents lblTopLblReplaceText As System.Windows.Forms.Label
    Friend WithEvents lblBottomLblReplaceText As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents Toolbar2 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnFindNext As System.Windows.Forms.ToolStripButton
    Friend WithEvents sep2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnFindReplace As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnReplace As System.Windows.Forms.ToolStripButton
    Friend WithEvents sep3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnCloseFindBar As System.Windows.Forms.ToolStripButton
    Private WithEvents StatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents StatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents StatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents StatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents StatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents StatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel4 As Stepi.UI.ExtendedPanel
    Friend WithEvents cmdInsertTemplateReplacementList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents chkPressingControlShowsReplacementList As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label13 As System.Windows.Forms.Label

    ' The controls the code uses that no piece declares. The editor goes by three names: the
    ' pieces' ExtendedRichTextBox1, New's RichTextBoxMain and TemplateManager's rtxTemplateEdit.
    Friend RichTextBoxMain As ExtRTB.AdvRTB
    Friend rtxTemplateEdit As ExtRTB.AdvRTB
    Friend ToolStrip As System.Windows.Forms.ToolStrip
    Friend tsmTools As System.Windows.Forms.ToolStrip
    Friend tsmSpell As System.Windows.Forms.ToolStrip
    Friend tsbtnFontBackColor As System.Windows.Forms.ToolStripButton
    Friend tstxtNum As System.Windows.Forms.ToolStripTextBox
    Friend tscomBox As System.Windows.Forms.ToolStripComboBox
    Friend tsbtnSpell As System.Windows.Forms.ToolStripButton
    Friend WithEvents ButtonColorMenuItem As System.Windows.Forms.Button
    Friend EvalButtonMenuItem As System.Windows.Forms.Button
    Friend ButtonCustomComparing As System.Windows.Forms.Button
    Friend ButtonObjectsCommandTest As System.Windows.Forms.Button
    Friend InputLanguageMenuItemLocal As System.Windows.Forms.ToolStripMenuItem
    Friend InputLanguageMenuItemRus As System.Windows.Forms.ToolStripMenuItem
    Friend InputLanguageMenuItemUkr As System.Windows.Forms.ToolStripMenuItem
    Friend InputLanguageMenuItemSys As System.Windows.Forms.ToolStripMenuItem
    Friend InputLanguageMenuItemHyphenation As System.Windows.Forms.ToolStripMenuItem
    Friend InputLanguageMenuItemSpellCheck As System.Windows.Forms.ToolStripMenuItem
    Friend panelAddFilterWord As System.Windows.Forms.Panel
    Friend panelEditFilterWord As System.Windows.Forms.Panel
    Friend WithEvents AlignLeftToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CenterToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlignRightToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JustifyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem20 As System.Windows.Forms.ToolStripMenuItem
    Friend FontDialog1 As System.Windows.Forms.FontDialog
    Friend ColorDialog2 As System.Windows.Forms.ColorDialog
    Friend SpinEdit1 As DevExpress.XtraEditors.SpinEdit
    ' The template list and commands TemplateManager drives, and the add-template popup.
    Friend cboTemplates As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnOpenSelectedTemplate As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDeleteSelectedTemplate As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAddNewTemplate As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSaveTemplate As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSaveAs As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPreviewTemplate As System.Windows.Forms.ToolStripButton
    Friend panelAddPreset As System.Windows.Forms.Panel
    Friend txtNewTemplateName As System.Windows.Forms.TextBox
    Friend WithEvents btnSaveNewTemplate As System.Windows.Forms.Button

    Private Sub InitializeComponent()
        Me.cdu = New System.ComponentModel.Container()
        Me.ExtendedRichTextBox1 = New ExtRTB.AdvRTB With {.Dock = DockStyle.Fill}
        Me.RichTextBoxMain = Me.ExtendedRichTextBox1
        Me.rtxTemplateEdit = Me.ExtendedRichTextBox1
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.ColorDialog2 = New System.Windows.Forms.ColorDialog()

        ' The menus: file, edit, format (with alignment) and input language.
        Me.NewToolStripMenuItem = New ToolStripMenuItem("&New")
        Me.SaveToolStripMenuItem = New ToolStripMenuItem("&Save")
        Me.ToolStripSeparator1 = New ToolStripSeparator()
        Me.UndoToolStripMenuItem = New ToolStripMenuItem("&Undo")
        Me.RedoToolStripMenuItem = New ToolStripMenuItem("&Redo")
        Me.FontToolStripMenuItem = New ToolStripMenuItem("&Font...")
        Me.ColorToolStripMenuItem = New ToolStripMenuItem("&Color...")
        Me.BoldToolStripMenuItem = New ToolStripMenuItem("&Bold")
        Me.ToolStripMenuItem14 = New ToolStripMenuItem("Italic")
        Me.ToolStripMenuItem15 = New ToolStripMenuItem("Underline")
        Me.AlignLeftToolStripMenuItem = New ToolStripMenuItem("Align &Left") With {.Checked = True}
        Me.CenterToolStripMenuItem1 = New ToolStripMenuItem("&Center")
        Me.AlignRightToolStripMenuItem = New ToolStripMenuItem("Align &Right")
        Me.JustifyToolStripMenuItem = New ToolStripMenuItem("&Justify")
        Me.InputLanguageMenuItemLocal = New ToolStripMenuItem("Local") With {.CheckOnClick = True}
        Me.InputLanguageMenuItemRus = New ToolStripMenuItem("Russian") With {.CheckOnClick = True}
        Me.InputLanguageMenuItemUkr = New ToolStripMenuItem("Ukrainian") With {.CheckOnClick = True}
        Me.InputLanguageMenuItemSys = New ToolStripMenuItem("System") With {.CheckOnClick = True}
        Me.InputLanguageMenuItemHyphenation = New ToolStripMenuItem("Hyphenation") With {.CheckOnClick = True}
        Me.InputLanguageMenuItemSpellCheck = New ToolStripMenuItem("Spell check") With {.CheckOnClick = True}
        Dim menu As New MenuStrip()
        menu.Items.Add(New ToolStripMenuItem("&File", Nothing, Me.NewToolStripMenuItem, Me.SaveToolStripMenuItem))
        menu.Items.Add(New ToolStripMenuItem("&Edit", Nothing, Me.UndoToolStripMenuItem, Me.RedoToolStripMenuItem))
        menu.Items.Add(New ToolStripMenuItem("F&ormat", Nothing, Me.FontToolStripMenuItem, Me.ColorToolStripMenuItem, Me.BoldToolStripMenuItem, Me.ToolStripSeparator1, Me.AlignLeftToolStripMenuItem, Me.CenterToolStripMenuItem1, Me.AlignRightToolStripMenuItem, Me.JustifyToolStripMenuItem))
        menu.Items.Add(New ToolStripMenuItem("&Language", Nothing, Me.InputLanguageMenuItemLocal, Me.InputLanguageMenuItemRus, Me.InputLanguageMenuItemUkr, Me.InputLanguageMenuItemSys, New ToolStripSeparator(), Me.InputLanguageMenuItemHyphenation, Me.InputLanguageMenuItemSpellCheck))

        ' The editor's context menu: clipboard, bold and the paragraph alignment.
        Me.CutToolStripMenuItem = New ToolStripMenuItem("Cu&t")
        Me.CopyToolStripMenuItem = New ToolStripMenuItem("&Copy")
        Me.PasteToolStripMenuItem = New ToolStripMenuItem("&Paste")
        Me.ToolStripSeparator6 = New ToolStripSeparator()
        Me.SelectAllToolStripMenuItem = New ToolStripMenuItem("Select &All")
        Me.ToolStripSeparator7 = New ToolStripSeparator()
        Me.ToolStripMenuItem13 = New ToolStripMenuItem("&Bold")
        Me.ToolStripMenuItem18 = New ToolStripMenuItem("Align Left") With {.Checked = True}
        Me.ToolStripMenuItem19 = New ToolStripMenuItem("Center")
        Me.ToolStripMenuItem20 = New ToolStripMenuItem("Align Right")
        Me.ToolStripMenuItem21 = New ToolStripMenuItem("Justify")
        Dim context As New ContextMenuStrip(Me.cdu)
        context.Items.AddRange(New ToolStripItem() {Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripSeparator6, Me.SelectAllToolStripMenuItem, Me.ToolStripSeparator7, Me.ToolStripMenuItem13, New ToolStripMenuItem("Paragraph", Nothing, Me.ToolStripMenuItem18, Me.ToolStripMenuItem19, Me.ToolStripMenuItem20, Me.ToolStripMenuItem21)})
        Me.ExtendedRichTextBox1.ContextMenuStrip = context

        ' The template bar: the template list and the commands on it.
        Me.cboTemplates = New DevExpress.XtraEditors.ComboBoxEdit With {.Width = 200}
        Me.btnOpenSelectedTemplate = New ToolStripButton("Open")
        Me.btnDeleteSelectedTemplate = New ToolStripButton("Delete")
        Me.btnAddNewTemplate = New ToolStripButton("Add...")
        Me.btnSaveTemplate = New ToolStripButton("Save")
        Me.btnSaveAs = New ToolStripButton("Save As...")
        Me.btnPreviewTemplate = New ToolStripButton("Preview")
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStrip.Items.AddRange(New ToolStripItem() {New ToolStripControlHost(Me.cboTemplates), Me.btnOpenSelectedTemplate, Me.btnDeleteSelectedTemplate, Me.btnAddNewTemplate, New ToolStripSeparator(), Me.btnSaveTemplate, Me.btnSaveAs, Me.btnPreviewTemplate})

        ' The tool bars New fills with the hosted buttons.
        Me.ButtonColorMenuItem = New System.Windows.Forms.Button With {.Text = "Color", .AutoSize = True}
        Me.EvalButtonMenuItem = New System.Windows.Forms.Button With {.Text = "Eval", .AutoSize = True}
        Me.ButtonCustomComparing = New System.Windows.Forms.Button With {.Text = "Compare", .AutoSize = True}
        Me.ButtonObjectsCommandTest = New System.Windows.Forms.Button With {.Text = "Objects", .AutoSize = True}
        Me.tsbtnFontBackColor = New ToolStripButton("Back Color")
        Me.tstxtNum = New ToolStripTextBox()
        Me.tscomBox = New ToolStripComboBox()
        Me.ToolStripMenuItem16 = New ToolStripMenuItem("Bold")
        Me.cmbFontSize = New DevExpress.XtraEditors.ComboBoxEdit With {.Width = 120}
        Me.SpinEdit1 = New DevExpress.XtraEditors.SpinEdit With {.Width = 50}
        Me.tsmTools = New System.Windows.Forms.ToolStrip()
        Me.tsmTools.Items.AddRange(New ToolStripItem() {Me.ToolStripMenuItem16, Me.tsbtnFontBackColor, Me.tstxtNum, Me.tscomBox, New ToolStripControlHost(Me.cmbFontSize), New ToolStripControlHost(Me.SpinEdit1)})
        Me.tsbtnSpell = New ToolStripButton("Spelling")
        Me.tsmSpell = New System.Windows.Forms.ToolStrip()
        Me.tsmSpell.Items.Add(Me.tsbtnSpell)

        ' The popups: the add-template popup asks the name a new template is saved under.
        Me.txtNewTemplateName = New System.Windows.Forms.TextBox With {.Dock = DockStyle.Fill}
        Me.btnSaveNewTemplate = New System.Windows.Forms.Button With {.Dock = DockStyle.Right, .Text = "Save"}
        Me.panelAddPreset = New System.Windows.Forms.Panel With {.Dock = DockStyle.Bottom, .Height = 28}
        Me.panelAddPreset.Controls.AddRange(New Control() {Me.txtNewTemplateName, Me.btnSaveNewTemplate, New System.Windows.Forms.Label With {.Dock = DockStyle.Left, .Text = "New template name:"}})
        Me.panelAddFilterWord = New System.Windows.Forms.Panel With {.Dock = DockStyle.Bottom}
        Me.panelEditFilterWord = New System.Windows.Forms.Panel With {.Dock = DockStyle.Bottom}
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton With {.Dock = DockStyle.Bottom, .Text = "Close"}

        Me.Controls.AddRange(New Control() {Me.ExtendedRichTextBox1, Me.panelAddPreset, Me.panelAddFilterWord, Me.panelEditFilterWord, Me.btnClose, Me.tsmSpell, Me.tsmTools, Me.ToolStrip, menu})
        Me.MainMenuStrip = menu
        Me.ClientSize = New System.Drawing.Size(720, 520)
        Me.Text = "Template Editor"
    End Sub
End Class
