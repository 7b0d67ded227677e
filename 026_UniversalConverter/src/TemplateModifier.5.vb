' Keeps a rich-text editor's toolbar and ruler in step with the current selection, and writes
' ruler and toolbar edits back to RichTextBox1. SelectChanged reads the selection's alignment,
' style, color, size, font name, script, tabs, indents, list type and yellow highlight, and sets
' the matching toolbar items. The ruler handlers convert dmntbr's millimeter values to pixels with
' DotsPerMillimeter and write them to the selection. SelectChanged and Combo4_SelectedIndexChanged
' share the chan flag, so setting the size combo from code does not apply a font again. The
' remaining handlers build a drop-down of today's date in several formats, or format the current
' time with a typed pattern, and append the result to the text.
Imports ExtRTB

Partial Public Class TemplateModifier
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm
    ''' <summary>
    ''' Set to True only while SelectChanged moves Combo4's index, so Combo4_SelectedIndexChanged
    ''' can tell code-driven changes from user choices.
    ''' </summary>
    Dim chan As Boolean
    Public Sub SelectChanged()
        Try
            ' Each alignment checks one pair of buttons and clears the other three pairs: 5/6 for
            ' left, 28/29 for center, 30/31 for right and 26/27 for justify. An alignment not
            ' listed falls back to the left pair.
            Select Case RichTextBox1.SelectionAlignment
                Case AdvRTB.RichTextAlign.Left
                    BarButtonItem5.Checked = True
                    BarButtonItem6.Checked = True
                    BarButtonItem28.Checked = False
                    BarButtonItem29.Checked = False
                    BarButtonItem30.Checked = False
                    BarButtonItem31.Checked = False
                    BarButtonItem26.Checked = False
                    BarButtonItem27.Checked = False
                Case AdvRTB.RichTextAlign.Center
                    BarButtonItem5.Checked = False
                    BarButtonItem6.Checked = False
                    BarButtonItem28.Checked = True
                    BarButtonItem29.Checked = True
                    BarButtonItem30.Checked = False
                    BarButtonItem31.Checked = False
                    BarButtonItem26.Checked = False
                    BarButtonItem27.Checked = False
                Case AdvRTB.RichTextAlign.Right
                    BarButtonItem5.Checked = False
                    BarButtonItem6.Checked = False
                    BarButtonItem28.Checked = False
                    BarButtonItem29.Checked = False
                    BarButtonItem30.Checked = True
                    BarButtonItem31.Checked = True
                    BarButtonItem26.Checked = False
                    BarButtonItem27.Checked = False
                Case AdvRTB.RichTextAlign.Justify
                    BarButtonItem5.Checked = False
                    BarButtonItem6.Checked = False
                    BarButtonItem30.Checked = False
                    BarButtonItem31.Checked = False
                    BarButtonItem28.Checked = False
                    BarButtonItem29.Checked = False
                    BarButtonItem26.Checked = True
                    BarButtonItem27.Checked = True
                Case Else
                    BarButtonItem5.Checked = True
                    BarButtonItem6.Checked = True
                    BarButtonItem28.Checked = False
                    BarButtonItem29.Checked = False
                    BarButtonItem30.Checked = False
                    BarButtonItem31.Checked = False
                    BarButtonItem26.Checked = False
                    BarButtonItem27.Checked = False
            End Select
            ' A failure reading SelectionFont is swallowed here, so the alignment state already
            ' set is kept and the rest of the method still runs. Each style drives three toolbar
            ' items together.
            Try
                If RichTextBox1.SelectionFont.Bold Then
                    barstyle0.CheckState = CheckState.Checked
                    barstyle10.CheckState = CheckState.Checked
                    barstyle2.CheckState = CheckState.Checked
                Else
                    barstyle0.CheckState = CheckState.Unchecked
                    barstyle10.CheckState = CheckState.Unchecked
                    barstyle2.CheckState = CheckState.Unchecked
                End If
                If RichTextBox1.SelectionFont.Italic Then
                    barstyle1.CheckState = CheckState.Checked
                    barstyle3.CheckState = CheckState.Checked
                    barstyle5.CheckState = CheckState.Checked
                Else
                    barstyle1.CheckState = CheckState.Unchecked
                    barstyle3.CheckState = CheckState.Unchecked
                    barstyle5.CheckState = CheckState.Unchecked
                End If
                If RichTextBox1.SelectionFont.Underline Then
                    barstyle4.CheckState = CheckState.Checked
                    barstyle9.CheckState = CheckState.Checked
                    barstyle7.CheckState = CheckState.Checked
                Else
                    barstyle4.CheckState = CheckState.Unchecked
                    barstyle9.CheckState = CheckState.Unchecked
                    barstyle7.CheckState = CheckState.Unchecked
                End If
            Catch ex As Exception
            End Try
            Try
                ' The color button is only updated when the selection color's Name is not "0".
                If Not RichTextBox1.SelectionColor.Name = "0" Then
                    barstyle6.Color = RichTextBox1.SelectionColor
                End If
                ' Size is a number, so the comparison with "0" relies on VB's implicit conversion.
                ' A size of zero leaves the combo untouched.
                If Not RichTextBox1.SelectionFont.Size = "0" Then
                    Try
                        chan = True
                        ' The size is rounded with CInt before the lookup. For example, 10.5
                        ' becomes 10 under banker's rounding, and "10" is searched in the list. If
                        ' the size is not listed, IndexOf returns -1.
                        Combo4.SelectedIndex = Combo4.Properties.Items.IndexOf(CInt(RichTextBox1.SelectionFont.Size).ToString())
                        chan = False
                    Catch ex As Exception
                    End Try
                End If
            Catch ex As Exception
            End Try
            Try
                ' If SelectionFont2 cannot be read, the font-name button is blanked rather than
                ' left showing a stale name.
                simpleButton3.Text = RichTextBox1.SelectionFont2.Name
            Catch
                simpleButton3.Text = String.Empty
            End Try
            barstyle11.Checked = RichTextBox1.SelectionSuperScript
            barstyle12.Checked = RichTextBox1.SelectionSubScript
            dmntbr.SetTabPositionsInPixels(RichTextBox1.SelectionTabs)
            ' Indents are synced only when the selection is shorter than TextLength - 1. With 100
            ' characters of text, a selection of 98 syncs, while a selection of 99 or 100 leaves
            ' the ruler as it was.
            If RichTextBox1.SelectionLength < (RichTextBox1.TextLength - 1) Then
                ' The text box holds pixels and the ruler holds millimeters. The ruler's hanging
                ' indent is an absolute position, while the text box's is relative to the left
                ' indent. For example, indent 38 px, hanging 19 px and 3.8 dots/mm give LeftIndent
                ' 10 and LeftHangingIndent 5 + 10 = 15.
                dmntbr.LeftIndent = RichTextBox1.SelectionIndent / dmntbr.DotsPerMillimeter
                dmntbr.LeftHangingIndent = CInt(RichTextBox1.SelectionHangingIndent / dmntbr.DotsPerMillimeter) + dmntbr.LeftIndent
                dmntbr.RightIndent = CInt(RichTextBox1.SelectionRightIndent / dmntbr.DotsPerMillimeter)
            End If
            ' Every bulleted style clears both list buttons. Numbered checks 22, and uppercase
            ' alphabet and uppercase roman check 21. Other list types leave both buttons as they
            ' were.
            Select Case RichTextBox1.SelectionListType.Type
                Case AdvRTB.ParaListStyle.ListType.Bulleted
                    BarButtonItem21.Checked = False
                    BarButtonItem22.Checked = False
                Case AdvRTB.ParaListStyle.ListType.Bulleted_DiamondSym
                    BarButtonItem21.Checked = False
                    BarButtonItem22.Checked = False
                Case AdvRTB.ParaListStyle.ListType.Bulleted_RightArrow
                    BarButtonItem21.Checked = False
                    BarButtonItem22.Checked = False
                Case AdvRTB.ParaListStyle.ListType.Bulleted_SquareSym
                    BarButtonItem21.Checked = False
                    BarButtonItem22.Checked = False
                Case AdvRTB.ParaListStyle.ListType.Bulleted_TickSym
                    BarButtonItem21.Checked = False
                    BarButtonItem22.Checked = False
                Case AdvRTB.ParaListStyle.ListType.Numbered
                    BarButtonItem21.Checked = False
                    BarButtonItem22.Checked = True
                Case AdvRTB.ParaListStyle.ListType.Alphabet_Uppercase
                    BarButtonItem21.Checked = True
                    BarButtonItem22.Checked = False
                Case AdvRTB.ParaListStyle.ListType.Roman_Uppercase
                    BarButtonItem21.Checked = True
                    BarButtonItem22.Checked = False
            End Select
            ' After refreshing embedded objects, BarButtonItem1 mirrors whether the selection's
            ' background is exactly yellow.
            RichTextBox1.UpdateObjects()
            If RichTextBox1.SelectionBackColor2 = Color.Yellow Then
                BarButtonItem1.Checked = True
            Else
                BarButtonItem1.Checked = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The argument is unused. The value is read from dmntbr and multiplied back to pixels, the
    ''' inverse of the division in SelectChanged.
    ''' </summary>
    Private Sub RightIndentChanged(ByVal e As Integer)
        Try
            RichTextBox1.SelectionRightIndent = dmntbr.RightIndent * dmntbr.DotsPerMillimeter
            RichTextBox1.Refresh()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' This reverses SelectChanged's mapping, rounding each absolute ruler position to pixels
    ''' before subtracting. For example, left 10 mm and hanging 15 mm at 3.8 dots/mm give 38 px and
    ''' 57 px, so the relative hanging indent is 19 px.
    ''' </summary>
    Private Sub IndentsChanged(ByVal e As Integer, ByVal f As Integer)
        RichTextBox1.SelectionIndent = dmntbr.LeftIndent * dmntbr.DotsPerMillimeter
        RichTextBox1.SelectionHangingIndent = CInt(dmntbr.LeftHangingIndent * dmntbr.DotsPerMillimeter) - CInt(dmntbr.LeftIndent * dmntbr.DotsPerMillimeter)
        UpdateToolbar()
    End Sub
    ''' <summary>
    ''' Only the relative hanging indent is recomputed here. SelectionIndent itself is not changed.
    ''' </summary>
    Private Sub LeftIndentChanged(ByVal e As Integer)
        Try
            RichTextBox1.SelectionHangingIndent = CInt(dmntbr.LeftHangingIndent * dmntbr.DotsPerMillimeter) - CInt(dmntbr.LeftIndent * dmntbr.DotsPerMillimeter)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same conversion as IndentsChanged, but the box is repainted instead of the toolbar being
    ''' updated.
    ''' </summary>
    Private Sub FirstLineIndentChanged(ByVal e As Integer)
        RichTextBox1.SelectionIndent = dmntbr.LeftIndent * dmntbr.DotsPerMillimeter
        RichTextBox1.SelectionHangingIndent = CInt(dmntbr.LeftHangingIndent * dmntbr.DotsPerMillimeter) - CInt(dmntbr.LeftIndent * dmntbr.DotsPerMillimeter)
        RichTextBox1.Refresh()
    End Sub
    ''' <summary>
    ''' Adding, moving and removing a tab all replace the selection's tabs with the ruler's whole
    ''' list, so the three handlers stay identical. Only this one lets an exception escape.
    ''' </summary>
    Private Sub dmntbr_TabAdded(ByVal e As TextRuler.TabEventArgs)
        RichTextBox1.SelectionTabs = dmntbr.TabPositionsInPixels.ToArray()
    End Sub
    Private Sub dmntbr_TabMoved(ByVal e As TextRuler.TabEventArgs)
        Try
            RichTextBox1.SelectionTabs = dmntbr.TabPositionsInPixels.ToArray()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub dmntbr_TabRemoved(ByVal e As TextRuler.TabEventArgs)
        Try
            RichTextBox1.SelectionTabs = dmntbr.TabPositionsInPixels.ToArray()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BarButtonItem10_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Ruler visibility follows barstyle17's check state, whichever item raised the click.
        dmntbr.Visible = barstyle17.Checked
    End Sub
    ''' <summary>
    ''' Pressing Enter builds a font from the name on simpleButton3 and the size text in Combo4. A
    ''' size that is not a whole number throws and is swallowed, leaving the font unchanged.
    ''' UpdateToolbar runs after every key.
    ''' </summary>
    Private Sub button5edit_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                RichTextBox1.SelectionFont2 = New Font(simpleButton3.Text, Convert.ToInt32(Combo4.Text))
                RichTextBox1.Focus()
            End If
        Catch ex As Exception
        End Try
        UpdateToolbar()
    End Sub
    Private Sub Combo4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Only changes made by the user apply a font. Index changes made from code, while
            ' chan is True, do not re-apply it.
            If chan Then
                Exit Sub
            End If
            ' The size text must parse as a whole number. Otherwise the exception is swallowed,
            ' the font stays as it was, and the toolbar still updates.
            RichTextBox1.SelectionFont2 = New Font(simpleButton3.Text, Convert.ToInt32(Combo4.Text))
        Catch ex As Exception
        End Try
        UpdateToolbar()
    End Sub
    ''' <summary>
    ''' Toggles a yellow highlight. Removing it sets the box's own BackColor, not whatever
    ''' background the text had before.
    ''' </summary>
    Private Sub BarButtonItem33_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If RichTextBox1.SelectionBackColor2 = Color.Yellow Then
            BarButtonItem1.Checked = False
            RichTextBox1.SelectionBackColor2 = RichTextBox1.BackColor
        Else
            RichTextBox1.SelectionBackColor2 = Color.Yellow
            BarButtonItem1.Checked = True
        End If
        UpdateToolbar()
    End Sub
    Private Sub comboBoxEdit1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Index 0 is the "Date" heading added by DropDown1_PopupOpened, so selecting it, including
        ' the reset at the end of that method, inserts nothing.
        If comboBoxEdit1.SelectedIndex = 0 Then
            Return
        End If
        ' The date is appended on a new line at the end of the text, not at the caret.
        RichTextBox1.AppendText(Environment.NewLine & comboBoxEdit1.SelectedItem.ToString())
        DropDownButton5.DropDown.Close()
        UpdateToolbar()
    End Sub
    Private Sub DropDown1_PopupOpened(ByVal sender As Object, ByVal e As EventArgs)
        ' The list is rebuilt on every opening so each entry shows the current day. Resetting to
        ' index 0 leaves no date chosen until the user picks one.
        comboBoxEdit1.Items.Clear()
        comboBoxEdit1.Items.Add("Date")
        comboBoxEdit1.Items.Add(DateTime.Now.ToString("d MMMM yyyy"))
        comboBoxEdit1.Items.Add(DateTime.Now.ToString("MMMM d, yyyy"))
        comboBoxEdit1.Items.Add(DateTime.Now.ToString("d MMMM yy"))
        comboBoxEdit1.Items.Add(DateTime.Now.ToString("d-M-yy"))
        comboBoxEdit1.Items.Add(DateTime.Now.ToString("M/d/yy"))
        comboBoxEdit1.Items.Add(DateTime.Now.ToString("dd-MM-yyyy"))
        comboBoxEdit1.Items.Add(DateTime.Now.ToString("yyyy-MM-dd"))
        comboBoxEdit1.Items.Add(DateTime.Now.ToString("MM/dd/yyyy"))
        comboBoxEdit1.SelectedIndex = 0
    End Sub
    Private Sub Simplebutton38_Click(ByVal sender As Object, ByVal e As EventArgs)
        textBoxEdit5.Text = String.Empty
    End Sub
    Private Sub textBoxEdit5_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Enter with an empty field does nothing. Otherwise the typed text is used as a DateTime
        ' format pattern, and an invalid pattern is swallowed.
        If e.KeyCode = Keys.Enter Then
            If textBoxEdit5.Text = String.Empty Then
                Return
            End If
            Try
                RichTextBox1.AppendText(Environment.NewLine & DateTime.Now.ToString(textBoxEdit5.Text))
            Catch
            End Try
            ' Whether or not the insert succeeded, the field is reset to the default pattern and
            ' the drop-down closes.
            textBoxEdit5.Text = "dddd, d MMMM yyyy"
            DropDownButton5.DropDown.Close()
        End If
    End Sub
    Private Sub simpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Restores the default pattern and closes the drop-down without inserting anything.
        textBoxEdit5.Text = "dddd, d MMMM yyyy"
        DropDownButton5.DropDown.Close()
    End Sub
    Private Sub textBoxEdit5_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Clicking into the field clears it so a new pattern can be typed from scratch.
        textBoxEdit5.Text = String.Empty
    End Sub
    Private Sub textBoxEdit5_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Only Backspace forces a repaint of the editor.
        If e.KeyCode = Keys.Back Then
            RichTextBox1.Refresh()
        End If
    End Sub
End Class
