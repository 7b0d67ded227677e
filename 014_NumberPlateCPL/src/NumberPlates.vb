' Decodes a UK registration plate into the area and the six-month period in which the vehicle was
' registered, as one conversion the host program can list, set up and run. ShowInformation
' supplies the catalogue description, FormatConversion prepares a UCWindow for the single "Number
' Plate" to "Information" pair, GetConv passes text through, and Convert does the decoding.
' Convert checks the input, maps the first two letters to an area through nested Select Case
' blocks, then maps the next two digits to a date range. Every failure shows a warning dialog and
' returns a short error string instead of the partly built result. All members are Shared and keep
' no state between calls.
Imports System
Imports CPLStrucs
Imports DevExpress.XtraEditors
Imports System.Math
Imports ConversionLibrary.ConversionLib

''' <summary>
''' Every member is Shared, so the host calls them on the class itself and no instance state is
''' involved.
''' </summary>
Public Class NumberPlates
    Inherits ConversionLibrary.ConversionLib

#Region " UC "

    ''' <summary>
    ''' Builds a new window preset for this conversion and returns it through the function-name
    ''' variable, which the With block below fills in.
    ''' </summary>
    Public Shared Function FormatConversion() As UCWindow

        FormatConversion = New UCWindow(True)

        With FormatConversion
            .type = "Number Plates"
            .lnkInfo.Visible = True
            .CInfoName = "Number Plates"
            .CInfo = "This system is only for UK registered cars made post August 2001. This conversion does NOT" & _
                      " work for personalised number plates." & vbNewLine & vbNewLine & _
                      "An example plate is: " & vbNewLine & _
                      "LD51 OEL - which is a vehicle that was registered in Wimbledon, London between 1 September 2001" & _
                      " and 28 February 2002. Note: This vehicle is fictitious."
            .tslConversion.Text = "Number Plates"
            'Number Plate ------------->
            With .cmbFrom.Items
                ' Each combo gets exactly one item, so the SelectedIndex = 0 assignments below
                ' always point at a valid entry.
                .Add("Number Plate")
            End With
            With .cmbTo.Items
                .Add("Information")
            End With
            .cmbFrom.SelectedIndex = 0
            .Progress.Value = 0
            .cmbTo.SelectedIndex = 0

            .tbResult.Text = "Result"
            .tbAmount.Text = ""
            ' Convert only turns a plate into descriptive text, so there is no reverse direction
            ' to offer and the invert box is cleared and locked.
            .chkInvert.CheckState = CheckState.Unchecked
            .chkInvert.Enabled = False
            .tssMain.Text = "Ready"
            .tbAmount.Focus()
            ' Typed letters are forced to upper case so they match the upper-case Case labels in
            ' Convert, which also upper-cases the letters itself for callers that bypass this box.
            .tbAmount.CharacterCasing = CharacterCasing.Upper
        End With
    End Function

#End Region

#Region " Information "

    ''' <summary>
    ''' Returns the descriptive record for this conversion; nothing here touches a window.
    ''' </summary>
    Public Shared Function ShowInformation() As ConvInfo
        Dim convOptions() As String
        Dim info As String

        ShowInformation = New ConvInfo
        ' These names are the same strings added to cmbFrom and cmbTo in FormatConversion.
        convOptions = {"Number Plate", "Information"}

        info = "This is a conversion that gives information about the place and time a car was registered in" & _
                " from its number plate. Please read the Extra information link after selecting the conversion" & _
                " for more information." & vbNewLine & vbNewLine & "To use this conversion, please click "

        ' Chr(34) is the double-quote character, so the button caption appears in quotes in the
        ' message.
        info &= Chr(34) & "Use This Conversion" & Chr(34) & " at the bottom-left of the window."

        ShowInformation.common = True
        ShowInformation.conversionName = "Number Plates"
        ShowInformation.convInformation = info
        ShowInformation.convOptions = convOptions
        ShowInformation.dateAdded = "September 2009"

    End Function

#End Region

#Region " GetConv "

    ''' <summary>
    ''' Returns its argument unchanged, so any conversion name passed in is used exactly as given.
    ''' </summary>
    Public Shared Function GetConv(ByVal text As String) As String
        Return text
    End Function

