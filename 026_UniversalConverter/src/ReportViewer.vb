' Backs a report editor form with a rich-text editor and a toolbar, and handles saving, clearing
' and loading its contents. Saving asks for a file through a save dialog filtered to Word, text
' and RTF, then picks one of three write paths from the chosen extension. The first writes the
' editor's rich text, the second writes whatever Screen1 returns for the editor, and the third
' writes plain text. CurrentFileName, the title bar and the editor's Modified flag are the state
' these methods share. Clearing and loading both check Modified first and ask before discarding
' edits.
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraEditors
Imports ExtRTB
Imports FB

Partial Class ReportViewer
    Inherits KryptonForm

    ''' <summary>
    ''' Declaring the controls WithEvents lets the form's event handlers attach to them with Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents SaveToTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents LoadFromTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents ClearTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents ts0 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FontTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents ColorTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents ts1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BoldTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents ItalicTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents UnderlineTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents BulletsTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents ts2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AlignLeftTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents AlignCenterTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents AlignRightTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents ts3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UndoTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents RedoTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents SaveCalculatorKeysTypeAsTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents CopyTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents PasteTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveTextDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenTempConvCalculatorKeysDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TempConvColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents TempConvFontDialog As System.Windows.Forms.FontDialog
    ''' <summary>
    ''' AdvRTB1 is the editor every method here acts on; it is cast to RichTextBox to reach
    ''' SaveFile, Rtf, Text and SelectionLength.
    ''' </summary>
    Friend WithEvents AdvRTB1 As AdvRTB
    Friend WithEvents FindReplaceTSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents ts4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents IncreaseTextTSB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DecreaseText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ts5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FontsTSDDB As System.Windows.Forms.ToolStripDropDownButton
    Private WithEvents FontCombo As System.Windows.Forms.ToolStripComboBox
    Private WithEvents ts8 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents FontSizeTB As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents PrintToolStripButton As System.Windows.Forms.ToolStripButton


    ''' <summary>
    ''' Nothing is written and no state changes if the dialog is cancelled or returns an empty name.
    ''' </summary>
    Private Sub SaveCalculatorKeysType()

        Dim fl As New FilterBuilder
        fl.Add(FilterBuilder.Filters.Word)
        fl.Add(FilterBuilder.Filters.Text)
        fl.Add(FilterBuilder.Filters.Rtf)

        Me.SaveTextDialog.Title = sevenhundred
        ' The extension of the Word filter becomes the default, so a name typed without an
        ' extension gets that one.
        Me.SaveTextDialog.DefaultExt = fl.GetFileExtension(FilterBuilder.Filters.Word, True)
        Me.SaveTextDialog.Filter = fl.ToString()
        ' FilterIndex is 1-based, so 1 selects the first entry of the filter string.
        Me.SaveTextDialog.FilterIndex = 1


        If Me.SaveTextDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            If Me.SaveTextDialog.FileName = String.Empty Then Return

            ' GetExtension keeps the leading dot, so a name like report.rtf yields ".rtf", then
            ' ".RTF" after upper-casing; the Case values must match that form.
            Dim where As String = System.IO.Path.GetExtension(Me.SaveTextDialog.FileName)
            where = where.ToUpper

            Select Case where
                Case sevenhundred1
                    ' An IOException or UnauthorizedAccessException is caught here; it exits before the
                    ' file name, title and modified flag are updated.
                    Try
                        CType(Me.AdvRTB1, RichTextBox).SaveFile(Me.SaveTextDialog.FileName, RichTextBoxStreamType.RichText)
                    Catch ex As System.Exception When TypeOf ex Is System.IO.IOException OrElse TypeOf ex Is System.UnauthorizedAccessException
                        XtraMessageBox.Show(sevenhundred2, sevenhundred3, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End Try
                    XtraMessageBox.Show(sevenhundred4, sevenhundred5, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' This branch clears the selection and Modified itself because the text it writes
                ' comes from Screen1 rather than from the control directly.
                Case sevenhundred6, sevenhundred7
                    Dim sw As System.IO.StreamWriter = Nothing
                    Try
                        sw = New System.IO.StreamWriter(Me.SaveTextDialog.FileName)
                        sw.Write(Screen1(Me.AdvRTB1))
                        ' Close flushes the writer; setting sw to Nothing afterwards keeps the
                        ' Catch block from disposing it a second time.
                        sw.Close()
                        sw = Nothing
                        Me.AdvRTB1.SelectionStart = 0
                        CType(Me.AdvRTB1, RichTextBox).SelectionLength = 0
                        Me.AdvRTB1.Modified = False
                        XtraMessageBox.Show(sevenhundred4, sevenhundred5, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Catch ex As Exception
                        ' If the constructor itself threw, sw is still Nothing and there is
                        ' nothing to dispose.
                        If sw IsNot Nothing Then sw.Dispose()
                        XtraMessageBox.Show(sevenhundred8, fourhundred8, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End Try
                ' Any other extension, including none, is saved as the control's plain Text, so
                ' formatting is lost.
                Case Else
                    Dim sw As System.IO.StreamWriter = Nothing
                    Try
                        sw = New System.IO.StreamWriter(Me.SaveTextDialog.FileName)
                        sw.Write(CType(Me.AdvRTB1, RichTextBox).Text)
                        sw.Close()
                        sw = Nothing
                        Me.AdvRTB1.SelectionStart = 0
                        CType(Me.AdvRTB1, RichTextBox).SelectionLength = 0

                        XtraMessageBox.Show(sevenhundred4, sevenhundred5, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Catch ex As Exception
                        If sw IsNot Nothing Then sw.Dispose()
                        XtraMessageBox.Show(sevenhundred8, fourhundred8, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End Try
            End Select

            ' This runs only when no branch took Exit Sub, so a failed write leaves the previous
            ' file name and title in place.
            CurrentFileName = Me.SaveTextDialog.FileName


            Me.AdvRTB1.Modified = False
            Me.Text = sevenhundred9 & CurrentFileName.ToString
        End If

    End Sub

    ''' <summary>
    ''' Answering No leaves the text, file name and title untouched; a document with no changes is
    ''' cleared without asking.
    ''' </summary>
    Private Sub ClearCalculatorKeysType(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.AdvRTB1.Modified Then
            Dim rest As DialogResult = XtraMessageBox.Show(sevenhundred10, Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If rest = Windows.Forms.DialogResult.Yes Then
                ' Rtf, Text and the bullet setting are each cleared before Clear so that no
                ' leftover paragraph formatting carries into new text.
                CType(Me.AdvRTB1, RichTextBox).Rtf = String.Empty
                CType(Me.AdvRTB1, RichTextBox).Text = String.Empty
                CType(Me.AdvRTB1, RichTextBox).SelectionBullet = False
                Me.AdvRTB1.Clear()
                ' The font reset runs in both branches, so a cleared document always starts from
                ' the default font.
                TempConvFontReset_Click()
            Else
                Exit Sub
            End If
        Else
            Me.AdvRTB1.Clear()
            TempConvFontReset_Click()
        End If
        ' Emptying the file name makes the next save prompt for a new file instead of reusing the
        ' old one.
        CurrentFileName = String.Empty
        Me.Text = threefifty
    End Sub

    Private Sub LoadCalculatorKeysType(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.AdvRTB1.Modified Then
            ' The message box result is kept as an Integer and compared with DialogResult.No; any
            ' other answer goes on to open a file.
            Dim restx As Integer = XtraMessageBox.Show(sevenhundred10, Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If restx = DialogResult.No Then Return
            ' OpenCalculatorKeysType is called the same way from both branches, so the only
            ' difference is the confirmation when there are unsaved edits.
            OpenCalculatorKeysType()
        Else
            OpenCalculatorKeysType()
        End If
    End Sub


End Class
