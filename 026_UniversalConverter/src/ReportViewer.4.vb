Imports ExtRTB

Partial Public Class ReportViewer
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region " TRC Handler - (FsQ)% "

    ''' <summary>
    ''' When selection has changed, check/uncheck buttons based on Settings of the selected RichTextBox (OnSelectChanged)
    ''' </summary>
    ''' <remarks></remarks>
    Sub SelectChanged() ' Check/Uncheck buttons based on Settings of the selected RichTextBox

        ' Any exception in the rest of the method ends the refresh silently and leaves the later
        ' buttons in their previous state.
        Try  ' Justification

            Select Case RTB.SelectionAlignment

                Case AdvRTB.RichTextAlign.Left
                    justifyLeft.Checked = True
                    alignLeft.Checked = True
                    justifyCenter.Checked = False
                    alignCenter.Checked = False
                    justifyRight.Checked = False
                    alignRight.Checked = False
                    justifyFull.Checked = False
                    alignFull.Checked = False

                Case AdvRTB.RichTextAlign.Center
                    justifyLeft.Checked = False
                    alignLeft.Checked = False
                    justifyCenter.Checked = True
                    alignCenter.Checked = True
                    justifyRight.Checked = False
                    alignRight.Checked = False
                    justifyFull.Checked = False
                    alignFull.Checked = False

                Case AdvRTB.RichTextAlign.Right
                    justifyLeft.Checked = False
                    alignLeft.Checked = False
                    justifyCenter.Checked = False
                    alignCenter.Checked = False
                    justifyRight.Checked = True
                    alignRight.Checked = True
                    justifyFull.Checked = False
                    alignFull.Checked = False

                Case AdvRTB.RichTextAlign.Justify
                    justifyLeft.Checked = False
                    alignLeft.Checked = False
                    justifyRight.Checked = False
                    alignRight.Checked = False
                    justifyCenter.Checked = False
                    alignCenter.Checked = False
                    justifyFull.Checked = True
                    alignFull.Checked = True

                ' Any other alignment is shown as left.
                Case Else
                    justifyLeft.Checked = True
                    alignLeft.Checked = True
                    justifyCenter.Checked = False
                    alignCenter.Checked = False
                    justifyRight.Checked = False
                    alignRight.Checked = False
                    justifyFull.Checked = False
                    alignFull.Checked = False

            End Select


            Try

                ' If reading the font throws, the catch leaves the bold, italic and underline
                ' buttons as they were, and the rest of the method still runs.
                If RTB.SelectionFont().Bold Then
                    boldToolStripButton.CheckState = CheckState.Checked
                    boldContext.CheckState = CheckState.Checked
                    boldRibbon.CheckState = CheckState.Checked
                Else
                    boldToolStripButton.CheckState = CheckState.Unchecked
                    boldContext.CheckState = CheckState.Unchecked
                    boldRibbon.CheckState = CheckState.Unchecked
                End If

                If RTB.SelectionFont().Italic Then
                    italicToolStripButton.CheckState = CheckState.Checked
                    italicContext.CheckState = CheckState.Checked
                    italicRibbon.CheckState = CheckState.Checked
                Else
                    italicToolStripButton.CheckState = CheckState.Unchecked
                    italicContext.CheckState = CheckState.Unchecked
                    italicRibbon.CheckState = CheckState.Unchecked
                End If

                If RTB.SelectionFont().Underline Then
                    underlineToolStripButton.CheckState = CheckState.Checked
                    underlineContext.CheckState = CheckState.Checked
                    underlineRibbon.CheckState = CheckState.Checked
                Else
                    underlineToolStripButton.CheckState = CheckState.Unchecked
                    underlineContext.CheckState = CheckState.Unchecked
                    underlineRibbon.CheckState = CheckState.Unchecked
                End If

            Catch ex As Exception
            End Try

            Try
                ' A selection whose colour is named "Default" keeps the last colour shown on the
                ' button.
                If RTB.SelectionColor.Name <> "Default" Then
                    BtnFontColour.Color = RTB.SelectionColor
                End If

                If RTB.SelectionFont() IsNot Nothing Then
                    Try
                        bzv = True
                        ' CInt rounds half to even, so a 10.5 pt selection looks up "10" and an
                        ' 11.5 pt selection looks up "12". A size missing from the list gives
                        ' IndexOf -1.
                        cmbPointSize.SelectedIndex = cmbPointSize.Properties.Items.IndexOf(CInt(RTB.SelectionFont().Size).ToString)
                        bzv = False
                    Catch ex As Exception

                    End Try
                End If
            Catch ex As Exception

            End Try


            Try
                ' When the font can't be read, the box is blanked rather than left showing the
                ' previous font.
                Me.cmbFont.Text = RTB.SelectionFont2().Name
            Catch
                Me.cmbFont.Text = String.Empty
            End Try


            superscript.Checked = RTB.SelectionSuperScript
            subscript.Checked = RTB.SelectionSubScript

            Me.ruler.SetTabPositionsInPixels(RTB.SelectionTabs)

            ' With 100 characters of text, a selection of 99 or more characters leaves the ruler
            ' showing the indents it had before.
            If RTB.SelectionLength < RTB.TextLength - 1 Then
                Me.ruler.LeftIndent = RTB.SelectionIndent / ruler.DotsPerMillimeter
                ' The ruler keeps the hanging indent as an absolute position: the hanging offset
                ' plus the left indent. At 4 dots per millimetre, a 40 px indent with a 20 px
                ' hanging offset gives LeftIndent 10 and LeftHangingIndent 15.
                Me.ruler.LeftHangingIndent = CInt(RTB.SelectionHangingIndent / ruler.DotsPerMillimeter) + ruler.LeftIndent
                Me.ruler.RightIndent = RTB.SelectionRightIndent / ruler.DotsPerMillimeter
            End If



            ' Lettered and roman-numeral lists check neither button. SquareList shows as bullets.
            With RTB.SelectionListType
                Select Case .Type
                    Case AdvRTB.ParaListStyle.ListType.None
                        ListButtonNumbered.Checked = False
                        ListButtonBullets.Checked = False
                    Case AdvRTB.ParaListStyle.ListType.Lower_case_Alphabet
                        ListButtonNumbered.Checked = False
                        ListButtonBullets.Checked = False
                    Case AdvRTB.ParaListStyle.ListType.Upper_case_Alphabet
                        ListButtonNumbered.Checked = False
                        ListButtonBullets.Checked = False
                    Case AdvRTB.ParaListStyle.ListType.Lower_case_roman_numerals
                        ListButtonNumbered.Checked = False
                        ListButtonBullets.Checked = False
                    Case AdvRTB.ParaListStyle.ListType.Upper_case_roman_numerals
                        ListButtonNumbered.Checked = False
                        ListButtonBullets.Checked = False
                    Case AdvRTB.ParaListStyle.ListType.Bullet
                        ListButtonNumbered.Checked = False
                        ListButtonBullets.Checked = True
                    Case AdvRTB.ParaListStyle.ListType.Number
                        ListButtonNumbered.Checked = True
                        ListButtonBullets.Checked = False
                    Case AdvRTB.ParaListStyle.ListType.SquareList
                        ListButtonNumbered.Checked = False
                        ListButtonBullets.Checked = True
                End Select
            End With


            RTB.UpdateObjects()

            ' Only an exact yellow background counts as highlighted. Any other back colour shows
            ' the button unchecked.
            If (RTB.SelectionBackColor2 = Color.Yellow) Then
                HighlightButton.Checked = True
            Else
                HighlightButton.Checked = False
            End If

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Sets the RichTextBox right Indent to the value in the Ruler (OnRightIndentChanged)
    ''' </summary>
    ''' <param name="newRight"></param>
    ''' <remarks></remarks>
    Private Sub ruler_RightIndentChanged(ByVal newRight As Int32) ' Sets the RichTextBox right Indent to the value in the Ruler

        Try

            ' The ruler works in millimetres and the box in pixels, so values are multiplied by
            ' DotsPerMillimeter going into the box and divided coming out.
            RTB.SelectionRightIndent = ruler.RightIndent * ruler.DotsPerMillimeter

            RTB.Refresh()

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Sets the RichTextBox left indent and hanging Indent to the values in the Ruler (OnLeftIndentChanged)
    ''' </summary>
    ''' <param name="newLeft"></param>
    ''' <param name="newHang"></param>
    ''' <remarks></remarks>
    Private Sub ruler_LeftIndentChanged(ByVal newLeft As Int32, ByVal newHang As Int32) ' Sets the RichTextBox left indent and hanging Indent to the values in the Ruler 

        RTB.SelectionIndent = ruler.LeftIndent * ruler.DotsPerMillimeter

        ' Turns the ruler's absolute hanging position back into an offset from the left indent.
        ' With the numbers above, 15*4 - 10*4 = 20 px. Each term is rounded on its own before the
        ' subtraction.
        RTB.SelectionHangingIndent = CInt(ruler.LeftHangingIndent * ruler.DotsPerMillimeter) - CInt(ruler.LeftIndent * ruler.DotsPerMillimeter)

        UpdateListsAndNumbering()

    End Sub

    ''' <summary>
    ''' Sets the RichTextBox Hanging Indent to the value in the Ruler (OnHangingIndentChanged)
    ''' </summary>
    ''' <param name="newHang"></param>
    ''' <remarks></remarks>
    Private Sub ruler_HangingIndentChanged(ByVal newHang As Int32) ' Sets the RichTextBox Hanging Indent to the value in the Ruler

        Try

            RTB.SelectionHangingIndent = CInt(ruler.LeftHangingIndent * ruler.DotsPerMillimeter) - CInt(ruler.LeftIndent * ruler.DotsPerMillimeter)

        Catch
        End Try

    End Sub


    ''' <summary>
    ''' Sets the RichTextBox left indent and hanging Indent to the values in the Ruler (OnIndentsChanged)
    ''' </summary>
    ''' <param name="newIndent"></param>
    ''' <remarks></remarks>
    Private Sub ruler_IndentsChanged(ByVal newIndent As Int32) ' Sets the RichTextBox left indent and hanging Indent to the values in the Ruler 

        RTB.SelectionIndent = ruler.LeftIndent * ruler.DotsPerMillimeter

        RTB.SelectionHangingIndent = CInt(ruler.LeftHangingIndent * ruler.DotsPerMillimeter) - CInt(ruler.LeftIndent * ruler.DotsPerMillimeter)

        RTB.Refresh()

    End Sub

    ''' <summary>
    ''' Sets the RichTextBox tabs to the values on the Ruler (OnTabAdded)
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ruler_TabAdded(ByVal e As ExtRTB.TextRuler.TabEventArgs) ' Sets the RichTextBox tabs to the values on the Ruler

        ' The whole tab list is replaced from the ruler, not just the added tab.
        RTB.SelectionTabs = ruler.TabPositionsInPixels.ToArray

    End Sub

    ''' <summary>
    ''' Sets the RichTextBox tabs to the values on the Ruler (OnTabRemoved)
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ruler_TabRemoved(ByVal e As ExtRTB.TextRuler.TabEventArgs) ' Sets the RichTextBox tabs to the values on the Ruler

        Try

            RTB.SelectionTabs = ruler.TabPositionsInPixels.ToArray

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Sets the RichTextBox tabs to the values on the Ruler (OnTabChanged)
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ruler_TabChanged(ByVal e As ExtRTB.TextRuler.TabEventArgs) ' Sets the RichTextBox tabs to the values on the Ruler

        Try

            RTB.SelectionTabs = ruler.TabPositionsInPixels.ToArray

        Catch
        End Try

    End Sub


    ''' <summary>
    ''' Shows/Hides the Ruler (ViewRuler_CheckedChanged)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ViewRuler_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) ' Shows/Hides the Ruler

        Me.ruler.Visible = ViewRuler.Checked

    End Sub

    ''' <summary>
    ''' Applies the chosen font when Enter is pressed (OnComboBoxFont_KeyDown)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmbFont_KeyDown(sender As Object, e As KeyEventArgs)

        Try
            If (e.KeyCode = Keys.Enter) Then

                ' Uses the text of the point size box. A non-numeric size throws, so the font
                ' stays unchanged and focus stays in the combo.
                RTB.SelectionFont2 = New Font(cmbFont.Text, Convert.ToInt32(cmbPointSize.Text))

                RTB.Focus()

            End If
        Catch
        End Try

        ' Runs after every key press in the font box, not only after Enter.
        UpdateListsAndNumbering()

    End Sub

    Private Sub cmbFont_EditValueChanged(sender As Object, e As EventArgs)

        Try
            ' SelectChanged writes cmbFont.Text itself. This guard keeps that write from applying
            ' a font to the selection, so only typing or picking in the focused box changes the
            ' text.
            If Not cmbFont.Focused Then Return

            RTB.SelectionFont2 = New Font(cmbFont.Text, Convert.ToInt32(cmbPointSize.Text))
        Catch
        End Try

        UpdateListsAndNumbering()

    End Sub

    ''' <summary>
    ''' Changes the highlighting (OnHighlightClicked)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub HighlightButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) ' Changes the highlighting

        ' Any colour other than yellow becomes yellow, and yellow goes back to the box's own
        ' background colour.
        If RTB.SelectionBackColor2 <> Color.Yellow Then
            RTB.SelectionBackColor2 = Color.Yellow
            HighlightButton.Checked = True
        Else
            HighlightButton.Checked = False
            RTB.SelectionBackColor2 = RTB.BackColor
        End If

        UpdateListsAndNumbering()

    End Sub

    ''' <summary>
    ''' Enters the time in the RichTextBox (OnTimeEnter)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub insertTime_Click(ByVal sender As Object, ByVal e As System.EventArgs) ' Enters the time in the RichTextBox

        ' Index 0 is the "-Date/Time Format-" heading, so picking it inserts nothing.
        If ComboBoxAddDate.SelectedIndex = 0 Then Exit Sub
        ' Appends on a new line at the end of the document, not at the caret.
        RTB.AppendText(Environment.NewLine & ComboBoxAddDate.SelectedItem.ToString)
        ComboBoxTimeDate.DropDown.Close()

        UpdateListsAndNumbering()

    End Sub

    ''' <summary>
    ''' Populates the ComboBox (OnTimeDropDown)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxAddDate_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) ' Populates the ComboBox    

        ComboBoxAddDate.Items.Clear()

        ComboBoxAddDate.Items.Add("-Date/Time Format-")
        ' All entries are formatted when the list drops down, so the inserted text shows the time
        ' the list was opened, not the time the item was clicked. "D" is the current culture's
        ' long date pattern.
        ComboBoxAddDate.Items.Add(DateTime.Now.ToString("D"))
        ComboBoxAddDate.Items.Add(DateTime.Now.ToString("dd MMMM yyyy"))
        ComboBoxAddDate.Items.Add(DateTime.Now.ToString("dd MMM yyyy"))
        ' The "/" in these patterns is replaced by the current culture's date separator, so some
        ' cultures show dots or dashes instead.
        ComboBoxAddDate.Items.Add(DateTime.Now.ToString("dd/MM/yy"))
        ComboBoxAddDate.Items.Add(DateTime.Now.ToString("dd/MM/yyyy"))
        ComboBoxAddDate.Items.Add(DateTime.Now.ToString("ddMMyyyy"))
        ComboBoxAddDate.Items.Add(DateTime.Now.ToString("yyyyMMdd"))
        ComboBoxAddDate.Items.Add(DateTime.Now.ToString("yyyy-MM-dd"))
        ' H is the 24-hour clock without a leading zero, for example 9:05 or 17:30.
        ComboBoxAddDate.Items.Add(DateTime.Now.ToString("H:mm"))

        ' Starts on the heading so no format is preselected.
        ComboBoxAddDate.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Removes the default date when clicked (OnDateEnter)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBoxDateBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) ' Removes the default date when clicked  

        TextBoxDateBox.Text = String.Empty

    End Sub

    ''' <summary>
    ''' Enters the Chosen Date Format in the RichTextBox (OnDateKeyDown)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBoxDateBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) 'Enters the Chosen Date Format in the RichTextBox

        If e.KeyCode = Keys.Enter Then
            ' Enter on an empty box does nothing and keeps the drop-down open.
            If TextBoxDateBox.Text = String.Empty Then Exit Sub
            Try

                ' The typed text is used as a .NET date format string. A single letter such as "t"
                ' picks a standard pattern, and a format that throws FormatException appends
                ' nothing.
                RTB.AppendText(Environment.NewLine & DateTime.Now.ToString(TextBoxDateBox.Text))
            Catch
            End Try

            ' Puts back the placeholder text, which the click and mouse-down handlers clear before
            ' typing.
            TextBoxDateBox.Text = "Custom format"

            ComboBoxTimeDate.DropDown.Close()
        End If

    End Sub

    ''' <summary>
    ''' Resets the custom format textbox (OnDateLostFocus)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBoxDateBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) 'Resets the custom format textbox

        ' Leaving the box discards any unfinished format and puts back the placeholder.
        TextBoxDateBox.Text = "Custom format"

        ComboBoxTimeDate.DropDown.Close()
    End Sub

    ''' <summary>
    ''' Clears the custom format textbox when pressed
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBoxDateBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        TextBoxDateBox.Text = String.Empty

    End Sub

    ''' <summary>
    ''' Refreshes the RichTextBox when Backspace is pressed
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBoxDateBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) 'Refreshes the RichTextBox when Backspace is pressed

        If e.KeyCode = Keys.Back Then
            RTB.Refresh()
        End If

    End Sub
#End Region

End Class
