Imports System.Runtime.CompilerServices

Partial Public Class ReportViewer
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportViewer))
        Dim superToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim toolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim superToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim toolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim superToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim toolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim charStyle1 As ExtRTB.AdvRTB.CharStyle = New ExtRTB.AdvRTB.CharStyle
        Dim paraLineSpacing1 As ExtRTB.AdvRTB.ParaLineSpacing = New ExtRTB.AdvRTB.ParaLineSpacing
        Dim paraListStyle1 As ExtRTB.AdvRTB.ParaListStyle = New ExtRTB.AdvRTB.ParaListStyle
        Me._TopToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me._BottomToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me._formatToolbar = New System.Windows.Forms.ToolStrip
        Me._buttonNewFormat = New System.Windows.Forms.ToolStripButton
        Me._labelFontName = New System.Windows.Forms.ToolStripLabel
        Me._labelFontSize = New System.Windows.Forms.ToolStripLabel
        Me._fmtSeparator0 = New System.Windows.Forms.ToolStripSeparator
        Me._RightToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me._LeftToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me._contentPanel = New System.Windows.Forms.ToolStripContentPanel
        Me._contextMenuInsertTable = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me._menuInsertTable = New System.Windows.Forms.ToolStripMenuItem
        Me._tblSeparator0 = New System.Windows.Forms.ToolStripSeparator
        Me._menuTableSplit = New System.Windows.Forms.ToolStripMenuItem
        Me._menuCopyTable = New System.Windows.Forms.ToolStripMenuItem
        Me._tblSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me._menuTableRowInsert = New System.Windows.Forms.ToolStripMenuItem
        Me._tblSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me._menuInsertTableCell = New System.Windows.Forms.ToolStripMenuItem
        Me._menuDeleteTableCell = New System.Windows.Forms.ToolStripMenuItem
        Me._menuSplitTableCells = New System.Windows.Forms.ToolStripMenuItem
        Me._tblSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me._menuMergeCells = New System.Windows.Forms.ToolStripMenuItem
        Me._menuMergeLeft = New System.Windows.Forms.ToolStripMenuItem
        Me._tblSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me._menuMergeRight = New System.Windows.Forms.ToolStripMenuItem
        Me._menuTableDeleteRow = New System.Windows.Forms.ToolStripMenuItem
        Me._menuTableDelete = New System.Windows.Forms.ToolStripMenuItem
        Me._rulerStrip = New ExtRTB.TextRuler
        Me._fontName = New DevExpress.XtraEditors.ComboBoxEdit
        Me._fontSize = New DevExpress.XtraEditors.ComboBoxEdit
        Me._buttonForeColor = New DevExpress.XtraEditors.ColorEdit
        Me._topContainer = New System.Windows.Forms.ToolStripContainer
        Me._statusStrip = New System.Windows.Forms.StatusStrip
        Me._labelStatusText = New System.Windows.Forms.ToolStripStatusLabel
        Me._labelAutosaveStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me._labelModificationStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me._labelDocumentDirty = New System.Windows.Forms.ToolStripStatusLabel
        Me._labelDocumentOverwrite = New System.Windows.Forms.ToolStripStatusLabel
        Me._labelDocumentModified = New System.Windows.Forms.ToolStripStatusLabel
        Me._rtb = New ExtRTB.AdvRTB
        Me._menuTop = New System.Windows.Forms.MenuStrip
        Me._menuFile = New System.Windows.Forms.ToolStripMenuItem
        Me._menuFileNew = New System.Windows.Forms.ToolStripMenuItem
        Me._separatorFile0 = New System.Windows.Forms.ToolStripSeparator
        Me._menuFileOpen = New System.Windows.Forms.ToolStripMenuItem
        Me._menuFileSave = New System.Windows.Forms.ToolStripMenuItem
        Me._menuFileSaveAs = New System.Windows.Forms.ToolStripMenuItem
        Me._separatorFile1 = New System.Windows.Forms.ToolStripSeparator
        Me._menuFileExportToHtml = New System.Windows.Forms.ToolStripMenuItem
        Me._menuFileExportToRtf = New System.Windows.Forms.ToolStripMenuItem
        Me._separatorFile2 = New System.Windows.Forms.ToolStripSeparator
        Me._menuFileExit = New System.Windows.Forms.ToolStripMenuItem
        Me._menuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me._menuEditUndo = New System.Windows.Forms.ToolStripMenuItem
        Me._menuEditRedo = New System.Windows.Forms.ToolStripMenuItem
        Me._separatorEdit0 = New System.Windows.Forms.ToolStripSeparator
        Me._menuEditSelectAll = New System.Windows.Forms.ToolStripMenuItem
        Me._separatorEdit1 = New System.Windows.Forms.ToolStripSeparator
        Me._menuEditCut = New System.Windows.Forms.ToolStripMenuItem
        Me._menuEditCopy = New System.Windows.Forms.ToolStripMenuItem
        Me._menuEditPaste = New System.Windows.Forms.ToolStripMenuItem
        Me._menuFormat = New System.Windows.Forms.ToolStripMenuItem
        Me._menuFormatFont = New System.Windows.Forms.ToolStripMenuItem
        Me._menuFormatWordWrap = New System.Windows.Forms.ToolStripMenuItem
        Me._separatorFormat0 = New System.Windows.Forms.ToolStripSeparator
        Me._menuFormatBookmark = New System.Windows.Forms.ToolStripMenuItem
        Me._menuFormatBookmarkNext = New System.Windows.Forms.ToolStripMenuItem
        Me._menuFormatBookmarkPrevious = New System.Windows.Forms.ToolStripMenuItem
        Me._menuFormatSpellingCheck = New System.Windows.Forms.ToolStripMenuItem
        Me._menuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me._menuHelpExtRTB_Help = New System.Windows.Forms.ToolStripMenuItem
        Me._separatorHelp0 = New System.Windows.Forms.ToolStripSeparator
        Me._menuHelpAbout = New System.Windows.Forms.ToolStripMenuItem
        Me._menuHelpTips = New System.Windows.Forms.ToolStripMenuItem
        Me._menuFormatTabs = New System.Windows.Forms.ToolStripMenuItem
        Me._menuFormatTabSpaces = New System.Windows.Forms.ToolStripMenuItem
        Me._menuFormatTabs5 = New System.Windows.Forms.ToolStripMenuItem
        Me._menuFormatTabs4 = New System.Windows.Forms.ToolStripMenuItem
        Me._menuFormatTabs3 = New System.Windows.Forms.ToolStripMenuItem
        Me._menuFormatTabs2 = New System.Windows.Forms.ToolStripMenuItem
        Me._menuFormatTabs1 = New System.Windows.Forms.ToolStripMenuItem
        Me._menuFormatAlign = New System.Windows.Forms.ToolStripMenuItem
        Me._menuFormatAlignLeft = New System.Windows.Forms.ToolStripMenuItem
        Me._menuFormatAlignCenter = New System.Windows.Forms.ToolStripMenuItem
        Me._menuFormatAlignRight = New System.Windows.Forms.ToolStripMenuItem
        Me._menuFormatAlignJustify = New System.Windows.Forms.ToolStripMenuItem
        Me._menuInsert = New System.Windows.Forms.ToolStripMenuItem
        Me._menuInsertNewTable = New System.Windows.Forms.ToolStripMenuItem
        Me._menuInsertTableProperties = New System.Windows.Forms.ToolStripMenuItem
        Me._separatorInsert0 = New System.Windows.Forms.ToolStripSeparator
        Me._menuInsertImage = New System.Windows.Forms.ToolStripMenuItem
        Me._menuInsertImageFromFile = New System.Windows.Forms.ToolStripMenuItem
        Me._toolbar = New System.Windows.Forms.ToolStrip
        Me._buttonNewFile = New System.Windows.Forms.ToolStripButton
        Me._buttonOpenFile = New System.Windows.Forms.ToolStripButton
        Me._buttonSaveFile = New System.Windows.Forms.ToolStripButton
        Me._tbSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me._buttonPrint = New System.Windows.Forms.ToolStripButton
        Me._buttonPrintPreview = New System.Windows.Forms.ToolStripButton
        Me._tbSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me._buttonCut = New System.Windows.Forms.ToolStripButton
        Me._buttonCopy = New System.Windows.Forms.ToolStripButton
        Me._buttonPaste = New System.Windows.Forms.ToolStripButton
        Me._tbSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me._buttonUndo = New System.Windows.Forms.ToolStripButton
        Me._buttonRedo = New System.Windows.Forms.ToolStripButton
        Me._tbSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me._button_AlignLeft = New System.Windows.Forms.ToolStripButton
        Me._button_AlignCenter = New System.Windows.Forms.ToolStripButton
        Me._button_AlignRight = New System.Windows.Forms.ToolStripButton
        Me._button_AlignJustify = New System.Windows.Forms.ToolStripButton
        Me._tbSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me._button_BoldText = New System.Windows.Forms.ToolStripButton
        Me._button_ItalicText = New System.Windows.Forms.ToolStripButton
        Me._button_UnderlineText = New System.Windows.Forms.ToolStripButton
        Me._tbSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me._buttonInsertImage = New System.Windows.Forms.ToolStripButton
        Me._buttonInsertTable = New System.Windows.Forms.ToolStripButton
        Me._menuZoomLabel = New System.Windows.Forms.ToolStripLabel
        Me._tbSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me._formatFontDlg = New System.Windows.Forms.ToolStripDropDownButton
        Me._menuFormatZoomComboBox = New System.Windows.Forms.ToolStripComboBox
        Me._fontDlgSeparator0 = New System.Windows.Forms.ToolStripSeparator
        Me._menuFormatZoomTextBox = New System.Windows.Forms.ToolStripTextBox
        Me._buttonAbout = New System.Windows.Forms.ToolStripButton
        Me._findDlg = New System.Windows.Forms.ToolStripButton
        Me._messageDlg = New System.Windows.Forms.ToolStripButton
        Me._optionsDlg = New System.Windows.Forms.ToolStripButton
        Me._formatFontColorDlg = New System.Windows.Forms.ToolStripButton
        Me._dlgSaveFile = New System.Windows.Forms.SaveFileDialog
        Me._dlgOpenFile = New System.Windows.Forms.OpenFileDialog
        Me._dlgFontColor = New System.Windows.Forms.ColorDialog
        Me._dlgFont = New System.Windows.Forms.FontDialog
        Me._formatToolbar.SuspendLayout()
        Me._contextMenuInsertTable.SuspendLayout()
        CType(Me._fontName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._fontSize.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._buttonForeColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._topContainer.BottomToolStripPanel.SuspendLayout()
        Me._topContainer.ContentPanel.SuspendLayout()
        Me._topContainer.TopToolStripPanel.SuspendLayout()
        Me._topContainer.SuspendLayout()
        Me._statusStrip.SuspendLayout()
        Me._menuTop.SuspendLayout()
        Me._toolbar.SuspendLayout()
        Me.SuspendLayout()
        '
        '_TopToolStripPanel
        '
        Me._TopToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me._TopToolStripPanel.Name = "_TopToolStripPanel"
        Me._TopToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me._TopToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me._TopToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        '_BottomToolStripPanel
        '
        Me._BottomToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me._BottomToolStripPanel.Name = "_BottomToolStripPanel"
        Me._BottomToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me._BottomToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me._BottomToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        '_formatToolbar
        '
        Me._formatToolbar.AutoSize = False
        Me._formatToolbar.Dock = System.Windows.Forms.DockStyle.None
        Me._formatToolbar.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me._formatToolbar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._buttonNewFormat, Me._labelFontName, Me._labelFontSize, Me._fmtSeparator0})
        Me._formatToolbar.Location = New System.Drawing.Point(0, 49)
        Me._formatToolbar.Name = "_formatToolbar"
        Me._formatToolbar.Size = New System.Drawing.Size(654, 25)
        Me._formatToolbar.Stretch = True
        Me._formatToolbar.TabIndex = 2
        Me._formatToolbar.Text = "Format"
        '
        '_buttonNewFormat
        '
        Me._buttonNewFormat.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._buttonNewFormat.Image = My.Resources.FormatFont
        Me._buttonNewFormat.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._buttonNewFormat.Name = "_buttonNewFormat"
        Me._buttonNewFormat.Size = New System.Drawing.Size(23, 22)
        Me._buttonNewFormat.Text = "Format"
        '
        '_labelFontName
        '
        Me._labelFontName.AutoSize = False
        Me._labelFontName.Name = "_labelFontName"
        Me._labelFontName.Size = New System.Drawing.Size(4, 22)
        '
        '_labelFontSize
        '
        Me._labelFontSize.AutoSize = False
        Me._labelFontSize.Name = "_labelFontSize"
        Me._labelFontSize.Size = New System.Drawing.Size(4, 22)
        Me._labelFontSize.Text = "10"
        '
        '_fmtSeparator0
        '
        Me._fmtSeparator0.Name = "_fmtSeparator0"
        Me._fmtSeparator0.Size = New System.Drawing.Size(6, 25)
        '
        '_RightToolStripPanel
        '
        Me._RightToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me._RightToolStripPanel.Name = "_RightToolStripPanel"
        Me._RightToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me._RightToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me._RightToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        '_LeftToolStripPanel
        '
        Me._LeftToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me._LeftToolStripPanel.Name = "_LeftToolStripPanel"
        Me._LeftToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me._LeftToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me._LeftToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        '_contentPanel
        '
        Me._contentPanel.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me._contentPanel.Size = New System.Drawing.Size(654, 566)
        '
        '_contextMenuInsertTable
        '
        Me._contextMenuInsertTable.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me._contextMenuInsertTable.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._menuInsertTable, Me._tblSeparator0, Me._menuTableSplit, Me._menuCopyTable, Me._tblSeparator1, Me._menuTableRowInsert, Me._tblSeparator2, Me._menuInsertTableCell, Me._menuDeleteTableCell, Me._menuSplitTableCells, Me._tblSeparator3, Me._menuMergeCells, Me._menuMergeLeft, Me._tblSeparator4, Me._menuMergeRight, Me._menuTableDeleteRow, Me._menuTableDelete})
        Me._contextMenuInsertTable.Name = "_contextMenuInsertTable"
        Me._contextMenuInsertTable.Size = New System.Drawing.Size(173, 298)
        '
        '_menuInsertTable
        '
        Me._menuInsertTable.Name = "_menuInsertTable"
        Me._menuInsertTable.Size = New System.Drawing.Size(172, 22)
        Me._menuInsertTable.Text = "Insert &Table"
        Me._menuInsertTable.ToolTipText = "Insert a new table at the top left position in the current selection. "
        '
        '_tblSeparator0
        '
        Me._tblSeparator0.Name = "_tblSeparator0"
        Me._tblSeparator0.Size = New System.Drawing.Size(169, 6)
        '
        '_menuTableSplit
        '
        Me._menuTableSplit.Image = My.Resources.FormatFont
        Me._menuTableSplit.Name = "_menuTableSplit"
        Me._menuTableSplit.Size = New System.Drawing.Size(172, 22)
        Me._menuTableSplit.Text = "Font..."
        Me._menuTableSplit.ToolTipText = "Split the table in the current cell selection.  This is only available when enti" & _
            "re rows are selected."
        '
        '_menuCopyTable
        '
        Me._menuCopyTable.Image = My.Resources.WordWrap
        Me._menuCopyTable.Name = "_menuCopyTable"
        Me._menuCopyTable.Size = New System.Drawing.Size(172, 22)
        Me._menuCopyTable.Text = "Word Wrap"
        Me._menuCopyTable.ToolTipText = "Copy the entire table at the top left position in the current selection.  This i" & _
            "s only available when entire rows are selected."
        '
        '_tblSeparator1
        '
        Me._tblSeparator1.Name = "_tblSeparator1"
        Me._tblSeparator1.Size = New System.Drawing.Size(169, 6)
        '
        '_menuTableRowInsert
        '
        Me._menuTableRowInsert.Name = "_menuTableRowInsert"
        Me._menuTableRowInsert.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me._menuTableRowInsert.Size = New System.Drawing.Size(172, 22)
        Me._menuTableRowInsert.Text = "Select All"
        Me._menuTableRowInsert.ToolTipText = "Select all the text in the rich text box."
        '
        '_tblSeparator2
        '
        Me._tblSeparator2.Name = "_tblSeparator2"
        Me._tblSeparator2.Size = New System.Drawing.Size(169, 6)
        '
        '_menuInsertTableCell
        '
        Me._menuInsertTableCell.Image = My.Resources.Cut
        Me._menuInsertTableCell.Name = "_menuInsertTableCell"
        Me._menuInsertTableCell.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me._menuInsertTableCell.Size = New System.Drawing.Size(172, 22)
        Me._menuInsertTableCell.Text = "Cut"
        Me._menuInsertTableCell.ToolTipText = "Cut the current selection and place a copy on to the clipboard."
        '
        '_menuDeleteTableCell
        '
        Me._menuDeleteTableCell.Image = My.Resources.Copy
        Me._menuDeleteTableCell.Name = "_menuDeleteTableCell"
        Me._menuDeleteTableCell.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me._menuDeleteTableCell.Size = New System.Drawing.Size(172, 22)
        Me._menuDeleteTableCell.Text = "Copy"
        Me._menuDeleteTableCell.ToolTipText = "Delete the current cell selection."
        '
        '_menuSplitTableCells
        '
        Me._menuSplitTableCells.Image = My.Resources.Paste
        Me._menuSplitTableCells.Name = "_menuSplitTableCells"
        Me._menuSplitTableCells.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me._menuSplitTableCells.Size = New System.Drawing.Size(172, 22)
        Me._menuSplitTableCells.Text = "Paste"
        Me._menuSplitTableCells.ToolTipText = "Paste the current clipboard content at the insertion point of the current selecti" & _
            "on."
        '
        '_tblSeparator3
        '
        Me._tblSeparator3.Name = "_tblSeparator3"
        Me._tblSeparator3.Size = New System.Drawing.Size(169, 6)
        '
        '_menuMergeCells
        '
        Me._menuMergeCells.Image = My.Resources.InsertTable
        Me._menuMergeCells.Name = "_menuMergeCells"
        Me._menuMergeCells.ShortcutKeyDisplayString = ""
        Me._menuMergeCells.Size = New System.Drawing.Size(172, 22)
        Me._menuMergeCells.Text = "Merge Cells"
        Me._menuMergeCells.ToolTipText = "Merge the selected cells"
        '
        '_menuMergeLeft
        '
        Me._menuMergeLeft.Image = My.Resources.About
        Me._menuMergeLeft.Name = "_menuMergeLeft"
        Me._menuMergeLeft.Size = New System.Drawing.Size(172, 22)
        Me._menuMergeLeft.Text = "About"
        Me._menuMergeLeft.ToolTipText = "Merge the selected cells with the cell to the left of the top left cell in the se" & _
            "lection."
        '
        '_tblSeparator4
        '
        Me._tblSeparator4.Name = "_tblSeparator4"
        Me._tblSeparator4.Size = New System.Drawing.Size(169, 6)
        '
        '_menuMergeRight
        '
        Me._menuMergeRight.Image = My.Resources.Bold
        Me._menuMergeRight.Name = "_menuMergeRight"
        Me._menuMergeRight.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me._menuMergeRight.Size = New System.Drawing.Size(172, 22)
        Me._menuMergeRight.Text = "Bookmark"
        Me._menuMergeRight.ToolTipText = "Toggle Bold"
        '
        '_menuTableDeleteRow
        '
        Me._menuTableDeleteRow.Image = My.Resources.Italic
        Me._menuTableDeleteRow.Name = "_menuTableDeleteRow"
        Me._menuTableDeleteRow.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me._menuTableDeleteRow.Size = New System.Drawing.Size(172, 22)
        Me._menuTableDeleteRow.Text = "Bookmark Next"
        Me._menuTableDeleteRow.ToolTipText = "Toggle Italic"
        '
        '_menuTableDelete
        '
        Me._menuTableDelete.Image = CType(resources.GetObject("_menuTableDelete.Image"), System.Drawing.Image)
        Me._menuTableDelete.Name = "_menuTableDelete"
        Me._menuTableDelete.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me._menuTableDelete.Size = New System.Drawing.Size(172, 22)
        Me._menuTableDelete.Text = "Bookmark Previous"
        Me._menuTableDelete.ToolTipText = "Toggle Underline"
        '
        '_rulerStrip
        '
        Me._rulerStrip.BackColor = System.Drawing.Color.LightSteelBlue
        Me._rulerStrip.Dock = System.Windows.Forms.DockStyle.Top
        Me._rulerStrip.Font = New System.Drawing.Font("Tahoma", 7.25!)
        Me._rulerStrip.LeftHangingIndent = 0
        Me._rulerStrip.LeftIndent = 0
        Me._rulerStrip.LeftMargin = 1
        Me._rulerStrip.Location = New System.Drawing.Point(1, 0)
        Me._rulerStrip.Name = "_rulerStrip"
        Me._rulerStrip.NoMargins = True
        Me._rulerStrip.RightIndent = 0
        Me._rulerStrip.RightMargin = 1
        Me._rulerStrip.Size = New System.Drawing.Size(653, 20)
        Me._rulerStrip.TabIndex = 15
        '
        '_fontName
        '
        Me._fontName.Location = New System.Drawing.Point(352, 472)
        Me._fontName.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me._fontName.Name = "_fontName"
        Me._fontName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me._fontName.Properties.DropDownRows = 20
        Me._fontName.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me._fontName.Properties.Items.AddRange(New Object() {"Arial", "Arial Black", "Arial Narrow", "Bauhaus 93", "Berlin Sans FB", "Berlin Sans FB Demi", "Bernard MT Condensed", "Book Antiqua", "Times New Roman", "Bradley Hand ITC", "Broadway", "Brush Script MT", "Calibri", "Calibri Light", "Californian FB", "Cambria", "Cambria Math", "Candara", "Centaur", "Century", "Chiller", "Colonna MT", "Comic Sans MS", "Consolas", "Constantia", "Cooper Black", "Copperplate Gothic Bold", "Copperplate Gothic Light", "Corbel", "Curlz MT", "Cursor", "Dialog", "Dialog Input", "Dubai", "Dubai Medium", "Footlight MT Light", "Forte", "Franklin Gothic Heavy", "Franklin Gothic Medium", "Gabriola", "Gloucester MT Extra Condensed", "Gill Sans MT", "Gill Sans MT Condensed", "Gill Sans MT Ext Condensed Bold", "Gill Sans Ultra Bold", "Gill Sans Ultra Bold Condensed", "Gothic", "Gothic Thin Cursive", "Informal Roman", "Illuminat Abstract", "Illuminat Glow", "Illuminat Positive", "InkPen", "InkPen Rough", "InkPen2", "Jd LCD Rounded", "Jd LCD Rounded 3d", "Jd LCD Rounded Bold", "Jd LCD Segment", "Jokerman", "Jokerman 3", "Lucida Console", "Lucida Sans Unicode", "Matura MT Script Capitals", "Mistral", "Old English Text MT", "Onyx", "Parisian", "Parisian Caps", "Parisian Havana", "Parisian Script", "Parisian Deluxe Light Italic"})
        Me._fontName.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me._fontName.Size = New System.Drawing.Size(153, 20)
        toolTipTitleItem1.Text = "Fonts"
        toolTipItem1.LeftIndent = 6
        toolTipItem1.Text = "This is the font settings for any current selection. This will display if multipl" & _
            "e fonts have been applied to the content."
        superToolTip1.Items.Add(toolTipTitleItem1)
        superToolTip1.Items.Add(toolTipItem1)
        Me._fontName.SuperTip = superToolTip1
        Me._fontName.TabIndex = 14
        '
        '_fontSize
        '
        Me._fontSize.Location = New System.Drawing.Point(514, 472)
        Me._fontSize.Margin = New System.Windows.Forms.Padding(5, 3, 3, 3)
        Me._fontSize.Name = "_fontSize"
        Me._fontSize.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me._fontSize.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me._fontSize.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me._fontSize.Properties.Items.AddRange(New Object() {"8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "36", "48", "72"})
        Me._fontSize.Size = New System.Drawing.Size(61, 20)
        toolTipTitleItem2.Text = "Font Size"
        toolTipItem2.LeftIndent = 6
        toolTipItem2.Text = "Select or enter a new font size if needed below. The default font size is 8."
        superToolTip2.Items.Add(toolTipTitleItem2)
        superToolTip2.Items.Add(toolTipItem2)
        Me._fontSize.SuperTip = superToolTip2
        Me._fontSize.TabIndex = 9
        '
        '_buttonForeColor
        '
        Me._buttonForeColor.EditValue = System.Drawing.SystemColors.ControlText
        Me._buttonForeColor.Location = New System.Drawing.Point(588, 472)
        Me._buttonForeColor.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me._buttonForeColor.Name = "_buttonForeColor"
        Me._buttonForeColor.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me._buttonForeColor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me._buttonForeColor.Properties.ColorAlignment = DevExpress.Utils.HorzAlignment.Center
        Me._buttonForeColor.Properties.ShowSystemColors = False
        Me._buttonForeColor.Properties.ShowWebColors = False
        Me._buttonForeColor.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me._buttonForeColor.Size = New System.Drawing.Size(61, 20)
        toolTipTitleItem3.Text = "Text Colors"
        toolTipItem3.LeftIndent = 6
        toolTipItem3.Text = "Click the color button to select text colors from a palette. The default color i" & _
            "s black."
        superToolTip3.Items.Add(toolTipTitleItem3)
        superToolTip3.Items.Add(toolTipItem3)
        Me._buttonForeColor.SuperTip = superToolTip3
        Me._buttonForeColor.TabIndex = 8
        '
        '_topContainer
        '
        '
        '_topContainer.BottomToolStripPanel
        '
        Me._topContainer.BottomToolStripPanel.Controls.Add(Me._statusStrip)
        '
        '_topContainer.ContentPanel
        '
        Me._topContainer.ContentPanel.Controls.Add(Me._buttonForeColor)
        Me._topContainer.ContentPanel.Controls.Add(Me._fontSize)
        Me._topContainer.ContentPanel.Controls.Add(Me._fontName)
        Me._topContainer.ContentPanel.Controls.Add(Me._rtb)
        Me._topContainer.ContentPanel.Controls.Add(Me._rulerStrip)
        Me._topContainer.ContentPanel.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me._topContainer.ContentPanel.Size = New System.Drawing.Size(654, 495)
        Me._topContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me._topContainer.LeftToolStripPanelVisible = False
        Me._topContainer.Location = New System.Drawing.Point(0, 0)
        Me._topContainer.Name = "_topContainer"
        Me._topContainer.RightToolStripPanelVisible = False
        Me._topContainer.Size = New System.Drawing.Size(654, 591)
        Me._topContainer.TabIndex = 7
        Me._topContainer.Text = "ToolStripContainer1"
        '
        '_topContainer.TopToolStripPanel
        '
        Me._topContainer.TopToolStripPanel.Controls.Add(Me._menuTop)
        Me._topContainer.TopToolStripPanel.Controls.Add(Me._toolbar)
        Me._topContainer.TopToolStripPanel.Controls.Add(Me._formatToolbar)
        '
        '_statusStrip
        '
        Me._statusStrip.Dock = System.Windows.Forms.DockStyle.None
        Me._statusStrip.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me._statusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._labelStatusText, Me._labelAutosaveStatus, Me._labelModificationStatus, Me._labelDocumentDirty, Me._labelDocumentOverwrite, Me._labelDocumentModified})
        Me._statusStrip.Location = New System.Drawing.Point(0, 0)
        Me._statusStrip.Name = "_statusStrip"
        Me._statusStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me._statusStrip.Size = New System.Drawing.Size(654, 22)
        Me._statusStrip.SizingGrip = False
        Me._statusStrip.TabIndex = 3
        Me._statusStrip.Text = "StatusStrip1"
        '
        '_labelStatusText
        '
        Me._labelStatusText.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._labelStatusText.Name = "_labelStatusText"
        Me._labelStatusText.Size = New System.Drawing.Size(40, 17)
        Me._labelStatusText.Text = "Status"
        Me._labelStatusText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._labelStatusText.ToolTipText = "Status:  Displays the current status of the form"
        '
        '_labelAutosaveStatus
        '
        Me._labelAutosaveStatus.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me._labelAutosaveStatus.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._labelAutosaveStatus.Name = "_labelAutosaveStatus"
        Me._labelAutosaveStatus.Size = New System.Drawing.Size(239, 17)
        Me._labelAutosaveStatus.Spring = True
        Me._labelAutosaveStatus.Text = "Text Path"
        Me._labelAutosaveStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._labelAutosaveStatus.ToolTipText = "Autosave Status:  Indicates if the form's autosave feature is enabled.  Double c" & _
            "lick to enable or disable it and to set the content path."
        '
        '_labelModificationStatus
        '
        Me._labelModificationStatus.AutoSize = False
        Me._labelModificationStatus.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me._labelModificationStatus.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._labelModificationStatus.DoubleClickEnabled = True
        Me._labelModificationStatus.Name = "_labelModificationStatus"
        Me._labelModificationStatus.Size = New System.Drawing.Size(40, 17)
        Me._labelModificationStatus.Text = "Mod"
        '
        '_labelDocumentDirty
        '
        Me._labelDocumentDirty.AutoSize = False
        Me._labelDocumentDirty.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me._labelDocumentDirty.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._labelDocumentDirty.DoubleClickEnabled = True
        Me._labelDocumentDirty.Name = "_labelDocumentDirty"
        Me._labelDocumentDirty.Size = New System.Drawing.Size(40, 17)
        Me._labelDocumentDirty.Text = "Read"
        '
        '_labelDocumentOverwrite
        '
        Me._labelDocumentOverwrite.AutoSize = False
        Me._labelDocumentOverwrite.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me._labelDocumentOverwrite.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._labelDocumentOverwrite.DoubleClickEnabled = True
        Me._labelDocumentOverwrite.Name = "_labelDocumentOverwrite"
        Me._labelDocumentOverwrite.Size = New System.Drawing.Size(40, 17)
        Me._labelDocumentOverwrite.Text = "Ovr"
        '
        '_labelDocumentModified
        '
        Me._labelDocumentModified.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me._labelDocumentModified.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._labelDocumentModified.Name = "_labelDocumentModified"
        Me._labelDocumentModified.Size = New System.Drawing.Size(239, 17)
        Me._labelDocumentModified.Spring = True
        Me._labelDocumentModified.Text = "Dirty"
        Me._labelDocumentModified.ToolTipText = "Document Modified:  Displays the document current dirty flag state."
        '
        '_rtb
        '
        Me._rtb.AcceptsTab = True
        Me._rtb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me._rtb.ContextMenuStrip = Me._contextMenuInsertTable
        Me._rtb.Dock = System.Windows.Forms.DockStyle.Fill
        Me._rtb.Location = New System.Drawing.Point(1, 20)
        Me._rtb.Name = "_rtb"
        Me._rtb.PrinterSettings = Nothing
        charStyle1.Bold = False
        charStyle1.Italic = False
        charStyle1.Link = False
        charStyle1.Strikeout = False
        charStyle1.Underline = False
        Me._rtb.SelectionCharStyle = charStyle1
        Me._rtb.SelectionFont2 = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        paraLineSpacing1.ExactSpacing = 0
        paraLineSpacing1.SpacingStyle = ExtRTB.AdvRTB.ParaLineSpacing.LineSpacingStyle.Exact
        Me._rtb.SelectionLineSpacing = paraLineSpacing1
        paraListStyle1.BulletCharCode = CType(0, System.Int16)
        paraListStyle1.NumberingStart = CType(0, System.Int16)
        paraListStyle1.Style = ExtRTB.AdvRTB.ParaListStyle.ListStyle.None
        paraListStyle1.Type = ExtRTB.AdvRTB.ParaListStyle.ListType.None
        Me._rtb.SelectionListType = paraListStyle1
        Me._rtb.SelectionSpaceAfter = 0
        Me._rtb.SelectionSpaceBefore = 0
        Me._rtb.SelectionSubScript = False
        Me._rtb.SelectionSuperScript = False
        Me._rtb.Size = New System.Drawing.Size(653, 475)
        Me._rtb.TabIndex = 16
        Me._rtb.Text = String.Empty
        '
        '_menuTop
        '
        Me._menuTop.Dock = System.Windows.Forms.DockStyle.None
        Me._menuTop.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me._menuTop.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._menuFile, Me._menuEdit, Me._menuFormat, Me._menuHelp, Me._menuFormatTabs, Me._menuInsert})
        Me._menuTop.Location = New System.Drawing.Point(0, 0)
        Me._menuTop.Name = "_menuTop"
        Me._menuTop.Size = New System.Drawing.Size(654, 24)
        Me._menuTop.TabIndex = 0
        Me._menuTop.Text = "Menu"
        '
        '_menuFile
        '
        Me._menuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._menuFileNew, Me._separatorFile0, Me._menuFileOpen, Me._menuFileSave, Me._menuFileSaveAs, Me._separatorFile1, Me._menuFileExportToHtml, Me._menuFileExportToRtf, Me._separatorFile2, Me._menuFileExit})
        Me._menuFile.Name = "_menuFile"
        Me._menuFile.Size = New System.Drawing.Size(37, 20)
        Me._menuFile.Text = "File"
        '
        '_menuFileNew
        '
        Me._menuFileNew.Image = My.Resources.NewDocument
        Me._menuFileNew.Name = "_menuFileNew"
        Me._menuFileNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me._menuFileNew.Size = New System.Drawing.Size(192, 22)
        Me._menuFileNew.Text = "New"
        Me._menuFileNew.ToolTipText = "Create a new format."
        '
        '_separatorFile0
        '
        Me._separatorFile0.Name = "_separatorFile0"
        Me._separatorFile0.Size = New System.Drawing.Size(189, 6)
        '
        '_menuFileOpen
        '
        Me._menuFileOpen.Image = My.Resources.OpenDocument
        Me._menuFileOpen.Name = "_menuFileOpen"
        Me._menuFileOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me._menuFileOpen.Size = New System.Drawing.Size(192, 22)
        Me._menuFileOpen.Text = "Open..."
        Me._menuFileOpen.ToolTipText = "Open a document or format file."
        '
        '_menuFileSave
        '
        Me._menuFileSave.Image = My.Resources.SaveDocument
        Me._menuFileSave.Name = "_menuFileSave"
        Me._menuFileSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me._menuFileSave.Size = New System.Drawing.Size(192, 22)
        Me._menuFileSave.Text = "Save"
        Me._menuFileSave.ToolTipText = "Save to the current document or format file."
        '
        '_menuFileSaveAs
        '
        Me._menuFileSaveAs.Name = "_menuFileSaveAs"
        Me._menuFileSaveAs.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me._menuFileSaveAs.Size = New System.Drawing.Size(192, 22)
        Me._menuFileSaveAs.Text = "Save As..."
        Me._menuFileSaveAs.ToolTipText = "Save to a new document or format file."
        '
        '_separatorFile1
        '
        Me._separatorFile1.Name = "_separatorFile1"
        Me._separatorFile1.Size = New System.Drawing.Size(189, 6)
        '
        '_menuFileExportToHtml
        '
        Me._menuFileExportToHtml.Image = My.Resources.ExportHtml
        Me._menuFileExportToHtml.Name = "_menuFileExportToHtml"
        Me._menuFileExportToHtml.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me._menuFileExportToHtml.Size = New System.Drawing.Size(192, 22)
        Me._menuFileExportToHtml.Text = "Export To Html..."
        Me._menuFileExportToHtml.ToolTipText = "Export the contents of the rich text box to a html file."
        '
        '_menuFileExportToRtf
        '
        Me._menuFileExportToRtf.Image = My.Resources.ExportRtf
        Me._menuFileExportToRtf.Name = "_menuFileExportToRtf"
        Me._menuFileExportToRtf.Size = New System.Drawing.Size(192, 22)
        Me._menuFileExportToRtf.Text = "Export To Rtf..."
        Me._menuFileExportToRtf.ToolTipText = "Export the contents of the rich text box to a rtf file."
        '
        '_separatorFile2
        '
        Me._separatorFile2.Name = "_separatorFile2"
        Me._separatorFile2.Size = New System.Drawing.Size(189, 6)
        '
        '_menuFileExit
        '
        Me._menuFileExit.Name = "_menuFileExit"
        Me._menuFileExit.Size = New System.Drawing.Size(192, 22)
        Me._menuFileExit.Text = "Exit"
        Me._menuFileExit.ToolTipText = "Close the current document.  This will prompt to save the file and/or close the " & _
            "format file if changes were made."
        '
        '_menuEdit
        '
        Me._menuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._menuEditUndo, Me._menuEditRedo, Me._separatorEdit0, Me._menuEditSelectAll, Me._separatorEdit1, Me._menuEditCut, Me._menuEditCopy, Me._menuEditPaste})
        Me._menuEdit.Name = "_menuEdit"
        Me._menuEdit.Size = New System.Drawing.Size(39, 20)
        Me._menuEdit.Text = "Edit"
        '
        '_menuEditUndo
        '
        Me._menuEditUndo.Image = My.Resources.Undo
        Me._menuEditUndo.Name = "_menuEditUndo"
        Me._menuEditUndo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me._menuEditUndo.Size = New System.Drawing.Size(160, 22)
        Me._menuEditUndo.Text = "Undo"
        Me._menuEditUndo.ToolTipText = "Undo the last change."
        '
        '_menuEditRedo
        '
        Me._menuEditRedo.Image = My.Resources.Redo
        Me._menuEditRedo.Name = "_menuEditRedo"
        Me._menuEditRedo.Size = New System.Drawing.Size(160, 22)
        Me._menuEditRedo.Text = "Redo"
        Me._menuEditRedo.ToolTipText = "Redo the last change."
        '
        '_separatorEdit0
        '
        Me._separatorEdit0.Name = "_separatorEdit0"
        Me._separatorEdit0.Size = New System.Drawing.Size(157, 6)
        '
        '_menuEditSelectAll
        '
        Me._menuEditSelectAll.Name = "_menuEditSelectAll"
        Me._menuEditSelectAll.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me._menuEditSelectAll.Size = New System.Drawing.Size(160, 22)
        Me._menuEditSelectAll.Text = "Select All"
        Me._menuEditSelectAll.ToolTipText = "Select all the text in the rich text box."
        '
        '_separatorEdit1
        '
        Me._separatorEdit1.Name = "_separatorEdit1"
        Me._separatorEdit1.Size = New System.Drawing.Size(157, 6)
        '
        '_menuEditCut
        '
        Me._menuEditCut.Image = My.Resources.Cut
        Me._menuEditCut.Name = "_menuEditCut"
        Me._menuEditCut.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me._menuEditCut.Size = New System.Drawing.Size(160, 22)
        Me._menuEditCut.Text = "Cut"
        Me._menuEditCut.ToolTipText = "Cut the current selection and place a copy on to the clipboard."
        '
        '_menuEditCopy
        '
        Me._menuEditCopy.Image = My.Resources.Copy
        Me._menuEditCopy.Name = "_menuEditCopy"
        Me._menuEditCopy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me._menuEditCopy.Size = New System.Drawing.Size(160, 22)
        Me._menuEditCopy.Text = "Copy"
        Me._menuEditCopy.ToolTipText = "Copy the current selection to clipboard."
        '
        '_menuEditPaste
        '
        Me._menuEditPaste.Image = My.Resources.Paste
        Me._menuEditPaste.Name = "_menuEditPaste"
        Me._menuEditPaste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me._menuEditPaste.Size = New System.Drawing.Size(160, 22)
        Me._menuEditPaste.Text = "Paste"
        Me._menuEditPaste.ToolTipText = "Paste the current clipboard content at the insertion point of the current selecti" & _
            "on."
        '
        '_menuFormat
        '
        Me._menuFormat.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._menuFormatFont, Me._menuFormatWordWrap, Me._separatorFormat0, Me._menuFormatBookmark, Me._menuFormatBookmarkNext, Me._menuFormatBookmarkPrevious, Me._menuFormatSpellingCheck})
        Me._menuFormat.Name = "_menuFormat"
        Me._menuFormat.Size = New System.Drawing.Size(43, 20)
        Me._menuFormat.Text = "Tools"
        '
        '_menuFormatFont
        '
        Me._menuFormatFont.Image = My.Resources.FormatFont
        Me._menuFormatFont.Name = "_menuFormatFont"
        Me._menuFormatFont.Size = New System.Drawing.Size(166, 22)
        Me._menuFormatFont.Text = "Font..."
        Me._menuFormatFont.ToolTipText = "Display the font dialog."
        '
        '_menuFormatWordWrap
        '
        Me._menuFormatWordWrap.Image = My.Resources.WordWrap
        Me._menuFormatWordWrap.Name = "_menuFormatWordWrap"
        Me._menuFormatWordWrap.Size = New System.Drawing.Size(166, 22)
        Me._menuFormatWordWrap.Text = "Word Wrap"
        Me._menuFormatWordWrap.ToolTipText = "Toggles the word wrapping on or off."
        '
        '_separatorFormat0
        '
        Me._separatorFormat0.Name = "_separatorFormat0"
        Me._separatorFormat0.Size = New System.Drawing.Size(163, 6)
        '
        '_menuFormatBookmark
        '
        Me._menuFormatBookmark.Image = My.Resources.Bold
        Me._menuFormatBookmark.Name = "_menuFormatBookmark"
        Me._menuFormatBookmark.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me._menuFormatBookmark.Size = New System.Drawing.Size(166, 22)
        Me._menuFormatBookmark.Text = "Bookmark"
        Me._menuFormatBookmark.ToolTipText = "Toggles a bookmark of the current selection in the document."
        '
        '_menuFormatBookmarkNext
        '
        Me._menuFormatBookmarkNext.Image = My.Resources.Italic
        Me._menuFormatBookmarkNext.Name = "_menuFormatBookmarkNext"
        Me._menuFormatBookmarkNext.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me._menuFormatBookmarkNext.Size = New System.Drawing.Size(166, 22)
        Me._menuFormatBookmarkNext.Text = "Bookmark Next"
        Me._menuFormatBookmarkNext.ToolTipText = "Moves selection down to the next bookmark."
        '
        '_menuFormatBookmarkPrevious
        '
        Me._menuFormatBookmarkPrevious.Image = CType(resources.GetObject("_menuFormatBookmarkPrevious.Image"), System.Drawing.Image)
        Me._menuFormatBookmarkPrevious.Name = "_menuFormatBookmarkPrevious"
        Me._menuFormatBookmarkPrevious.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me._menuFormatBookmarkPrevious.Size = New System.Drawing.Size(166, 22)
        Me._menuFormatBookmarkPrevious.Text = "Bookmark Previous"
        Me._menuFormatBookmarkPrevious.ToolTipText = "Moves selection up to the previous bookmark."
        '
        '_menuFormatSpellingCheck
        '
        Me._menuFormatSpellingCheck.Name = "_menuFormatSpellingCheck"
        Me._menuFormatSpellingCheck.Size = New System.Drawing.Size(166, 22)
        Me._menuFormatSpellingCheck.Text = "Check Spelling"
        Me._menuFormatSpellingCheck.ToolTipText = "Toggles to check spelling before saving a document."
        '
        '_menuHelp
        '
        Me._menuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._menuHelpExtRTB_Help, Me._separatorHelp0, Me._menuHelpAbout, Me._menuHelpTips})
        Me._menuHelp.Name = "_menuHelp"
        Me._menuHelp.Size = New System.Drawing.Size(46, 20)
        Me._menuHelp.Text = "&Help"
        '
        '_menuHelpExtRTB_Help
        '
        Me._menuHelpExtRTB_Help.Image = My.Resources.Help
        Me._menuHelpExtRTB_Help.Name = "_menuHelpExtRTB_Help"
        Me._menuHelpExtRTB_Help.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me._menuHelpExtRTB_Help.Size = New System.Drawing.Size(152, 22)
        Me._menuHelpExtRTB_Help.Text = "Help"
        Me._menuHelpExtRTB_Help.ToolTipText = "Display the Universal Converter Help files."
        '
        '_separatorHelp0
        '
        Me._separatorHelp0.Name = "_separatorHelp0"
        Me._separatorHelp0.Size = New System.Drawing.Size(149, 6)
        '
        '_menuHelpAbout
        '
        Me._menuHelpAbout.Image = My.Resources.About
        Me._menuHelpAbout.Name = "_menuHelpAbout"
        Me._menuHelpAbout.Size = New System.Drawing.Size(152, 22)
        Me._menuHelpAbout.Text = "About"
        Me._menuHelpAbout.ToolTipText = "Display credit information and version number."
        '
        '_menuHelpTips
        '
        Me._menuHelpTips.Checked = True
        Me._menuHelpTips.CheckOnClick = True
        Me._menuHelpTips.CheckState = System.Windows.Forms.CheckState.Checked
        Me._menuHelpTips.Image = My.Resources.HelpTips
        Me._menuHelpTips.Name = "_menuHelpTips"
        Me._menuHelpTips.Size = New System.Drawing.Size(152, 22)
        Me._menuHelpTips.Text = ""
        Me._menuHelpTips.ToolTipText = ""
        '
        '_menuFormatTabs
        '
        Me._menuFormatTabs.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._menuFormatTabSpaces, Me._menuFormatAlign})
        Me._menuFormatTabs.Name = "_menuFormatTabs"
        Me._menuFormatTabs.Size = New System.Drawing.Size(72, 20)
        Me._menuFormatTabs.Text = "Set Tabs"
        '
        '_menuFormatTabSpaces
        '
        Me._menuFormatTabSpaces.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._menuFormatTabs5, Me._menuFormatTabs4, Me._menuFormatTabs3, Me._menuFormatTabs2, Me._menuFormatTabs1})
        Me._menuFormatTabSpaces.Image = My.Resources.TabSpaces
        Me._menuFormatTabSpaces.Name = "_menuFormatTabSpaces"
        Me._menuFormatTabSpaces.Size = New System.Drawing.Size(108, 22)
        Me._menuFormatTabSpaces.Text = ""
        '
        '_menuFormatTabs5
        '
        Me._menuFormatTabs5.Name = "_menuFormatTabs5"
        Me._menuFormatTabs5.Size = New System.Drawing.Size(105, 22)
        Me._menuFormatTabs5.Text = "5 spaces"
        '
        '_menuFormatTabs4
        '
        Me._menuFormatTabs4.Name = "_menuFormatTabs4"
        Me._menuFormatTabs4.Size = New System.Drawing.Size(105, 22)
        Me._menuFormatTabs4.Text = "4 spaces"
        '
        '_menuFormatTabs3
        '
        Me._menuFormatTabs3.Name = "_menuFormatTabs3"
        Me._menuFormatTabs3.Size = New System.Drawing.Size(105, 22)
        Me._menuFormatTabs3.Text = "3 spaces"
        '
        '_menuFormatTabs2
        '
        Me._menuFormatTabs2.Name = "_menuFormatTabs2"
        Me._menuFormatTabs2.Size = New System.Drawing.Size(105, 22)
        Me._menuFormatTabs2.Text = "2 spaces"
        '
        '_menuFormatTabs1
        '
        Me._menuFormatTabs1.Name = "_menuFormatTabs1"
        Me._menuFormatTabs1.Size = New System.Drawing.Size(105, 22)
        Me._menuFormatTabs1.Text = ""
        '
        '_menuFormatAlign
        '
        Me._menuFormatAlign.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._menuFormatAlignLeft, Me._menuFormatAlignCenter, Me._menuFormatAlignRight, Me._menuFormatAlignJustify})
        Me._menuFormatAlign.Name = "_menuFormatAlign"
        Me._menuFormatAlign.Size = New System.Drawing.Size(108, 22)
        Me._menuFormatAlign.Text = ""
        '
        '_menuFormatAlignLeft
        '
        Me._menuFormatAlignLeft.Image = CType(resources.GetObject("_menuFormatAlignLeft.Image"), System.Drawing.Image)
        Me._menuFormatAlignLeft.Name = "_menuFormatAlignLeft"
        Me._menuFormatAlignLeft.Size = New System.Drawing.Size(108, 22)
        Me._menuFormatAlignLeft.Text = "Align Left"
        '
        '_menuFormatAlignCenter
        '
        Me._menuFormatAlignCenter.Image = CType(resources.GetObject("_menuFormatAlignCenter.Image"), System.Drawing.Image)
        Me._menuFormatAlignCenter.Name = "_menuFormatAlignCenter"
        Me._menuFormatAlignCenter.Size = New System.Drawing.Size(108, 22)
        Me._menuFormatAlignCenter.Text = ""
        '
        '_menuFormatAlignRight
        '
        Me._menuFormatAlignRight.Image = CType(resources.GetObject("_menuFormatAlignRight.Image"), System.Drawing.Image)
        Me._menuFormatAlignRight.Name = "_menuFormatAlignRight"
        Me._menuFormatAlignRight.Size = New System.Drawing.Size(108, 22)
        Me._menuFormatAlignRight.Text = "Align Right"
        '
        '_menuFormatAlignJustify
        '
        Me._menuFormatAlignJustify.Image = CType(resources.GetObject("_menuFormatAlignJustify.Image"), System.Drawing.Image)
        Me._menuFormatAlignJustify.Name = "_menuFormatAlignJustify"
        Me._menuFormatAlignJustify.Size = New System.Drawing.Size(108, 22)
        Me._menuFormatAlignJustify.Text = ""
        '
        '_menuInsert
        '
        Me._menuInsert.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._menuInsertNewTable, Me._menuInsertTableProperties, Me._separatorInsert0, Me._menuInsertImage, Me._menuInsertImageFromFile})
        Me._menuInsert.Name = "_menuInsert"
        Me._menuInsert.Size = New System.Drawing.Size(54, 20)
        Me._menuInsert.Text = ""
        '
        '_menuInsertNewTable
        '
        Me._menuInsertNewTable.Image = My.Resources.InsertTable
        Me._menuInsertNewTable.Name = "_menuInsertNewTable"
        Me._menuInsertNewTable.Size = New System.Drawing.Size(196, 22)
        Me._menuInsertNewTable.Text = ""
        Me._menuInsertNewTable.ToolTipText = ""
        '
        '_menuInsertTableProperties
        '
        Me._menuInsertTableProperties.Image = My.Resources.TableProperties
        Me._menuInsertTableProperties.Name = "_menuInsertTableProperties"
        Me._menuInsertTableProperties.Size = New System.Drawing.Size(196, 22)
        Me._menuInsertTableProperties.Text = ""
        Me._menuInsertTableProperties.ToolTipText = ""
        '
        '_separatorInsert0
        '
        Me._separatorInsert0.Name = "_separatorInsert0"
        Me._separatorInsert0.Size = New System.Drawing.Size(193, 6)
        '
        '_menuInsertImage
        '
        Me._menuInsertImage.Image = My.Resources.InsertImage
        Me._menuInsertImage.Name = "_menuInsertImage"
        Me._menuInsertImage.Size = New System.Drawing.Size(196, 22)
        Me._menuInsertImage.Text = ""
        Me._menuInsertImage.ToolTipText = ""
        '
        '_menuInsertImageFromFile
        '
        Me._menuInsertImageFromFile.Image = My.Resources.ImageFromFile
        Me._menuInsertImageFromFile.Name = "_menuInsertImageFromFile"
        Me._menuInsertImageFromFile.Size = New System.Drawing.Size(196, 22)
        Me._menuInsertImageFromFile.Text = ""
        Me._menuInsertImageFromFile.ToolTipText = ""
        '
        '_toolbar
        '
        Me._toolbar.AutoSize = False
        Me._toolbar.Dock = System.Windows.Forms.DockStyle.None
        Me._toolbar.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me._toolbar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._buttonNewFile, Me._buttonOpenFile, Me._buttonSaveFile, Me._tbSeparator1, Me._buttonPrint, Me._buttonPrintPreview, Me._tbSeparator2, Me._buttonCut, Me._buttonCopy, Me._buttonPaste, Me._tbSeparator3, Me._buttonUndo, Me._buttonRedo, Me._tbSeparator4, Me._button_AlignLeft, Me._button_AlignCenter, Me._button_AlignRight, Me._button_AlignJustify, Me._tbSeparator5, Me._button_BoldText, Me._button_ItalicText, Me._button_UnderlineText, Me._tbSeparator6, Me._buttonInsertImage, Me._buttonInsertTable, Me._menuZoomLabel, Me._tbSeparator7, Me._formatFontDlg, Me._buttonAbout, Me._findDlg, Me._messageDlg, Me._optionsDlg, Me._formatFontColorDlg})
        Me._toolbar.Location = New System.Drawing.Point(0, 24)
        Me._toolbar.Name = "_toolbar"
        Me._toolbar.Size = New System.Drawing.Size(654, 25)
        Me._toolbar.Stretch = True
        Me._toolbar.TabIndex = 1
        Me._toolbar.Text = "Format"
        '
        '_buttonNewFile
        '
        Me._buttonNewFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._buttonNewFile.Image = My.Resources.NewDocument
        Me._buttonNewFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._buttonNewFile.Name = "_buttonNewFile"
        Me._buttonNewFile.Size = New System.Drawing.Size(23, 22)
        Me._buttonNewFile.Text = ""
        '
        '_buttonOpenFile
        '
        Me._buttonOpenFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._buttonOpenFile.Image = My.Resources.OpenDocument
        Me._buttonOpenFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._buttonOpenFile.Name = "_buttonOpenFile"
        Me._buttonOpenFile.Size = New System.Drawing.Size(23, 22)
        Me._buttonOpenFile.Text = "OpenFile"
        '
        '_buttonSaveFile
        '
        Me._buttonSaveFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._buttonSaveFile.Image = My.Resources.SaveDocument
        Me._buttonSaveFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._buttonSaveFile.Name = "_buttonSaveFile"
        Me._buttonSaveFile.Size = New System.Drawing.Size(23, 22)
        Me._buttonSaveFile.Text = "SaveFile"
        '
        '_tbSeparator1
        '
        Me._tbSeparator1.Name = "_tbSeparator1"
        Me._tbSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        '_buttonPrint
        '
        Me._buttonPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._buttonPrint.Image = My.Resources.ExportHtml
        Me._buttonPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._buttonPrint.Name = "_buttonPrint"
        Me._buttonPrint.Size = New System.Drawing.Size(23, 22)
        Me._buttonPrint.Text = "Export the contents of the rich text box to a html file."
        '
        '_buttonPrintPreview
        '
        Me._buttonPrintPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._buttonPrintPreview.Image = My.Resources.ExportRtf
        Me._buttonPrintPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._buttonPrintPreview.Name = "_buttonPrintPreview"
        Me._buttonPrintPreview.Size = New System.Drawing.Size(23, 22)
        Me._buttonPrintPreview.Text = "Rich Text Print Preview"
        '
        '_tbSeparator2
        '
        Me._tbSeparator2.Name = "_tbSeparator2"
        Me._tbSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        '_buttonCut
        '
        Me._buttonCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._buttonCut.Image = My.Resources.Cut
        Me._buttonCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._buttonCut.Name = "_buttonCut"
        Me._buttonCut.Size = New System.Drawing.Size(23, 22)
        Me._buttonCut.Text = "Cut the current selection and place a copy on to the clipboard."
        '
        '_buttonCopy
        '
        Me._buttonCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._buttonCopy.Image = My.Resources.Copy
        Me._buttonCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._buttonCopy.Name = "_buttonCopy"
        Me._buttonCopy.Size = New System.Drawing.Size(23, 22)
        Me._buttonCopy.Text = "Copy the current selection to clipboard."
        '
        '_buttonPaste
        '
        Me._buttonPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._buttonPaste.Image = My.Resources.Paste
        Me._buttonPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._buttonPaste.Name = "_buttonPaste"
        Me._buttonPaste.Size = New System.Drawing.Size(23, 22)
        Me._buttonPaste.Text = "Paste the current clipboard content at the insertion point of the current selecti" & _
            "on."
        '
        '_tbSeparator3
        '
        Me._tbSeparator3.Name = "_tbSeparator3"
        Me._tbSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        '_buttonUndo
        '
        Me._buttonUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._buttonUndo.Image = My.Resources.Undo
        Me._buttonUndo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._buttonUndo.Name = "_buttonUndo"
        Me._buttonUndo.Size = New System.Drawing.Size(23, 22)
        Me._buttonUndo.Text = "Undo"
        '
        '_buttonRedo
        '
        Me._buttonRedo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._buttonRedo.Image = My.Resources.Redo
        Me._buttonRedo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._buttonRedo.Name = "_buttonRedo"
        Me._buttonRedo.Size = New System.Drawing.Size(23, 22)
        Me._buttonRedo.Text = "Redo"
        '
        '_tbSeparator4
        '
        Me._tbSeparator4.Name = "_tbSeparator4"
        Me._tbSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        '_button_AlignLeft
        '
        Me._button_AlignLeft.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._button_AlignLeft.Image = CType(resources.GetObject("_button_AlignLeft.Image"), System.Drawing.Image)
        Me._button_AlignLeft.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._button_AlignLeft.Name = "_button_AlignLeft"
        Me._button_AlignLeft.Size = New System.Drawing.Size(23, 22)
        Me._button_AlignLeft.Text = "Align Left"
        Me._button_AlignLeft.ToolTipText = ""
        '
        '_button_AlignCenter
        '
        Me._button_AlignCenter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._button_AlignCenter.Image = CType(resources.GetObject("_button_AlignCenter.Image"), System.Drawing.Image)
        Me._button_AlignCenter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._button_AlignCenter.Name = "_button_AlignCenter"
        Me._button_AlignCenter.Size = New System.Drawing.Size(23, 22)
        Me._button_AlignCenter.Text = "Align Center"
        Me._button_AlignCenter.ToolTipText = ""
        '
        '_button_AlignRight
        '
        Me._button_AlignRight.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._button_AlignRight.Image = CType(resources.GetObject("_button_AlignRight.Image"), System.Drawing.Image)
        Me._button_AlignRight.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._button_AlignRight.Name = "_button_AlignRight"
        Me._button_AlignRight.Size = New System.Drawing.Size(23, 22)
        Me._button_AlignRight.Text = "Align Right"
        Me._button_AlignRight.ToolTipText = ""
        '
        '_button_AlignJustify
        '
        Me._button_AlignJustify.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._button_AlignJustify.Image = CType(resources.GetObject("_button_AlignJustify.Image"), System.Drawing.Image)
        Me._button_AlignJustify.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._button_AlignJustify.Name = "_button_AlignJustify"
        Me._button_AlignJustify.Size = New System.Drawing.Size(23, 22)
        Me._button_AlignJustify.Text = ""
        Me._button_AlignJustify.ToolTipText = ""
        '
        '_tbSeparator5
        '
        Me._tbSeparator5.Name = "_tbSeparator5"
        Me._tbSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        '_button_BoldText
        '
        Me._button_BoldText.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._button_BoldText.Image = My.Resources.Bold
        Me._button_BoldText.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._button_BoldText.Name = "_button_BoldText"
        Me._button_BoldText.Size = New System.Drawing.Size(23, 22)
        Me._button_BoldText.Text = "Toggle Bold"
        '
        '_button_ItalicText
        '
        Me._button_ItalicText.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._button_ItalicText.Image = My.Resources.Italic
        Me._button_ItalicText.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._button_ItalicText.Name = "_button_ItalicText"
        Me._button_ItalicText.Size = New System.Drawing.Size(23, 22)
        Me._button_ItalicText.Text = "Toggle Italic"
        '
        '_button_UnderlineText
        '
        Me._button_UnderlineText.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._button_UnderlineText.Image = CType(resources.GetObject("_button_UnderlineText.Image"), System.Drawing.Image)
        Me._button_UnderlineText.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._button_UnderlineText.Name = "_button_UnderlineText"
        Me._button_UnderlineText.Size = New System.Drawing.Size(23, 22)
        Me._button_UnderlineText.Text = "Toggle Underline"
        '
        '_tbSeparator6
        '
        Me._tbSeparator6.Name = "_tbSeparator6"
        Me._tbSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        '_buttonInsertImage
        '
        Me._buttonInsertImage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._buttonInsertImage.Image = My.Resources.InsertImage
        Me._buttonInsertImage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._buttonInsertImage.Name = "_buttonInsertImage"
        Me._buttonInsertImage.Size = New System.Drawing.Size(23, 22)
        Me._buttonInsertImage.Text = "Insert Image"
        Me._buttonInsertImage.ToolTipText = "Insert Image"
        '
        '_buttonInsertTable
        '
        Me._buttonInsertTable.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._buttonInsertTable.Image = My.Resources.InsertTable
        Me._buttonInsertTable.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._buttonInsertTable.Name = "_buttonInsertTable"
        Me._buttonInsertTable.Size = New System.Drawing.Size(23, 22)
        Me._buttonInsertTable.Text = "Insert Table"
        '
        '_menuZoomLabel
        '
        Me._menuZoomLabel.Margin = New System.Windows.Forms.Padding(0, 1, 4, 2)
        Me._menuZoomLabel.Name = "_menuZoomLabel"
        Me._menuZoomLabel.Size = New System.Drawing.Size(0, 22)
        '
        '_tbSeparator7
        '
        Me._tbSeparator7.Name = "_tbSeparator7"
        Me._tbSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        '_formatFontDlg
        '
        Me._formatFontDlg.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._formatFontDlg.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._menuFormatZoomComboBox, Me._fontDlgSeparator0, Me._menuFormatZoomTextBox})
        Me._formatFontDlg.Image = My.Resources.FontDialog
        Me._formatFontDlg.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._formatFontDlg.Name = "_formatFontDlg"
        Me._formatFontDlg.Size = New System.Drawing.Size(29, 22)
        Me._formatFontDlg.Text = "Font Dialog"
        '
        '_menuFormatZoomComboBox
        '
        Me._menuFormatZoomComboBox.AutoSize = False
        Me._menuFormatZoomComboBox.BackColor = System.Drawing.Color.White
        Me._menuFormatZoomComboBox.DropDownHeight = 200
        Me._menuFormatZoomComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._menuFormatZoomComboBox.IntegralHeight = False
        Me._menuFormatZoomComboBox.Name = "_menuFormatZoomComboBox"
        Me._menuFormatZoomComboBox.Size = New System.Drawing.Size(200, 21)
        '
        '_fontDlgSeparator0
        '
        Me._fontDlgSeparator0.Name = "_fontDlgSeparator0"
        Me._fontDlgSeparator0.Size = New System.Drawing.Size(257, 6)
        '
        '_menuFormatZoomTextBox
        '
        Me._menuFormatZoomTextBox.AutoSize = False
        Me._menuFormatZoomTextBox.BackColor = System.Drawing.Color.OldLace
        Me._menuFormatZoomTextBox.Name = "_menuFormatZoomTextBox"
        Me._menuFormatZoomTextBox.Size = New System.Drawing.Size(200, 21)
        Me._menuFormatZoomTextBox.Text = ""
        '
        '_buttonAbout
        '
        Me._buttonAbout.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._buttonAbout.Image = My.Resources.About
        Me._buttonAbout.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._buttonAbout.Name = "_buttonAbout"
        Me._buttonAbout.Size = New System.Drawing.Size(23, 22)
        Me._buttonAbout.Text = "Display credit information and version number."
        '
        '_findDlg
        '
        Me._findDlg.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._findDlg.Image = My.Resources.FindReplace
        Me._findDlg.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._findDlg.Name = "_findDlg"
        Me._findDlg.Size = New System.Drawing.Size(23, 22)
        Me._findDlg.Text = "Find/Replace Dialog"
        '
        '_messageDlg
        '
        Me._messageDlg.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._messageDlg.Image = My.Resources.MessageWindow
        Me._messageDlg.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._messageDlg.Name = "_messageDlg"
        Me._messageDlg.Size = New System.Drawing.Size(23, 22)
        Me._messageDlg.Text = "Message Window"
        '
        '_optionsDlg
        '
        Me._optionsDlg.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._optionsDlg.Image = My.Resources.EditorOptions
        Me._optionsDlg.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._optionsDlg.Name = "_optionsDlg"
        Me._optionsDlg.Size = New System.Drawing.Size(23, 22)
        Me._optionsDlg.Text = "Editor Options"
        '
        '_formatFontColorDlg
        '
        Me._formatFontColorDlg.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._formatFontColorDlg.Image = My.Resources.FontColor
        Me._formatFontColorDlg.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._formatFontColorDlg.Name = "_formatFontColorDlg"
        Me._formatFontColorDlg.Size = New System.Drawing.Size(23, 22)
        Me._formatFontColorDlg.Text = "Font Color Dialog"
        '
        '_labelTitle
        '
        Me._labelTitle.Font = New System.Drawing.Font("", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'ReportViewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(654, 591)
        Me.Controls.Add(Me._topContainer)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me._menuTop
        Me.MaximizeBox = False
        Me.Name = "ReportViewer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Universal Business Converter"
        Me._formatToolbar.ResumeLayout(False)
        Me._formatToolbar.PerformLayout()
        Me._contextMenuInsertTable.ResumeLayout(False)
        CType(Me._fontName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._fontSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._buttonForeColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me._topContainer.BottomToolStripPanel.ResumeLayout(False)
        Me._topContainer.BottomToolStripPanel.PerformLayout()
        Me._topContainer.ContentPanel.ResumeLayout(False)
        Me._topContainer.TopToolStripPanel.ResumeLayout(False)
        Me._topContainer.TopToolStripPanel.PerformLayout()
        Me._topContainer.ResumeLayout(False)
        Me._topContainer.PerformLayout()
        Me._statusStrip.ResumeLayout(False)
        Me._statusStrip.PerformLayout()
        Me._menuTop.ResumeLayout(False)
        Me._menuTop.PerformLayout()
        Me._toolbar.ResumeLayout(False)
        Me._toolbar.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
