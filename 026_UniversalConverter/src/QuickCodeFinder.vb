''' <summary>
''' Lets the user pick a conversion name and then shows a modal CodeFinderPopup with directions for
''' finding that conversion's code and a tab-space count. On load, the combo box is filled from
''' ConverterData.arrConverters and the first entry is selected. Each OK click calls
''' Proc_GetPopupCode. That method creates a new popup, fills its two labels by matching the combo
''' text against fixed names, shows it modally, hides this form once the popup closes, and then
''' disposes the popup. Empty text gets a warning box instead of a popup, and text that matches no
''' name shows nothing at all.
''' </summary>
Public Class QuickCodeFinder

    ''' <summary>
    ''' The handler only delegates, so all matching and display logic lives in Proc_GetPopupCode.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Proc_GetPopupCode()
    End Sub

    Private Sub CodeFinder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each entry of arrConverters becomes a selectable item. An entry gets a popup only if its
        ' text is one of the Case labels in Proc_GetPopupCode; any other entry shows nothing when
        ' OK is clicked.
        Me.cmbConversionNames.Properties.Items.AddRange(ConverterData.arrConverters)
        ' Preselecting the first item means the combo does not start with an empty Text. The
        ' String.Empty warning in Proc_GetPopupCode therefore fires only when the text has been
        ' cleared.
        Me.cmbConversionNames.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Builds and shows one popup per call. The label texts come from a Select Case on the combo's
    ''' Text. Every matched branch runs the same steps in order: set lblMain, set lblTab,
    ''' ShowDialog, then Me.Hide.
    ''' </summary>
    Private Sub Proc_GetPopupCode()
        ' A fresh popup is created on every call, so no label text carries over from an earlier
        ' selection. It is disposed at the end of the method, on every path.
        Dim newPopup As New CodeFinderPopup
        ' The match uses the displayed Text, not SelectedIndex, so list order does not matter. The
        ' strings in arrConverters and these Case labels must stay in step.
        Select Case Me.cmbConversionNames.Text
            Case "Acceleration"
                ' Chr(13) is a carriage return that breaks the label text into separate lines.
                ' Later branches use it the same way to split their instructions.
                newPopup.lblMain.Text = "The code for this conversion type is on the keypad above the keyboard." & Microsoft.VisualBasic.Chr(13) & "On the keypad, look for the code 00 55, which is above the keyboard."
                newPopup.lblTab.Text = "Number of TAB Spaces: 2"
                ' ShowDialog blocks until the user closes the popup. Because of that, Me.Hide on
                ' the next line runs only after the popup is dismissed, and the selection form
                ' stays visible behind it while it is open.
                newPopup.ShowDialog()
                Me.Hide()
            Case "Angles"
                newPopup.lblMain.Text = "The code for this conversion type is on the dashboard in a 1 m2 area."
                newPopup.lblTab.Text = "Number of TAB Spaces: 22"
                newPopup.ShowDialog()
                Me.Hide()
            Case "Anniversary"
                ' For the letter-key branches, lblMain names the letter and lblTab gives the tab
                ' count the user reads through to reach it. For example, T here is reached after
                ' 19 tab spaces.
                newPopup.lblMain.Text = "The code for this conversion type is on the top row of letter keys." & Microsoft.VisualBasic.Chr(13) & "On the top row of letters, look for the letter code T. Read each letter's TAB order until you find the letter T."
                newPopup.lblTab.Text = "Number of TAB Spaces: 19"
                newPopup.ShowDialog()
                Me.Hide()
            Case "Area"
                newPopup.lblMain.Text = "The code for this conversion type is on the top row of letter keys." & Microsoft.VisualBasic.Chr(13) & "On the top row of letters, look for the letter code D. Read each letter's TAB order until you find the letter D."
                newPopup.lblTab.Text = "Number of TAB Spaces: 15"
                newPopup.ShowDialog()
                Me.Hide()
            Case "Capacitance"
                ' This branch puts the whole instruction on one line with no Chr(13), and it ends
                ' with a trailing space.
                newPopup.lblMain.Text = "The code for this conversion type is just above the code for the screen brightness on your laptop. On the top row of keys, F keys (F1 through F12), you will find smaller codes above each F key. "
                newPopup.lblTab.Text = "Number of TAB Spaces: 1"
                newPopup.ShowDialog()
                Me.Hide()
            Case "Comp-Byte"
                newPopup.lblMain.Text = "The code for this conversion type is on the top row of letter keys." & Microsoft.VisualBasic.Chr(13) & "On the top row of letters, look for the letter code B. Read each letter's TAB order until you find the letter B."
                newPopup.lblTab.Text = "Number of TAB Spaces: 2"
                newPopup.ShowDialog()
                Me.Hide()
            Case "Computer Storage"
                ' The number-row branches follow the same pattern as the letter branches: lblMain
                ' names the digit and lblTab gives its tab count, for example 36 for the digit 6.
                newPopup.lblMain.Text = "The code for this conversion type is on the number row." & Microsoft.VisualBasic.Chr(13) & "The code for this conversion is the number 6. On your number row, look for the number 6. Read each number's TAB order until you find the number 6."
                newPopup.lblTab.Text = "Number of TAB Spaces: 36"
                newPopup.ShowDialog()
                Me.Hide()
            Case "Crypto"
                newPopup.lblMain.Text = "The code for this conversion type is linked to a software and does not have a specific code." & Microsoft.VisualBasic.Chr(13) & "However, for the purposes of writing this application, the code will be the number 8."
                newPopup.lblTab.Text = "Number of TAB Spaces: 67"
                newPopup.ShowDialog()
                Me.Hide()
            Case "Currency"
                newPopup.lblMain.Text = "The code for this conversion type is on the top row of letter keys." & Microsoft.VisualBasic.Chr(13) & "On the top row of letters, look for the letter code C. Read each letter's TAB order until you find the letter C."
                newPopup.lblTab.Text = "Number of TAB Spaces: 13"
                newPopup.ShowDialog()
                Me.Hide()
            Case "Current"
                ' The text describes the code by its colour and position on the F-key row, and no
                ' key letter is named.
                newPopup.lblMain.Text = "The code for this conversion type is at the left of the top row of F keys." & Microsoft.VisualBasic.Chr(13) & "On the top row of keys, F keys (F1 through F12), you will find smaller codes above each F key. You will find the code for this conversion in the top left in red."
                newPopup.lblTab.Text = "Number of TAB Spaces: 16"
                newPopup.ShowDialog()
                Me.Hide()
            Case "Existing Conversions"
                ' This is the only branch that describes two codes. Its five lines are joined with
                ' Chr(13): the first key is found by the letter Q and the second by the keypad
                ' Insert key.
                newPopup.lblMain.Text = "There are two different codes for this conversion type." & Microsoft.VisualBasic.Chr(13) & "The first is on the main keyboard, either the number row or the letter row, and the second is on the numeric keypad." & Microsoft.VisualBasic.Chr(13) & "On the main keyboard, look for the letter code Q. Read each letter's TAB order until you find the letter Q." & Microsoft.VisualBasic.Chr(13) & "On the numeric keypad, look for the Insert key (labeled Ins) which is the leftmost key on the top row." & Microsoft.VisualBasic.Chr(13) & "The TAB order of the Insert key itself is 69, but the number corresponding to this conversion is on the left TOP of the key, in black."
                ' lblTab also gets two lines, one per code, in the same order as the descriptions
                ' above: 17 for the letter, then 69 for the Insert key.
                newPopup.lblTab.Text = "Number of TAB Spaces: 17" & Microsoft.VisualBasic.Chr(13) & "Number of TAB Spaces: 69"
                newPopup.ShowDialog()
                Me.Hide()
            Case "Electric Current"
                newPopup.lblMain.Text = "The code for this conversion type is on the top row of letter keys." & Microsoft.VisualBasic.Chr(13) & "On the top row of letters, look for the letter code N. Read each letter's TAB order until you find the letter N."
                newPopup.lblTab.Text = "Number of TAB Spaces: 14"
                newPopup.ShowDialog()
                Me.Hide()
            Case "Frequency"
                newPopup.lblMain.Text = "The code for this conversion type is on the top row of letter keys." & Microsoft.VisualBasic.Chr(13) & "On the top row of letters, look for the letter code F. Read each letter's TAB order until you find the letter F."
                newPopup.lblTab.Text = "Number of TAB Spaces: 16"
                newPopup.ShowDialog()
                Me.Hide()
            Case "Fuel Consumption"
                newPopup.lblMain.Text = "The code for this conversion type is on the number row." & Microsoft.VisualBasic.Chr(13) & "The code for this conversion is the number 0. On your number row, look for the number 0. Read each number's TAB order until you find the number 0."
                newPopup.lblTab.Text = "Number of TAB Spaces: 60"
                newPopup.ShowDialog()
                Me.Hide()
            Case "Image Formats"
                ' Here the code is described through the Ctrl + F key combination instead of a
                ' single key. The digit sits on the F key itself.
                newPopup.lblMain.Text = "The code for this conversion type is the same as the Find feature (under Edit in many programs), CTRL + F." & Microsoft.VisualBasic.Chr(13) & "Look for the Ctrl key on the bottom left corner of the keyboard." & Microsoft.VisualBasic.Chr(13) & "The Ctrl key itself is merely combination code, but the number 6 which corresponds with this conversion is located on the top LEFT of the letter F key."
                ' Unlike the other branches, the tab text here ends with "+ F" instead of a bare
                ' number, to match the key combination described above.
                newPopup.lblTab.Text = "Number of TAB Spaces: 20 + F"
                newPopup.ShowDialog()
                Me.Hide()
            Case "Language"
                newPopup.lblMain.Text = "The code for this conversion type is on number row." & Microsoft.VisualBasic.Chr(13) & "The code for this conversion is the number 2. On your number row, look for the number 2. Read each number's TAB order until you find the number 2."
                newPopup.lblTab.Text = "Number of TAB Spaces: 32"
                newPopup.ShowDialog()
                Me.Hide()
            Case "Length"
                newPopup.lblMain.Text = "The code for this conversion type is on the top row of letter keys." & Microsoft.VisualBasic.Chr(13) & "On the top row of letters, look for the letter code L. Read each letter's TAB order until you find the letter L."
                newPopup.lblTab.Text = "Number of TAB Spaces: 23"
                newPopup.ShowDialog()
                Me.Hide()
            Case "Shoe Size"
                newPopup.lblMain.Text = "The code for this conversion type is on the top row of letter keys." & Microsoft.VisualBasic.Chr(13) & "On the top row of letters, look for the letter code E. Read each letter's TAB order until you find the letter E."
                newPopup.lblTab.Text = "Number of TAB Spaces: 9"
                newPopup.ShowDialog()
                Me.Hide()
            Case "Temperature"
                newPopup.lblMain.Text = "The code for this conversion type is on the number row." & Microsoft.VisualBasic.Chr(13) & "The code for this conversion is the number 7. On your number row, look for the number 7. Read each number's TAB order until you find the number 7."
                newPopup.lblTab.Text = "Number of TAB Spaces: 43"
                newPopup.ShowDialog()
                Me.Hide()
            Case "Volume"
                newPopup.lblMain.Text = "The code for this conversion type is on the top row of letter keys." & Microsoft.VisualBasic.Chr(13) & "On the top row of letters, look for the letter code V. Read each letter's TAB order until you find the letter V."
                newPopup.lblTab.Text = "Number of TAB Spaces: 21"
                newPopup.ShowDialog()
                Me.Hide()
            Case "Weight"
                newPopup.lblMain.Text = "The code for this conversion type is on the top row of letter keys." & Microsoft.VisualBasic.Chr(13) & "On the top row of letters, look for the letter code W. Read each letter's TAB order until you find the letter W."
                newPopup.lblTab.Text = "Number of TAB Spaces: 22"
                newPopup.ShowDialog()
                Me.Hide()
            ' These five branches use With newPopup to shorten the member access. Me.Hide inside
            ' the With block still refers to this form, not the popup, so the behaviour matches
            ' the earlier branches.
            Case "Conversion 22"
                With newPopup
                    .lblMain.Text = "Conversion 22 code description"
                    ' These entries carry a generic description and a question mark in place of a
                    ' numeric tab count.
                    .lblTab.Text = "Number of TAB Spaces: ?"
                    .ShowDialog()
                    Me.Hide()
                End With
            Case "Conversion 23"
                With newPopup
                    .lblMain.Text = "Conversion 23 code description"
                    .lblTab.Text = "Number of TAB Spaces: ?"
                    .ShowDialog()
                    Me.Hide()
                End With
            Case "Conversion 24"
                With newPopup
                    .lblMain.Text = "Conversion 24 code description"
                    .lblTab.Text = "Number of TAB Spaces: ?"
                    .ShowDialog()
                    Me.Hide()
                End With
            Case "Conversion 25"
                With newPopup
                    .lblMain.Text = "Conversion 25 code description"
                    .lblTab.Text = "Number of TAB Spaces: ?"
                    .ShowDialog()
                    Me.Hide()
                End With
            Case "Conversion 26"
                With newPopup
                    .lblMain.Text = "Conversion 26 code description"
                    .lblTab.Text = "Number of TAB Spaces: ?"
                    .ShowDialog()
                    Me.Hide()
                End With
            ' Empty text shows a warning and no popup. The method then falls through to Dispose.
            ' Non-empty text that matches no Case label has no branch here, so it produces no
            ' message and the form stays visible.
            Case String.Empty
                ' The XtraMessageBox is modal, so control returns here only after the user presses
                ' OK.
                DevExpress.XtraEditors.XtraMessageBox.Show("You did not select a conversion name.", "No Conversion Name Selected", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Select
        ' Closing a form shown with ShowDialog does not dispose it, so this call releases the
        ' popup after every branch, including the empty-text branch where it was never shown.
        newPopup.Dispose()
    End Sub
End Class
