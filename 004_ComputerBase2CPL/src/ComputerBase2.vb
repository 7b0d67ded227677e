' Converts amounts between eight units whose sizes are related by powers of two, as shared methods
' on top of ConversionLib. FormatConversion builds the window with the same eight entries in both
' drop-downs, and ShowInformation describes the conversion with that same list. A caller maps each
' selected display text through GetConv to a key, then passes the amount and both keys to Convert.
' Convert scales the amount by a fixed factor and hands it to the inherited FormatOutput. The
' lists, the GetConv cases and the Convert branches must use matching b.q arguments, or a
' selection falls through every branch and yields an empty result.
Option Explicit On
Option Strict On

Imports System.Windows.Forms
Imports CPLStrucs

''' <summary>
''' Has no fields; each member declared here is Shared, so the class is used without an instance and
''' keeps no state between calls.
''' </summary>
Public Class ComputerBase2
    Inherits ConversionLibrary.ConversionLib

    ''' <summary>
    ''' Builds a new UCWindow on each call, preset for this conversion. Both combo boxes are filled
    ''' with the same eight entries in the same order, the first entry is selected, progress is
    ''' zero, the amount is empty and invert is unchecked.
    ''' </summary>
    Public Shared Function FormatConversion() As CPLStrucs.UCWindow
        Dim tempType As New CPLStrucs.UCWindow(True) 'true because tyis is CPL
        ' The tslConversion text uses the same b.q argument as conversionName in ShowInformation,
        ' so changing one without the other makes the window and the description disagree.
        tempType.type = b.q(1670278673)
        tempType.lnkInfo.Visible = False
        tempType.tslConversion.Text = b.q(1670278668)

        ' Entry order sets the index a user selects and matches cmbTo, the options array in
        ' ShowInformation and the case order in GetConv.
        With tempType.cmbFrom.Items
            .Add(b.q(1670278692))
            .Add(b.q(1670278702))
            .Add(b.q(1670278739))
            .Add(b.q(1670278735))
            .Add(b.q(1670278779))
            .Add(b.q(1670278807))
            .Add(b.q(1670278787))
            .Add(b.q(1670278847))
        End With

        With tempType.cmbTo.Items
            .Add(b.q(1670278692))
            .Add(b.q(1670278702))
            .Add(b.q(1670278739))
            .Add(b.q(1670278735))
            .Add(b.q(1670278779))
            .Add(b.q(1670278807))
            .Add(b.q(1670278787))
            .Add(b.q(1670278847))
        End With
        ' Setting SelectedIndex to 0 relies on the Add calls above, because on an empty list a
        ' ComboBox throws ArgumentOutOfRangeException.
        tempType.cmbFrom.SelectedIndex = 0
        tempType.Progress.Value = 0
        tempType.cmbTo.SelectedIndex = 0
        ' tbResult starts with a fixed b.q value rather than a result produced by Convert.
        tempType.tbResult.Text = b.q(1670278829)
        tempType.tbAmount.Text = String.Empty
        tempType.lnkInfo.Visible = False
        tempType.chkInvert.CheckState = CheckState.Unchecked
        tempType.tssMain.Text = b.q(1670278864)
        tempType.tbAmount.Focus()
        Return tempType
    End Function

    ''' <summary>
    ''' Fills the structure by assigning fields on the implicit return variable named after the
    ''' function. Any ConvInfo field not assigned here keeps its default value.
    ''' </summary>
    Public Shared Function ShowInformation() As CPLStrucs.ConvInfo
        ' Holds the same eight values in the same order as the combo boxes, so the described
        ' options line up with what the window offers.
        Dim options() As String = { _
            b.q(1670278692), _
            b.q(1670278702), _
            b.q(1670278739), _
            b.q(1670278735), _
            b.q(1670278779), _
            b.q(1670278807), _
            b.q(1670278787), _
            b.q(1670278847)}
        Dim information As String = b.q(1670278852)
        ShowInformation.common = True
        ShowInformation.conversionName = b.q(1670278668)
        ShowInformation.convInformation = information
        ShowInformation.convOptions = options
        ShowInformation.dateAdded = b.q(1670278217)
    End Function


    ''' <summary>
    ''' Maps a combo-box display text to the key that Convert expects. The first, second and eighth
    ''' entries map to themselves, while the third to seventh map to different b.q values, so raw
    ''' combo text only works in Convert for those three. Text that matches no case returns
    ''' String.Empty.
    ''' </summary>
    Public Shared Function GetConv(ByVal text As String) As String
        GetConv = String.Empty
        Select Case text
            Case b.q(1670278692)
                GetConv = b.q(1670278692)
            Case b.q(1670278702)
                GetConv = b.q(1670278702)
            Case b.q(1670278739)
                GetConv = b.q(1670278264)
            Case b.q(1670278735)
                GetConv = b.q(1670278249)
            Case b.q(1670278779)
                GetConv = b.q(1670278302)
            Case b.q(1670278807)
                GetConv = b.q(1670278287)
            Case b.q(1670278787)
                GetConv = b.q(1670278332)
            Case b.q(1670278847)
                GetConv = b.q(1670278847)
        End Select
    End Function

    ''' <summary>
    ''' Select on firstConv jumps to one labelled block per source unit, and each block tests
    ''' secondConv. A matching branch multiplies amount by a constant ratio and passes it to
    ''' FormatOutput with the target unit's label. The label argument is the same for a given target
    ''' in every block. If nothing matches, the function returns String.Empty.
    ''' </summary>
    Public Shared Function Convert(ByVal amount As Double, _
                                    ByVal firstConv As String, _
                                    ByVal secondConv As String) As String
        ' Default result when firstConv or secondConv matches no branch.
        Convert = String.Empty
        Select Case firstConv
            ' The empty case leaves the Select and reaches the If chain right after End Select,
            ' which holds the first unit's conversions; an unmatched firstConv also lands there.
            Case b.q(1670278692)
            Case b.q(1670278702)
                GoTo firstConvBit
            ' From here the cases compare against the keys GetConv returns, not against display
            ' texts.
            Case b.q(1670278264)
                GoTo thirdConvBit
            Case b.q(1670278249)
                GoTo fourthConvBit
            Case b.q(1670278302)
                GoTo fifthConvBit
            Case b.q(1670278287)
                GoTo sixthConvBit
            Case b.q(1670278332)
                GoTo seventhConvBit
            Case b.q(1670278847)
                GoTo eighthConvBit
        End Select
        ' The ratios hold throughout: the second unit is 8 of the first, and each later unit is
        ' 1024 of the one before. For example, 16 of the first unit converted to the third gives
        ' 16 × 0.0001220703125 = 16 / 8192 = 0.001953125.
        If firstConv = b.q(1670278692) And secondConv = _
            b.q(1670278692) Then
            ' Same-unit pairs skip arithmetic and only format the amount with the unit's label.
            Convert = FormatOutput(amount, _
            b.q(1670278317), True)
        ElseIf firstConv = b.q(1670278692) And _
                secondConv = _
                b.q(1670278702) Then
            ' Divides by 8, so 40 of the first unit gives 5 of the second.
            amount = amount * 0.125
            Convert = FormatOutput(amount, _
            b.q(1670278352), True)
        ElseIf firstConv = b.q(1670278692) And _
                    secondConv = _
                    b.q(1670278264) Then
            amount = amount * 0.0001220703125
            Convert = FormatOutput(amount, _
            b.q(1670278342), True)
        ElseIf firstConv = b.q(1670278692) And _
                    secondConv = _
                    b.q(1670278249) Then
            ' 1.1920928955E-07 is 1/8388608 (8 × 1024 × 1024) rounded to 11 significant digits, so
            ' results can differ from the exact ratio from about the twelfth digit.
            amount = amount * 1.1920928955E-07
            Convert = FormatOutput(amount, _
            b.q(1670278345), True)
        ElseIf firstConv = b.q(1670278692) And _
                    secondConv = _
                    b.q(1670278302) Then
            amount = amount * 1.1641532183E-10
            Convert = FormatOutput(amount, _
            b.q(1670278384), True)
        ElseIf firstConv = b.q(1670278692) And _
                    secondConv = _
                    b.q(1670278287) Then
            amount = amount * 1.1368683772E-13
            Convert = FormatOutput(amount, _
            b.q(1670278395), True)
        ElseIf firstConv = b.q(1670278692) And _
                    secondConv = _
                    b.q(1670278332) Then
            amount = amount * 1.1102230246E-16
            Convert = FormatOutput(amount, _
            b.q(1670278370), True)
        ElseIf firstConv = b.q(1670278692) And _
                    secondConv = _
                    b.q(1670278847) Then
            ' 1.08420217E-19 is 1/2^63 = 1/(8 × 1024^6) kept to nine significant digits, so these
            ' results match the exact ratio only to about nine digits.
            amount = amount * 1.08420217E-19
            Convert = FormatOutput(amount, _
            b.q(1670278421), True)
        End If
        ' Stops before the labelled blocks, which are reached only by GoTo from the Select above.
        Exit Function
' Second unit as source: converting to the first multiplies by 8, and each later unit divides by a
' further 1024. For example, 2048 of the second unit to the third is 2048 × 0.0009765625 = 2.
firstConvBit:
        If firstConv = b.q(1670278702) And secondConv = b.q(1670278702) Then
            Convert = FormatOutput(amount, _
            b.q(1670278352), True)
        ElseIf firstConv = b.q(1670278702) And _
                secondConv = b.q(1670278692) Then
            amount = amount * 8
            Convert = FormatOutput(amount, _
            b.q(1670278317), True)
        ElseIf firstConv = b.q(1670278702) And _
                    secondConv = _
                    b.q(1670278264) Then
            amount = amount * 0.0009765625
            Convert = FormatOutput(amount, _
            b.q(1670278342), True)
        ElseIf firstConv = b.q(1670278702) And _
                    secondConv = _
                    b.q(1670278249) Then
            amount = amount * 9.5367431641E-07
            Convert = FormatOutput(amount, _
            b.q(1670278345), True)
        ElseIf firstConv = b.q(1670278702) And _
                    secondConv = _
                    b.q(1670278302) Then
            amount = amount * 9.3132257462E-10
            Convert = FormatOutput(amount, _
            b.q(1670278384), True)
        ElseIf firstConv = b.q(1670278702) And _
                    secondConv = _
                    b.q(1670278287) Then
            amount = amount * 9.0949470178E-13
            Convert = FormatOutput(amount, _
            b.q(1670278395), True)
        ElseIf firstConv = b.q(1670278702) And _
                    secondConv = _
                    b.q(1670278332) Then
            amount = amount * 8.881784197E-16
            Convert = FormatOutput(amount, _
            b.q(1670278370), True)
        ElseIf firstConv = b.q(1670278702) And _
                    secondConv = _
                    b.q(1670278847) Then
            amount = amount * 8.67361738E-19
            Convert = FormatOutput(amount, _
             b.q(1670278421), True)
        End If
        Exit Function
' Third unit as source: 1 of it equals 8192 of the first and 1024 of the second, and each step
' beyond it divides by another 1024.
thirdConvBit:
        If firstConv = b.q(1670278264) And _
                secondConv = b.q(1670278264) Then
            Convert = FormatOutput(amount, _
             b.q(1670278342), True)
        ElseIf firstConv = b.q(1670278264) And _
                secondConv = b.q(1670278692) Then
            amount = amount * 8192
            Convert = FormatOutput(amount, _
             b.q(1670278317), True)
        ElseIf firstConv = b.q(1670278264) And _
                        secondConv = b.q(1670278702) Then
            amount = amount * 1024
            Convert = FormatOutput(amount, _
             b.q(1670278352), True)
        ElseIf firstConv = b.q(1670278264) And _
                        secondConv = b.q(1670278249) Then
            amount = amount * 0.0009765625
            Convert = FormatOutput(amount, _
             b.q(1670278345), True)
        ElseIf firstConv = b.q(1670278264) And _
                        secondConv = b.q(1670278302) Then
            amount = amount * 9.5367431641E-07
            Convert = FormatOutput(amount, _
             b.q(1670278384), True)
        ElseIf firstConv = b.q(1670278264) And _
                        secondConv = b.q(1670278287) Then
            amount = amount * 9.3132257462E-10
            Convert = FormatOutput(amount, _
            b.q(1670278395), True)
        ElseIf firstConv = b.q(1670278264) And _
                        secondConv = b.q(1670278332) Then
            amount = amount * 9.0949470177E-13
            Convert = FormatOutput(amount, _
            b.q(1670278370), True)
        ElseIf firstConv = b.q(1670278264) And _
                        secondConv = b.q(1670278847) Then
            amount = amount * 8.8817842E-16
            Convert = FormatOutput(amount, _
            b.q(1670278421), True)
        End If
        Exit Function
' Fourth unit as source: 8388608 = 8 × 1024 × 1024, so 3 of it gives 25165824 of the first.
fourthConvBit:
        If firstConv = b.q(1670278249) And _
                        secondConv = b.q(1670278249) Then
            Convert = FormatOutput(amount, _
            b.q(1670278345), True)
        ElseIf firstConv = b.q(1670278249) And _
                        secondConv = b.q(1670278692) Then
            amount = amount * 8388608
            Convert = FormatOutput(amount, _
            b.q(1670278317), True)
        ElseIf firstConv = b.q(1670278249) And _
                        secondConv = b.q(1670278702) Then
            amount = amount * 1048576
            Convert = FormatOutput(amount, _
            b.q(1670278352), True)
        ElseIf firstConv = b.q(1670278249) And _
                        secondConv = b.q(1670278264) Then
            amount = amount * 1024
            Convert = FormatOutput(amount, _
            b.q(1670278342), True)
        ElseIf firstConv = b.q(1670278249) And _
                        secondConv = b.q(1670278302) Then
            amount = amount * 0.0009765625
            Convert = FormatOutput(amount, _
            b.q(1670278384), True)
        ElseIf firstConv = b.q(1670278249) And _
                        secondConv = b.q(1670278287) Then
            amount = amount * 9.5367431641E-07
            Convert = FormatOutput(amount, _
            b.q(1670278395), True)
        ElseIf firstConv = b.q(1670278249) And _
                        secondConv = b.q(1670278332) Then
            amount = amount * 9.3132257462E-10
            Convert = FormatOutput(amount, _
            b.q(1670278370), True)
        ElseIf firstConv = b.q(1670278249) And _
                        secondConv = b.q(1670278847) Then
            amount = amount * 9.09494702E-13
            Convert = FormatOutput(amount, _
            b.q(1670278421), True)
        End If
        Exit Function
' Fifth unit as source: factors above 1 grow by 1024 per step toward the first unit, and factors
' below 1 shrink by 1024 per step toward the eighth.
fifthConvBit:
        If firstConv = b.q(1670278302) And _
            secondConv = b.q(1670278302) Then
            Convert = FormatOutput(amount, _
            b.q(1670278384), True)
        ElseIf firstConv = b.q(1670278302) And _
                secondConv = b.q(1670278692) Then
            ' The # suffix makes these literals Double. Multiplying the Double amount by an
            ' Integer or Long literal would widen to Double anyway, so the suffix does not change
            ' the result.
            amount = amount * 8589934592.0#
            Convert = FormatOutput(amount, _
            b.q(1670278317), True)
        ElseIf firstConv = b.q(1670278302) And _
                secondConv = b.q(1670278702) Then
            amount = amount * 1073741824.0#
            Convert = FormatOutput(amount, _
            b.q(1670278352), True)
        ElseIf firstConv = b.q(1670278302) And _
                        secondConv = b.q(1670278264) Then
            amount = amount * 1048576
            Convert = FormatOutput(amount, _
            b.q(1670278342), True)
        ElseIf firstConv = b.q(1670278302) And _
                        secondConv = b.q(1670278249) Then
            amount = amount * 1024
            Convert = FormatOutput(amount, _
            b.q(1670278345), True)
        ElseIf firstConv = b.q(1670278302) And _
                        secondConv = b.q(1670278287) Then
            amount = amount * 0.0009765625
            Convert = FormatOutput(amount, _
            b.q(1670278395), True)
        ElseIf firstConv = b.q(1670278302) And _
                        secondConv = b.q(1670278332) Then
            amount = amount * 9.5367431641E-07
            Convert = FormatOutput(amount, _
            b.q(1670278370), True)
        ElseIf firstConv = b.q(1670278302) And _
                        secondConv = b.q(1670278847) Then
            amount = amount * 9.31322575E-10
            Convert = FormatOutput(amount, _
            b.q(1670278421), True)
        End If
        Exit Function
' Sixth unit as source: 8.7960930223E+12 is close to 8 × 1024^4, and 1073741824 = 1024^3 takes it
' to the third unit.
sixthConvBit:
        If firstConv = b.q(1670278287) And _
            secondConv = b.q(1670278287) Then
            Convert = FormatOutput(amount, _
            b.q(1670278395), True)
        ElseIf firstConv = b.q(1670278287) And _
                secondConv = b.q(1670278692) Then
            amount = amount * 8.7960930223E+12
            Convert = FormatOutput(amount, _
            b.q(1670278317), True)
        ElseIf firstConv = b.q(1670278287) And _
                secondConv = b.q(1670278702) Then
            amount = amount * 1.0995116278E+12
            Convert = FormatOutput(amount, _
            b.q(1670278352), True)
        ElseIf firstConv = b.q(1670278287) And _
                        secondConv = b.q(1670278264) Then
            amount = amount * 1073741824
            Convert = FormatOutput(amount, _
            b.q(1670278342), True)
        ElseIf firstConv = b.q(1670278287) And _
                        secondConv = b.q(1670278249) Then
            amount = amount * 1048576
            Convert = FormatOutput(amount, _
            b.q(1670278345), True)
        ElseIf firstConv = b.q(1670278287) And _
                        secondConv = b.q(1670278302) Then
            amount = amount * 1024
            Convert = FormatOutput(amount, _
            b.q(1670278384), True)
        ElseIf firstConv = b.q(1670278287) And _
                        secondConv = b.q(1670278332) Then
            amount = amount * 0.0009765625
            Convert = FormatOutput(amount, _
            b.q(1670278370), True)
        ElseIf firstConv = b.q(1670278287) And _
                        secondConv = b.q(1670278847) Then
            amount = amount * 9.53674316E-07
            Convert = FormatOutput(amount, _
            b.q(1670278421), True)
        End If
        Exit Function
' Seventh unit as source: 1073741824 = 1024^3 takes it to the fourth unit, so 2 of it gives
' 2147483648 of the fourth.
seventhConvBit:
        If firstConv = b.q(1670278332) And _
            secondConv = b.q(1670278332) Then
            Convert = FormatOutput(amount, _
            b.q(1670278370), True)
        ElseIf firstConv = b.q(1670278332) And _
                secondConv = b.q(1670278692) Then
            amount = amount * 9.0071992548E+15
            Convert = FormatOutput(amount, _
            b.q(1670278317), True)
        ElseIf firstConv = b.q(1670278332) And _
                secondConv = b.q(1670278702) Then
            amount = amount * 1.1258999068E+15
            Convert = FormatOutput(amount, _
            b.q(1670278352), True)
        ElseIf firstConv = b.q(1670278332) And _
                        secondConv = b.q(1670278264) Then
            amount = amount * 1.0995116278E+12
            Convert = FormatOutput(amount, _
            b.q(1670278342), True)
        ElseIf firstConv = b.q(1670278332) And _
                        secondConv = b.q(1670278249) Then
            amount = amount * 1073741824
            Convert = FormatOutput(amount, _
            b.q(1670278345), True)
        ElseIf firstConv = b.q(1670278332) And _
                        secondConv = b.q(1670278302) Then
            amount = amount * 1048576
            Convert = FormatOutput(amount, _
            b.q(1670278384), True)
        ElseIf firstConv = b.q(1670278332) And _
                        secondConv = b.q(1670278287) Then
            amount = amount * 1024
            Convert = FormatOutput(amount, _
            b.q(1670278395), True)
        ElseIf firstConv = b.q(1670278332) And _
                        secondConv = b.q(1670278847) Then
            amount = amount * 0.0009765625
            Convert = FormatOutput(amount, _
            b.q(1670278421), True)
        End If
        Exit Function
' Eighth unit as source: 1099511627776 = 1024^4 takes it to the fourth unit exactly. The larger
' factors toward the first three units are eight- or nine-digit approximations, so those results
' differ from exact powers of two after about that many digits.
eighthConvBit:
        If firstConv = b.q(1670278847) And _
            secondConv = b.q(1670278847) Then
            Convert = FormatOutput(amount, _
            b.q(1670278421), True)
        ElseIf firstConv = b.q(1670278847) And _
                secondConv = b.q(1670278692) Then
            ' A Double overflows to Infinity rather than throwing. Here that happens only when
            ' amount exceeds roughly 1.9E+289, so extreme inputs produce Infinity instead of an
            ' error.
            amount = amount * 9.22337204E+18
            Convert = FormatOutput(amount, _
            b.q(1670278317), True)
        ElseIf firstConv = b.q(1670278847) And _
                secondConv = b.q(1670278702) Then
            amount = amount * 1.1529215E+18
            Convert = FormatOutput(amount, _
            b.q(1670278352), True)
        ElseIf firstConv = b.q(1670278847) And _
                        secondConv = b.q(1670278264) Then
            amount = amount * 1.12589991E+15
            Convert = FormatOutput(amount, _
            b.q(1670278342), True)
        ElseIf firstConv = b.q(1670278847) And _
                        secondConv = b.q(1670278249) Then
            amount = amount * 1099511627776
            Convert = FormatOutput(amount, _
            b.q(1670278345), True)
        ElseIf firstConv = b.q(1670278847) And _
                        secondConv = b.q(1670278302) Then
            amount = amount * 1073741824
            Convert = FormatOutput(amount, _
            b.q(1670278384), True)
        ElseIf firstConv = b.q(1670278847) And _
                        secondConv = b.q(1670278287) Then
            amount = amount * 1048576
            Convert = FormatOutput(amount, _
            b.q(1670278395), True)
        ElseIf firstConv = b.q(1670278847) And _
                        secondConv = b.q(1670278332) Then
            ' Multiplies by 1024 of the seventh unit per eighth, so 0.5 of the eighth gives 512.
            amount = amount * 1024
            Convert = FormatOutput(amount, _
            b.q(1670278370), True)
        End If
    End Function


End Class