#End Region

#Region " Convert "

    ''' <summary>
    ''' Builds the result by appending to the function-name variable and returns it at the end, or
    ''' returns an error string early. Only amount is read. For "LD51 OEL" the result is the header,
    ''' then "Vehicle Registered In: Wimbledon", then "Vehicle Registered Between: 1/9/2001 -
    ''' 28/2/2002".
    ''' </summary>
    Public Shared Function Convert(ByVal amount As String, ByVal firstConv As String, ByVal secondConv As String) As String

        ' regAfter holds the year for March to August plates, regBetween and regTempBetween hold
        ' the September start year, and regTempAfter holds the following year in which that period
        ' ends.
        Dim regAfter, regBetween, regTempAfter, regTempBetween As String
        Dim leap As Boolean

        ' Starts from an empty string so the appends below never begin from Nothing.
        Convert = ""

        'Checks whether the input is nothing
        If String.IsNullOrEmpty(amount) Then
            ' The empty check must come before the Substring calls below, which would fail on a
            ' null or empty string. This path returns a different error text from the letter and
            ' digit checks.
            XtraMessageBox.Show("Number plate cannot be empty!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return "Error, please try again"
        End If

        'Remove spaces from the input
        amount = RemoveSpaces(amount)

        'Checks whether the length of the input is 7 (for a UK registration)
        If amount.Length <> 7 Then
            ' Seven characters guarantee that the Substring calls at positions 0 to 3 below stay
            ' in range. Only those first four characters are examined afterwards.
            XtraMessageBox.Show("Must be a UK, 7 digit number plate!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return "Error, please try again"
        End If

        ' The header is written first; any later Return replaces it, so a caller never receives a
        ' half-built result.
        Convert = ("Conversion Result:" & vbNewLine & vbNewLine & "Vehicle Registered In: ")

        'First Two letters
        Select Case amount.Substring(0, 1).ToUpper

            ' Selects on the first letter. I, J, Q, U, X and Z have no Case here and fall through
            ' to the Case Else at the end.
            Case "A"
                ' Selects on the second letter within the area. No inner list contains I, Q or Z,
                ' and some lists omit other letters too, so those plates are rejected by the inner
                ' Case Else.
                Select Case amount.Substring(1, 1).ToUpper
                    ' Example: "AB" gives Peterborough, "AP" gives Norwich and "AX" gives Ipswich.
                    Case "A", "B", "C", "D", "E", "F", "G", "H", "J", "K", "L", "M", "N"
                        Convert &= "Peterborough"
                    Case "O", "P", "R", "S", "T", "U"
                        Convert &= "Norwich"
                    Case "V", "W", "X", "Y"
                        Convert &= "Ipswich"
                    Case Else
                        XtraMessageBox.Show("Invalid Number Plate!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return "Invalid Number Plate"
                End Select

            Case "B"
                Select Case amount.Substring(1, 1).ToUpper
                    Case "A", "B", "C", "D", "E", "F", "G", "H", "J", "K", "L", "M", "N", "O", "P", "R", "S", "T", "U", "V", "W", "X", "Y"
                        Convert &= "Birmingham"
                    Case Else
                        XtraMessageBox.Show("Invalid Number Plate!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return "Invalid Number Plate"
                End Select

            Case "C"
                Select Case amount.Substring(1, 1).ToUpper
                    Case "A", "B", "C", "D", "E", "F", "G", "H", "J", "K", "L", "M", "N", "O"
                        Convert &= "Cardiff"
                    Case "P", "R", "S", "T", "U", "V"
                        Convert &= "Swansea"
                    Case "W", "X", "Y"
                        Convert &= "Bangor"
                    Case Else
                        XtraMessageBox.Show("Invalid Number Plate!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return "Invalid Number Plate"
                End Select

            Case "D"
                Select Case amount.Substring(1, 1).ToUpper
                    Case "A", "B", "C", "D", "E", "F", "G", "H", "J", "K"
                        Convert &= "Chester"
                    Case "L", "M", "N", "O", "P", "R", "S", "T", "U", "V", "W", "X", "Y"
                        Convert &= "Shrewsbury"
                    Case Else
                        XtraMessageBox.Show("Invalid Number Plate!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return "Invalid Number Plate"
                End Select

            Case "E"
                Select Case amount.Substring(1, 1).ToUpper
                    Case "A", "B", "C", "D", "E", "F", "G", "H", "J", "K", "L", "M", "N", "O", "P", "R", "S", "T", "U", "V", "W", "X", "Y"
                        Convert &= "Chelmsford"
                    Case Else
                        XtraMessageBox.Show("Invalid Number Plate!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return "Invalid Number Plate"
                End Select

            Case "F"
                Select Case amount.Substring(1, 1).ToUpper
                    Case "A", "B", "C", "D", "E", "F", "G", "H", "J", "K", "L", "M", "N", "P"
                        Convert &= "Nottingham"
                    Case "R", "S", "T", "V", "W", "X", "Y"
                        Convert &= "Lincoln"
                    Case Else
                        XtraMessageBox.Show("Invalid Number Plate!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return "Invalid Number Plate"
                End Select

            Case "G"
                Select Case amount.Substring(1, 1).ToUpper
                    Case "A", "B", "C", "D", "E", "F", "G", "H", "J", "K", "L", "M", "N", "O"
                        Convert &= "Maidstone"
                    Case "P", "R", "S", "T", "U", "V", "W", "X", "Y"
                        Convert &= "Brighton"
                    Case Else
                        XtraMessageBox.Show("Invalid Number Plate!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return "Invalid Number Plate"
                End Select

            Case "H"
                Select Case amount.Substring(1, 1).ToUpper
                    Case "A", "B", "C", "D", "E", "F", "G", "H", "J"
                        Convert &= "Bournemouth"
                    Case "K", "L", "M", "N", "O", "P", "R", "S", "T", "U", "V", "X", "Y"
                        Convert &= "Portsmouth"
                    ' W alone maps to Isle of Wight and is left out of the Portsmouth list above,
                    ' so "HW" and "HV" give different areas.
                    Case "W"
                        Convert &= "Isle of Wight"
                    Case Else
                        XtraMessageBox.Show("Invalid Number Plate!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return "Invalid Number Plate"
                End Select

            Case "K"
                Select Case amount.Substring(1, 1).ToUpper
                    Case "A", "B", "C", "D", "E", "F", "G", "H", "J", "K", "L"
                        Convert &= "Luton"
                    Case "M", "N", "O", "P", "R", "S", "T", "U", "V", "W", "X", "Y"
                        Convert &= "Northampton"
                    Case Else
                        XtraMessageBox.Show("Invalid Number Plate!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return "Invalid Number Plate"
                End Select

            Case "L"
                Select Case amount.Substring(1, 1).ToUpper
                    Case "A", "B", "C", "D", "E", "F", "G", "H", "J"
                        Convert &= "Wimbledon"
                    Case "K", "L", "M", "N", "O", "P", "R", "S", "T"
                        Convert &= "Stanmore"
                    Case "U", "V", "W", "X", "Y"
                        Convert &= "Sidcup"
                    Case Else
                        XtraMessageBox.Show("Invalid Number Plate!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return "Invalid Number Plate"
                End Select

            Case "M"
                Select Case amount.Substring(1, 1).ToUpper
                    Case "A", "B", "C", "D", "E", "F", "G", "H", "J", "K", "L", "M", "O", "P", "R", "S", "T", "U", "V", "W", "X", "Y"
                        Convert &= "Manchester"
                    Case "N"
                        ' N is kept apart from the Manchester list and gives its own label.
                        Convert &= "Isle of Man (future use)"
                    Case Else
                        XtraMessageBox.Show("Invalid Number Plate!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return "Invalid Number Plate"
                End Select

            Case "N"
                Select Case amount.Substring(1, 1).ToUpper
                    Case "A", "B", "C", "D", "E", "G", "H", "J", "K", "L", "M", "O"
                        Convert &= "Newcastle"
                    Case "P", "R", "S", "T", "U", "V", "W", "X", "Y"
                        Convert &= "Stockton"
                    Case Else
                        XtraMessageBox.Show("Invalid Number Plate!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return "Invalid Number Plate"
                End Select

            Case "O"
                Select Case amount.Substring(1, 1).ToUpper
                    Case "A", "B", "C", "D", "E", "F", "G", "H", "J", "K", "L", "M", "N", "O", "P", "R", "S", "T", "U", "V", "W", "X", "Y"
                        Convert &= "Oxford"
                    Case Else
                        XtraMessageBox.Show("Invalid Number Plate!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return "Invalid Number Plate"
                End Select

            Case "P"
                Select Case amount.Substring(1, 1).ToUpper
                    Case "A", "B", "C", "D", "E", "F", "G", "H", "J", "K", "L", "M", "N", "O", "P", "R", "S", "T"
                        Convert &= "Preston"
                    Case "U", "V", "W", "X", "Y"
                        Convert &= "Carlisle"
                    Case Else
                        XtraMessageBox.Show("Invalid Number Plate!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return "Invalid Number Plate"
                End Select

            Case "R"
                Select Case amount.Substring(1, 1).ToUpper
                    Case "A", "B", "C", "D", "E", "F", "G", "H", "J", "K", "L", "M", "N", "O", "P", "R", "S", "T", "U", "V", "W", "X", "Y"
                        Convert &= "Reading"
                    Case Else
                        XtraMessageBox.Show("Invalid Number Plate!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return "Invalid Number Plate"
                End Select

            Case "S"
                Select Case amount.Substring(1, 1).ToUpper
                    Case "A", "B", "C", "D", "E", "F", "G", "H", "J"
                        Convert &= "Glasgow"
                    Case "K", "L", "M", "N", "O"
                        Convert &= "Edinburgh"
                    Case "P", "R", "S", "T"
                        Convert &= "Dundee"
                    Case "U", "V", "W"
                        Convert &= "Aberdeen"
                    Case "X", "Y"
                        Convert &= "Inverness"
                    Case Else
                        XtraMessageBox.Show("Invalid Number Plate!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return "Invalid Number Plate"
                End Select

            ' This block repeats the S block letter for letter, so "SA" and "TA" both give
            ' Glasgow, and "SX" and "TX" both give Inverness.
            Case "T"
                Select Case amount.Substring(1, 1).ToUpper
                    Case "A", "B", "C", "D", "E", "F", "G", "H", "J"
                        Convert &= "Glasgow"
                    Case "K", "L", "M", "N", "O"
                        Convert &= "Edinburgh"
                    Case "P", "R", "S", "T"
                        Convert &= "Dundee"
                    Case "U", "V", "W"
                        Convert &= "Aberdeen"
                    Case "X", "Y"
                        Convert &= "Inverness"
                    Case Else
                        XtraMessageBox.Show("Invalid Number Plate!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return "Invalid Number Plate"
                End Select

            Case "V"
                Select Case amount.Substring(1, 1).ToUpper
                    Case "A", "B", "C", "D", "E", "F", "G", "H", "J", "K", "L", "M", "N", "O", "P", "R", "S", "T", "U", "V", "W", "X", "Y"
                        Convert &= "Worcester"
                    Case Else
                        XtraMessageBox.Show("Invalid Number Plate!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return "Invalid Number Plate"
                End Select

            Case "W"
                Select Case amount.Substring(1, 1).ToUpper
                    Case "A", "B", "C", "D", "E", "F", "G", "H", "J"
                        Convert &= "Exeter"
                    Case "K", "L"
                        Convert &= "Truro"
                    Case "M", "N", "O", "P", "R", "S", "T", "U", "V", "W", "X", "Y"
                        Convert &= "Bristol"
                    Case Else
                        XtraMessageBox.Show("Invalid Number Plate!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return "Invalid Number Plate"
                End Select

            Case "Y"
                Select Case amount.Substring(1, 1).ToUpper
                    Case "A", "B", "C", "D", "E", "F", "G", "H", "J", "K"
                        Convert &= "Leeds"
                    Case "L", "M", "N", "O", "P", "R", "S", "T", "U"
                        Convert &= "Sheffield"
                    Case "V", "W", "X", "Y"
                        Convert &= "Beverley"
                    Case Else
                        XtraMessageBox.Show("Invalid Number Plate!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return "Invalid Number Plate"
                End Select

            ' Reached for any first character without its own Case, including digits and the
            ' letters listed above.
            Case Else
                XtraMessageBox.Show("Invalid Number Plate!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return "Invalid Number Plate"

        End Select

        ' The area is complete at this point, so the date label is appended before the digits are
        ' checked.
        Convert &= vbNewLine & "Vehicle Registered Between: "

        'The next two numbers
        If Not IsNumeric(amount.Substring(2, 1)) OrElse Not IsNumeric(amount.Substring(3, 1)) Then
            ' Both characters are checked before the Select so that the CInt calls below never see
            ' a non-digit.
            XtraMessageBox.Show("Invalid Number Plate!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return "Invalid Number Plate"
        End If

        ' The first digit picks the half year: 0 to 4 mean March to August of 20xy, and 5 to 9
        ' mean September of the year whose tens digit is the first digit minus 5, running to the
        ' end of the following February.
        Select Case amount.Substring(2, 1)
            Case "0", "1", "2", "3", "4"
                ' Example: "02" gives "2002" and the text "1/3/2002 - 31/8/2002". The dates are
                ' day/month/year without leading zeros.
                regAfter = "20" & (amount.Substring(2, 2))
                Convert &= "1/3/" & regAfter
                Convert &= " - 31/8/" & regAfter
            Case "5"
                ' "50" is rejected, so the September codes beginning with 5 start at 51.
                If amount.Substring(3, 1) = "0" Then
                    XtraMessageBox.Show("Invalid Number Plate!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return "Invalid Number Plate"
                End If
                ' Example "51": 5 - 5 = 0 gives "200", and appending the second digit gives
                ' "2001".
                regBetween = "20" & (CInt(amount.Substring(2, 1)) - 5)
                regBetween &= amount.Substring(3, 1)
                ' The period ends in the next year, so "2001" gives "2002".
                regTempAfter = CStr(CInt(regBetween) + 1)
                ' Only divisibility by 4 is tested. That is enough for the end years this code can
                ' produce, 2002 to 2050, none of which is a century year. Example "53": 2003
                ' becomes 2004, and 2004 Mod 4 = 0, so February ends on the 29th.
                leap = CBool(If(CInt(regTempAfter) Mod 4 = 0, 1, 0))
                Convert &= "1/9/" & regBetween
                ' Example "51": "1/9/2001 - 28/2/2002", because 2002 Mod 4 = 2.
                Convert &= " - " & If(CBool(leap), "29/2/" & regTempAfter, "28/2/" & regTempAfter)
            ' The same arithmetic as the 5 branch, but no second digit is rejected. Example "61":
            ' 6 - 5 = 1 gives "2011", which ends in 2012, a leap year, so the result is "1/9/2011
            ' - 29/2/2012". Example "68" gives "1/9/2018 - 28/2/2019".
            Case "6", "7", "8", "9"
                regTempBetween = "20" & (CInt(amount.Substring(2, 1)) - 5)
                regTempBetween &= amount.Substring(3, 1)
                regTempAfter = CStr(CInt(regTempBetween) + 1)
                leap = CBool(If(CInt(regTempAfter) Mod 4 = 0, 1, 0))
                Convert &= "1/9/" & regTempBetween
                Convert &= " - " & If(CBool(leap), "29/2/" & regTempAfter, "28/2/" & regTempAfter)
            ' Rejects any first-digit character that passed IsNumeric but is not one of the ten
            ' listed above.
            Case Else
                XtraMessageBox.Show("Invalid Number Plate!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return "Invalid Number Plate"
        End Select

    End Function

#End Region

End Class
