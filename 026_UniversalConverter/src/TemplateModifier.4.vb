' Handles the formatting, list, indent, print, picture, file and status-bar commands of a form
' that edits an RTF template in the rich text box txtShow. Most handlers change the current
' selection of txtShow, keep the matching toolbar button, toolstrip button and menu item in step,
' and then call EnableToolBars. Many menu and toolstrip handlers do no work of their own and
' forward to another handler or call PerformClick on a menu item, so each command has one code
' path. Load fills the font list, applies default formatting to an empty editor, sets the status
' bar and finally calls OpenFile, so the template on disk replaces the editor content last.
Imports System.IO
Imports DevExpress.XtraEditors

Partial Public Class TemplateModifier
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Win32 GetKeyState returns a Short whose high bit means the key is down and whose low bit
    ''' means a toggle key is on, so the callers' "&lt;&gt; 0" test is True if either bit is set.
    ''' </summary>
    Friend Declare Function GetKeyState Lib "user32.dll" (ByVal p0 As Integer) As Short
    ''' <summary>
    ''' Win32 keybd_event puts a synthetic key stroke into the input stream; the parameters are
    ''' virtual key, scan code, flags and extra info.
    ''' </summary>
    Private Declare Sub keybd_event Lib "user32.dll" (ByVal p0 As Byte, ByVal p1 As Byte, ByVal p2 As UInteger, ByVal p3 As Integer)

    ''' <summary>
    ''' Toggles italic on the selection, reading the current state from btnItalic. Bold and
    ''' underline are not kept from the selection; they are re-applied from btnBold and
    ''' btnUnderline, so all three styles on the selection end up matching the buttons.
    ''' </summary>
    Private Sub ItalicToolStripMenuItem2_Click(ByVal e As Object, ByVal s As EventArgs)
        If Not btnItalic.Checked Then
            'Setting the italic appointment
            Dim currentSelection As ExtRTB.AdvRTB.CharStyle = txtShow.SelectionCharStyle
            currentSelection.Italic = True
            currentSelection.Bold = btnBold.Checked
            currentSelection.Underline = btnUnderline.Checked

            txtShow.SelectionCharStyle = currentSelection
            currentSelection = Nothing

            ' btnItalic, the toolstrip button and the menu item are set together so that the next
            ' click reads the same state whichever control was used.
            btnItalic.Checked = True

            toolstrip_btnItalic.Checked = True
            italicToolStripMenuItem.Checked = True
        Else
            'Removing the italic appointment

            Dim currentSelection As ExtRTB.AdvRTB.CharStyle = txtShow.SelectionCharStyle
            currentSelection.Italic = False
            currentSelection.Bold = btnBold.Checked
            currentSelection.Underline = btnUnderline.Checked

            txtShow.SelectionCharStyle = currentSelection
            currentSelection = Nothing

            btnItalic.Checked = False

            toolstrip_btnItalic.Checked = False
            italicToolStripMenuItem.Checked = False
        End If

        EnableToolBars()
    End Sub

    ''' <summary>
    ''' Same toggle pattern as the italic handler, for underline. btnUnderline decides the
    ''' direction, and bold and italic are re-applied from their buttons.
    ''' </summary>
    Private Sub UnderLineToolStripMenuItem1_Click(ByVal e As Object, ByVal s As EventArgs)
        If Not btnUnderline.Checked Then
            Dim currentSelection As ExtRTB.AdvRTB.CharStyle = txtShow.SelectionCharStyle
            currentSelection.Underline = True
            currentSelection.Bold = btnBold.Checked
            currentSelection.Italic = btnItalic.Checked

            txtShow.SelectionCharStyle = currentSelection
            currentSelection = Nothing

            btnUnderline.Checked = True

            toolstrip_btnUnderline.Checked = True
            UnderlineToolStripMenuItem.Checked = True
        Else
            Dim currentSelection As ExtRTB.AdvRTB.CharStyle = txtShow.SelectionCharStyle
            currentSelection.Underline = False
            currentSelection.Bold = btnBold.Checked
            currentSelection.Italic = btnItalic.Checked

            txtShow.SelectionCharStyle = currentSelection
            currentSelection = Nothing

            btnUnderline.Checked = False

            toolstrip_btnUnderline.Checked = False
            UnderlineToolStripMenuItem.Checked = False
        End If

        EnableToolBars()
    End Sub

    ''' <summary>
    ''' SelectionFont is Nothing when the selection mixes fonts, and then nothing changes. Otherwise
    ''' the family and size are kept and every style is cleared. The bold, italic and underline
    ''' buttons are not changed here.
    ''' </summary>
    Private Sub RegularToolStripMenuItem1_Click(ByVal e As Object, ByVal s As EventArgs)
        If txtShow.SelectionFont IsNot Nothing Then
            Dim FontCur As System.Drawing.Font = txtShow.SelectionFont
            Dim style As FontStyle = FontStyle.Regular
            txtShow.SelectionFont = New System.Drawing.Font(FontCur.FontFamily, FontCur.Size, style)
        End If

        EnableToolBars()
    End Sub

    ''' <summary>
    ''' The dialog opens with the current colour. BackColor is the whole control's background, not
    ''' the selection's. Cancel leaves it unchanged.
    ''' </summary>
    Private Sub BackGoundToolStripMenuItem1_Click(ByVal e As Object, ByVal s As EventArgs)
        dcolorFrm.Color = txtShow.BackColor
        If dcolorFrm.ShowDialog = DialogResult.OK Then
            txtShow.BackColor = dcolorFrm.Color
        End If
        EnableToolBars()
    End Sub

    ''' <summary>
    ''' Makes the selected paragraphs a bullet list and marks btnNumbers, clearing btnAlphabets, in
    ''' the same way as btnNumbers_Click when it turns the list on. Any exception from the list call
    ''' is ignored, and the toolbars are still refreshed.
    ''' </summary>
    Private Sub NumberingNoneToolStripMenuItem1_Click(ByVal e As Object, ByVal s As EventArgs)
        Try
            btnNumbers.Checked = True
            btnAlphabets.Checked = False
            Dim ls As New ExtRTB.AdvRTB.ParaListStyle
            ls.Type = ExtRTB.AdvRTB.ParaListStyle.ListType.Bullet
            ls.Style = ExtRTB.AdvRTB.ParaListStyle.ListStyle.NumberAndParenthesis
            txtShow.SelectionListType = ls
        Catch ex As Exception

        End Try
        EnableToolBars()
    End Sub

    ''' <summary>
    ''' Type None removes list formatting from the selection; Style is set but has no list to apply
    ''' to. Both list buttons are cleared.
    ''' </summary>
    Private Sub NumbersoandAlphabetsToolStripMenuItem1_Click(ByVal e As Object, ByVal s As EventArgs)
        Try
            btnNumbers.Checked = False
            btnAlphabets.Checked = False
            Dim ls As New ExtRTB.AdvRTB.ParaListStyle
            ls.Type = ExtRTB.AdvRTB.ParaListStyle.ListType.None
            ls.Style = ExtRTB.AdvRTB.ParaListStyle.ListStyle.NumberAndParenthesis
            txtShow.SelectionListType = ls
        Catch ex As Exception

        End Try
        EnableToolBars()
    End Sub

    ''' <summary>
    ''' Arabic numbering with NumberInParenthesis, with btnAlphabets marked, the same state that
    ''' btnAlpha_Click sets when it turns the list on.
    ''' </summary>
    Private Sub AlphaBetsToolStripMenuItem1_Click(ByVal e As Object, ByVal s As EventArgs)
        Try
            btnNumbers.Checked = False
            btnAlphabets.Checked = True
            Dim ls As New ExtRTB.AdvRTB.ParaListStyle
            ls.Type = ExtRTB.AdvRTB.ParaListStyle.ListType.Arabic
            ls.Style = ExtRTB.AdvRTB.ParaListStyle.ListStyle.NumberInParenthesis
            txtShow.SelectionListType = ls
        Catch ex As Exception

        End Try
        EnableToolBars()
    End Sub

    ''' <summary>
    ''' Does the same as NumbersoandAlphabetsToolStripMenuItem1_Click: it removes the list and
    ''' clears both buttons.
    ''' </summary>
    Private Sub NoNBulletsToolStripMenuItem1_Click(ByVal e As Object, ByVal s As EventArgs)
        Try
            btnNumbers.Checked = False
            btnAlphabets.Checked = False
            Dim ls As New ExtRTB.AdvRTB.ParaListStyle
            ls.Type = ExtRTB.AdvRTB.ParaListStyle.ListType.None
            ls.Style = ExtRTB.AdvRTB.ParaListStyle.ListStyle.NumberAndParenthesis
            txtShow.SelectionListType = ls
        Catch ex As Exception

        End Try
        EnableToolBars()
    End Sub

    ''' <summary>
    ''' The indent handlers pass fixed values of 0, 5, 10, 15 and 20 to SelectionIndent for the
    ''' selected paragraphs.
    ''' </summary>
    Private Sub Align0ToolStripMenuItem_Click(ByVal e As Object, ByVal s As EventArgs)
        txtShow.SelectionIndent = 0
        EnableToolBars()
    End Sub

    Private Sub Indent5ToolStripMenuItem_Click(ByVal e As Object, ByVal s As EventArgs)
        txtShow.SelectionIndent = 5
        EnableToolBars()
    End Sub

    Private Sub Align10ToolStripMenuItem_Click(ByVal e As Object, ByVal s As EventArgs)
        txtShow.SelectionIndent = 10
        EnableToolBars()
    End Sub

    Private Sub Align15ToolStripMenuItem_Click(ByVal e As Object, ByVal s As EventArgs)
        txtShow.SelectionIndent = 15
        EnableToolBars()
    End Sub

    Private Sub Align20ToolStripMenuItem1_Click(ByVal e As Object, ByVal s As EventArgs)
        txtShow.SelectionIndent = 20
        EnableToolBars()
    End Sub

    ''' <summary>
    ''' Builds a modal preview of txtShow's print document. It uses the shared print dialog in
    ''' PrintSettings and the editor's printer settings, and SetZoom(1.0) starts the preview at 100
    ''' percent.
    ''' </summary>
    Private Sub PrintPreviewToolStripMenuItem1_Click(ByVal e As Object, ByVal s As EventArgs)
        Dim tempPreview As New PreviewScreen()
        tempPreview.PrintDialog = PrintSettings.PrintDialog
        tempPreview.Document = txtShow.PrintDocument
        tempPreview.Document.PrinterSettings = txtShow.PrinterSettings
        tempPreview.PreviewControl.SetZoom(1.0)
        tempPreview.ShowDialog()
    End Sub

    ''' <summary>
    ''' Prints only after the user confirms the shared print dialog. Its printer settings are copied
    ''' onto txtShow's document first. The job name is the localized prefix, with templateFile
    ''' appended when a template path is known.
    ''' </summary>
    Private Sub PrintToolStripMenuItem1_Click(ByVal e As Object, ByVal s As EventArgs)
        If PrintSettings.PrintDialog.ShowDialog = DialogResult.OK Then
            txtShow.PrintDocument.PrinterSettings = PrintSettings.PrintDialog.PrinterSettings
            If templateFile <> String.Empty Then
                txtShow.PrintDocument.DocumentName = Language.GetString("INF_LOG_FILE_PEND_PRINT") & templateFile
            Else
                txtShow.PrintDocument.DocumentName = Language.GetString("INF_LOG_FILE_PEND_PRINT")
            End If
            txtShow.PrintDocument.Print()
        End If
    End Sub

    ''' <summary>
    ''' Inserts an image by loading it, putting it on the clipboard and pasting it into txtShow. The
    ''' current clipboard content is replaced as a result.
    ''' </summary>
    Private Sub PictureToolStripMenuItem1_Click(ByVal e As Object, ByVal s As EventArgs)
        Dim fileOpen As New FB.FilterBuilder()

        Dim group As FB.FilterGroup = New FB.FilterGroup(Language.GetString("FLTS_Images"))

        group.Add(FB.FilterBuilder.Filters.Bitmap)
        group.Add(FB.FilterBuilder.Filters.Jpeg)
        group.Add(FB.FilterBuilder.Filters.Png)

        ' The grouped entry is added before the single formats, so it is the first filter, and
        ' FilterIndex, which is 1-based, selects it.
        fileOpen.Add(group)

        fileOpen.Add(FB.FilterBuilder.Filters.Bitmap)
        fileOpen.Add(FB.FilterBuilder.Filters.Jpeg)
        fileOpen.Add(FB.FilterBuilder.Filters.Png)

        OpenPicture.Title = Language.GetString("INF_SELECT_PICTURE")
        OpenPicture.DefaultExt = fileOpen.GetFileExtension(FB.FilterBuilder.Filters.Bitmap, True)
        OpenPicture.Filter = fileOpen.ToString()
        OpenPicture.FilterIndex = 1

        If OpenPicture.ShowDialog = DialogResult.OK Then

            If OpenPicture.FileName = String.Empty Then
                Exit Sub
            End If

            Try
                Dim fn As String = OpenPicture.FileName
                ' Using disposes the image after the paste. SetDataObject's True argument keeps
                ' the data on the clipboard after the application exits.
                Using pg As Image = Image.FromFile(fn)
                Clipboard.SetDataObject(pg, True)
                Dim fmt As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
                ' The paste is skipped silently if txtShow does not accept bitmaps. Any load or
                ' clipboard error shows one generic message.
                If txtShow.CanPaste(fmt) Then
                    txtShow.Paste(fmt)
                End If
                End Using
            Catch ex As Exception
                XtraMessageBox.Show(Language.GetString("ERR_LOAD_PICTURE"), Language.GetString("LBL_ERRORS"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            EnableToolBars()
        End If
    End Sub

    ''' <summary>
    ''' After the user confirms, it loads Template.rtf from the startup folder into txtShow and at
    ''' once writes that RTF to templateFile. The edited template on disk is thereby replaced by the
    ''' blank one.
    ''' </summary>
    Private Sub NewToolStripMenuItem1_Click(ByVal e As Object, ByVal s As EventArgs)
        If XtraMessageBox.Show(Language.GetString("INF_AK_SURE_BEF_NEW"), Language.GetString("TTL_ASK_NEW"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' A missing Template.rtf, or a failure while reading it, stops the handler before
            ' templateFile is touched.
            If Not File.Exists(Application.StartupPath & "\Template.rtf") Then
                XtraMessageBox.Show(Language.GetString("ERR_TEMPLATE_NOT_FOUND"), Language.GetString("ERR_LBL_NOT_FOUND"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            Else
                Try
                    Using sr As New StreamReader(Application.StartupPath & "\Template.rtf")
                        txtShow.Rtf = sr.ReadToEnd
                    End Using
                Catch ex As Exception
                    XtraMessageBox.Show(Language.GetString("ERR_TEMPLATE_LOAD"), Language.GetString("LBL_ERRORS"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End Try

                ' SelectedIndex -1 clears the font list selection, so it shows no font for the new
                ' content.
                btnFontList.SelectedIndex = -1
                txtShow.Refresh()
                'Saving the Text to the Disk
                Dim sw As New StreamWriter(templateFile)
                sw.Write(txtShow.Rtf)
                sw.Close()
                sw = Nothing

                ' Clearing Modified after the save marks the freshly written content as unchanged.
                txtShow.DeselectAll()
                txtShow.Modified = False

                EnableToolBars()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Forwards to the other Save As handler with Me as the first argument.
    ''' </summary>
    Private Sub SaveAsToolStripMenuItem3_Click(ByVal e As Object, ByVal s As EventArgs)
        SaveAsToolStripMenuItem2_Click(Me, s)
    End Sub

    ''' <summary>
    ''' Forwards to ShowFlowLevelToolStripMenuItem2_Click, which carries the save action for this
    ''' menu item.
    ''' </summary>
    Private Sub SaveToolStripMenuItem2_Click(ByVal e As Object, ByVal s As EventArgs)
        ShowFlowLevelToolStripMenuItem2_Click(Me, s)
    End Sub

    ''' <summary>
    ''' These forwarders let a second menu item reuse the handler above, passing Me instead of the
    ''' original sender.
    ''' </summary>
    Private Sub BoldToolStripMenuItem1_Click(ByVal e As System.Object, ByVal s As System.EventArgs)
        BoldToolStripMenuItem2_Click(Me, s)
    End Sub

    Private Sub ItalicToolStripMenuItem1_Click(ByVal e As System.Object, ByVal s As System.EventArgs)
        ItalicToolStripMenuItem2_Click(Me, s)
    End Sub

    Private Sub UnderLineToolstripMenuItem4_Click(ByVal e As System.Object, ByVal s As System.EventArgs)
        UnderLineToolStripMenuItem1_Click(Me, s)
    End Sub

    Private Sub JustifyToolStripMenuItem2_Click(ByVal e As Object, ByVal s As EventArgs)
        AlignJustifyToolStripMenuItem1_Click(Me, s)
    End Sub

    ''' <summary>
    ''' Toolstrip buttons call PerformClick on the menu items, so the menu handlers hold the only
    ''' code for these commands.
    ''' </summary>
    Private Sub toolstrip_btnCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CutToolStripMenuItem.PerformClick()
    End Sub

    Private Sub toolstrip_btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CopyToolStripMenuItem.PerformClick()
    End Sub

    Private Sub toolstrip_btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PasteToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' Undo and Redo change the text, so the toolbars are refreshed afterwards; the other
    ''' forwarders leave that to the menu handler.
    ''' </summary>
    Private Sub toolstrip_btnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UndoToolStripMenuItem.PerformClick()
        EnableToolBars()
    End Sub

    Private Sub toolstrip_btnRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RedoToolStripMenuItem.PerformClick()
        EnableToolBars()
    End Sub

    Private Sub toolstrip_btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FindToolStripMenuItem.PerformClick()
    End Sub

    Private Sub toolstrip_btnReplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ReplaceToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' Toggles a bullet list on the selection, using btnNumbers as the state. Turning it on always
    ''' clears btnAlphabets, so at most one of the two list buttons is checked. Exceptions are
    ''' ignored, and the toolbars are refreshed either way.
    ''' </summary>
    Private Sub btnNumbers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If btnNumbers.Checked Then
                btnNumbers.Checked = False
                btnAlphabets.Checked = False
                Dim ls As New ExtRTB.AdvRTB.ParaListStyle
                ls.Type = ExtRTB.AdvRTB.ParaListStyle.ListType.None
                ls.Style = ExtRTB.AdvRTB.ParaListStyle.ListStyle.NumberAndParenthesis
                txtShow.SelectionListType = ls
            Else
                btnNumbers.Checked = True
                btnAlphabets.Checked = False
                Dim ls As New ExtRTB.AdvRTB.ParaListStyle
                ls.Type = ExtRTB.AdvRTB.ParaListStyle.ListType.Bullet
                ls.Style = ExtRTB.AdvRTB.ParaListStyle.ListStyle.NumberAndParenthesis
                txtShow.SelectionListType = ls
            End If
        Catch ex As Exception
            'Do Nothing
        End Try

        EnableToolBars()
    End Sub

    ''' <summary>
    ''' Toggles Arabic numbering in parentheses, with btnAlphabets as the state. It follows the same
    ''' exclusive rule as btnNumbers_Click.
    ''' </summary>
    Private Sub btnAlpha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If btnAlphabets.Checked Then
                btnNumbers.Checked = False
                btnAlphabets.Checked = False
                Dim ls As New ExtRTB.AdvRTB.ParaListStyle
                ls.Type = ExtRTB.AdvRTB.ParaListStyle.ListType.None
                ls.Style = ExtRTB.AdvRTB.ParaListStyle.ListStyle.NumberAndParenthesis
                txtShow.SelectionListType = ls
            Else
                btnNumbers.Checked = False
                btnAlphabets.Checked = True
                Dim ls As New ExtRTB.AdvRTB.ParaListStyle
                ls.Type = ExtRTB.AdvRTB.ParaListStyle.ListType.Arabic
                ls.Style = ExtRTB.AdvRTB.ParaListStyle.ListStyle.NumberInParenthesis
                txtShow.SelectionListType = ls
            End If
        Catch ex As Exception
            'Do Nothing
        End Try
        EnableToolBars()
    End Sub

    ''' <summary>
    ''' The indent button reuses whatever handler btnAlign5 runs.
    ''' </summary>
    Private Sub btnIndent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        btnAlign5.PerformClick()
    End Sub

    ''' <summary>
    ''' Applies the size typed in txt_Size to the selection. An empty box does nothing, and while
    ''' ckq is True the change is ignored.
    ''' </summary>
    Private Sub txt_Size_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not String.IsNullOrEmpty(txt_Size.Text) Then
            If ckq Then Exit Sub
            Dim Sel As Font = Nothing
            Try
                Cursor.Current = Cursors.WaitCursor
                ' The Font(name, size) constructor gives a Regular style, so changing the size
                ' also drops bold, italic and underline from the selection. The text is trimmed
                ' first, so " 14 " becomes 14. CSng parses with the current culture. Only
                ' InvalidCastException and ArgumentException are handled here; other font errors
                ' go to the caller.
                txtShow.SelectionFont2 = New Font(txtShow.SelectionFont2.Name, CSng(txt_Size.Text.Trim()))
                Cursor.Current = Cursors.Default
                txtShow.Refresh()
            Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is ArgumentException
                XtraMessageBox.Show(Language.GetString("ERR_INV_FONT_SIZE"), Language.GetString("LBL_ERRORS"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' Clearing the box raises this event again. That call stops at the IsNullOrEmpty
                ' check, so for input such as "abc" the user sees one warning and gets an empty,
                ' focused box.
                txt_Size.Text = String.Empty
                txt_Size.Focus()
                Exit Sub
            End Try
            EnableToolBars()
        End If
    End Sub

    ''' <summary>
    ''' Applies the colour already held by ForeColorDialog; the dialog is not shown here. On failure
    ''' the warning is shown and the toolbar refresh is skipped.
    ''' </summary>
    Private Sub btnForeColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            txtShow.SelectionColor2 = ForeColorDialog.Color
        Catch ex As Exception
            XtraMessageBox.Show(Language.GetString("ERR_COLOR_CHANGE"), Language.GetString("LBL_ERRORS"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        EnableToolBars()
    End Sub

    ''' <summary>
    ''' This is the only selection path that also refreshes the toolbars; GotFocus and MouseUp route
    ''' through it for that reason.
    ''' </summary>
    Private Sub txtShow_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SelectChanged()
        EnableToolBars()
    End Sub

    Private Sub ExtendedRichTextBox1_SelectionChanged(ByVal sender As Object, ByVal s As System.Windows.Forms.MouseEventArgs)
        SelectChanged()
    End Sub

    Private Sub txtShow_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' The line and column labels are rebuilt from localized prefixes plus the caret position.
        ' KeyPress and Click update them but call only SelectChanged, so the toolbars are not
        ' refreshed there.
        LbLine.Text = Language.GetString("STR_LN") & txtShow.GetLinePosition().ToString()
        LbCol.Text = Language.GetString("STR_CL") & txtShow.GetColumnPosition().ToString()
        SelectChanged()
    End Sub

    Private Sub txtShow_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LbLine.Text = Language.GetString("STR_LN") & txtShow.GetLinePosition().ToString()
        LbCol.Text = Language.GetString("STR_CL") & txtShow.GetColumnPosition().ToString()
        txtShow_SelectionChanged(Me, EventArgs.Empty)
    End Sub

    Private Sub txtShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LbLine.Text = Language.GetString("STR_LN") & txtShow.GetLinePosition().ToString()
        LbCol.Text = Language.GetString("STR_CL") & txtShow.GetColumnPosition().ToString()
        SelectChanged()
    End Sub

    Private Sub txtShow_MouseUp(ByVal sender As Object, ByVal s As System.Windows.Forms.MouseEventArgs)
        LbLine.Text = Language.GetString("STR_LN") & txtShow.GetLinePosition().ToString()
        LbCol.Text = Language.GetString("STR_CL") & txtShow.GetColumnPosition().ToString()
        txtShow_SelectionChanged(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Refreshes the three keyboard indicators in the status bar. It is called on Load and on every
    ''' Activated, because a lock key can change while another window has focus.
    ''' </summary>
    Private Sub SetIndicators()
        GetInsertKey()
        GetNumLock()
        GetCapsLock()
    End Sub

    Private Sub GetInsertKey()
        ' The label text is chosen from the localized keys shown, according to the GetKeyState
        ' result.
        Dim state As Boolean = GetKeyState(Keys.Insert) <> 0
        If state Then
            lbIns.Text = Language.GetString("STR_NUM")
        Else
            lbIns.Text = Language.GetString("STR_NLK")
        End If
        ' Each indicator method repaints the whole form, so SetIndicators repaints it three times.
        Me.Refresh()
    End Sub

    Private Sub GetNumLock()
        Dim state As Boolean = GetKeyState(Keys.NumLock) <> 0
        If state Then
            lbNum.Text = Language.GetString("STR_SCR")
        Else
            lbNum.Text = String.Empty
        End If
        Me.Refresh()
    End Sub

    Private Sub GetCapsLock()
        Dim state As Boolean = GetKeyState(Keys.CapsLock) <> 0
        If state Then
            lbCaps.Text = Language.GetString("LBL_CAP")
        Else
            lbCaps.Text = String.Empty
        End If
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Sends a press and then a release of the given key. Flag 1 marks an extended key and flag 2
    ''' marks key up. Convert.ToByte throws OverflowException for a Keys value above 255, such as
    ''' one combined with a modifier flag.
    ''' </summary>
    Private Sub PressKey(ByVal e As Keys)
        keybd_event(Convert.ToByte(e), &H45, &H1, 0)
        keybd_event(Convert.ToByte(e), &H45, &H1 Or &H2, &H0)
    End Sub

    ''' <summary>
    ''' On every key down the typing format is reset to Arial 13 regular, the system text colour and
    ''' a white background, so new text ignores the surrounding formatting.
    ''' </summary>
    Private Sub txtShow_KeyDown(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim cur As New Font("Arial", 13, FontStyle.Regular)
        txtShow.SelectionFont = cur
        txtShow.SelectionColor = SystemColors.ControlText
        txtShow.SelectionBackColor = Color.White
    End Sub

    ''' <summary>
    ''' Loads templateFile into txtShow. It needs DelugioCodicis.bca in the startup folder.
    ''' </summary>
    Private Sub OpenFile()
        If Not File.Exists(Application.StartupPath & "\DelugioCodicis.bca") Then
            XtraMessageBox.Show(Language.GetString("ERR_TEMPLATE_LOADER_NOT_FOUND"), Language.GetString("LBL_ERRORS"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Try
            ' The template is read only when the loader file exists in the startup folder. The
            ' reader is closed whether or not reading succeeds.
            Using sr As New StreamReader(templateFile)
                txtShow.Rtf = sr.ReadToEnd
                sr.Close()
            End Using
        Catch ex As Exception
            ' On a read error the editor keeps what Load put there, and the Refresh is skipped.
            XtraMessageBox.Show(Language.GetString("ERR_TEMPLATE_LOAD"), Language.GetString("LBL_ERRORS"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        txtShow.Refresh()
    End Sub

    Private Sub TemplateModifier_Activated(ByVal e As Object, ByVal s As System.EventArgs) Handles Me.Activated
        SetIndicators()
    End Sub

    ''' <summary>
    ''' Prepares the editor and loads the template. Spell-check visibility follows PrintSettings,
    ''' and OpenFile runs last so the file content replaces the defaults applied here.
    ''' </summary>
    Private Sub TemplateModifier_Load(ByVal e As Object, ByVal s As System.EventArgs) Handles MyBase.Load
        ' HideSelection False keeps the selection highlighted while focus is on the toolbars or
        ' menus.
        txtShow.HideSelection = False
        txtShow.Modified = False

        If PrintSettings.ShowSpellCheck Then
            tbPanel3Holder.Visible = True
            ' The inline If uses the same flag as the outer If. This branch therefore always sets
            ' Unchecked, and the Else branch always sets Checked.
            SpellErrorChk.CheckState = If(PrintSettings.ShowSpellCheck = True, CheckState.Unchecked, CheckState.Checked)
            SpellErrorChk.Visible = True
            ' The spell-check item on the main print settings tab follows ShowSpellCheck: Checked
            ' when it is True, Unchecked otherwise.
            GetControlSet().PRINTSET_TAB_MAIN.tslSpellCheck.CheckState = CheckState.Checked
        Else
            tbPanel3Holder.Visible = False
            SpellErrorChk.CheckState = If(PrintSettings.ShowSpellCheck = True, CheckState.Unchecked, CheckState.Checked)
            SpellErrorChk.Visible = False
            GetControlSet().PRINTSET_TAB_MAIN.tslSpellCheck.CheckState = CheckState.Unchecked
        End If

        tbPanel3Holder.BringToFront()

        ' The spell-check handlers are attached here once per Load.
        AddHandler spellTextBoxBase.DeletedWord, AddressOf spell_DeletedWord
        AddHandler spellTextBoxBase.ReplacedWord, AddressOf spell_ReplacedWord

        'Create an instance of a font collection
        FontList.Properties.Items.Clear()
        ' The font list is rebuilt from every installed font family, after being cleared so the
        ' names are not duplicated.
        Dim installedFonts As New System.Drawing.Text.InstalledFontCollection
        For Each fontFamily As FontFamily In installedFonts.Families
            FontList.Properties.Items.Add(fontFamily.Name)
        Next
        ' Defaults apply only when the editor is empty, which it is before OpenFile runs at the
        ' end of Load.
        If txtShow.Text = String.Empty Then
            txtShow.Font = New Font("Arial", 13, FontStyle.Regular)
            txt_Size.SelectedItem = "0"
            ForeColorDialog.Color = SystemColors.ControlText
            FontList.SelectedItem = "Arial"
        End If
        EnableToolBars()
        txtShow.Focus()

        ' DayOfWeek.ToString gives the enum name, which is not localized. The day and month are
        ' not zero-padded, so the fifth day of the third month shows as "5-3-" followed by the
        ' year.
        StatusLabel.Text = Date.Today.DayOfWeek.ToString() & ", " & Date.Today.Day.ToString() & "-" & Date.Today.Month.ToString() & "-" & Date.Today.Year.ToString()

        SetIndicators()

        ' OpenFile is called last, so a loaded template replaces the default font and content set
        ' above.
        OpenFile()
    End Sub
End Class
