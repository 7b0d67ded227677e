' Event handlers for the converter form: menu commands, the exit check, and selection changes that
' show, hide or enable input controls depending on CurrentCategory and the chosen item. Every menu
' handler passes one function key to PressKey, so menu and key paths share that one routine.
' Several handlers end by calling RefreshUpDown.PerformClick, which re-runs that button's click
' handler so the displayed result follows the new option. CheckBeforeExit compares the current
' inputs with the saved LastActiveCategory, LastSourceValue, LastTargetFilename and
' LastSaveAsFilename values to decide whether to offer RevertState before the form closes.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ImageFormatsCPL
Imports LanguageCPL
Imports FractionDecimalCPL

Partial Public Class UniversalConverter
    Inherits System.Windows.Forms.Form

    Private Sub ToolTipBtn_Clicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

        ' Only the ellipsis button does anything, and only while the Image category is active;
        ' other buttons and categories are ignored.
        Select Case e.Button.Kind

            Case DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis

                Select Case CurrentCategory

                    Case CaseStrings.Image

                        Dim OpenImage As String = ImageFormats.OpenImage()

                        ' Only a non-empty result from the open-image dialog changes the boxes;
                        ' otherwise both keep their current text.
                        If OpenImage <> String.Empty Then
                            SrcBox.Text = OpenImage
                            TargetBox.Text = My.Resources.strMessJPGImgExt
                        End If

                End Select

        End Select

    End Sub

    Private Sub TargetBtn_Clicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

    End Sub


    ' Manage Function Keys
    Private Sub Form1_TopMost(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Each menu handler below passes a different function key (F1 through F12) to PressKey, so
        ' the action itself lives in that one routine.
        PressKey(Keys.F1)
    End Sub


    Private Sub Form1_wiki(ByVal sender As Object, ByVal e As System.EventArgs)
        PressKey(Keys.F10)
    End Sub

    Private Sub Form1_wiki_EN(ByVal sender As Object, ByVal e As System.EventArgs)
        PressKey(Keys.F11)
    End Sub


    Private Sub Form1_GUIDE(ByVal sender As Object, ByVal e As System.EventArgs)
        PressKey(Keys.F12)
    End Sub

    Private Sub Form1_Log(ByVal sender As Object, ByVal e As System.EventArgs)
        PressKey(Keys.F2)
    End Sub


    Private Sub Form1_FullScreen(ByVal sender As Object, ByVal e As System.EventArgs)
        PressKey(Keys.F3)
    End Sub

    Private Sub Form1_ReducePanels(ByVal sender As Object, ByVal e As System.EventArgs)
        PressKey(Keys.F4)
    End Sub

    Private Sub Form1_Converting(ByVal sender As Object, ByVal e As System.EventArgs)
        PressKey(Keys.F5)
    End Sub

    Private Sub Form1_Source(ByVal sender As Object, ByVal e As System.EventArgs)
        PressKey(Keys.F6)
    End Sub


    Private Sub Form1_Target(ByVal sender As Object, ByVal e As System.EventArgs)
        PressKey(Keys.F7)
    End Sub

    Private Sub Form1_OPEN999(ByVal sender As Object, ByVal e As System.EventArgs)
        PressKey(Keys.F8)
    End Sub


    Private Sub Form1_Save(ByVal sender As Object, ByVal e As System.EventArgs)
        PressKey(Keys.F9)
    End Sub

    ''' <summary>
    ''' Returns False only after the user answers Yes to the exit question; No, or any other dialog
    ''' result, falls through to True.
    ''' </summary>
    Private Function CheckBeforeExit() As Boolean

        Select Case CurrentCategory

            ' These categories have no source value worth checking, so only the plain exit
            ' question is asked and no revert is offered.
            Case String.Empty, CaseStrings.Image, CaseStrings.TextByLang

                Select Case XtraMessageBox.Show(queryExit, captTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                    Case DialogResult.Yes

                        Return False

                End Select

            Case Else

                ' Parsed as (Trim = Empty) = False, so the first test is true when the source box
                ' holds any non-blank text; Or evaluates all three tests even when the first is
                ' already true.
                If SrcBox.Text.Trim() = String.Empty = False Or NumericUpDown1.Value <> 0 Or NumericUpDown1.Text <> String.Empty Then

                    Select Case XtraMessageBox.Show(queryExit, captTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                        Case DialogResult.Yes

                            ' With CancelConversion set, the numeric box is the source, so its
                            ' value is compared as a string; otherwise the trimmed text box is
                            ' compared.
                            If CancelConversion = True Then

                                If NumericUpDown1.Value <> 0 Then

                                    ' The empty Then branch means nothing is offered when
                                    ' category, source, target and save-as text all match the
                                    ' saved state; any difference asks whether to revert first.
                                    If CurrentCategory = LastActiveCategory And CStr(NumericUpDown1.Value) = LastSourceValue And TargetBox.Text = LastTargetFilename And SourceTypeBox.Text = LastSaveAsFilename Then

                                    Else

                                        Select Case XtraMessageBox.Show(queryReturnState, captTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                                            Case DialogResult.Yes

                                                RevertState.PerformClick()

                                        End Select

                                    End If

                                End If

                            Else
                                ' Blank text and the chooseSFT placeholder text count as no input,
                                ' so neither triggers the revert question.
                                If SrcBox.Text.Trim() <> String.Empty And SrcBox.Text.Trim() <> My.Resources.chooseSFT Then

                                    If CurrentCategory = LastActiveCategory And SrcBox.Text.Trim() = LastSourceValue And TargetBox.Text = LastTargetFilename And SourceTypeBox.Text = LastSaveAsFilename Then

                                    Else

                                        Select Case XtraMessageBox.Show(queryReturnState, captTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                                            Case DialogResult.Yes

                                                RevertState.PerformClick()

                                        End Select
                                    End If
                                End If
                            End If

                            ' The answer to the revert question does not change the result; once
                            ' exit was confirmed the method returns False either way.
                            Return False

                        Case DialogResult.No

                            Return True
                    End Select
                Else

                    Select Case XtraMessageBox.Show(queryExit, captTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                        Case DialogResult.Yes

                            Return False

                    End Select

                End If

        End Select

        Return True

    End Function

    'Category ====================================================================================================

    Private Sub Category_SubForm_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Closing a category sub-form recomputes the result by running the RefreshUpDown click
        ' handler.
        RefreshUpDown.PerformClick()

    End Sub

    Private Sub BtnClearData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        sftPath.Text = String.Empty
        ' Focus goes back to the cleared path box so the user can type a new value at once.
        sftPath.Focus()

    End Sub

    Private Sub DetectLangBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The Using block disposes the language dialog after its modal session ends.
        Using frm As New LanguageInfo()
            frm.ShowDialog()
        End Using

    End Sub

    Private Sub btnAutoDetectOutcomeLanguage_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' An empty result means detection failed: a warning is shown and the target selection is
        ' left unchanged.
        Dim DetectedLanguage As String = Language.DetectLanguage(sftPath.Text.Trim())

        If DetectedLanguage = String.Empty Then

            XtraMessageBox.Show(msgFailtureLangDetect, captErrLangDetect, MessageBoxButtons.OK, MessageBoxIcon.Warning)

        Else

            ' Setting SelectedItem raises TargetBox_SelectedIndexChanged, which may change the
            ' date and time layout below.
            TargetBox.SelectedItem = DetectedLanguage

        End If

    End Sub

    Private Sub Option_Changed(ByVal sender As Object, ByVal e As System.EventArgs)

        RefreshUpDown.PerformClick()

    End Sub

    Private Sub SourceTypeBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Guards against a cleared selection, which raises this event with no item selected.
        If SourceTypeBox.SelectedItem <> Nothing Then

            Select Case CurrentCategory

                Case ""

                    Select Case SourceTypeBox.SelectedItem

                        ' Only the source types listed here enable the extra value box and its
                        ' label; any other choice disables both.
                        Case "", "", "", "", "", "", "", ""

                            ExtraValueBox.Enabled = True
                            ExtraValueLabel.Enabled = True

                        Case Else

                            ExtraValueBox.Enabled = False
                            ExtraValueLabel.Enabled = False

                    End Select

                Case ""

                    Select Case SourceTypeBox.SelectedItem

                        Case ""

                            ' The mixed-fraction check box is shown only for the single listed
                            ' source type and hidden for every other one.
                            MixedFracCheck.Visible = True

                        Case Else

                            MixedFracCheck.Visible = False

                    End Select

            End Select

        End If

    End Sub

    Private Sub TargetBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        If TargetBox.SelectedItem <> Nothing Then

            Select Case CurrentCategory

                Case CaseStrings.TextByLang

                    Select Case TargetBox.SelectedItem.ToString()

                        Case ""

                            ' Showing the pickers moves the label and button down by 19 pixels
                            ' each (19 to 38 and 36 to 55), and both pickers start at the current
                            ' date and time.
                            DatePicker.Visible = True
                            TimePicker.Visible = True
                            DateLabel.Location = New Point(7, 38)
                            SetDateButton.Location = New Point(311, 55)
                            DatePicker.DateTime = Now
                            TimePicker.Time = Now

                        Case Else

                            DatePicker.Visible = False
                            TimePicker.Visible = False
                            ' Hiding the pickers restores the original positions, so the two
                            ' branches always leave the layout in one of these two states.
                            DateLabel.Location = New Point(7, 19)
                            SetDateButton.Location = New Point(311, 36)

                    End Select

            End Select

        End If

    End Sub

    Private Sub MixedFracCheck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The shared MixedFrac flag is set before the refresh, so the recomputed result uses the
        ' new mode; reversing these two lines would show the old format.
        FractionDecimal.MixedFrac = MixedFracCheck.Checked
        RefreshUpDown.PerformClick()

    End Sub


End Class
