Option Explicit On
Option Strict On
Imports ConversionLibrary.ConversionLib
Imports DevExpress.XtraEditors.XtraMessageBox

''' <summary>
''' All members are Shared and keep no state, so each call depends only on its arguments.
''' </summary>
Public Class ShoeSizeChild
    Inherits ConversionLibrary.ConversionLib
    ''' <summary>
    ''' Builds the window settings for this conversion. Items are added before SelectedIndex is set,
    ''' since setting index 0 on an empty combo throws ArgumentOutOfRangeException.
    ''' </summary>
    Public Shared Function FormatConversion() As CPLStrucs.UCWindow

        'This encapsulates the ShoeSize converstion. This returns a configuration
        'object that can be used to change the appearance of the conversion when needed

        'Create appearance object to send back
        Dim SettingsToSend As New CPLStrucs.UCWindow(True)

        ' Every field set here is applied by the calling form. The combo lists start from whatever
        ' the UCWindow(True) instance holds, so items are added to it rather than replacing it.
        With SettingsToSend
            'Conversion and extra information control
            .type = "Shoe Size - Child"
            ' Showing the link gives access to CInfo, which the invalid-entry message tells users
            ' to open.
            .lnkInfo.Visible = True
            ' The same display name is used for type, CInfoName, the tool strip label and
            ' ShowInformation's conversionName.
            .CInfoName = "Shoe Size - Child"
            ' This text is what the Extra Information link shows, and the error message points
            ' users to it. Each list must hold exactly the twelve keys of the matching table in
            ' Convert, or users will be told to type values that are rejected.
            .CInfo = "Accepted UK Values: 1, 1½, 2, 2½, 3, 3½, 4, 4½, 5, 5½, 6, 6½" & vbCrLf & vbCrLf & _
                     "Accepted US Values: 2, 2½, 3, 3½, 4, 4½, 5, 5½, 6, 6½, 7, 7½" & vbCrLf & vbCrLf & _
                     "Accepted Continental Values: 33, 34, 34½, 35, 35½, 36, 37, 37½, 38, 38½, 39, 40" & vbCrLf & vbCrLf & _
                     "Accepted Japanese Values: 20, 20½, 21, 21½, 22, 22½, 23, 23½, 24, 24½, 25, 25½"

            'Tool strip conversion label
            .tslConversion.Text = "Shoe Size - Child"

            'Add the 4 options
            With .cmbFrom.Items
                ' The item text must match the Case labels in Convert exactly, because the
                ' selected text is passed straight through as firstConv.
                .Add("UK")
                .Add("US")
                .Add("Continental")
                .Add("Japanese")
            End With

            'Add the 4 options
            With .cmbTo.Items
                ' Same four names in the same order as cmbFrom. Index 0 in both therefore starts
                ' the window on UK to UK, which just echoes the amount.
                .Add("UK")
                .Add("US")
                .Add("Continental")
                .Add("Japanese")
            End With

            'Select the first conversion from book
            .cmbFrom.SelectedIndex = 0

            'Clear the progress bar
            .Progress.Value = 0

            'Select the first conversion to book
            .cmbTo.SelectedIndex = 0

            'Result placeholder
            .tbResult.Text = "Result"

            'Amount placeholder
            .tbAmount.Text = ""

            'Invert conversions uncheck
            .chkInvert.CheckState = CheckState.Unchecked

            'Status bar text setting
            .tssMain.Text = "Ready"

            'On form load focus amount box
            .tbAmount.Focus()

        End With

        'Send SettingsToSend object back to calling form
        Return SettingsToSend

    End Function

    ''' <summary>
    ''' Returns the descriptive record for this conversion. convOptions must list the same four
    ''' systems as the combos in FormatConversion.
    ''' </summary>
    Public Shared Function ShowInformation() As CPLStrucs.ConvInfo
        'Contains common information about the conversion so that it can be displayed to the end-user

        'Create return object
        Dim info As New CPLStrucs.ConvInfo

        'String array to store the conversions
        Dim convs() As String

        'Add the four conversions for this conversion into the array
        convs = New String() {"UK", "US", "Continental", "Japanese"}

        ' Doubled quotes embed literal quotation marks around the button caption. vbNewLine pairs
        ' separate the paragraphs.
        Dim str As String = "Lots of countries have their own shoe size systems, and the sizes do not match in all systems. This means that a size 4 for children in the UK is not the same as a size 4 for children in the US." & vbNewLine & vbNewLine & "So this brings the problem of when we need to buy shoes in a foreign country or order shoes made abroad. That's what this conversion is for. It converts between the four main shoe size systems. Please note that this conversion has four variations. This is one that applies to children." & vbNewLine & vbNewLine & "There are 4 different shoe size systems that are all listed on the right panel." & vbNewLine & "To use this conversion, please click ""Use This Conversion"" at the bottom-left of the window."


        'Set the return object parameters
        With info
            .common = True
            .conversionName = "Shoe Size - Child"
            .convInformation = str
            ' The names are in the same order as the combo items, UK, US, Continental and
            ' Japanese.
            .convOptions = convs
            .dateAdded = "November 2009"
        End With

        'Return the completed object
        Return info

    End Function

    'This function gets the conversion system values
    Public Shared Function GetConv(ByVal text As String) As String

        ' Returns the text unchanged. No lookup or validation happens here.
        Return text

    End Function

    'This function converts between the conversions
    Public Shared Function Convert(ByVal amount As String, ByVal firstConv As String, ByVal secondConv As String) As String

        ' This stays empty if firstConv or secondConv is not one of the four names, so the method
        ' then returns an empty string rather than "Invalid entry". The names must be spelled
        ' exactly as the combo items in FormatConversion.
        Dim returnValue As String = ""

        'Use select statement to select which conversion the user wants to convert from
        Select Case firstConv

            ' firstConv is already known inside each Case, so only secondConv decides which branch
            ' runs. A secondConv outside the four names leaves returnValue empty.
            Case "UK"

                'The user wants to convert from UK to something

                'New Case statement to see what the user wants to convert to UK to
                'This depends on the selected value of the second comboBox value

                'The user wants ot convert from UK to UK
                'Just return a message
                If (firstConv = "UK") And (secondConv = "UK") Then

                    ' A same-system conversion echoes the amount as typed. It is not trimmed or
                    ' checked against the accepted values, so an entry such as "99" comes back
                    ' unchanged and no message box is shown.
                    returnValue = "Conversion Result: " & vbNewLine & vbNewLine & amount

                    'The user wnats to convert from UK to US
                ElseIf firstConv = "UK" And secondConv = "US" Then

                    '-------------------------------------------------
                    '
                    ' Conversion Processing - Shoe Size - Child UK to US
                    '
                    '-------------------------------------------------

                    Dim amountReturn As String = amount

                    'Select the rigtht conversion formula depending on what the user
                    'entered in the amount field
                    Select Case amount.ToLower.Trim

                        ' Input is matched after Trim, so leading and trailing spaces are ignored.
                        ' ToLower has no effect on digits or "½". Only the exact forms listed
                        ' match, so "1.0", "01" or "1,5" fall to Case Else. A null amount would
                        ' throw at ToLower before any case is tested.
                        Case "1"
                            amountReturn = "2"

                        ' Each half size accepts both "1.5" and "1½", but results are always
                        ' written with "½". Because the reverse tables also accept "½", any result
                        ' can be pasted back and converted again.
                        Case "1.5", "1½"
                            amountReturn = "2½"

                        Case "2"
                            amountReturn = "3"

                        Case "2.5", "2½"
                            amountReturn = "3½"

                        Case "3"
                            amountReturn = "4"

                        Case "3.5", "3½"
                            amountReturn = "4½"

                        Case "4"
                            amountReturn = "5"

                        Case "4.5", "4½"
                            amountReturn = "5½"

                        Case "5"
                            amountReturn = "6"

                        Case "5.5", "5½"
                            amountReturn = "6½"

                        Case "6"
                            amountReturn = "7"

                        Case "6.5", "6½"
                            amountReturn = "7½"

                            'Amount does not meet any rule present, so show message and exit routine
                        Case Else
                            ' Show here is XtraMessageBox.Show, brought in by the Imports line.
                            ' The box appears and must be closed before "Invalid entry" is
                            ' returned, so the caller gets no result while it is open.
                            Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ' Failures return the bare text "Invalid entry" with no "Conversion
                            ' Result:" prefix. A caller can tell success from failure by that
                            ' prefix alone.
                            Return "Invalid entry"

                    End Select

                    'Amount changed successfully; send it back to the end-user using the returnValue string
                    returnValue = "Conversion Result: " & vbNewLine & vbNewLine & amountReturn

                    'The user wants to convert from UK to continental
                ElseIf firstConv = "UK" And secondConv = "Continental" Then

                    '-------------------------------------------------
                    '
                    ' Conversion Processing - Shoe Size - Child UK to Continental
                    '
                    '-------------------------------------------------

                    Dim amountReturn As String = amount

                    'Select the rigtht conversion formula depending on what the user
                    'entered in the amount field
                    Select Case amount.ToLower.Trim

                        ' UK to Continental is not a fixed offset. Steps are +1 at 1→1½ (33→34),
                        ' 3½→4 (36→37) and 6→6½ (39→40), and +½ everywhere else. For example, UK 4
                        ' gives 37, not 36½.
                        Case "1"
                            amountReturn = "33"

                        Case "1.5", "1½"
                            amountReturn = "34"

                        Case "2"
                            amountReturn = "34½"

                        Case "2.5", "2½"
                            amountReturn = "35"

                        Case "3"
                            amountReturn = "35½"

                        Case "3.5", "3½"
                            amountReturn = "36"

                        Case "4"
                            amountReturn = "37"

                        Case "4.5", "4½"
                            amountReturn = "37½"

                        Case "5"
                            amountReturn = "38"

                        Case "5.5", "5½"
                            amountReturn = "38½"

                        Case "6"
                            amountReturn = "39"

                        Case "6.5", "6½"
                            amountReturn = "40"

                            'Amount does not meet any rule present, so show message and exit routine
                        Case Else
                            Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return "Invalid entry"

                    End Select

                    'Amount changed successfully; send it back to the end-user using the returnValue string
                    returnValue = "Conversion Result: " & vbNewLine & vbNewLine & amountReturn

                    'The user wants to convert from UK to Japanese
                ElseIf firstConv = "UK" And secondConv = "Japanese" Then

                    '-------------------------------------------------
                    '
                    ' Conversion Processing - Shoe Size - Child UK to Japanese
                    '
                    '-------------------------------------------------

                    Dim amountReturn As String = amount

                    'Select the rigtht conversion formula depending on what the user
                    'entered in the amount field
                    Select Case amount.ToLower.Trim

                        ' Japanese is UK + 19 throughout, e.g. UK 4 → 23 and UK 6½ → 25½.
                        Case "1"
                            amountReturn = "20"

                        Case "1.5", "1½"
                            amountReturn = "20½"

                        Case "2"
                            amountReturn = "21"

                        Case "2.5", "2½"
                            amountReturn = "21½"

                        Case "3"
                            amountReturn = "22"

                        Case "3.5", "3½"
                            amountReturn = "22½"

                        Case "4"
                            amountReturn = "23"

                        Case "4.5", "4½"
                            amountReturn = "23½"

                        Case "5"
                            amountReturn = "24"

                        Case "5.5", "5½"
                            amountReturn = "24½"

                        Case "6"
                            amountReturn = "25"

                        Case "6.5", "6½"
                            amountReturn = "25½"

                            'Amount does not meet any rule present, so show message and exit routine
                        Case Else
                            Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return "Invalid entry"

                    End Select

                    'Amount changed successfully; send it back to the end-user using the returnValue string
                    returnValue = "Conversion Result: " & vbNewLine & vbNewLine & amountReturn

                End If

            ' The US block accepts US values 2 to 7½. A UK-range value like "1" is rejected here
            ' even though it is a valid UK size.
            Case "US"

                'The user wants to convert from US to something

                'New Case statement to see what the user wants to convert to US to
                'This depends on the selected value of the second comboBox value

                'In this example the user wants ot convert from US to US
                'Just return a message
                If (firstConv = "US") And (secondConv = "US") Then

                    returnValue = "Conversion Result: " & vbNewLine & vbNewLine & amount

                    'The user wants to convert from US to UK
                ElseIf firstConv = "US" And secondConv = "UK" Then

                    '-------------------------------------------------
                    '
                    ' Conversion Processing - Shoe Size - Child US to UK
                    '
                    '-------------------------------------------------

                    Dim amountReturn As String = amount

                    'Select the rigtht conversion formula depending on what the user
                    'entered in the amount field
                    Select Case amount.ToLower.Trim

                        ' US to UK subtracts 1 across all twelve rows, e.g. US 7½ → UK 6½. It is
                        ' the inverse of UK to US, so the accepted US range starts at 2, not 1.
                        Case "2"
                            amountReturn = "1"

                        Case "2.5", "2½"
                            amountReturn = "1½"

                        Case "3"
                            amountReturn = "2"

                        Case "3.5", "3½"
                            amountReturn = "2½"

                        Case "4"
                            amountReturn = "3"

                        Case "4.5", "4½"
                            amountReturn = "3½"

                        Case "5"
                            amountReturn = "4"

                        Case "5.5", "5½"
                            amountReturn = "4½"

                        Case "6"
                            amountReturn = "5"

                        Case "6.5", "6½"
                            amountReturn = "5½"

                        Case "7"
                            amountReturn = "6"

                        Case "7.5", "7½"
                            amountReturn = "6½"

                            'Amount does not meet any rule present, so show message and exit routine
                        Case Else
                            Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return "Invalid entry"

                    End Select

                    'Amount changed successfully; send it back to the end-user using the returnValue string
                    returnValue = "Conversion Result: " & vbNewLine & vbNewLine & amountReturn

                    'The user wants to convert from US to Continental
                ElseIf firstConv = "US" And secondConv = "Continental" Then

                    '-------------------------------------------------
                    '
                    ' Conversion Processing - Shoe Size - Child US to Continental
                    '
                    '-------------------------------------------------

                    Dim amountReturn As String = amount

                    'Select the rigtht conversion formula depending on what the user
                    'entered in the amount field
                    Select Case amount.ToLower.Trim

                        ' Same Continental column as UK to Continental, shifted by the US = UK + 1
                        ' offset. US 2 → 33 and US 7½ → 40.
                        Case "2"
                            amountReturn = "33"

                        Case "2.5", "2½"
                            amountReturn = "34"

                        Case "3"
                            amountReturn = "34½"

                        Case "3.5", "3½"
                            amountReturn = "35"

                        Case "4"
                            amountReturn = "35½"

                        Case "4.5", "4½"
                            amountReturn = "36"

                        Case "5"
                            amountReturn = "37"

                        Case "5.5", "5½"
                            amountReturn = "37½"

                        Case "6"
                            amountReturn = "38"

                        Case "6.5", "6½"
                            amountReturn = "38½"

                        Case "7"
                            amountReturn = "39"

                        Case "7.5", "7½"
                            amountReturn = "40"

                            'Amount does not meet any rule present, so show message and exit routine
                        Case Else
                            Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return "Invalid entry"

                    End Select

                    'Amount changed successfully; send it back to the end-user using the returnValue string
                    returnValue = "Conversion Result: " & vbNewLine & vbNewLine & amountReturn

                    'The user wants to convert from US to Japanese
                ElseIf firstConv = "US" And secondConv = "Japanese" Then

                    '-------------------------------------------------
                    '
                    ' Conversion Processing - Shoe Size - Child US to Japanese
                    '
                    '-------------------------------------------------

                    Dim amountReturn As String = amount

                    'Select the rigtht conversion formula depending on what the user
                    'entered in the amount field
                    Select Case amount.ToLower.Trim

                        ' Japanese is US + 18, e.g. US 5 → 23. This matches UK + 19, since US is
                        ' UK + 1.
                        Case "2"
                            amountReturn = "20"

                        Case "2.5", "2½"
                            amountReturn = "20½"

                        Case "3"
                            amountReturn = "21"

                        Case "3.5", "3½"
                            amountReturn = "21½"

                        Case "4"
                            amountReturn = "22"

                        Case "4.5", "4½"
                            amountReturn = "22½"

                        Case "5"
                            amountReturn = "23"

                        Case "5.5", "5½"
                            amountReturn = "23½"

                        Case "6"
                            amountReturn = "24"

                        Case "6.5", "6½"
                            amountReturn = "24½"

                        Case "7"
                            amountReturn = "25"

                        Case "7.5", "7½"
                            amountReturn = "25½"

                            'Amount does not meet any rule present, so show message and exit routine
                        Case Else
                            Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return "Invalid entry"

                    End Select

                    'Amount changed successfully; send it back to the end-user using the returnValue string
                    returnValue = "Conversion Result: " & vbNewLine & vbNewLine & amountReturn

                End If

            ' Continental keys are irregular, so they cannot be derived from the UK or US tables
            ' by adding a constant.
            Case "Continental"

                'The user wants to convert from Continental to something

                'New Case statement to see what the user wants to convert to Continental to
                'This depends on the selected value of the second comboBox value

                'The user wants to convert from Continental to Continental
                'Just return a message
                If (firstConv = "Continental") And (secondConv = "Continental") Then

                    returnValue = "Conversion Result: " & vbNewLine & vbNewLine & amount

                    'The user wants to convert from Continental to UK
                ElseIf firstConv = "Continental" And secondConv = "UK" Then

                    '-------------------------------------------------
                    '
                    ' Conversion Processing - Shoe Size - Child Continental to UK
                    '
                    '-------------------------------------------------

                    Dim amountReturn As String = amount

                    'Select the rigtht conversion formula depending on what the user
                    'entered in the amount field
                    Select Case amount.ToLower.Trim

                        ' Continental whole sizes 33, 34, 35, 36, 37, 38, 39 and 40 take only the
                        ' whole form. Halves exist only at 34½, 35½, 37½ and 38½, so inputs like
                        ' "36.5" or "39½" are rejected. This table is the exact inverse of UK to
                        ' Continental.
                        Case "33"
                            amountReturn = "1"

                        ' "34" maps to UK 1½ because Continental jumps a whole size from 33. There
                        ' is no Continental 33½ entry.
                        Case "34"
                            amountReturn = "1½"

                        Case "34.5", "34½"
                            amountReturn = "2"

                        Case "35"
                            amountReturn = "2½"

                        Case "35.5", "35½"
                            amountReturn = "3"

                        Case "36"
                            amountReturn = "3½"

                        Case "37"
                            amountReturn = "4"

                        Case "37.5", "37½"
                            amountReturn = "4½"

                        Case "38"
                            amountReturn = "5"

                        Case "38.5", "38½"
                            amountReturn = "5½"

                        Case "39"
                            amountReturn = "6"

                        ' Continental 40 is the largest accepted value and pairs with UK 6½, after
                        ' the +1 step from 39.
                        Case "40"
                            amountReturn = "6½"

                            'Amount does not meet any rule present, so show message and exit routine
                        Case Else
                            Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return "Invalid entry"

                    End Select

                    'Amount changed successfully; send it back to the end-user using the returnValue string
                    returnValue = "Conversion Result: " & vbNewLine & vbNewLine & amountReturn

                    'The user wants ot convert from Continental to US
                ElseIf firstConv = "Continental" And secondConv = "US" Then

                    '-------------------------------------------------
                    '
                    ' Conversion Processing - Shoe Size - Child Continental to US
                    '
                    '-------------------------------------------------

                    Dim amountReturn As String = amount

                    'Select the rigtht conversion formula depending on what the user
                    'entered in the amount field
                    Select Case amount.ToLower.Trim

                        ' Inverse of US to Continental. The Continental keys are identical to the
                        ' UK table above, and only the outputs are shifted by one US size.
                        Case "33"
                            amountReturn = "2"

                        Case "34"
                            amountReturn = "2½"

                        Case "34.5", "34½"
                            amountReturn = "3"

                        Case "35"
                            amountReturn = "3½"

                        Case "35.5", "35½"
                            amountReturn = "4"

                        Case "36"
                            amountReturn = "4½"

                        Case "37"
                            amountReturn = "5"

                        Case "37.5", "37½"
                            amountReturn = "5½"

                        Case "38"
                            amountReturn = "6"

                        Case "38.5", "38½"
                            amountReturn = "6½"

                        Case "39"
                            amountReturn = "7"

                        Case "40"
                            amountReturn = "7½"

                            'Amount does not meet any rule present, so show message and exit routine
                        Case Else
                            Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return "Invalid entry"

                    End Select

                    'Amount changed successfully; send it back to the end-user using the returnValue string
                    returnValue = "Conversion Result: " & vbNewLine & vbNewLine & amountReturn

                    'The user wants to convert from Continental to Japanese
                ElseIf firstConv = "Continental" And secondConv = "Japanese" Then

                    '-------------------------------------------------
                    '
                    ' Conversion Processing - Shoe Size - Child Continental to Japanese
                    '
                    '-------------------------------------------------

                    Dim amountReturn As String = amount

                    'Select the rigtht conversion formula depending on what the user
                    'entered in the amount field
                    Select Case amount.ToLower.Trim

                        ' Continental to Japanese follows the same irregular Continental steps. 36
                        ' → 22½ and 37 → 23 are one Japanese half size apart despite a whole
                        ' Continental step.
                        Case "33"
                            amountReturn = "20"

                        Case "34"
                            amountReturn = "20½"

                        Case "34.5", "34½"
                            amountReturn = "21"

                        Case "35"
                            amountReturn = "21½"

                        Case "35.5", "35½"
                            amountReturn = "22"

                        Case "36"
                            amountReturn = "22½"

                        Case "37"
                            amountReturn = "23"

                        Case "37.5", "37½"
                            amountReturn = "23½"

                        Case "38"
                            amountReturn = "24"

                        Case "38.5", "38½"
                            amountReturn = "24½"

                        Case "39"
                            amountReturn = "25"

                        Case "40"
                            amountReturn = "25½"

                            'Amount does not meet any rule present, so show message and exit routine
                        Case Else
                            Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return "Invalid entry"

                    End Select

                    'Amount changed successfully; send it back to the end-user using the returnValue string
                    returnValue = "Conversion Result: " & vbNewLine & vbNewLine & amountReturn

                End If

            ' Japanese keys run from 20 to 25½ in half steps and are UK + 19.
            Case "Japanese"

                'The user wants to convert from Japanese to something

                'New Case statement to see what the user wants to convert to Japanese to
                'This depends on the selected value of the second comboBox value

                'The user wants to convert from Japanese to Japanese
                'Just return a message
                If (firstConv = "Japanese") And (secondConv = "Japanese") Then

                    returnValue = "Conversion Result: " & vbNewLine & vbNewLine & amount

                    'The user wants to convert from Japanese to UK
                ElseIf firstConv = "Japanese" And secondConv = "UK" Then

                    '-------------------------------------------------
                    '
                    ' Conversion Processing - Shoe Size - Child Japanese to UK
                    '
                    '-------------------------------------------------

                    Dim amountReturn As String = amount

                    'Select the rigtht conversion formula depending on what the user
                    'entered in the amount field
                    Select Case amount.ToLower.Trim

                        ' Japanese to UK subtracts 19, e.g. 20 → 1 and 25½ → 6½. Values from 20 to
                        ' 25½ in half steps are the only ones accepted.
                        Case "20"
                            amountReturn = "1"

                        Case "20.5", "20½"
                            amountReturn = "1½"

                        Case "21"
                            amountReturn = "2"

                        Case "21.5", "21½"
                            amountReturn = "2½"

                        Case "22"
                            amountReturn = "3"

                        Case "22.5", "22½"
                            amountReturn = "3½"

                        Case "23"
                            amountReturn = "4"

                        Case "23.5", "23½"
                            amountReturn = "4½"

                        Case "24"
                            amountReturn = "5"

                        Case "24.5", "24½"
                            amountReturn = "5½"

                        Case "25"
                            amountReturn = "6"

                        Case "25.5", "25½"
                            amountReturn = "6½"

                            'Amount does not meet any rule present, so show message and exit routine
                        Case Else
                            Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return "Invalid entry"

                    End Select

                    'Amount changed successfully; send it back to the end-user using the returnValue string
                    returnValue = "Conversion Result: " & vbNewLine & vbNewLine & amountReturn

                    'The user wants ot convert from Japanese to US
                ElseIf firstConv = "Japanese" And secondConv = "US" Then

                    '-------------------------------------------------
                    '
                    ' Conversion Processing - Shoe Size - Child JApanese to US
                    '
                    '-------------------------------------------------

                    Dim amountReturn As String = amount

                    'Select the rigtht conversion formula depending on what the user
                    'entered in the amount field
                    Select Case amount.ToLower.Trim

                        ' Japanese to US subtracts 18, e.g. 23 → 5.
                        Case "20"
                            amountReturn = "2"

                        Case "20.5", "20½"
                            amountReturn = "2½"

                        Case "21"
                            amountReturn = "3"

                        Case "21.5", "21½"
                            amountReturn = "3½"

                        Case "22"
                            amountReturn = "4"

                        Case "22.5", "22½"
                            amountReturn = "4½"

                        Case "23"
                            amountReturn = "5"

                        Case "23.5", "23½"
                            amountReturn = "5½"

                        Case "24"
                            amountReturn = "6"

                        Case "24.5", "24½"
                            amountReturn = "6½"

                        Case "25"
                            amountReturn = "7"

                        Case "25.5", "25½"
                            amountReturn = "7½"

                            'Amount does not meet any rule present, so show message and exit routine
                        Case Else
                            Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return "Invalid entry"

                    End Select

                    'Amount changed successfully; send it back to the end-user using the returnValue string
                    returnValue = "Conversion Result: " & vbNewLine & vbNewLine & amountReturn

                ElseIf firstConv = "Japanese" And secondConv = "Continental" Then

                    '-------------------------------------------------
                    '
                    ' Conversion Processing - Shoe Size - Child Japanese to Continental
                    '
                    '-------------------------------------------------

                    Dim amountReturn As String = amount

                    'Select the rigtht conversion formula depending on what the user
                    'entered in the amount field
                    Select Case amount.ToLower.Trim

                        ' Japanese to Continental uses the same Continental column as the other
                        ' tables. 22½ → 36 and 23 → 37 straddle the +1 Continental jump.
                        Case "20"
                            amountReturn = "33"

                        Case "20.5", "20½"
                            amountReturn = "34"

                        Case "21"
                            amountReturn = "34½"

                        Case "21.5", "21½"
                            amountReturn = "35"

                        Case "22"
                            amountReturn = "35½"

                        Case "22.5", "22½"
                            amountReturn = "36"

                        Case "23"
                            amountReturn = "37"

                        Case "23.5", "23½"
                            amountReturn = "37½"

                        Case "24"
                            amountReturn = "38"

                        Case "24.5", "24½"
                            amountReturn = "38½"

                        Case "25"
                            amountReturn = "39"

                        Case "25.5", "25½"
                            amountReturn = "40"

                            'Amount does not meet any rule present, so show message and exit routine
                        Case Else
                            Show("Invalid entry in the amount box. Please click the Extra Information link for a list of supported values.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return "Invalid entry"

                    End Select

                    'Amount changed successfully; send it back to the end-user using the returnValue string
                    returnValue = "Conversion Result: " & vbNewLine & vbNewLine & amountReturn

                End If

        End Select

        'All done, return completed conversion to end-user
        Return returnValue

    End Function

End Class
