' Implements the editing commands of a rich-text template editor form. These cover creating,
' saving and closing a template held in ExtendedRichTextBox1, clipboard and undo actions,
' paragraph alignment, font, colour and bold. Each alignment and bold command is wired to two or
' three menu items, and the handlers set every mirrored item's Checked mark together so all menus
' show the same state. Save writes to the form-level templateFile path, and New resets it. The
' editor's Modified flag links the handlers: New and Close prompt only while it is set, and a
' successful Save clears it.
Imports DevExpress.XtraEditors
Imports ExtRTB

Partial Public Class TemplateModifier
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' WithEvents is what lets the Handles clauses below attach the click handlers to these
    ''' controls.
    ''' </summary>
    Friend WithEvents cmbFontSize As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents AdvTextRuler1 As ExtRTB.TextRuler
    Friend WithEvents ExtendedRichTextBox1 As ExtRTB.AdvRTB
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FontToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BoldToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ToolStripMenuItem14 and ToolStripMenuItem15 are not toggled here, but the bold handler reads
    ''' their Checked state as the italic and underline values to apply.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BulletsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Mirrors JustifyToolStripMenuItem; the alignment handlers always set the two to the same
    ''' Checked value.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Discards the current document after confirming any unsaved changes, then detaches it from
    ''' its file so a later Save has no previous path to reuse.
    ''' </summary>
    Private Sub NewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewToolStripMenuItem.Click
        If ExtendedRichTextBox1.Modified = True Then
            Dim ans As Integer = CInt(XtraMessageBox.Show(bt.ant(865362350), bt.ant(865358389), MessageBoxButtons.YesNo, MessageBoxIcon.Question))
            ' 6 is DialogResult.Yes; any other answer leaves the text, file path and title
            ' untouched.
            If ans = 6 Then
                ' Rtf, Text and the bullet flag are reset before Clear so the empty editor keeps
                ' no leftover formatting.
                ExtendedRichTextBox1.Rtf = String.Empty
                ExtendedRichTextBox1.Text = String.Empty
                ExtendedRichTextBox1.SelectionBullet = False
                ExtendedRichTextBox1.Clear()
                UpdateEditorState()
            Else
                Exit Sub
            End If
        Else
            ExtendedRichTextBox1.Clear()
            UpdateEditorState()
        End If
        ' Reached only when the document was cleared, so the path and the title are reset only
        ' with it.
        templateFile = String.Empty
        Text = bt.ant(865362192)
    End Sub

    ''' <summary>
    ''' Writes the editor's RTF markup to templateFile and, only on success, marks the document as
    ''' unmodified.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click
        Dim sw As IO.StreamWriter = Nothing
        Try
            sw = New IO.StreamWriter(templateFile)
            sw.Write(ExtendedRichTextBox1.Rtf)
            sw.Close()
        Catch ex As Exception
            ' On failure the handler returns early, so Modified stays True and New or Close will
            ' still ask before discarding the text.
            XtraMessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        sw = Nothing
        ExtendedRichTextBox1.DeselectAll()
        ' Clearing the flag here is what stops New and the close button from prompting after a
        ' successful save.
        ExtendedRichTextBox1.Modified = False
        XtraMessageBox.Show(bt.ant(865362220), bt.ant(865376116), MessageBoxButtons.OK, MessageBoxIcon.Information)
        UpdateEditorState()
    End Sub

    ''' <summary>
    ''' Closes the form, asking first only when the editor holds unsaved changes.
    ''' </summary>
    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        If ExtendedRichTextBox1.Modified = True Then
            Dim ans As Integer = CInt(XtraMessageBox.Show(bt.ant(865362249), bt.ant(865362611), MessageBoxButtons.YesNo, MessageBoxIcon.Question))
            ' 7 is DialogResult.No, which cancels the close; Yes closes without saving, so unsaved
            ' edits are lost.
            If ans = 7 Then Exit Sub
            Me.Close()
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The clipboard and selection handlers share one pattern: UpdateEditorState runs only when the
    ''' editor call succeeds, and an exception produces a message box instead.
    ''' </summary>
    Private Sub SelectAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllToolStripMenuItem.Click
        Try
            ExtendedRichTextBox1.SelectAll()
            UpdateEditorState()
        Catch ex As Exception
            XtraMessageBox.Show(bt.ant(865358807), bt.ant(865362648), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub CopyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem.Click
        Try
            ExtendedRichTextBox1.Copy()
            UpdateEditorState()
        Catch ex As Exception
            XtraMessageBox.Show(bt.ant(865358601), bt.ant(865362681), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CutToolStripMenuItem.Click
        Try
            ExtendedRichTextBox1.Cut()
            UpdateEditorState()
        Catch ex As Exception
            XtraMessageBox.Show(bt.ant(865358667), bt.ant(865362460), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub PasteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasteToolStripMenuItem.Click
        Try
            ExtendedRichTextBox1.Paste()
            UpdateEditorState()
        Catch ex As Exception
            XtraMessageBox.Show(bt.ant(865358987), bt.ant(865362432), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Undo and Redo have no exception handling and always refresh the editor state afterwards.
    ''' </summary>
    Private Sub UndoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UndoToolStripMenuItem.Click
        ExtendedRichTextBox1.Undo()
        UpdateEditorState()
    End Sub

    Private Sub RedoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RedoToolStripMenuItem.Click
        ExtendedRichTextBox1.Redo()
        UpdateEditorState()
    End Sub

    ''' <summary>
    ''' Unlike the other alignment handlers, both branches here are identical, so clicking Left
    ''' always leaves Left checked instead of toggling it off.
    ''' </summary>
    Private Sub AlignLeftToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AlignLeftToolStripMenuItem.Click, ToolStripMenuItem18.Click
        ' Alignment is applied before the check marks change, so it affects the paragraphs of the
        ' current selection whatever their previous state.
        ExtendedRichTextBox1.SelectionAlignment = AdvRTB.RichTextAlign.Left
        If AlignLeftToolStripMenuItem.Checked = False Then
            AlignLeftToolStripMenuItem.Checked = True
            CenterToolStripMenuItem1.Checked = False
            AlignRightToolStripMenuItem.Checked = False
            JustifyToolStripMenuItem.Checked = False
            ToolStripMenuItem18.Checked = True
            ToolStripMenuItem19.Checked = False
            ToolStripMenuItem20.Checked = False
            ToolStripMenuItem21.Checked = False
        Else
            AlignLeftToolStripMenuItem.Checked = True
            CenterToolStripMenuItem1.Checked = False
            AlignRightToolStripMenuItem.Checked = False
            JustifyToolStripMenuItem.Checked = False
            ToolStripMenuItem18.Checked = True
            ToolStripMenuItem19.Checked = False
            ToolStripMenuItem20.Checked = False
            ToolStripMenuItem21.Checked = False
        End If
        UpdateEditorState()
    End Sub

    ''' <summary>
    ''' Wired to ToolStripMenuItem21.Click and JustifyToolStripMenuItem.Click; it tests and sets JustifyToolStripMenuItem. A second
    ''' click on a checked Justify returns the paragraph to Left, so exactly one alignment stays
    ''' checked in each menu.
    ''' </summary>
    Private Sub JustifyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem21.Click, JustifyToolStripMenuItem.Click
        If JustifyToolStripMenuItem.Checked = False Then
            ExtendedRichTextBox1.SelectionAlignment = AdvRTB.RichTextAlign.Justify
            AlignLeftToolStripMenuItem.Checked = False
            CenterToolStripMenuItem1.Checked = False
            AlignRightToolStripMenuItem.Checked = False
            JustifyToolStripMenuItem.Checked = True
            ToolStripMenuItem18.Checked = False
            ToolStripMenuItem19.Checked = False
            ToolStripMenuItem20.Checked = False
            ToolStripMenuItem21.Checked = True
        Else
            ExtendedRichTextBox1.SelectionAlignment = AdvRTB.RichTextAlign.Left
            AlignLeftToolStripMenuItem.Checked = True
            CenterToolStripMenuItem1.Checked = False
            AlignRightToolStripMenuItem.Checked = False
            JustifyToolStripMenuItem.Checked = False
            ToolStripMenuItem18.Checked = True
            ToolStripMenuItem19.Checked = False
            ToolStripMenuItem20.Checked = False
            ToolStripMenuItem21.Checked = False
        End If
        UpdateEditorState()
    End Sub

    ''' <summary>
    ''' Toggles Center: clicking it while checked returns the selection to Left alignment, the same
    ''' fallback that Justify and Right use.
    ''' </summary>
    Private Sub CenterToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles CenterToolStripMenuItem1.Click, ToolStripMenuItem19.Click
        If CenterToolStripMenuItem1.Checked = False Then
            ExtendedRichTextBox1.SelectionAlignment = AdvRTB.RichTextAlign.Center
            CenterToolStripMenuItem1.Checked = True
            AlignLeftToolStripMenuItem.Checked = False
            AlignRightToolStripMenuItem.Checked = False
            JustifyToolStripMenuItem.Checked = False
            ToolStripMenuItem18.Checked = False
            ToolStripMenuItem19.Checked = True
            ToolStripMenuItem20.Checked = False
            ToolStripMenuItem21.Checked = False
        Else
            ExtendedRichTextBox1.SelectionAlignment = AdvRTB.RichTextAlign.Left
            AlignLeftToolStripMenuItem.Checked = True
            CenterToolStripMenuItem1.Checked = False
            AlignRightToolStripMenuItem.Checked = False
            JustifyToolStripMenuItem.Checked = False
            ToolStripMenuItem18.Checked = True
            ToolStripMenuItem19.Checked = False
            ToolStripMenuItem20.Checked = False
            JustifyToolStripMenuItem.Checked = False
        End If
        UpdateEditorState()
    End Sub

    ''' <summary>
    ''' Right alignment follows the same toggle: the first click sets Right and checks Right and
    ''' ToolStripMenuItem20, and a second click restores Left.
    ''' </summary>
    Private Sub AlignRightToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AlignRightToolStripMenuItem.Click, ToolStripMenuItem20.Click
        If AlignRightToolStripMenuItem.Checked = False Then
            ExtendedRichTextBox1.SelectionAlignment = AdvRTB.RichTextAlign.Right
            AlignRightToolStripMenuItem.Checked = True
            AlignLeftToolStripMenuItem.Checked = False
            CenterToolStripMenuItem1.Checked = False
            JustifyToolStripMenuItem.Checked = False
            ToolStripMenuItem18.Checked = False
            ToolStripMenuItem19.Checked = False
            ToolStripMenuItem20.Checked = True
            ToolStripMenuItem21.Checked = False
        Else
            ExtendedRichTextBox1.SelectionAlignment = AdvRTB.RichTextAlign.Left
            AlignLeftToolStripMenuItem.Checked = True
            CenterToolStripMenuItem1.Checked = False
            AlignRightToolStripMenuItem.Checked = False
            JustifyToolStripMenuItem.Checked = False
            ToolStripMenuItem18.Checked = True
            ToolStripMenuItem19.Checked = False
            ToolStripMenuItem20.Checked = False
            ToolStripMenuItem21.Checked = False
        End If
        UpdateEditorState()
    End Sub

    ''' <summary>
    ''' Opens the font dialog seeded with the selection's font; when SelectionFont is Nothing, no
    ''' initial font is passed.
    ''' </summary>
    Private Sub FontToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FontToolStripMenuItem.Click
        If ExtendedRichTextBox1.SelectionFont IsNot Nothing Then
            FontDialog1.Font = CType(ExtendedRichTextBox1.SelectionFont, System.Drawing.Font)
        Else
            FontDialog1.Font = Nothing
        End If
        FontDialog1.ShowApply = True
        If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The chosen font replaces the whole selection's font, and the combo box and SpinEdit1
            ' are then updated from it so the toolbar matches the editor.
            ExtendedRichTextBox1.SelectionFont = CType(FontDialog1.Font, System.Drawing.Font)
            cmbFontSize.SelectedItem = ExtendedRichTextBox1.SelectionFont.Name
            SpinEdit1.Text = CStr(ExtendedRichTextBox1.SelectionFont.Size)
            ' SelectChanged runs only after OK; cancelling skips both the font change and the
            ' toolbar sync.
            SelectChanged()
        End If
        UpdateEditorState()
    End Sub

    Private Sub ColorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ColorToolStripMenuItem.Click, ButtonColorMenuItem.Click
        ' The dialog opens with the control's ForeColor, not the colour of the current selection,
        ' so it does not show the selected text's existing colour.
        ColorDialog2.Color = ExtendedRichTextBox1.ForeColor
        If ColorDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ExtendedRichTextBox1.SelectionColor = CType(ColorDialog2.Color, System.Drawing.Color)
        End If
        UpdateEditorState()
    End Sub

    ''' <summary>
    ''' Flips bold according to BoldToolStripMenuItem's check mark, not the selection's actual
    ''' style, and applies italic and underline from the menu check marks at the same time.
    ''' </summary>
    Private Sub BoldToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BoldToolStripMenuItem.Click, ToolStripMenuItem13.Click, ToolStripMenuItem16.Click
        If BoldToolStripMenuItem.Checked = False Then
            Dim style As ExtRTB.AdvRTB.CharStyle
            ' The selection's current character style is read and modified, then written back, so
            ' a single assignment sets all three attributes.
            style = CType(ExtendedRichTextBox1.SelectionCharStyle, ExtRTB.AdvRTB.CharStyle)
            style.Bold = True
            ' Italic and underline come from the menu, so they can overwrite the selection.
            ' Example: italic text with ToolStripMenuItem14 unchecked loses its italic when bold
            ' is toggled.
            style.Italic = ToolStripMenuItem14.Checked
            style.Underline = ToolStripMenuItem15.Checked
            ExtendedRichTextBox1.SelectionCharStyle = style
            style = Nothing
            ' All three bold menu items are set together so each menu shows the same state,
            ' whichever item was clicked.
            BoldToolStripMenuItem.Checked = True
            ToolStripMenuItem13.Checked = True
            ToolStripMenuItem16.Checked = True
        Else
            Dim style As ExtRTB.AdvRTB.CharStyle
            style = CType(ExtendedRichTextBox1.SelectionCharStyle, ExtRTB.AdvRTB.CharStyle)
            style.Bold = False
            style.Italic = ToolStripMenuItem14.Checked
            style.Underline = ToolStripMenuItem15.Checked
            ExtendedRichTextBox1.SelectionCharStyle = style
            style = Nothing
            BoldToolStripMenuItem.Checked = False
            ToolStripMenuItem13.Checked = False
            ToolStripMenuItem16.Checked = False
        End If
        UpdateEditorState()
    End Sub
End Class
