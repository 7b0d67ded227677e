' Provides an oven temperature conversion between gas marks, Fahrenheit and Celsius.
' FormatConversion prepares a UCWindow whose From and To lists hold the labels "Gas Mark", "F" and
' "C". ShowInformation describes the conversion in a ConvInfo. GetConv turns those labels into the
' codes "GM", "F" and "C" that Convert tests. Convert does no arithmetic: it accepts only the
' eleven fixed settings of each scale and maps a setting to the same row of another scale. It then
' either passes the mapped amount to FormatOutput or returns a prebuilt line of text.
Imports ConversionLibrary
Imports System.Windows.Forms
Imports System.Math
Imports DevExpress.XtraEditors

''' <summary>
''' Every member is Shared, so callers use the class directly and no instance state is kept between
''' calls.
''' </summary>
Public Class OvenTemp
    Inherits ConversionLib
    ''' <summary>
    ''' Builds a new, fully reset window on each call rather than reusing one, so no earlier amount,
    ''' result or selection carries over.
    ''' </summary>
    Shared Function FormatConversion() As CPLStrucs.UCWindow
        Dim ucwTemp As New CPLStrucs.UCWindow(True)
        'Configure Menu Title and Info'
        ucwTemp.type = "Oven Temperature"
        ucwTemp.lnkInfo.Visible = True
        ucwTemp.CInfoName = "Oven Temperature"
        ucwTemp.CInfo = "Gas Marks to Degrees Fahrenheit and Degrees Centigrade"
        ucwTemp.tslConversion.Text = "Oven Temperature"
        'Fill Menu Option Boxes'
        With ucwTemp.cmbFrom.Items
            .Add("Gas Mark")
            .Add("F")
            .Add("C")
        End With
        ' The To list has the same three labels in the same order as the From list, so equal
        ' indexes mean the same scale in both.
        With ucwTemp.cmbTo.Items
            .Add("Gas Mark")
            .Add("F")
            .Add("C")
        End With
        'Set Conv. Selection
        ucwTemp.cmbFrom.SelectedIndex = 0
        'Reset Progress'
        ucwTemp.Progress.Value = 0
        'Set Second Box Index
        ucwTemp.cmbTo.SelectedIndex = 0
        ' The result box starts at "0" and the amount box starts blank, so nothing is shown as
        ' converted until Convert runs.
        ucwTemp.tbResult.Text = "0"
        'Set Amount'
        ucwTemp.tbAmount.Text = String.Empty
        ucwTemp.lnkInfo.Visible = True
        ucwTemp.chkInvert.CheckState = CheckState.Unchecked
        ucwTemp.tssMain.Text = "Select Oven Temperature Measure Conversion"
        ucwTemp.tbAmount.Focus()
        Return (ucwTemp)
    End Function
    ''' <summary>
    ''' Returns descriptive data only and has no effect on Convert. Dim CoOptions(2) creates three
    ''' slots, indexes 0 to 2, one for each scale in the same order as the window's lists.
    ''' </summary>
    Shared Function ShowInformation() As CPLStrucs.ConvInfo
        Dim CoInfo As New CPLStrucs.ConvInfo
        Dim strInfo As String
        Dim CoOptions(2) As String
        CoOptions(0) = "Gas Marks"
        CoOptions(1) = "Degrees Fahrenheit"
        CoOptions(2) = "C"
        strInfo = "Gas Marks to Degrees Fahrenheit and Degrees Centigrade"
        CoInfo.common = True
        CoInfo.conversionName = "Oven Temperature"
        CoInfo.convInformation = strInfo
        CoInfo.convOptions = CoOptions
        CoInfo.dateAdded = "19th November 2009"
        Return CoInfo
    End Function
    ''' <summary>
    ''' Maps a list label to the code Convert expects. For example, "Gas Mark" gives "GM", and "F"
    ''' gives "F". Any other text, including an empty string, comes back unchanged, so it matches
    ''' none of Convert's branches.
    ''' </summary>
    Shared Function GetConv(ByVal text As String) As String
        'Conv. Selection'
        Dim conv As String = String.Empty
        Select Case text
            Case "Gas Mark"
                conv = "GM"
            Case "F"
                conv = "F"
            ' "C" reaches this branch and passes through as "C", which is already the code Convert
            ' uses for Celsius.
            Case Else
                conv = text
        End Select
        Return conv
    End Function
    ''' <summary>
    ''' The three tables share eleven rows in one order: under "C" the amounts run 110 to 240,
    ''' under "F" 225 to 475, and under "GM" 0.25 to 9. For example, row 3 is 140, 275 and 1. Any row
    ''' changed here has to change in all nine blocks that follow.
    ''' </summary>
    Shared Function Convert(ByVal amount As Double, ByVal firstConv As String, ByVal secondConv As String) As String
        'Temperature to Gas Mark Conversion Selection'
        Dim result As String = String.Empty
        'Oven Temp Type Selection'
        Select Case firstConv
            'Gas Mark Selection'
            Case "GM"
            'Gas Mark(GM)
            Case "F"
            'Degrees Fahrenheit
            Case "C"
            'Degrees Celsius
        End Select
        'Degrees C to Gas Mark Conversion'
        If firstConv = "C" And secondConv = "C" Then
            ' Select Case on a Double compares exactly, so only the listed whole numbers match.
            ' For example, 140 is accepted, but 140.5 or 141 falls to Case Else. For a
            ' Celsius-to-Celsius request, amount is left unchanged and is only formatted under
            ' "C".
            Select Case amount
                Case 110
                    result = FormatOutput(amount, "C", True)
                Case 130
                    result = FormatOutput(amount, "C", True)
                Case 140
                    result = FormatOutput(amount, "C", True)
                Case 150
                    result = FormatOutput(amount, "C", True)
                Case 170
                    result = FormatOutput(amount, "C", True)
                Case 180
                    result = FormatOutput(amount, "C", True)
                Case 190
                    result = FormatOutput(amount, "C", True)
                Case 200
                    result = FormatOutput(amount, "C", True)
                Case 220
                    result = FormatOutput(amount, "C", True)
                Case 230
                    result = FormatOutput(amount, "C", True)
                Case 240
                    result = FormatOutput(amount, "C", True)
                Case Else
                    ' An amount outside the table shows a message box and returns the marker
                    ' "INVALID INPUT" at once, skipping every later block. The other eight Case
                    ' Else branches behave the same way.
                    XtraMessageBox.Show("Please input a valid temperature in Gas Marks. E.g. 140", ">>Katachi", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return ("INVALID INPUT")
            End Select
        ElseIf firstConv = "C" And secondConv = "F" Then
            ' Each case overwrites amount with the Fahrenheit value on the same row before
            ' formatting, so FormatOutput receives the converted figure and not the input. For
            ' example, 170 becomes 325 and is formatted under "F".
            Select Case amount
                Case 110
                    amount = 225
                    result = FormatOutput(amount, "F", True)
                Case 130
                    amount = 250
                    result = FormatOutput(amount, "F", True)
                Case 140
                    amount = 275
                    result = FormatOutput(amount, "F", True)
                Case 150
                    amount = 300
                    result = FormatOutput(amount, "F", True)
                Case 170
                    amount = 325
                    result = FormatOutput(amount, "F", True)
                Case 180
                    amount = 350
                    result = FormatOutput(amount, "F", True)
                Case 190
                    amount = 375
                    result = FormatOutput(amount, "F", True)
                Case 200
                    amount = 400
                    result = FormatOutput(amount, "F", True)
                Case 220
                    amount = 425
                    result = FormatOutput(amount, "F", True)
                Case 230
                    amount = 450
                    result = FormatOutput(amount, "F", True)
                Case 240
                    amount = 475
                    result = FormatOutput(amount, "F", True)
                Case Else
                    XtraMessageBox.Show("Please input a valid temperature in Gas Marks. E.g. 140", ">>Katachi", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return ("INVALID INPUT")
            End Select
        ElseIf firstConv = "C" And secondConv = "GM" Then
            ' Conversions into gas marks do not call FormatOutput. Each row produces a fixed
            ' sentence that names both the Celsius figure and the gas mark of that row, whatever
            ' scale the input was in.
            Select Case amount
                Case 110
                    result = "CONVERSION>> " + "110 Degrees Celsius =~ Gas Mark 0.25"
                Case 130
                    result = "CONVERSION>> " + "130 Degrees Celsius =~ Gas Mark 0.50"
                Case 140
                    result = "CONVERSION>> " + "140 Degrees Celsius =~ Gas Mark 1"
                Case 150
                    result = "CONVERSION>> " + "150 Degrees Celsius =~ Gas Mark 2"
                Case 170
                    result = "CONVERSION>> " + "170 Degrees Celsius =~ Gas Mark 3"
                Case 180
                    result = "CONVERSION>> " + "180 Degrees Celsius =~ Gas Mark 4"
                Case 190
                    result = "CONVERSION>> " + "190 Degrees Celsius =~ Gas Mark 5"
                Case 200
                    result = "CONVERSION>> " + "200 Degrees Celsius =~ Gas Mark 6"
                Case 220
                    result = "CONVERSION>> " + "220 Degrees Celsius =~ Gas Mark 7"
                Case 230
                    result = "CONVERSION>> " + "230 Degrees Celsius =~ Gas Mark 8"
                Case 240
                    result = "CONVERSION>> " + "240 Degrees Celsius =~ Gas Mark 9"
                Case Else
                    XtraMessageBox.Show("Please input a valid temperature in Gas Marks. E.g. 140", ">>Katachi", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return ("INVALID INPUT")
            End Select
            ' Returning here leaves the later If blocks untested; they only match when firstConv
            ' is "F" or "GM".
            Return (result)
        End If
        'Degrees F to Gas Mark Conversion'
        If firstConv = "F" And secondConv = "F" Then
            ' A Fahrenheit-to-Fahrenheit request only checks that the amount is in the Fahrenheit
            ' table. For example, 350 is formatted unchanged under "F", while 355 is rejected.
            Select Case amount
                Case 225
                    result = FormatOutput(amount, "F", True)
                Case 250
                    result = FormatOutput(amount, "F", True)
                Case 275
                    result = FormatOutput(amount, "F", True)
                Case 300
                    result = FormatOutput(amount, "F", True)
                Case 325
                    result = FormatOutput(amount, "F", True)
                Case 350
                    result = FormatOutput(amount, "F", True)
                Case 375
                    result = FormatOutput(amount, "F", True)
                Case 400
                    result = FormatOutput(amount, "F", True)
                Case 425
                    result = FormatOutput(amount, "F", True)
                Case 450
                    result = FormatOutput(amount, "F", True)
                Case 475
                    result = FormatOutput(amount, "F", True)
                Case Else
                    XtraMessageBox.Show("Please input a valid temperature in Gas Marks. E.g. 140", ">>Katachi", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return ("INVALID INPUT")
            End Select
        ElseIf firstConv = "F" And secondConv = "C" Then
            ' This table is the reverse of the Celsius-to-Fahrenheit block, row for row. For
            ' example, 425 becomes 220 before being formatted under "C".
            Select Case amount
                Case 225
                    amount = 110
                    result = FormatOutput(amount, "C", True)
                Case 250
                    amount = 130
                    result = FormatOutput(amount, "C", True)
                Case 275
                    amount = 140
                    result = FormatOutput(amount, "C", True)
                Case 300
                    amount = 150
                    result = FormatOutput(amount, "C", True)
                Case 325
                    amount = 170
                    result = FormatOutput(amount, "C", True)
                Case 350
                    amount = 180
                    result = FormatOutput(amount, "C", True)
                Case 375
                    amount = 190
                    result = FormatOutput(amount, "C", True)
                Case 400
                    amount = 200
                    result = FormatOutput(amount, "C", True)
                Case 425
                    amount = 220
                    result = FormatOutput(amount, "C", True)
                Case 450
                    amount = 230
                    result = FormatOutput(amount, "C", True)
                Case 475
                    amount = 240
                    result = FormatOutput(amount, "C", True)
                Case Else
                    XtraMessageBox.Show("Please input a valid temperature in Gas Marks. E.g. 140", ">>Katachi", MessageBoxButtons.OK, MessageBoxIcon.Information)    'INVALID INPUT TEXT BOX
                    Return ("INVALID INPUT")
            End Select
        ElseIf firstConv = "F" And secondConv = "GM" Then
            ' Uses the same fixed strings as the "C" to "GM" block, chosen by the Fahrenheit row:
            ' 275 gives the "140 Degrees Celsius =~ Gas Mark 1" text.
            Select Case amount
                Case 225
                    result = "CONVERSION>> " + "110 Degrees Celsius =~ Gas Mark 0.25"
                Case 250
                    result = "CONVERSION>> " + "130 Degrees Celsius =~ Gas Mark 0.50"
                Case 275
                    result = "CONVERSION>> " + "140 Degrees Celsius =~ Gas Mark 1"
                Case 300
                    result = "CONVERSION>> " + "150 Degrees Celsius =~ Gas Mark 2"
                Case 325
                    result = "CONVERSION>> " + "170 Degrees Celsius =~ Gas Mark 3"
                Case 350
                    result = "CONVERSION>> " + "180 Degrees Celsius =~ Gas Mark 4"
                Case 375
                    result = "CONVERSION>> " + "190 Degrees Celsius =~ Gas Mark 5"
                Case 400
                    result = "CONVERSION>> " + "200 Degrees Celsius =~ Gas Mark 6"
                Case 425
                    result = "CONVERSION>> " + "220 Degrees Celsius =~ Gas Mark 7"
                Case 450
                    result = "CONVERSION>> " + "230 Degrees Celsius =~ Gas Mark 8"
                Case 475
                    result = "CONVERSION>> " + "240 Degrees Celsius =~ Gas Mark 9"
                Case Else
                    XtraMessageBox.Show("Please input a valid temperature in Gas Marks. E.g. 140", ">>Katachi", MessageBoxButtons.OK, MessageBoxIcon.Information)    'INVALID INPUT TEXT BOX
                    Return ("INVALID INPUT")
            End Select
            ' This path returns directly, as the Celsius-to-gas-mark block does. The
            ' Fahrenheit-to-Fahrenheit and Fahrenheit-to-Celsius paths instead skip the gas mark
            ' block, because its condition needs firstConv "GM", and end at the final return.
            Return (result)
        End If
        'Gas Marks to Degrees F Conversion'
        If firstConv = "GM" And secondConv = "GM" Then
            ' A gas-mark-to-gas-mark request returns the same fixed sentence as the other gas mark
            ' targets and does not echo the input. 0.25 and 0.5 are exact binary fractions, so
            ' typed values match them. Other fractions such as 1.5 or 0.75 fall to Case Else.
            Select Case amount
                Case 0.25
                    result = "CONVERSION>> " + "110 Degrees Celsius =~ Gas Mark 0.25"
                Case 0.5
                    result = "CONVERSION>> " + "130 Degrees Celsius =~ Gas Mark 0.50"
                Case 1
                    result = "CONVERSION>> " + "140 Degrees Celsius =~ Gas Mark 1"
                Case 2
                    result = "CONVERSION>> " + "150 Degrees Celsius =~ Gas Mark 2"
                Case 3
                    result = "CONVERSION>> " + "170 Degrees Celsius =~ Gas Mark 3"
                Case 4
                    result = "CONVERSION>> " + "180 Degrees Celsius =~ Gas Mark 4"
                Case 5
                    result = "CONVERSION>> " + "190 Degrees Celsius =~ Gas Mark 5"
                Case 6
                    result = "CONVERSION>> " + "200 Degrees Celsius =~ Gas Mark 6"
                Case 7
                    result = "CONVERSION>> " + "220 Degrees Celsius =~ Gas Mark 7"
                Case 8
                    result = "CONVERSION>> " + "230 Degrees Celsius =~ Gas Mark 8"
                Case 9
                    result = "CONVERSION>> " + "240 Degrees Celsius =~ Gas Mark 9"
                Case Else
                    XtraMessageBox.Show("Please input a valid temperature in Gas Marks. E.g. 140", ">>Katachi", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Result here is the same local as result, because Visual Basic names ignore
                    ' case. This branch therefore returns the marker just as the other invalid
                    ' branches do.
                    Result = ("INVALID INPUT")
                    Return (Result)
            End Select
        ElseIf firstConv = "GM" And secondConv = "C" Then
            Select Case amount
                ' Maps the "GM" rows onto the "C" amounts: 4 becomes 180 before formatting.
                Case 0.25
                    amount = 110
                    result = FormatOutput(amount, "C", True)
                Case 0.5
                    amount = 130
                    result = FormatOutput(amount, "C", True)
                Case 1
                    amount = 140
                    result = FormatOutput(amount, "C", True)
                Case 2
                    amount = 150
                    result = FormatOutput(amount, "C", True)
                Case 3
                    amount = 170
                    result = FormatOutput(amount, "C", True)
                Case 4
                    amount = 180
                    result = FormatOutput(amount, "C", True)
                Case 5
                    amount = 190
                    result = FormatOutput(amount, "C", True)
                Case 6
                    amount = 200
                    result = FormatOutput(amount, "C", True)
                Case 7
                    amount = 220
                    result = FormatOutput(amount, "C", True)
                Case 8
                    amount = 230
                    result = FormatOutput(amount, "C", True)
                Case 9
                    amount = 240
                    result = FormatOutput(amount, "C", True)
                Case Else
                    ' The message box and the "INVALID INPUT" marker are the only feedback for an
                    ' unlisted gas mark such as 10 or 0. No nearest row is chosen.
                    XtraMessageBox.Show("Please input a valid temperature in Gas Marks. E.g. 140", ">>Katachi", MessageBoxButtons.OK, MessageBoxIcon.Information)    'INVALID INPUT TEXT BOX
                    Return ("INVALID INPUT")
            End Select
        ElseIf firstConv = "GM" And secondConv = "F" Then
            ' As in the other mapping blocks, the case values and the assigned amounts must stay
            ' on the same rows as in the Fahrenheit-to-gas-mark and Celsius tables. Otherwise a
            ' round trip through two conversions would not return the starting setting.
            Select Case amount
                ' Maps the "GM" rows onto the Fahrenheit figures on the same row: 0.5 becomes 250.
                Case 0.25
                    amount = 225
                    result = FormatOutput(amount, "F", True)
                Case 0.5
                    amount = 250
                    result = FormatOutput(amount, "F", True)
                Case 1
                    amount = 275
                    result = FormatOutput(amount, "F", True)
                Case 2
                    amount = 300
                    result = FormatOutput(amount, "F", True)
                Case 3
                    amount = 325
                    result = FormatOutput(amount, "F", True)
                Case 4
                    amount = 350
                    result = FormatOutput(amount, "F", True)
                Case 5
                    amount = 375
                    result = FormatOutput(amount, "F", True)
                Case 6
                    amount = 400
                    result = FormatOutput(amount, "F", True)
                Case 7
                    amount = 425
                    result = FormatOutput(amount, "F", True)
                Case 8
                    amount = 450
                    result = FormatOutput(amount, "F", True)
                Case 9
                    amount = 475
                    result = FormatOutput(amount, "F", True)
                Case Else
                    XtraMessageBox.Show("Please input a valid temperature in Gas Marks. E.g. 140", ">>Katachi", MessageBoxButtons.OK, MessageBoxIcon.Information)    'INVALID INPUT TEXT BOX
                    Return ("INVALID INPUT")
            End Select
        End If
        ' This line is reached after a valid match by the Celsius-to-Celsius,
        ' Celsius-to-Fahrenheit, Fahrenheit-to-Fahrenheit, Fahrenheit-to-Celsius,
        ' gas-mark-to-gas-mark, gas-mark-to-Celsius and gas-mark-to-Fahrenheit paths. It is also
        ' reached when the code pair matches no branch at all. In that case result still holds
        ' String.Empty and no message box is shown.
        Return (result)
    End Function
End Class
