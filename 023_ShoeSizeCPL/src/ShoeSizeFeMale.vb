' Supplies a female shoe-size converter to the shared conversion library. FormatConversion builds
' the user-control window, ShowInformation returns the descriptive record, and Convert maps a
' typed size between the UK, US, Continental and Japanese systems using literal lookup tables. The
' four system names are used as combo-box items, as the ConvInfo option list and as Select Case
' keys, so they must be spelled the same in every place. Convert expects the caller to pass the
' text chosen in the From and To boxes, and any other name falls through to an empty result. All
' four functions are Shared and keep no state between calls.
Imports ConversionLibrary
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
''' <summary>
''' Every member is Shared and marked Shadows, so each one hides any ConversionLib member of the
''' same name, and a caller reaches these versions by naming ShoeSizeFeMale itself.
''' </summary>
Public Class ShoeSizeFeMale
    Inherits ConversionLib

    ''' <summary>
    ''' Returns a freshly configured window each time it is called. Both combo boxes are filled
    ''' before their SelectedIndex is set, because WinForms throws ArgumentOutOfRangeException when
    ''' index 0 is selected on an empty list.
    ''' </summary>
    Public Shared Shadows Function FormatConversion() As CPLStrucs.UCWindow
        ' The True argument goes to the UCWindow constructor, and everything the window needs is
        ' then set through the With block that follows.
        Dim tempWin As New CPLStrucs.UCWindow(True)
        Dim Options As System.Windows.Forms.ComboBox.ObjectCollection
        With tempWin
            ' The same caption is written to type, CInfoName and the status label, so a rename has
            ' to touch all three to keep them matching.
            .type = "Shoe Size - Female"
            .lnkInfo.Visible = True
            .CInfoName = "Shoe Size - Female"
            ' This help text is the only list the user sees of what Convert accepts, so it has to
            ' be kept in step with the Select Case labels below. The Continental list skips 36½,
            ' 39½ and 41½, and Convert has no cases for those values either.
            .CInfo = "Accepted UK Values: 3, 3½, 4, 4½, 5, 5½, 6, 6½, 7, 7½, 8, 8½" & vbNewLine & vbNewLine & _
                "Accepted US Values: 4, 4½, 5, 5½, 6, 6½, 7, 7½, 8, 8½, 9, 9½, 10, 10½, 11" & vbNewLine & vbNewLine & _
                "Accepted Continental Values: 34, 34½, 35, 35½, 36, 37, 37½, 38, 38½, 39, 40, 40½, 41, 42, 42½" & vbNewLine & vbNewLine & _
                 "Accepted Japanese Values: 22, 22½, 23, 23½, 24, 24½, 25, 25½, 26, 26½, 27, 27½"
            .tslConversion.Text = "Shoe Size - Female"
            ' The From list gets the four system names in a fixed order, and Convert compares
            ' these exact strings, so the item text must match its Case labels character for
            ' character.
            Options = .cmbFrom.Items
            With Options
                .Add("UK")
                .Add("US")
                .Add("Continental")
                .Add("Japanese")
            End With
            'Format "To"
            Options = .cmbTo.Items
            ' The To list repeats the From list in the same order, so the same index means the
            ' same system in both boxes.
            With Options
                .Add("UK")
                .Add("US")
                .Add("Continental")
                .Add("Japanese")
            End With
            ' Both boxes start at index 0, so the first conversion is UK to UK. Convert answers
            ' that pair by echoing the amount unchanged.
            .cmbFrom.SelectedIndex = 0
            ' The progress bar is reset to zero so that a newly built window shows no leftover
            ' progress.
            .Progress.Value = 0
            .cmbTo.SelectedIndex = 0
            ' The result box holds a plain placeholder until Convert returns text that starts with
            ' "Conversion Result:".
            .tbResult.Text = "Result"
            .tbAmount.Text = ""
            ' The invert checkbox always starts unchecked, whatever state an earlier window was
            ' left in.
            .chkInvert.CheckState = CheckState.Unchecked
            .tssMain.Text = "Ready"
            ' Focus is moved to the amount box so that typing can begin straight away in the field
            ' Convert reads.
            .tbAmount.Focus()
        End With

        ' The caller receives the configured window, and this class keeps no reference to it.
        Return tempWin
    End Function
    ''' <summary>
    ''' Builds the ConvInfo record that the main program uses to describe this conversion and to
    ''' list its options.
    ''' </summary>
    Public Shared Shadows Function ShowInformation() As CPLStrucs.ConvInfo
        Dim info As New CPLStrucs.ConvInfo
        'Note that the conversion system is "common" and has four types.
        'One - List the types
        Dim Types() As String = New String() _
        {"UK", _
         "US", _
         "Continental", _
         "Japanese"}

        'Two - List the information
        Dim Information As String = _
        "Lots of countries have their own shoe size systems, and the sizes do not match in all systems. This means that a size 5 for women in the UK is not the same as a size 5 for women in the US." & vbNewLine & vbNewLine & _
        "So this brings the problem of when we need to buy shoes in a foreign country or order shoes made abroad. That's what this conversion is for. It converts between the four main shoe size systems. Please note that this conversion has four variations. This is one that applies to females." & vbNewLine & vbNewLine & _
        "There are 4 different shoe size systems that are all listed on the right panel." & vbNewLine & _
        "To use this conversion, please click ""Use This Conversion"" at the bottom-left of the window."

        'And last, set the name, type, and information into the info structure. Easy enough...
        With info
            ' common is set to True, which matches the note above that this conversion is a common
            ' one with four types.
            .common = True
            .conversionName = "Shoe Size - Female"
            .convInformation = Information
            ' The options array uses the same four names, in the same order, as the combo boxes
            ' and the Convert cases.
            .convOptions = Types
            .dateAdded = "November 2009"
        End With

        'Return the information for the main program to access.
        Return info
    End Function
    ''' <summary>
    ''' Returns its argument unchanged, with no lookup or formatting.
    ''' </summary>
    Public Shared Shadows Function GetConv(ByVal text As String) As String
        'Return the string
        Return text
    End Function

    ''' <summary>
    ''' Converts one size string from system firstConv to system secondConv. The outer Select picks
    ''' the source system, and then an If for each target runs a fixed table. A valid match returns
    ''' "Conversion Result: " followed by two newlines and the mapped size. An unlisted size shows a
    ''' message box and returns "Invalid entry". An unknown system name returns an empty string.
    ''' </summary>
    Public Shared Shadows Function Convert(ByVal amount As String, ByVal firstConv As String, ByVal secondConv As String) As String
        ' Result starts out empty, so any firstConv/secondConv pair that no branch handles is
        ' returned as an empty string.
        Dim Result As String = ""
        ' The names are compared exactly as written, so a different case or a trailing space in
        ' firstConv means no branch is chosen.
        Select Case firstConv
            Case "UK"
                ' When source and target are the same system, the raw amount is echoed back
                ' without being checked against the accepted sizes, so "99" from UK to UK comes
                ' back as "99".
                If firstConv = "UK" And secondConv = "UK" Then _
                Result = "Conversion Result: " & vbNewLine & vbNewLine & amount
                ' UK to US adds 2½ across the whole table. For example, "4.5" is trimmed, matches
                ' Case "4.5", "4½", and gives "7", so the result is "Conversion Result:" followed
                ' by two newlines and 7.
                If firstConv = "UK" And secondConv = "US" Then
                    Dim rAmount As String = amount
                    ' The amount is trimmed before it is matched, so " 5 " finds Case "5". Each
                    ' half size is listed both as a decimal with a dot and as ½, so either form
                    ' gives the same answer.
                    Select Case amount.ToLower.Trim
                        Case "3"
                            rAmount = "5½"
                        Case "3.5", "3½"
                            rAmount = "6"
                        Case "4"
                            rAmount = "6½"
                        Case "4.5", "4½"
                            rAmount = "7"
                        Case "5"
                            rAmount = "7½"
                        Case "5.5", "5½"
                            rAmount = "8"
                        Case "6"
                            rAmount = "8½"
                        Case "6.5", "6½"
                            rAmount = "9"
                        Case "7"
                            rAmount = "9½"
                        Case "7.5", "7½"
                            rAmount = "10"
                        Case "8"
                            rAmount = "10½"
                        Case "8.5", "8½"
                            rAmount = "11"
                        ' Anything outside the twelve UK sizes from 3 to 8½ ends up here, for
                        ' example "8.0", "9" or an empty box.
                        Case Else
                            XtraMessageBox.Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ' Returns at once after the message box, so the caller gets "Invalid
                            ' entry" without the "Conversion Result:" prefix, and Result is never
                            ' assigned.
                            Return "Invalid entry"
                    End Select
                    ' The prefix and the blank line are added only after a table lookup succeeds,
                    ' and every path through the Select either sets rAmount or returns.
                    Result = "Conversion Result: " & vbNewLine & vbNewLine & rAmount
                End If
                ' UK to Continental takes the twelve UK sizes from 3 to 8½ to Continental sizes
                ' from 35½ to 42½. For example, UK 6 gives 39 and UK 6½ gives 40.
                If firstConv = "UK" And secondConv = "Continental" Then
                    Dim rAmount As String = amount
                    Select Case amount.ToLower.Trim
                        Case "3"
                            rAmount = "35½"
                        Case "3.5", "3½"
                            rAmount = "36"
                        Case "4"
                            rAmount = "37"
                        Case "4.5", "4½"
                            rAmount = "37½"
                        Case "5"
                            rAmount = "38"
                        Case "5.5", "5½"
                            rAmount = "38½"
                        Case "6"
                            rAmount = "39"
                        Case "6.5", "6½"
                            rAmount = "40"
                        Case "7"
                            rAmount = "40½"
                        Case "7.5", "7½"
                            rAmount = "41"
                        Case "8"
                            rAmount = "42"
                        Case "8.5", "8½"
                            rAmount = "42½"
                        Case Else
                            XtraMessageBox.Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return "Invalid entry"
                    End Select
                    Result = "Conversion Result: " & vbNewLine & vbNewLine & rAmount
                End If
                ' UK to Japanese adds 19 to each size, so UK 3 gives 22 and UK 8½ gives 27½.
                If firstConv = "UK" And secondConv = "Japanese" Then
                    Dim rAmount As String = amount
                    Select Case amount.ToLower.Trim
                        Case "3"
                            rAmount = "22"
                        Case "3.5", "3½"
                            rAmount = "22½"
                        Case "4"
                            rAmount = "23"
                        Case "4.5", "4½"
                            rAmount = "23½"
                        Case "5"
                            rAmount = "24"
                        Case "5.5", "5½"
                            rAmount = "24½"
                        Case "6"
                            rAmount = "25"
                        Case "6.5", "6½"
                            rAmount = "25½"
                        Case "7"
                            rAmount = "26"
                        Case "7.5", "7½"
                            rAmount = "26½"
                        Case "8"
                            rAmount = "27"
                        Case "8.5", "8½"
                            rAmount = "27½"
                        Case Else
                            XtraMessageBox.Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return "Invalid entry"
                    End Select
                    Result = "Conversion Result: " & vbNewLine & vbNewLine & rAmount
                End If
            ' The US branch accepts fifteen sizes, from 4 to 11 in half steps.
            Case "US"
                If firstConv = "US" And secondConv = "US" Then _
                Result = "Conversion Result: " & vbNewLine & vbNewLine & amount
                ' US to UK subtracts 2½, so US 7 gives UK 4½.
                If firstConv = "US" And secondConv = "UK" Then
                    Dim rAmount As String = amount
                    Select Case amount.ToLower.Trim
                        ' The three smallest US sizes, 4, 4½ and 5, have no UK equivalent in this
                        ' table. They produce a normal result line with a "Not available" message,
                        ' not an error.
                        Case "4"
                            rAmount = "Not available in UK"
                        Case "4.5", "4½"
                            rAmount = "Not available in UK"
                        Case "5"
                            rAmount = "Not available in UK"
                        Case "5.5", "5½"
                            ' US 5½ is the first size with a UK match, namely 3, which is the
                            ' smallest UK size in the help text.
                            rAmount = "3"
                        Case "6"
                            rAmount = "3½"
                        Case "6.5", "6½"
                            rAmount = "4"
                        Case "7"
                            rAmount = "4½"
                        Case "7.5", "7½"
                            rAmount = "5"
                        Case "8"
                            rAmount = "5½"
                        Case "8.5", "8½"
                            rAmount = "6"
                        Case "9"
                            rAmount = "6½"
                        Case "9.5", "9½"
                            rAmount = "7"
                        Case "10"
                            rAmount = "7½"
                        Case "10.5", "10½"
                            rAmount = "8"
                        Case "11"
                            rAmount = "8½"
                        Case Else
                            XtraMessageBox.Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return "Invalid entry"
                    End Select
                    Result = "Conversion Result: " & vbNewLine & vbNewLine & rAmount
                End If
                ' US to Continental uses all fifteen US sizes, so none of them is reported as
                ' unavailable. For example, US 9 gives 40.
                If firstConv = "US" And secondConv = "Continental" Then
                    Dim rAmount As String = amount
                    Select Case amount.ToLower.Trim
                        Case "4"
                            rAmount = "34"
                        Case "4.5", "4½"
                            rAmount = "34½"
                        Case "5"
                            rAmount = "35"
                        Case "5.5", "5½"
                            rAmount = "35½"
                        Case "6"
                            rAmount = "36"
                        Case "6.5", "6½"
                            rAmount = "37"
                        Case "7"
                            rAmount = "37½"
                        Case "7.5", "7½"
                            rAmount = "38"
                        Case "8"
                            rAmount = "38½"
                        Case "8.5", "8½"
                            rAmount = "39"
                        Case "9"
                            rAmount = "40"
                        Case "9.5", "9½"
                            rAmount = "40½"
                        Case "10"
                            rAmount = "41"
                        Case "10.5", "10½"
                            rAmount = "42"
                        Case "11"
                            rAmount = "42½"
                        Case Else
                            XtraMessageBox.Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return "Invalid entry"
                    End Select
                    Result = "Conversion Result: " & vbNewLine & vbNewLine & rAmount
                End If
                ' US to Japanese subtracts 2½ and then adds 19, so US 8 gives 24½. US 4 to 5
                ' return the same kind of "Not available" text as the UK case.
                If firstConv = "US" And secondConv = "Japanese" Then
                    Dim rAmount As String = amount
                    Select Case amount.ToLower.Trim
                        Case "4"
                            rAmount = "Not available in Japanese"
                        Case "4.5", "4½"
                            rAmount = "Not available in Japanese"
                        Case "5"
                            rAmount = "Not available in Japanese"
                        Case "5.5", "5½"
                            rAmount = "22"
                        Case "6"
                            rAmount = "22½"
                        Case "6.5", "6½"
                            rAmount = "23"
                        Case "7"
                            rAmount = "23½"
                        Case "7.5", "7½"
                            rAmount = "24"
                        Case "8"
                            rAmount = "24½"
                        Case "8.5", "8½"
                            rAmount = "25"
                        Case "9"
                            rAmount = "25½"
                        Case "9.5", "9½"
                            rAmount = "26"
                        Case "10"
                            rAmount = "26½"
                        Case "10.5", "10½"
                            rAmount = "27"
                        Case "11"
                            rAmount = "27½"
                        Case Else
                            XtraMessageBox.Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return "Invalid entry"
                    End Select
                    Result = "Conversion Result: " & vbNewLine & vbNewLine & rAmount
                End If
            ' The Continental branch uses whole and half sizes from 34 to 42½, but it has no cases
            ' for 36½, 39½ or 41½, so "36.5" ends up in Case Else.
            Case "Continental"
                If firstConv = "Continental" And secondConv = "Continental" Then _
                Result = "Conversion Result: " & vbNewLine & vbNewLine & amount
                ' Continental to UK maps 35½ to UK 3 and 42½ to UK 8½.
                If firstConv = "Continental" And secondConv = "UK" Then
                    Dim rAmount As String = amount
                    Select Case amount.ToLower.Trim
                        ' Continental 34, 34½ and 35 sit below the smallest UK size in this table,
                        ' so they get the "Not available in UK" text instead of an error.
                        Case "34"
                            rAmount = "Not available in UK"
                        Case "34.5", "34½"
                            rAmount = "Not available in UK"
                        Case "35"
                            rAmount = "Not available in UK"
                        Case "35.5", "35½"
                            rAmount = "3"
                        Case "36"
                            rAmount = "3½"
                        ' After 36 the table steps straight to 37, so Continental 36 gives UK 3½
                        ' and Continental 37 gives UK 4.
                        Case "37"
                            rAmount = "4"
                        Case "37.5", "37½"
                            rAmount = "4½"
                        Case "38"
                            rAmount = "5"
                        Case "38.5", "38½"
                            rAmount = "5½"
                        Case "39"
                            rAmount = "6"
                        Case "40"
                            rAmount = "6½"
                        Case "40.5", "40½"
                            rAmount = "7"
                        Case "41"
                            rAmount = "7½"
                        Case "42"
                            rAmount = "8"
                        Case "42.5", "42½"
                            rAmount = "8½"
                        Case Else
                            XtraMessageBox.Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return "Invalid entry"
                    End Select
                    Result = "Conversion Result: " & vbNewLine & vbNewLine & rAmount
                End If
                ' Continental to US covers all fifteen Continental values, so none of them is
                ' reported as unavailable. For example, Continental 41 gives US 10.
                If firstConv = "Continental" And secondConv = "US" Then
                    Dim rAmount As String = amount
                    Select Case amount.ToLower.Trim
                        Case "34"
                            rAmount = "4"
                        Case "34.5", "34½"
                            rAmount = "4½"
                        Case "35"
                            rAmount = "5"
                        Case "35.5", "35½"
                            rAmount = "5½"
                        Case "36"
                            rAmount = "6"
                        Case "37"
                            rAmount = "6½"
                        Case "37.5", "37½"
                            rAmount = "7"
                        Case "38"
                            rAmount = "7½"
                        Case "38.5", "38½"
                            rAmount = "8"
                        Case "39"
                            rAmount = "8½"
                        Case "40"
                            rAmount = "9"
                        Case "40.5", "40½"
                            rAmount = "9½"
                        Case "41"
                            rAmount = "10"
                        Case "42"
                            rAmount = "10½"
                        Case "42.5", "42½"
                            rAmount = "11"
                        Case Else
                            XtraMessageBox.Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return "Invalid entry"
                    End Select
                    Result = "Conversion Result: " & vbNewLine & vbNewLine & rAmount
                End If
                ' Continental to Japanese follows the same rows as Continental to UK shifted by
                ' 19, so Continental 38 gives Japanese 24. The three smallest sizes are again
                ' marked as not available.
                If firstConv = "Continental" And secondConv = "Japanese" Then
                    Dim rAmount As String = amount
                    Select Case amount.ToLower.Trim
                        Case "34"
                            rAmount = "Not available in Japanese"
                        Case "34.5", "34½"
                            rAmount = "Not available in Japanese"
                        Case "35"
                            rAmount = "Not available in Japanese"
                        Case "35.5", "35½"
                            rAmount = "22"
                        Case "36"
                            rAmount = "22½"
                        Case "37"
                            rAmount = "23"
                        Case "37.5", "37½"
                            rAmount = "23½"
                        Case "38"
                            rAmount = "24"
                        Case "38.5", "38½"
                            rAmount = "24½"
                        Case "39"
                            rAmount = "25"
                        Case "40"
                            rAmount = "25½"
                        Case "40.5", "40½"
                            rAmount = "26"
                        Case "41"
                            rAmount = "26½"
                        Case "42"
                            rAmount = "27"
                        Case "42.5", "42½"
                            rAmount = "27½"
                        Case Else
                            XtraMessageBox.Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return "Invalid entry"
                    End Select
                    Result = "Conversion Result: " & vbNewLine & vbNewLine & rAmount
                End If
            ' The Japanese branch accepts the twelve sizes from 22 to 27½, which line up one to
            ' one with UK 3 to 8½.
            Case "Japanese"
                If firstConv = "Japanese" And secondConv = "Japanese" Then _
                Result = "Conversion Result: " & vbNewLine & vbNewLine & amount
                ' Japanese to UK subtracts 19, so Japanese 25½ gives UK 6½.
                If firstConv = "Japanese" And secondConv = "UK" Then
                    Dim rAmount As String = amount
                    Select Case amount.ToLower.Trim
                        Case "22"
                            rAmount = "3"
                        Case "22.5", "22½"
                            rAmount = "3½"
                        Case "23"
                            rAmount = "4"
                        Case "23.5", "23½"
                            rAmount = "4½"
                        Case "24"
                            rAmount = "5"
                        Case "24.5", "24½"
                            rAmount = "5½"
                        Case "25"
                            rAmount = "6"
                        Case "25.5", "25½"
                            rAmount = "6½"
                        Case "26"
                            rAmount = "7"
                        Case "26.5", "26½"
                            rAmount = "7½"
                        Case "27"
                            rAmount = "8"
                        Case "27.5", "27½"
                            rAmount = "8½"
                        Case Else
                            XtraMessageBox.Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return "Invalid entry"
                    End Select
                    Result = "Conversion Result: " & vbNewLine & vbNewLine & rAmount
                End If
                ' Japanese to US subtracts 19 and then adds 2½, so Japanese 22 gives US 5½ and
                ' Japanese 27½ gives US 11.
                If firstConv = "Japanese" And secondConv = "US" Then
                    Dim rAmount As String = amount
                    Select Case amount.ToLower.Trim
                        Case "22"
                            rAmount = "5½"
                        Case "22.5", "22½"
                            rAmount = "6"
                        Case "23"
                            rAmount = "6½"
                        Case "23.5", "23½"
                            rAmount = "7"
                        Case "24"
                            rAmount = "7½"
                        Case "24.5", "24½"
                            rAmount = "8"
                        Case "25"
                            rAmount = "8½"
                        Case "25.5", "25½"
                            rAmount = "9"
                        Case "26"
                            rAmount = "9½"
                        Case "26.5", "26½"
                            rAmount = "10"
                        Case "27"
                            rAmount = "10½"
                        Case "27.5", "27½"
                            rAmount = "11"
                        Case Else
                            XtraMessageBox.Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return "Invalid entry"
                    End Select
                    Result = "Conversion Result: " & vbNewLine & vbNewLine & rAmount
                End If
                ' Japanese to Continental repeats the UK to Continental row for each matching
                ' size, so Japanese 26 and UK 7 both give 40½.
                If firstConv = "Japanese" And secondConv = "Continental" Then
                    Dim rAmount As String = amount
                    Select Case amount.ToLower.Trim
                        Case "22"
                            rAmount = "35½"
                        Case "22.5", "22½"
                            rAmount = "36"
                        Case "23"
                            rAmount = "37"
                        Case "23.5", "23½"
                            rAmount = "37½"
                        Case "24"
                            rAmount = "38"
                        Case "24.5", "24½"
                            rAmount = "38½"
                        Case "25"
                            rAmount = "39"
                        Case "25.5", "25½"
                            rAmount = "40"
                        Case "26"
                            rAmount = "40½"
                        Case "26.5", "26½"
                            rAmount = "41"
                        Case "27"
                            rAmount = "42"
                        Case "27.5", "27½"
                            rAmount = "42½"
                        Case Else
                            XtraMessageBox.Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return "Invalid entry"
                    End Select
                    Result = "Conversion Result: " & vbNewLine & vbNewLine & rAmount
                End If
        End Select
        ' If firstConv matched a branch but secondConv matched none of its Ifs, no assignment ran
        ' and the empty string from the start of the method is returned.
        Return Result
    End Function
End Class
