Partial Public Class ReportViewer

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ' The names the template preview (TemplateManager.PreviewTemplate) uses for the editor and its
    ' buttons.
    Friend ToolStripButtonOpen, ToolStripButtonSave, ToolStripButtonAbout, ToolStripButtonHelp As ToolStripItem
    ''' <summary>
    ''' TxtReportText and RichTextBox1 are both set to _rtb in New. The template preview and the
    ''' editor code therefore work on one and the same control, and text written through either name
    ''' shows under the other.
    ''' </summary>
    Friend TxtReportText As RichTextBox
    ' The names the editor code (ReportViewer.2.vb) uses for the editor, its dialogs, the font boxes
    ' and the buttons and menu items it keeps checked; no list buttons are created.
    Friend RichTextBox1 As ExtRTB.AdvRTB
    ''' <summary>
    ''' OpenFiles is set in New to _dlgOpenFile, so showing it through either name opens the same
    ''' dialog with the same settings.
    ''' </summary>
    Friend OpenFiles As OpenFileDialog
    ''' <summary>
    ''' FontDialog1 is set in New to _dlgFont, so both names refer to one font dialog.
    ''' </summary>
    Friend FontDialog1 As FontDialog
    ''' <summary>
    ''' Unlike the other aliases, MainPrintDialog is created with the form itself rather than taken
    ''' from a control. It already holds a dialog before New runs and has no counterpart among the
    ''' WithEvents fields below.
    ''' </summary>
    Friend MainPrintDialog As New PrintDialog
    ''' <summary>
    ''' fonts and fontsized are set in New to the DevExpress combo boxes _fontName and _fontSize.
    ''' </summary>
    Friend fonts, fontsized As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' New sets the bold, italic, underline and alignment buttons. ListButtonBullet and
    ''' ListButtonNumbers keep Nothing, so any code that reaches them has to check for Nothing
    ''' first.
    ''' </summary>
    Friend ModButtonBold, ModButtonItalic, ModButtonUnderline, AlignButtonLeft, AlignButtonCenter, AlignButtonRight, AlignButtonJustify, ListButtonBullet, ListButtonNumbers As ToolStripButton
    ''' <summary>
    ''' SelectChanged sets the Checked state of ModButtonBold1 and RichTextBoxButtonBold together
    ''' with ModButtonBold, and does the same for italic and underline. The four numbered
    ''' AlignButton items are set to the _menuFormatAlign entries.
    ''' </summary>
    Friend ModButtonBold1, ModButtonItalic2, ModButtonUnderLine3, RichTextBoxButtonBold, RichTextBoxButtonItalic, RichTextBoxButtonUnderline, AlignButtonLeft1, AlignButtonCenter2, AlignButtonRight3, AlignButtonJustify4 As ToolStripMenuItem

    ''' <summary>
    ''' InitializeComponent has to run before the assignments below. The aliases are plain fields
    ''' that copy a reference once, so an alias copied before its control exists would hold Nothing
    ''' and keep it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' These four fields are typed as ToolStripItem. That lets ToolStripButtonHelp hold the
        ' menu item _menuHelpExtRTB_Help while the other three hold toolbar buttons.
        ToolStripButtonOpen = _buttonOpenFile
        ToolStripButtonSave = _buttonSaveFile
        ToolStripButtonAbout = _buttonAbout
        ToolStripButtonHelp = _menuHelpExtRTB_Help
        ' Both editor names receive the same AdvRTB instance; nothing here copies its contents.
        TxtReportText = _rtb
        RichTextBox1 = _rtb
        OpenFiles = _dlgOpenFile
        FontDialog1 = _dlgFont
        fonts = _fontName
        fontsized = _fontSize
        ' These are the toolbar's three style buttons, whose Checked state SelectChanged keeps in
        ' step with the selection.
        ModButtonBold = _button_BoldText
        ModButtonItalic = _button_ItalicText
        ModButtonUnderline = _button_UnderlineText
        ' ModButtonBold1, ModButtonItalic2 and ModButtonUnderLine3 are checked by SelectChanged
        ' along with the matching toolbar buttons, so these three menu items also show the
        ' selection's style.
        ModButtonBold1 = _menuFormatBookmark
        ModButtonItalic2 = _menuFormatBookmarkNext
        ModButtonUnderLine3 = _menuFormatBookmarkPrevious
        ' RichTextBoxButtonBold, RichTextBoxButtonItalic and RichTextBoxButtonUnderline are a
        ' second set of menu items that SelectChanged checks for the same three styles.
        RichTextBoxButtonBold = _menuMergeRight
        RichTextBoxButtonItalic = _menuTableDeleteRow
        RichTextBoxButtonUnderline = _menuTableDelete
        ' The toolbar's alignment buttons come first, then the matching _menuFormatAlign items;
        ' each pair names the same alignment.
        AlignButtonLeft = _button_AlignLeft
        AlignButtonCenter = _button_AlignCenter
        AlignButtonRight = _button_AlignRight
        AlignButtonJustify = _button_AlignJustify
        AlignButtonLeft1 = _menuFormatAlignLeft
        AlignButtonCenter2 = _menuFormatAlignCenter
        AlignButtonRight3 = _menuFormatAlignRight
        AlignButtonJustify4 = _menuFormatAlignJustify
    End Sub

    ''' <summary>
    ''' Starts an empty document by putting the editor's text, the file name, the modified flag and
    ''' the window title back to their starting values.
    ''' </summary>
    Private Sub NewFile(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RichTextBox1.Clear()
        ' filename is emptied so the cleared document is no longer tied to the file that was open
        ' before.
        filename = String.Empty
        ' Clear changes the text, so Modified is reset afterwards and the empty document counts as
        ' unchanged.
        RichTextBox1.Modified = False
        ' The title goes back to the plain resource text, with no file name in it.
        Me.Text = My.Resources.TITLE_TEXT
    End Sub

    ''' <summary>
    ''' Asks for a file name and saves under it. A cancelled dialog or an empty name leaves filename
    ''' and the file untouched.
    ''' </summary>
    Private Sub SaveAs_Function()
        If _dlgSaveFile.ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso _dlgSaveFile.FileName <> String.Empty Then
            filename = _dlgSaveFile.FileName
            ' SaveFile runs only after filename holds the chosen name. It is called with the
            ' sender and empty arguments that an event would pass.
            SaveFile(Me, EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Builds the editor's plain text by joining its Lines with Environment.NewLine. On Windows,
    ''' lines "a" and "b" give "a" &amp; vbCrLf &amp; "b", with no break after the last line, and an
    ''' empty box gives an empty string.
    ''' </summary>
    Private Function GetPlainText(ByVal box As RichTextBox) As String
        Return String.Join(Environment.NewLine, box.Lines)
    End Function

    ''' <summary>
    ''' Enables undo and redo as the editor allows.
    ''' </summary>
    Private Sub UpdateControls() Handles _rtb.TextChanged
        ' Runs on every change of _rtb's text. Each toolbar button and its menu item take the same
        ' CanUndo or CanRedo value, so the two can never disagree.
        _buttonUndo.Enabled = _rtb.CanUndo
        _menuEditUndo.Enabled = _rtb.CanUndo
        _buttonRedo.Enabled = _rtb.CanRedo
        _menuEditRedo.Enabled = _rtb.CanRedo
    End Sub

    ''' <summary>
    ''' Checks the bold, italic and underline buttons by the style of the selected text.
    ''' </summary>
    Sub SelectChanged()
        ' The selection's style is read once and applied to all nine items, three per style, so
        ' the toolbar and both menu sets show the same state.
        Dim style As ExtRTB.AdvRTB.CharStyle = RichTextBox1.SelectionCharStyle
        ModButtonBold.Checked = style.Bold : ModButtonBold1.Checked = style.Bold : RichTextBoxButtonBold.Checked = style.Bold
        ModButtonItalic.Checked = style.Italic : ModButtonItalic2.Checked = style.Italic : RichTextBoxButtonItalic.Checked = style.Italic
        ModButtonUnderline.Checked = style.Underline : ModButtonUnderLine3.Checked = style.Underline : RichTextBoxButtonUnderline.Checked = style.Underline
    End Sub

    ''' <summary>
    ''' Shows the given RTF in the editor.
    ''' </summary>
    Public Sub LoadRtf(ByVal rtf As String)
        ' The editor is emptied before the new RTF is set, so if the assignment fails, the old
        ' document is not left on screen.
        _rtb.Clear()
        _rtb.Rtf = rtf
    End Sub

    'The form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is disposed only when disposing is True, that is, on a call
        ' through Dispose rather than during finalisation.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Dispose sits in Finally so the form's own cleanup still runs if disposing
            ' the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' New copies some of the controls below into the alias fields above, after InitializeComponent
    ''' has run.
    ''' </summary>
    Friend WithEvents _TopToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents _BottomToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents _formatToolbar As System.Windows.Forms.ToolStrip
    Friend WithEvents _buttonNewFormat As System.Windows.Forms.ToolStripButton
    Friend WithEvents _labelFontName As System.Windows.Forms.ToolStripLabel
    Friend WithEvents _labelFontSize As System.Windows.Forms.ToolStripLabel
    Friend WithEvents _fmtSeparator0 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _RightToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents _LeftToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents _contentPanel As System.Windows.Forms.ToolStripContentPanel
    ''' <summary>
    ''' This context menu holds the table commands. _menuMergeRight, _menuTableDeleteRow and
    ''' _menuTableDelete from it are also the RichTextBoxButton items whose Checked state
    ''' SelectChanged sets.
    ''' </summary>
    Friend WithEvents _contextMenuInsertTable As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _menuInsertTable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _tblSeparator0 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _menuTableSplit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuCopyTable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _tblSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _menuTableRowInsert As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _tblSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _menuInsertTableCell As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuDeleteTableCell As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuSplitTableCells As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _tblSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _menuMergeCells As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuMergeLeft As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _tblSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _menuMergeRight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuTableDeleteRow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuTableDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _rulerStrip As ExtRTB.TextRuler
    ''' <summary>
    ''' _fontName and _fontSize are the DevExpress combo boxes New exposes as fonts and fontsized;
    ''' _buttonForeColor is a DevExpress color editor.
    ''' </summary>
    Friend WithEvents _fontName As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents _fontSize As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents _buttonForeColor As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _topContainer As System.Windows.Forms.ToolStripContainer
    ''' <summary>
    ''' The status strip holds labels for the status text, autosave, modification, dirty, overwrite
    ''' and modified states.
    ''' </summary>
    Friend WithEvents _statusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents _labelStatusText As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents _labelAutosaveStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents _labelModificationStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents _labelDocumentDirty As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents _labelDocumentOverwrite As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents _labelDocumentModified As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' _rtb is declared WithEvents so UpdateControls can handle its TextChanged. It is the one
    ''' editor behind both RichTextBox1 and TxtReportText.
    ''' </summary>
    Friend WithEvents _rtb As ExtRTB.AdvRTB
    ''' <summary>
    ''' _menuEditUndo and _menuEditRedo in this menu bar are enabled by UpdateControls together with
    ''' the toolbar's undo and redo buttons.
    ''' </summary>
    Friend WithEvents _menuTop As System.Windows.Forms.MenuStrip
    Friend WithEvents _menuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuFileNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _separatorFile0 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _menuFileOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuFileSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuFileSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _separatorFile1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _menuFileExportToHtml As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuFileExportToRtf As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _separatorFile2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _menuFileExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEditUndo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEditRedo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _separatorEdit0 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _menuEditSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _separatorEdit1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _menuEditCut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEditCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEditPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuFormat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuFormatFont As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuFormatWordWrap As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _separatorFormat0 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' The three bookmark items are also ModButtonBold1, ModButtonItalic2 and ModButtonUnderLine3,
    ''' so SelectChanged sets their Checked state.
    ''' </summary>
    Friend WithEvents _menuFormatBookmark As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuFormatBookmarkNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuFormatBookmarkPrevious As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuFormatSpellingCheck As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuHelpExtRTB_Help As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _separatorHelp0 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _menuHelpAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuHelpTips As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuFormatTabs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuFormatTabSpaces As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuFormatTabs5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuFormatTabs4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuFormatTabs3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuFormatTabs2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuFormatTabs1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuFormatAlign As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' These four alignment items are exposed as AlignButtonLeft1 to AlignButtonJustify4.
    ''' </summary>
    Friend WithEvents _menuFormatAlignLeft As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuFormatAlignCenter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuFormatAlignRight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuFormatAlignJustify As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuInsert As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuInsertNewTable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuInsertTableProperties As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _separatorInsert0 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _menuInsertImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuInsertImageFromFile As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' _buttonUndo and _buttonRedo on this toolbar follow CanUndo and CanRedo through
    ''' UpdateControls.
    ''' </summary>
    Friend WithEvents _toolbar As System.Windows.Forms.ToolStrip
    Friend WithEvents _buttonNewFile As System.Windows.Forms.ToolStripButton
    Friend WithEvents _buttonOpenFile As System.Windows.Forms.ToolStripButton
    Friend WithEvents _buttonSaveFile As System.Windows.Forms.ToolStripButton
    Friend WithEvents _tbSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _buttonPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents _buttonPrintPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents _tbSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _buttonCut As System.Windows.Forms.ToolStripButton
    Friend WithEvents _buttonCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents _buttonPaste As System.Windows.Forms.ToolStripButton
    Friend WithEvents _tbSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _buttonUndo As System.Windows.Forms.ToolStripButton
    Friend WithEvents _buttonRedo As System.Windows.Forms.ToolStripButton
    Friend WithEvents _tbSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _button_AlignLeft As System.Windows.Forms.ToolStripButton
    Friend WithEvents _button_AlignCenter As System.Windows.Forms.ToolStripButton
    Friend WithEvents _button_AlignRight As System.Windows.Forms.ToolStripButton
    Friend WithEvents _button_AlignJustify As System.Windows.Forms.ToolStripButton
    Friend WithEvents _tbSeparator5 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' These buttons are exposed as ModButtonBold, ModButtonItalic and ModButtonUnderline.
    ''' </summary>
    Friend WithEvents _button_BoldText As System.Windows.Forms.ToolStripButton
    Friend WithEvents _button_ItalicText As System.Windows.Forms.ToolStripButton
    Friend WithEvents _button_UnderlineText As System.Windows.Forms.ToolStripButton
    Friend WithEvents _tbSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _buttonInsertImage As System.Windows.Forms.ToolStripButton
    Friend WithEvents _buttonInsertTable As System.Windows.Forms.ToolStripButton
    Friend WithEvents _menuZoomLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents _tbSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _formatFontDlg As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents _menuFormatZoomComboBox As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents _fontDlgSeparator0 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _menuFormatZoomTextBox As System.Windows.Forms.ToolStripTextBox
    ''' <summary>
    ''' _buttonAbout is the button New exposes as ToolStripButtonAbout.
    ''' </summary>
    Friend WithEvents _buttonAbout As System.Windows.Forms.ToolStripButton
    Friend WithEvents _findDlg As System.Windows.Forms.ToolStripButton
    Friend WithEvents _messageDlg As System.Windows.Forms.ToolStripButton
    Friend WithEvents _optionsDlg As System.Windows.Forms.ToolStripButton
    Friend WithEvents _formatFontColorDlg As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' _dlgSaveFile is the dialog SaveAs_Function shows. _dlgOpenFile and _dlgFont below are also
    ''' reachable as OpenFiles and FontDialog1.
    ''' </summary>
    Friend WithEvents _dlgSaveFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents _dlgOpenFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents _dlgFontColor As System.Windows.Forms.ColorDialog
    Friend WithEvents _dlgFont As System.Windows.Forms.FontDialog
    ' InitializeComponent sets its font but does not create it.
    Friend WithEvents _labelTitle As New System.Windows.Forms.Label
End Class
