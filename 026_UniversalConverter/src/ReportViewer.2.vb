' Runs the file, edit, format, print and insert commands of a rich-text editor form, driving
' RichTextBox1 and mirroring its formatting in several sets of toggle buttons. The filename field
' is the save target: opening a file sets it, and SaveFile falls back to the Save As path while it
' is still empty. RichTextBox1.Modified is cleared only after a successful open or save, and
' CloseForm reads it both to decide whether to prompt and to tell whether a save let the form
' close. Formatting, undo, redo, paste, open and insert commands end by calling UpdateControls.
' OpenFiles is one shared dialog that each method showing it reconfigures first.
Imports System.IO
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraEditors

Partial Public Class ReportViewer
    Inherits KryptonForm

    ''' <summary>
    ''' Path of the current document on disk. It stays Nothing until a file is opened, and VB string
    ''' equality treats Nothing as equal to String.Empty, so the checks in SaveFile and Print_Click
    ''' read it as "no file yet".
    ''' </summary>
    Private filename As String

#Region "File Menu Functions"

    ''' <summary>
    ''' Opens a file.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub OpenFile_Function()

        ' The filter list holds a grouped entry, then the same three filters listed singly, then
        ' All Files; FilterIndex 1 below preselects whichever entry builder.ToString emits first.
        Dim builder As FB.FilterBuilder = New FB.FilterBuilder()
        'Add a group to a grouped selection list in the form of a submenu
        Dim OpenMenuGroup As FB.FilterGroup = New FB.FilterGroup("")
        OpenMenuGroup.Add(FB.FilterBuilder.Filters.RichTextFormat)
        OpenMenuGroup.Add(FB.FilterBuilder.Filters.TextFiles)
        OpenMenuGroup.Add(FB.FilterBuilder.Filters.BasicFiles)
        'Add the group to the builder
        builder.Add(OpenMenuGroup)

        builder.Add(FB.FilterBuilder.Filters.RichTextFormat)
        builder.Add(FB.FilterBuilder.Filters.TextFiles)
        builder.Add(FB.FilterBuilder.Filters.BasicFiles)
        builder.Add(FB.FilterBuilder.Filters.AllFiles)

        ' OpenFiles is shared with Insrt, which leaves its own title, filter and default extension
        ' behind, so every property this method depends on is set again here.
        OpenFiles.Title = ""
        OpenFiles.DefaultExt = builder.GetFileExtension(FB.FilterBuilder.Filters.RichTextFormat, True)
        OpenFiles.Filter = builder.ToString()
        OpenFiles.FilterIndex = 1

        ' Only an OK result loads anything; cancelling leaves the current text, filename and title
        ' untouched.
        If OpenFiles.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If OpenFiles.FileName = String.Empty Then
                Exit Sub
            End If

            ' Upper-casing makes the Select Case case-insensitive, so report.rtf and REPORT.Rtf
            ' both give ".RTF". A name with no extension yields an empty string and falls through
            ' to Case Else.
            Dim ext As String = IO.Path.GetExtension(OpenFiles.FileName)
            ext = ext.ToUpper
            Select Case ext
                Case Is = ".RTF"
                    Try
                        ' LoadFile parses the file as RTF and replaces the box's whole content,
                        ' formatting included.
                        RichTextBox1.LoadFile(OpenFiles.FileName, RichTextBoxStreamType.RichText)
                    Catch ex As System.Exception
                        ' Exit Sub returns before filename, Modified and the title are touched, so
                        ' after a failed load the form still points at the previous document.
                        XtraMessageBox.Show("", My.Resources.ACCESS_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End Try
                Case Else
                    ' Every other extension, including unknown ones, is read as plain text.
                    Dim sreader As IO.StreamReader = Nothing

                    ' The box is emptied and given a regular 13-point selection font before the
                    ' plain text is assigned.
                    RichTextBox1.Clear()
                    RichTextBox1.SelectAll()
                    RichTextBox1.SelectionFont = New System.Drawing.Font("", 13.0F, Drawing.FontStyle.Regular)
                    Try
                        sreader = New StreamReader(OpenFiles.FileName)
                        RichTextBox1.Text = sreader.ReadToEnd()
                    Catch ex As System.Exception
                        XtraMessageBox.Show("", My.Resources.ACCESS_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    Finally
                        ' Finally also runs on the Exit Sub path in the Catch, so the reader is
                        ' closed whether ReadToEnd succeeded or threw.
                        If sreader IsNot Nothing Then sreader.Close()
                    End Try
                    sreader = Nothing

                    ' Collapses the selection to position 0 so the caret starts at the top of the
                    ' loaded text.
                    RichTextBox1.SelectionStart = 0
                    RichTextBox1.SelectionLength = 0
            End Select

            ' Reached only after a successful load. It records the path as the save target and
            ' clears Modified, so CloseForm will not prompt for a document that is unchanged since
            ' it was opened.
            filename = OpenFiles.FileName
            RichTextBox1.Modified = False
            Me.Text = My.Resources.TITLE_TEXT + filename.ToString
            UpdateControls()
        End If

    End Sub

    ''' <summary>
    ''' Saves the file.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SaveFile(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' With no path yet, saving goes through SaveAs to SaveAs_Function. The Else branch,
        ' including its title update and Modified reset, does not run on that path.
        If filename = String.Empty Then
            'If not yet saved, show the save as dialog
            SaveAs(Me, e)
        Else
            ' The format follows the stored path's extension, upper-cased as on open: .RTF keeps
            ' formatting, .TXT and .BAS receive GetPlainText(RichTextBox1), and any other
            ' extension gets RichTextBox1.Text written directly.
            Dim ext As String = IO.Path.GetExtension(filename)
            ext = ext.ToUpper
            Select Case ext
                Case Is = ".RTF"
                    ' Save the text in the file.
                    Try
                        ' Only IOException and UnauthorizedAccessException are caught here; the
                        ' success message is shown only when the save returned normally.
                        RichTextBox1.SaveFile(filename)
                    Catch ex As System.Exception When TypeOf ex Is IO.IOException OrElse TypeOf ex Is UnauthorizedAccessException
                        ' Exit Sub skips the title and Modified update at the end, so a failed
                        ' save leaves the document marked as changed. CloseForm depends on this to
                        ' keep the form open.
                        XtraMessageBox.Show(My.Resources.ERROR_TEXT + filename + My.Resources.FILE_CANT_BE_SAVED + System.Environment.NewLine + My.Resources.NO_FILE_PERMISSION, My.Resources.IO_FILE_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End Try
                    ' The success message appears before Modified is cleared further down, which
                    ' is the only place the .RTF branch resets it.
                    XtraMessageBox.Show("File has been successfully saved.", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case Is = ".TXT", ".BAS"
                    Dim swriter As IO.StreamWriter

                    Try
                        ' StreamWriter(path) creates the file or overwrites an existing one,
                        ' writing UTF-8 by default.
                        swriter = New StreamWriter(filename)
                        swriter.Write(GetPlainText(RichTextBox1))
                        swriter.Close()
                        swriter = Nothing

                        RichTextBox1.SelectionStart = 0
                        RichTextBox1.SelectionLength = 0
                        RichTextBox1.Modified = False
                        XtraMessageBox.Show("File has been successfully saved.", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    Catch ex As System.Exception
                        ' Any failure in the block ends here, whether it comes from opening,
                        ' writing or closing. Modified stays True, so the edits still count as
                        ' unsaved.
                        XtraMessageBox.Show(My.Resources.ERROR_TEXT + filename + My.Resources.FILE_CANT_BE_SAVED + System.Environment.NewLine + My.Resources.UNKNOWN_ERROR_REASON, My.Resources.ACCESS_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End Try

                Case Else
                    ' Save the text in the file.

                    Dim swriter As IO.StreamWriter

                    Try
                        ' Same sequence as the .TXT/.BAS branch, except that the raw Text of the
                        ' control is written.
                        swriter = New StreamWriter(filename)
                        swriter.Write(RichTextBox1.Text)
                        swriter.Close()
                        swriter = Nothing

                        RichTextBox1.SelectionStart = 0
                        RichTextBox1.SelectionLength = 0
                        RichTextBox1.Modified = False
                        XtraMessageBox.Show("File has been successfully saved.", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    Catch ex As System.Exception
                        XtraMessageBox.Show(My.Resources.ERROR_TEXT + filename + My.Resources.FILE_CANT_BE_SAVED + System.Environment.NewLine + My.Resources.UNKNOWN_ERROR_REASON, My.Resources.ACCESS_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End Try
            End Select

            ' Every branch that did not exit arrives here. The title is refreshed and the text is
            ' marked saved.
            Me.Text = My.Resources.TITLE_TEXT + filename.ToString
            RichTextBox1.Modified = False

        End If

    End Sub

    ''' <summary>
    ''' Shows the save as dialog.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SaveAs(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _menuFileSaveAs.Click
        SaveAs_Function()
    End Sub

    ''' <summary>
    ''' Closes the form.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CloseForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _menuFileExit.Click
        ' Unmodified text closes at once. Otherwise the user chooses between discarding the edits
        ' and saving them.
        If RichTextBox1.Modified Then
            Dim Result As Integer
            Result = XtraMessageBox.Show("Save Changes?", "Save Changes?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Result = System.Windows.Forms.DialogResult.No Then
                Me.Close()
            Else
                ' SaveFile clears Modified only when its write succeeds, so reading it again here
                ' decides whether to close. After a failed save the form stays open with the edits
                ' still in place.
                SaveFile(Me, EventArgs.Empty)
                If Not RichTextBox1.Modified Then Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub

#End Region

#Region "Edit"

    ''' <summary>
    ''' Wired to the Edit select-all menu and to _menuTableRowInsert. It selects the whole text and
    ''' reports any exception in a message box without touching the toolbar state.
    ''' </summary>
    Private Sub SelectAll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _menuEditSelectAll.Click, _menuTableRowInsert.Click
        ' Select all the text.
        Try
            RichTextBox1.SelectAll()
        Catch ex As System.Exception
            XtraMessageBox.Show(My.Resources.SELECT_ALL_ERROR_TEXT + Environment.NewLine + My.Resources.SELECT_ALL_ERROR_REASON, My.Resources.SELECT_ALL_ERRORR, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Copy, cut and paste follow the same pattern: call the RichTextBox method and turn any
    ''' exception into a message box. Copy and cut leave the controls as they are, while paste calls
    ''' UpdateControls only when it did not throw.
    ''' </summary>
    Private Sub CopyClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _menuEditCopy.Click, _buttonCopy.Click, _menuDeleteTableCell.Click
        ' Copy the selected text to the Clipboard.
        Try
            RichTextBox1.Copy()
        Catch ex As System.Exception
            XtraMessageBox.Show(My.Resources.COPY_ERROR_TEXT + System.Environment.NewLine + My.Resources.UNSELECTED_TEXT + System.Environment.NewLine + My.Resources.READ_ONLY + System.Environment.NewLine + My.Resources.LOCKED_FILE, My.Resources.CANNOT_COPY_TEXT, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Cut removes the selection from the text, unlike copy, yet it still skips UpdateControls.
    ''' </summary>
    Private Sub CutClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _menuEditCut.Click, _buttonCut.Click, _menuInsertTableCell.Click
        ' Cut the selected text to the clipboard.
        Try
            RichTextBox1.Cut()
        Catch ex As System.Exception
            XtraMessageBox.Show(My.Resources.CUT_ERROR_TEXT + System.Environment.NewLine + My.Resources.UNSELECTED_TEXT + System.Environment.NewLine + My.Resources.READ_ONLY + System.Environment.NewLine + My.Resources.LOCKED_FILE, My.Resources.CANNOT_CUT_TEXT, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Private Sub PasteClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _menuEditPaste.Click, _buttonPaste.Click, _menuSplitTableCells.Click
        ' Paste selected text.
        Try
            RichTextBox1.Paste()
        Catch ex As System.Exception
            XtraMessageBox.Show(My.Resources.PASTE_ERROR_TEXT + System.Environment.NewLine + My.Resources.PASTE_ERROR_REASON, My.Resources.UNKNOWN_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        ' Reached only after a successful paste, because the Catch exits first.
        UpdateControls()

    End Sub


#End Region

#Region "Format functions"

    Private Sub Font_Change(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Start the dialog with the font of the selected text.
        If Not RichTextBox1.SelectionFont Is Nothing Then
            FontDialog1.Font = RichTextBox1.SelectionFont
        Else
            ' SelectionFont is Nothing when the selection spans more than one font, so the dialog
            ' then opens without a preset font.
            FontDialog1.Font = Nothing
        End If

        ' Show the dialog.
        FontDialog1.ShowApply = True
        If FontDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' On OK the chosen font is applied to the selection, and the fonts list and fontsized
            ' box are synced to it. CStr of a size of 13.0 gives "13". SelectChanged then runs
            ' before the final UpdateControls.
            RichTextBox1.SelectionFont = FontDialog1.Font
            fonts.SelectedItem = RichTextBox1.SelectionFont.Name
            fontsized.Text = CStr(RichTextBox1.SelectionFont.Size)
            SelectChanged()
        End If
        UpdateControls()

    End Sub

    ''' <summary>
    ''' The direction of the toggle comes from ModButtonBold.Checked, not from the selection. The
    ''' current SelectionCharStyle is read, Bold is flipped, Italic and Underline are copied from
    ''' their buttons, and the style is written back, so those two attributes follow the buttons
    ''' rather than the selected text. All three bold controls are then set to the same new state.
    ''' </summary>
    Private Sub Bold_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _button_BoldText.Click

        If ModButtonBold.Checked = False Then
            Dim style As ExtRTB.AdvRTB.CharStyle = RichTextBox1.SelectionCharStyle
            style.Bold = True
            style.Italic = ModButtonItalic.Checked
            style.Underline = ModButtonUnderline.Checked
            RichTextBox1.SelectionCharStyle = style
            style = Nothing
            ModButtonBold.Checked = True
            ModButtonBold1.Checked = True
            RichTextBoxButtonBold.Checked = True
        Else
            Dim style As ExtRTB.AdvRTB.CharStyle = RichTextBox1.SelectionCharStyle
            style.Bold = False
            style.Italic = ModButtonItalic.Checked
            style.Underline = ModButtonUnderline.Checked
            RichTextBox1.SelectionCharStyle = style
            style = Nothing
            ModButtonBold.Checked = False
            ModButtonBold1.Checked = False
            RichTextBoxButtonBold.Checked = False
        End If
        UpdateControls()

    End Sub

    ''' <summary>
    ''' Italic counterpart of Bold_click. ModButtonItalic sets the direction, Bold and Underline are
    ''' taken from their buttons, and the three italic controls are kept in step.
    ''' </summary>
    Private Sub Italic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _button_ItalicText.Click

        If ModButtonItalic.Checked = False Then
            Dim style As ExtRTB.AdvRTB.CharStyle = RichTextBox1.SelectionCharStyle
            style.Italic = True
            style.Bold = ModButtonBold.Checked
            style.Underline = ModButtonUnderline.Checked
            RichTextBox1.SelectionCharStyle = style
            style = Nothing
            ModButtonItalic.Checked = True
            ModButtonItalic2.Checked = True
            RichTextBoxButtonItalic.Checked = True
        Else
            Dim style As ExtRTB.AdvRTB.CharStyle = RichTextBox1.SelectionCharStyle
            style.Italic = False
            style.Bold = ModButtonBold.Checked
            style.Underline = ModButtonUnderline.Checked
            RichTextBox1.SelectionCharStyle = style
            style = Nothing
            ModButtonItalic.Checked = False
            ModButtonItalic2.Checked = False
            RichTextBoxButtonItalic.Checked = False
        End If
        UpdateControls()

    End Sub

    ''' <summary>
    ''' Underline counterpart of Bold_click. ModButtonUnderline sets the direction, Bold and Italic
    ''' come from their buttons, and the three underline controls change together.
    ''' </summary>
    Private Sub Underline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _button_UnderlineText.Click

        If ModButtonUnderline.Checked = False Then
            Dim style As ExtRTB.AdvRTB.CharStyle = RichTextBox1.SelectionCharStyle
            style.Underline = True
            style.Bold = ModButtonBold.Checked
            style.Italic = ModButtonItalic.Checked
            RichTextBox1.SelectionCharStyle = style
            style = Nothing
            ModButtonUnderline.Checked = True
            ModButtonUnderLine3.Checked = True
            RichTextBoxButtonUnderline.Checked = True
        Else
            Dim style As ExtRTB.AdvRTB.CharStyle = RichTextBox1.SelectionCharStyle
            style.Underline = False
            style.Bold = ModButtonBold.Checked
            style.Italic = ModButtonItalic.Checked
            RichTextBox1.SelectionCharStyle = style
            style = Nothing
            ModButtonUnderline.Checked = False
            ModButtonUnderLine3.Checked = False
            RichTextBoxButtonUnderline.Checked = False
        End If
        UpdateControls()

    End Sub

    ''' <summary>
    ''' Rebuilds the selection font with the same family and size but FontStyle.Regular, dropping
    ''' bold, italic, underline and strikeout in one step; for example, a 14-point bold italic
    ''' selection becomes 14-point regular. A mixed-font selection gives Nothing and is left as it
    ''' is.
    ''' </summary>
    Private Sub ClearFormatClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Clear the formatting information of the selected text.
        Dim currentFont As Drawing.Font
        Dim newStyle As Drawing.FontStyle

        If Not RichTextBox1.SelectionFont Is Nothing Then

            currentFont = RichTextBox1.SelectionFont

            newStyle = Drawing.FontStyle.Regular

            RichTextBox1.SelectionFont = New System.Drawing.Font(currentFont.FontFamily, currentFont.Size, newStyle)

        End If
        UpdateControls()

    End Sub

    ''' <summary>
    ''' A new ColorDialog is created on each click and seeded with the current BackColor, so
    ''' cancelling keeps the old color. The color applies to the whole control, not to the
    ''' selection.
    ''' </summary>
    Private Sub BackColorClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Set the background color of the RichTextBox.
        Dim myDialog As ColorDialog = New ColorDialog()
        ' Lets the user select any color.
        myDialog.AnyColor = True

        ' Sets the initial color select to the current background color.
        myDialog.Color = RichTextBox1.BackColor

        ' Update the text box color if the user clicks OK 
        If myDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            RichTextBox1.BackColor = myDialog.Color
        End If
        UpdateControls()

    End Sub

    ''' <summary>
    ''' Undo and redo both finish with UpdateControls so the controls reflect the restored text.
    ''' </summary>
    Private Sub UndoClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _menuEditUndo.Click, _buttonUndo.Click
        ' Undo the last operation.
        RichTextBox1.Undo()
        UpdateControls()
    End Sub

    Private Sub RedoClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _menuEditRedo.Click, _buttonRedo.Click
        ' Redo the last operation.
        RichTextBox1.Redo()
        UpdateControls()
    End Sub

    ''' <summary>
    ''' The bullet button is checked and the numbers button cleared before a Symbol list with style
    ''' 0 is applied to the selected paragraphs. The empty Catch swallows any failure, so the
    ''' buttons keep their new state and UpdateControls still runs.
    ''' </summary>
    Private Sub Bullet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ListButtonBullet.Checked = True
            ListButtonNumbers.Checked = False
            Dim f As New ExtRTB.AdvRTB.ParaListStyle
            f.Type = ExtRTB.AdvRTB.ParaListStyle.ListType.Symbol
            f.Style = 0
            RichTextBox1.SelectionListType = f
        Catch ex As Exception
        End Try
        UpdateControls()
    End Sub

    ''' <summary>
    ''' Applies the same ListType.None with style 0 as ListNone_Click and clears both list buttons.
    ''' </summary>
    Private Sub Numbers_Click2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ListButtonBullet.Checked = False
            ListButtonNumbers.Checked = False
            Dim f As New ExtRTB.AdvRTB.ParaListStyle
            f.Type = ExtRTB.AdvRTB.ParaListStyle.ListType.None
            f.Style = 0
            RichTextBox1.SelectionListType = f
        Catch ex As Exception
        End Try
        UpdateControls()
    End Sub

    ''' <summary>
    ''' Numbered list: ListType.Numbers with the Style value 256, and only the numbers button
    ''' checked.
    ''' </summary>
    Private Sub Numbers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ListButtonBullet.Checked = False
            ListButtonNumbers.Checked = True
            Dim f As New ExtRTB.AdvRTB.ParaListStyle
            f.Type = ExtRTB.AdvRTB.ParaListStyle.ListType.Numbers
            f.Style = 256
            RichTextBox1.SelectionListType = f
        Catch ex As Exception
        End Try
        UpdateControls()
    End Sub

    ''' <summary>
    ''' Removes list formatting from the selected paragraphs. Errors are swallowed, as in the other
    ''' list handlers.
    ''' </summary>
    Private Sub ListNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ListButtonBullet.Checked = False
            ListButtonNumbers.Checked = False
            Dim f As New ExtRTB.AdvRTB.ParaListStyle
            f.Type = ExtRTB.AdvRTB.ParaListStyle.ListType.None
            f.Style = 0
            RichTextBox1.SelectionListType = f
        Catch ex As Exception
        End Try
        UpdateControls()
    End Sub

    ''' <summary>
    ''' Each indent handler writes a fixed SelectionIndent to the selected paragraphs and then
    ''' refreshes the controls. IndentCalcFour writes 0, and the others write 5, 10, 15 and 20.
    ''' </summary>
    Private Sub IndentCalcFour(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RichTextBox1.SelectionIndent = 0
        UpdateControls()
    End Sub

    Private Sub IndentCalcFive(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RichTextBox1.SelectionIndent = 5
        UpdateControls()
    End Sub

    Private Sub IndentCalcTen(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RichTextBox1.SelectionIndent = 10
        UpdateControls()
    End Sub

    Private Sub IndentCalcFifteen(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RichTextBox1.SelectionIndent = 15
        UpdateControls()
    End Sub

    Private Sub IndentCalcTwenty(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RichTextBox1.SelectionIndent = 20
        UpdateControls()
    End Sub

#End Region

#Region "Print Functions"

    ''' <summary>
    ''' The preview form receives MainPrintDialog and the control's own PrintDocument.
    ''' RichTextBox1's printer settings are copied onto that document, and the preview opens modally
    ''' at zoom factor 1.
    ''' </summary>
    Private Sub PrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _buttonPrintPreview.Click
        Dim pp As New PreviewScreen
        pp.PrintDialog = MainPrintDialog
        pp.Document = RichTextBox1.PrintDocument
        pp.Document.PrinterSettings = RichTextBox1.PrinterSettings
        pp.PreviewControl.Zoom = 1
        pp.ShowDialog()
    End Sub

    Private Sub Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _buttonPrint.Click
        ' Show the print dialog and, if the user clicks OK,
        ' print the contents of the RichTextPrintCtrl.

        If MainPrintDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The settings chosen in the dialog replace the document's settings before printing.
            ' The job name is the title text plus the path when a file is open, and a fixed
            ' literal otherwise.
            RichTextBox1.PrintDocument.PrinterSettings = MainPrintDialog.PrinterSettings
            If filename <> String.Empty Then
                RichTextBox1.PrintDocument.DocumentName = My.Resources.TITLE_TEXT + filename
            Else
                RichTextBox1.PrintDocument.DocumentName = "Ixrevan's universal document"
            End If

            RichTextBox1.PrintDocument.Print()

        End If

    End Sub

#End Region

#Region "advanced options"

    ''' <summary>
    ''' Inserts a picture by way of the clipboard. The file is loaded as an Image, placed on the
    ''' clipboard and pasted in Bitmap format, so whatever the clipboard held before is replaced.
    ''' </summary>
    Private Sub Insrt(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _buttonInsertImage.Click, _menuInsertImage.Click, _menuInsertImageFromFile.Click

        Dim builder As FB.FilterBuilder = New FB.FilterBuilder()
        'Add a group to a grouped selection list in the form of a submenu
        Dim InsertMenuGroup As FB.FilterGroup = New FB.FilterGroup(My.Resources.INSERT_FROM_CLIP)
        InsertMenuGroup.Add(FB.FilterBuilder.Filters.AllViewsBitmaps)
        InsertMenuGroup.Add(FB.FilterBuilder.Filters.AllViewsBitmapsView)
        InsertMenuGroup.Add(FB.FilterBuilder.Filters.AllViewsMetafilesView)
        'Add the group to the builder
        builder.Add(InsertMenuGroup)

        builder.Add(FB.FilterBuilder.Filters.AllViewsBitmaps)
        builder.Add(FB.FilterBuilder.Filters.AllViewsBitmapsView)
        builder.Add(FB.FilterBuilder.Filters.AllViewsMetafilesView)

        ' OpenFiles is given a title, image filters, a default extension and the first filter
        ' index, because OpenFile_Function leaves its own settings behind.
        OpenFiles.Title = My.Resources.INSERT_FROM_FILE1
        OpenFiles.DefaultExt = builder.GetFileExtension(FB.FilterBuilder.Filters.AllViewsBitmaps, True)
        OpenFiles.Filter = builder.ToString()
        OpenFiles.FilterIndex = 1

        If OpenFiles.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If OpenFiles.FileName = String.Empty Then
                Exit Sub
            End If

            Try
                Dim filePath As String = OpenFiles.FileName

                Dim fileData As Image = DirectCast(Image.FromFile(filePath), Image)

                Clipboard.SetDataObject(fileData)

                Dim data As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)

                ' Insert the image if the control accepts bitmaps
                If RichTextBox1.CanPaste(data) Then
                    RichTextBox1.Paste(data)
                End If
            Catch ex As Exception
                ' A file that cannot be read or is not an image, or a clipboard failure, ends here
                ' before UpdateControls runs.
                XtraMessageBox.Show(My.Resources.INSERT_IMAGE_ERROR, My.Resources.UNKNOWN_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            ' Reached after a paste, or after CanPaste declined the Bitmap format; in that case
            ' nothing was inserted and no message was shown.
            UpdateControls()

        End If


    End Sub

#End Region

#Region "Unsorted"

    ''' <summary>
    ''' These wrappers forward menu and toolbar clicks to the methods that do the work, passing the
    ''' form as sender. The Handles lists decide which controls trigger each command.
    ''' </summary>
    Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _menuFileSave.Click, _buttonSaveFile.Click

        SaveFile(Me, e)

    End Sub

    Private Sub NewMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _menuFileNew.Click, _buttonNewFile.Click

        NewFile(Me, e)

    End Sub

    Private Sub OpenMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _menuFileOpen.Click, _buttonOpenFile.Click

        OpenFile_Function()

    End Sub

    ''' <summary>
    ''' Bold, italic and underline can also be reached from the menu items listed in these Handles
    ''' clauses, not only from their own buttons.
    ''' </summary>
    Private Sub BoldMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _menuFormatBookmark.Click, _menuMergeRight.Click

        Bold_click(Me, e)

    End Sub

    Private Sub ItalicMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _menuFormatBookmarkNext.Click, _menuTableDeleteRow.Click

        Italic_Click(Me, e)

    End Sub

    Private Sub UnderlineMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _menuFormatBookmarkPrevious.Click, _menuTableDelete.Click

        Underline_Click(Me, e)

    End Sub

    ''' <summary>
    ''' Three controls open the same font dialog through Font_Change.
    ''' </summary>
    Private Sub FontMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _menuFormatFont.Click, _menuTableSplit.Click, _buttonNewFormat.Click

        Font_Change(Me, e)

    End Sub

#End Region

#Region "Align buttons"

    ''' <summary>
    ''' Left alignment writes 1, the value every other alignment handler falls back to on its second
    ''' click. Both branches produce the same state, with left checked in both button sets and the
    ''' others cleared, so clicking left again leaves the text left-aligned.
    ''' </summary>
    Private Sub AlignButtons(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _button_AlignLeft.Click, _menuFormatAlignLeft.Click

        RichTextBox1.SelectionAlignment = 1
        If AlignButtonLeft.Checked = False Then
            AlignButtonLeft.Checked = True
            AlignButtonCenter.Checked = False
            AlignButtonRight.Checked = False
            AlignButtonJustify.Checked = False
            AlignButtonLeft1.Checked = True
            AlignButtonCenter2.Checked = False
            AlignButtonRight3.Checked = False
            AlignButtonJustify4.Checked = False
        Else
            AlignButtonLeft.Checked = True
            AlignButtonCenter.Checked = False
            AlignButtonRight.Checked = False
            AlignButtonJustify.Checked = False
            AlignButtonLeft1.Checked = True
            AlignButtonCenter2.Checked = False
            AlignButtonRight3.Checked = False
            AlignButtonJustify4.Checked = False
        End If

        UpdateControls()

    End Sub

    ''' <summary>
    ''' Justify toggles. The first click writes 4 and checks only the justify pair; a click while it
    ''' is checked writes 1 and returns both button sets to left.
    ''' </summary>
    Private Sub AlignButtons2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _button_AlignJustify.Click, _menuFormatAlignJustify.Click

        If AlignButtonJustify.Checked = False Then
            RichTextBox1.SelectionAlignment = 4
            AlignButtonLeft.Checked = False
            AlignButtonCenter.Checked = False
            AlignButtonRight.Checked = False
            AlignButtonJustify.Checked = True
            AlignButtonLeft1.Checked = False
            AlignButtonCenter2.Checked = False
            AlignButtonRight3.Checked = False
            AlignButtonJustify4.Checked = True
        Else
            RichTextBox1.SelectionAlignment = 1
            AlignButtonLeft.Checked = True
            AlignButtonCenter.Checked = False
            AlignButtonRight.Checked = False
            AlignButtonJustify.Checked = False
            AlignButtonLeft1.Checked = True
            AlignButtonCenter2.Checked = False
            AlignButtonRight3.Checked = False
            AlignButtonJustify4.Checked = False

        End If

        UpdateControls()

    End Sub

    ''' <summary>
    ''' Center toggles the same way with the value 3, and a second click goes back to 1 with the
    ''' left buttons checked.
    ''' </summary>
    Private Sub AlignButtons3(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _button_AlignCenter.Click, _menuFormatAlignCenter.Click

        If AlignButtonCenter.Checked = False Then
            RichTextBox1.SelectionAlignment = 3
            AlignButtonCenter.Checked = True
            AlignButtonLeft.Checked = False
            AlignButtonRight.Checked = False
            AlignButtonJustify.Checked = False
            AlignButtonLeft1.Checked = False
            AlignButtonCenter2.Checked = True
            AlignButtonRight3.Checked = False
            AlignButtonJustify4.Checked = False
        Else
            RichTextBox1.SelectionAlignment = 1
            AlignButtonLeft.Checked = True
            AlignButtonCenter.Checked = False
            AlignButtonRight.Checked = False
            AlignButtonJustify.Checked = False
            AlignButtonLeft1.Checked = True
            AlignButtonCenter2.Checked = False
            AlignButtonRight3.Checked = False
            AlignButtonJustify.Checked = False
        End If

        UpdateControls()

    End Sub

    Private Sub AlignButtons4(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _button_AlignRight.Click, _menuFormatAlignRight.Click

        ' Right toggles as center does: a second click returns to left alignment.
        If AlignButtonRight.Checked = False Then
            ' Right alignment writes 2, and both button sets are updated together so only the
            ' right pair is checked.
            RichTextBox1.SelectionAlignment = 2
            AlignButtonRight.Checked = True
            AlignButtonLeft.Checked = False
            AlignButtonCenter.Checked = False
            AlignButtonJustify.Checked = False
            AlignButtonLeft1.Checked = False
            AlignButtonCenter2.Checked = False
            AlignButtonRight3.Checked = True
            AlignButtonJustify4.Checked = False
        Else
            RichTextBox1.SelectionAlignment = 1
            AlignButtonLeft.Checked = True
            AlignButtonCenter.Checked = False
            AlignButtonRight.Checked = False
            AlignButtonJustify.Checked = False
            AlignButtonLeft1.Checked = True
            AlignButtonCenter2.Checked = False
            AlignButtonRight3.Checked = False
            AlignButtonJustify4.Checked = False
        End If

        UpdateControls()

    End Sub

#End Region

End Class
