Imports System.Windows.Forms
Imports CPLStrucs

Public Class FuelConsumption
    Inherits ConversionLibrary.ConversionLib

    ''' <summary>
    ''' Builds a fresh converter window on every call and returns it with the fuel units loaded and
    ''' every input reset, so no state carries over from an earlier window.
    ''' </summary>
    Public Shared Function FormatConversion() As UCWindow
        Dim NewWindow As UCWindow = New UCWindow(True)
        NewWindow.type = "Fuel Consumption"
        NewWindow.lnkInfo.Visible = False
        NewWindow.tslConversion.Text = "Fuel Consumption"
        ' The twelve texts here are the exact strings Convert switches on. The trailing numbers
        ' match its labels L1 to L12. Renaming an item here without renaming its Case and its
        ' ElseIf tests makes that unit convert to an empty string.
        With NewWindow.cmbFrom.Items
            .Add("Litres/100 km") '1
            .Add("Miles/Gallon (US)") '2
            .Add("Km/Gallon (US)") '3
            .Add("Miles/Gallon (UK)") '4
            .Add("Km/Gallon (UK)") '5
            .Add("Miles/Litre") '6
            .Add("Km/Litre") '7
            .Add("Gallons (US)/100 miles") '8
            .Add("Gallons (US)/100 km") '9
            .Add("Gallons (UK)/100 miles") '10
            .Add("Gallons (UK)/100 km") '11
            .Add("Litres/100 miles") '12
        End With
        ' The target list repeats the source list text for text and in the same order, since
        ' Convert compares secondConv against these same strings.
        With NewWindow.cmbTo.Items
            .Add("Litres/100 km")
            .Add("Miles/Gallon (US)")
            .Add("Km/Gallon (US)")
            .Add("Miles/Gallon (UK)")
            .Add("Km/Gallon (UK)")
            .Add("Miles/Litre")
            .Add("Km/Litre")
            .Add("Gallons (US)/100 miles")
            .Add("Gallons (US)/100 km")
            .Add("Gallons (UK)/100 miles")
            .Add("Gallons (UK)/100 km")
            .Add("Litres/100 miles")
        End With
        ' The selection is set only after both lists are filled. Setting SelectedIndex to 0 on an
        ' empty ComboBox throws ArgumentOutOfRangeException. Index 0 is "Litres/100 km" in both
        ' lists.
        NewWindow.cmbFrom.SelectedIndex = 0
        NewWindow.Progress.Value = 0
        ' Both lists start on the same unit, so the first result shown is the identity case.
        NewWindow.cmbTo.SelectedIndex = 0
        NewWindow.tbResult.Text = "Result"
        NewWindow.tbAmount.Text = ""
        NewWindow.lnkInfo.Visible = False
        NewWindow.chkInvert.CheckState = CheckState.Unchecked
        NewWindow.tssMain.Text = "Ready"
        NewWindow.tbAmount.Focus()
        Return NewWindow
    End Function

    ''' <summary>
    ''' Returns a new ConvInfo on each call with the text and unit list for the info panel. It does
    ''' no conversion.
    ''' </summary>
    Public Shared Function ShowInformation() As ConvInfo
        Dim info As ConvInfo
        info = New ConvInfo
        ' Same twelve names in the same order as the window's lists. A unit added or renamed there
        ' has to be changed here too, or the info panel will disagree with the window.
        Dim options() As String = {"Litres/100 km", _
                                    "Miles/Gallon (US)", _
                                      "Km/Gallon (US)", _
                                      "Miles/Gallon (UK)", _
                                      "Km/Gallon (UK)", _
                                      "Miles/Litre", _
                                      "Km/Litre", _
                                      "Gallons (US)/100 miles", _
                                      "Gallons (US)/100 km", _
                                      "Gallons (UK)/100 miles", _
                                      "Gallons (UK)/100 km", _
                                      "Litres/100 miles"}
        ' The count written in this text is fixed at 12. It has to be edited by hand if the
        ' options array grows or shrinks.
        Dim inf As String = "Fuel consumption in automobiles refers to the relationship between distance traveled by an automobile and the amount of fuel consumed. The most common unit of Fuel Consumption is Litres per 100 kilometres - L/100 km." + vbNewLine + vbNewLine + _
                            "There are 12 different fuel consumption mesurements that are all listed on the right panel." + vbNewLine + _
                            "To use this conversion, please click ""Use This Conversion"" at the bottom-left of the window."
        info.common = True
        info.conversionName = "Fuel Consumption"
        info.convInformation = inf
        info.convOptions = options
        info.dateAdded = "From start"
        Return info
    End Function
    ''' <summary>
    ''' The display name comes back unchanged. Callers therefore get the same string that Convert
    ''' matches on, with no mapping in between.
    ''' </summary>
    Public Shared Function GetConv(ByVal text As String) As String
        Return text
    End Function
    ''' <summary>
    ''' Converts amount from the unit named by firstConv to the one named by secondConv. It returns
    ''' the formatted text from FormatOutput, or an empty string when the pair is not recognised.
    ''' Every non-identity result is amount times one fixed factor, or that factor divided by amount
    ''' between consumption and economy units, with no offset. amount is ByVal,
    ''' so the scaling inside never reaches the caller's variable.
    ''' </summary>
    Public Shared Function Convert(ByVal amount As Double, ByVal firstConv As String, ByVal secondConv As String) As String
        ' Stays empty unless a branch matches. That empty string is the result for any unknown or
        ' misspelled unit name.
        Dim symbol As String = ""
        ' The GoTo jumps to the block for the source unit. Each block ends in its own Return, so
        ' control never runs on into the next label.
        Select Case firstConv
            Case "Litres/100 km"
                GoTo L1
            Case "Miles/Gallon (US)"
                GoTo L2
            Case "Km/Gallon (US)"
                GoTo L3
            Case "Miles/Gallon (UK)"
                GoTo L4
            Case "Km/Gallon (UK)"
                GoTo L5
            Case "Miles/Litre"
                GoTo L6
            Case "Km/Litre"
                GoTo L7
            Case "Gallons (US)/100 miles"
                GoTo L8
            Case "Gallons (US)/100 km"
                GoTo L9
            Case "Gallons (UK)/100 miles"
                GoTo L10
            Case "Gallons (UK)/100 km"
                GoTo L11
            Case "Litres/100 miles"
                GoTo L12
        End Select
        '//Litres per 100 km
L1:
        ' L1 is also reached when firstConv matches no Case, because the Select has no Case Else
        ' and execution falls through to here. Every test in this block requires "Litres/100 km",
        ' so an unknown source name leaves symbol empty.
        If (firstConv = "Litres/100 km" And secondConv = "Litres/100 km") Then
            'Litres per 100 km -> Litres per 100 km
            symbol = FormatOutput(amount, "L/100 km", True)
        ElseIf (firstConv = "Litres/100 km" And secondConv = "Miles/Gallon (US)") Then
            'Litres per 100 km -> Miles per Gallon (US)
            amount = 235.2145833 / amount
            symbol = FormatOutput(amount, "Mi/Gal (US)", True)
        ElseIf (firstConv = "Litres/100 km" And secondConv = "Km/Gallon (US)") Then
            'Litres per 100 km -> Km per Gallon (US)
            amount = 378.5411784 / amount
            symbol = FormatOutput(amount, "Km/Gal (US)", True)
        ElseIf (firstConv = "Litres/100 km" And secondConv = "Miles/Gallon (UK)") Then
            'Litres per 100 km -> Miles per Gallon (UK)
            amount = 282.4809363 / amount
            symbol = FormatOutput(amount, "Mi/Gal (UK)", True)
        ElseIf (firstConv = "Litres/100 km" And secondConv = "Km/Gallon (UK)") Then
            'Litres per 100 km -> Km per Gallon (UK)
            amount = 454.609 / amount
            symbol = FormatOutput(amount, "Km/Gal (UK)", True)
        ElseIf (firstConv = "Litres/100 km" And secondConv = "Miles/Litre") Then
            'Litres per 100 km -> Miles per Litre
            amount = 62.1371192 / amount
            symbol = FormatOutput(amount, "Mi/L", True)
        ElseIf (firstConv = "Litres/100 km" And secondConv = "Km/Litre") Then
            'Litres per 100 km -> Km per Litre
            amount = 100 / amount
            ' The factor is divided by the caller's number as given. No zero or negative check
            ' is made before dividing.
            symbol = FormatOutput(amount, "Km/L", True)
        ElseIf (firstConv = "Litres/100 km" And secondConv = "Gallons (US)/100 miles") Then
            'Litres per 100 km -> Gallons (US) per 100 miles
            amount *= 0.4251437
            symbol = FormatOutput(amount, "Gal (US)/100 mi", True)
        ElseIf (firstConv = "Litres/100 km" And secondConv = "Gallons (US)/100 km") Then
            'Litres per 100 km -> Gallons (US) per 100 km
            amount *= 0.2641721
            symbol = FormatOutput(amount, "Gal (US)/100 km", True)
        ElseIf (firstConv = "Litres/100 km" And secondConv = "Gallons (UK)/100 miles") Then
            'Litres per 100 km -> Gallons (UK) per 100 miles
            amount *= 0.3540062
            symbol = FormatOutput(amount, "Gal (UK)/100 mi", True)
        ElseIf (firstConv = "Litres/100 km" And secondConv = "Gallons (UK)/100 km") Then
            'Litres per 100 km -> Gallons (UK) per 100 km
            amount *= 0.2199692
            symbol = FormatOutput(amount, "Gal (UK)/100 km", True)
        ElseIf (firstConv = "Litres/100 km" And secondConv = "Litres/100 miles") Then
            'Litres per 100 km -> Litres per 100 miles
            amount *= 1.609344
            ' 1.609344 is the number of kilometres in a mile. Example: 8 L/100 km × 1.609344 =
            ' 12.874752 L/100 mi.
            symbol = FormatOutput(amount, "L/100 mi", True)
        End If
        ' Without this Return, execution would drop into L2. None of L2's tests can match a
        ' litres-per-100-km source, so the later blocks would only add wasted comparisons.
        Return symbol
        '// Miles per Gallon (US)
L2:
        ' Each block first repeats the source test the GoTo already made. That keeps a block
        ' correct even if it is reached some other way.
        If (firstConv = "Miles/Gallon (US)" And secondConv = "Miles/Gallon (US)") Then
            'Miles/Gallon (US) -> Miles/Gallon (US)
            symbol = FormatOutput(amount, "Mi/Gal (US)", True)
        ElseIf (firstConv = "Miles/Gallon (US)" And secondConv = "Litres/100 km") Then
            'Miles/Gallon (US) -> Litres per 100 km
            amount = 235.2145833 / amount
            symbol = FormatOutput(amount, "L/100 km", True)
        ElseIf (firstConv = "Miles/Gallon (US)" And secondConv = "Km/Gallon (US)") Then
            'Miles/Gallon (US) -> Km/Gallon (US)
            amount *= 1.609344
            ' Miles to kilometres at a fixed gallon. Example: 30 mi/gal (US) × 1.609344 = 48.28032
            ' km/gal (US).
            symbol = FormatOutput(amount, "Km/Gal (US)", True)
        ElseIf (firstConv = "Miles/Gallon (US)" And secondConv = "Miles/Gallon (UK)") Then
            'Miles/Gallon (US) -> Miles per Gallon (UK)
            amount *= 1.2009499
            ' The factor is the ratio of the UK gallon to the US gallon, 4.54609 / 3.7854118.
            ' Example: 30 mi/gal (US) × 1.2009499 = 36.028497 mi/gal (UK).
            symbol = FormatOutput(amount, "Mi/Gal (UK)", True)
        ElseIf (firstConv = "Miles/Gallon (US)" And secondConv = "Km/Gallon (UK)") Then
            'Miles/Gallon (US) -> Km per Gallon (UK)
            amount *= 1.9327416
            ' Distance and gallon changes combined: 1.609344 × 1.2009499 ≈ 1.9327416.
            symbol = FormatOutput(amount, "Km/Gal (UK)", True)
        ElseIf (firstConv = "Miles/Gallon (US)" And secondConv = "Miles/Litre") Then
            'Miles/Gallon (US) -> Miles per Litre
            amount *= 0.2641721
            ' Dividing by 3.7854118 litres per US gallon. Example: 30 mi/gal (US) × 0.2641721 =
            ' 7.925163 mi/L.
            symbol = FormatOutput(amount, "Mi/L", True)
        ElseIf (firstConv = "Miles/Gallon (US)" And secondConv = "Km/Litre") Then
            'Miles/Gallon (US) -> Km per Litre
            amount *= 0.4251437
            symbol = FormatOutput(amount, "Km/L", True)
        ElseIf (firstConv = "Miles/Gallon (US)" And secondConv = "Gallons (US)/100 miles") Then
            'Miles/Gallon (US) -> Gallons (US) per 100 miles
            amount = 100 / amount
            symbol = FormatOutput(amount, "Gal (US)/100 mi", True)
        ElseIf (firstConv = "Miles/Gallon (US)" And secondConv = "Gallons (US)/100 km") Then
            'Miles/Gallon (US) -> Gallons (US) per 100 km
            amount = 62.1371192 / amount
            symbol = FormatOutput(amount, "Gal (US)/100 km", True)
        ElseIf (firstConv = "Miles/Gallon (US)" And secondConv = "Gallons (UK)/100 miles") Then
            'Miles/Gallon (US) -> Gallons (UK) per 100 miles
            amount = 83.2674185 / amount
            symbol = FormatOutput(amount, "Gal (UK)/100 mi", True)
        ElseIf (firstConv = "Miles/Gallon (US)" And secondConv = "Gallons (UK)/100 km") Then
            'Miles/Gallon (US) -> Gallons (UK) per 100 km
            amount = 51.7399751 / amount
            symbol = FormatOutput(amount, "Gal (UK)/100 km", True)
        ElseIf (firstConv = "Miles/Gallon (US)" And secondConv = "Litres/100 miles") Then
            'Miles/Gallon (US) -> Litres per 100 miles
            amount = 378.5411784 / amount
            symbol = FormatOutput(amount, "L/100 mi", True)
        End If
        ' An unknown secondConv in this block also ends here with an empty result.
        Return symbol
        '// Km per Gallon (US)
L3:
        If (firstConv = "Km/Gallon (US)" And secondConv = "Km/Gallon (US)") Then
            'Km/Gallon (US) -> Km/Gallon (US)
            symbol = FormatOutput(amount, "Km/Gal (US)", True)
        ElseIf (firstConv = "Km/Gallon (US)" And secondConv = "Litres/100 km") Then
            'Km/Gallon (US) -> Litres per 100 km
            amount = 378.5411784 / amount
            symbol = FormatOutput(amount, "L/100 km", True)
        ElseIf (firstConv = "Km/Gallon (US)" And secondConv = "Miles/Gallon (US)") Then
            'Km/Gallon (US) -> Miles per Gallon (US)
            amount *= 0.6213712
            ' 0.6213712 is miles per kilometre, the inverse of 1.609344.
            symbol = FormatOutput(amount, "Mi/Gal (US)", True)
        ElseIf (firstConv = "Km/Gallon (US)" And secondConv = "Miles/Gallon (UK)") Then
            'Km/Gallon (US) -> Miles per Gallon (UK)
            amount *= 0.7462357
            symbol = FormatOutput(amount, "Mi/Gal (UK)", True)
        ElseIf (firstConv = "Km/Gallon (US)" And secondConv = "Km/Gallon (UK)") Then
            'Km/Gallon (US) -> Km per Gallon (UK)
            amount *= 1.2009499
            symbol = FormatOutput(amount, "Km/Gal (UK)", True)
        ElseIf (firstConv = "Km/Gallon (US)" And secondConv = "Miles/Litre") Then
            'Km/Gallon (US) -> Miles per Litre
            amount *= 0.1641489
            symbol = FormatOutput(amount, "Mi/L", True)
        ElseIf (firstConv = "Km/Gallon (US)" And secondConv = "Km/Litre") Then
            'Km/Gallon (US) -> Km per Litre
            amount *= 0.2641721
            symbol = FormatOutput(amount, "Km/L", True)
        ElseIf (firstConv = "Km/Gallon (US)" And secondConv = "Gallons (US)/100 miles") Then
            'Km/Gallon (US) -> Gallons (US) per 100 miles
            amount = 160.9344 / amount
            symbol = FormatOutput(amount, "Gal (US)/100 mi", True)
        ElseIf (firstConv = "Km/Gallon (US)" And secondConv = "Gallons (US)/100 km") Then
            'Km/Gallon (US) -> Gallons (US) per 100 km
            amount = 100 / amount
            symbol = FormatOutput(amount, "Gal (US)/100 km", True)
        ElseIf (firstConv = "Km/Gallon (US)" And secondConv = "Gallons (UK)/100 miles") Then
            'Km/Gallon (US) -> Gallons (UK) per 100 miles
            amount = 134.0059203 / amount
            symbol = FormatOutput(amount, "Gal (UK)/100 mi", True)
        ElseIf (firstConv = "Km/Gallon (US)" And secondConv = "Gallons (UK)/100 km") Then
            'Km/Gallon (US) -> Gallons (UK) per 100 km
            amount = 83.2674185 / amount
            symbol = FormatOutput(amount, "Gal (UK)/100 km", True)
        ElseIf (firstConv = "Km/Gallon (US)" And secondConv = "Litres/100 miles") Then
            'Km/Gallon (US) -> Litres per 100 miles
            amount = 609.2029742 / amount
            symbol = FormatOutput(amount, "L/100 mi", True)
        End If
        Return symbol
        '// Miles per Gallon (UK)
L4:
        If (firstConv = "Miles/Gallon (UK)" And secondConv = "Miles/Gallon (UK)") Then
            'Miles/Gallon (UK) -> Miles/Gallon (UK)
            symbol = FormatOutput(amount, "Mi/Gal (UK)", True)
        ElseIf (firstConv = "Miles/Gallon (UK)" And secondConv = "Litres/100 km") Then
            'Miles/Gallon (UK) -> Litres per 100 km
            amount = 282.4809363 / amount
            symbol = FormatOutput(amount, "L/100 km", True)
        ElseIf (firstConv = "Miles/Gallon (UK)" And secondConv = "Miles/Gallon (US)") Then
            'Miles/Gallon (UK) -> Miles per Gallon (US)
            amount *= 0.8326742
            symbol = FormatOutput(amount, "Mi/Gal (US)", True)
        ElseIf (firstConv = "Miles/Gallon (UK)" And secondConv = "Km/Gallon (US)") Then
            'Miles/Gallon (UK) -> Km per Gallon (US)
            amount *= 1.3400592
            symbol = FormatOutput(amount, "Km/Gal (US)", True)
        ElseIf (firstConv = "Miles/Gallon (UK)" And secondConv = "Km/Gallon (UK)") Then
            'Miles/Gallon (UK) -> Km per Gallon (UK)
            amount *= 1.609344
            symbol = FormatOutput(amount, "Km/Gal (UK)", True)
        ElseIf (firstConv = "Miles/Gallon (UK)" And secondConv = "Miles/Litre") Then
            'Miles/Gallon (UK) -> Miles per Litre
            amount *= 0.2199692
            symbol = FormatOutput(amount, "Mi/L", True)
        ElseIf (firstConv = "Miles/Gallon (UK)" And secondConv = "Km/Litre") Then
            'Miles/Gallon (UK) -> Km per Litre
            amount *= 0.3540062
            symbol = FormatOutput(amount, "Km/L", True)
        ElseIf (firstConv = "Miles/Gallon (UK)" And secondConv = "Gallons (US)/100 miles") Then
            'Miles/Gallon (UK) -> Gallons (US) per 100 miles
            amount = 120.0949926 / amount
            symbol = FormatOutput(amount, "Gal (US)/100 mi", True)
        ElseIf (firstConv = "Miles/Gallon (UK)" And secondConv = "Gallons (US)/100 km") Then
            'Miles/Gallon (UK) -> Gallons (US) per 100 km
            amount = 74.6235687 / amount
            symbol = FormatOutput(amount, "Gal (US)/100 km", True)
        ElseIf (firstConv = "Miles/Gallon (UK)" And secondConv = "Gallons (UK)/100 miles") Then
            'Miles/Gallon (UK) -> Gallons (UK) per 100 miles
            amount = 100 / amount
            symbol = FormatOutput(amount, "Gal (UK)/100 mi", True)
        ElseIf (firstConv = "Miles/Gallon (UK)" And secondConv = "Gallons (UK)/100 km") Then
            'Miles/Gallon (UK) -> Gallons (UK) per 100 km
            amount = 62.1371192 / amount
            symbol = FormatOutput(amount, "Gal (UK)/100 km", True)
        ElseIf (firstConv = "Miles/Gallon (UK)" And secondConv = "Litres/100 miles") Then
            'Miles/Gallon (UK) -> Litres per 100 miles
            amount = 454.609 / amount
            symbol = FormatOutput(amount, "L/100 mi", True)
        End If
        Return symbol
        '// Km per Gallon (UK)
L5:
        If (firstConv = "Km/Gallon (UK)" And secondConv = "Km/Gallon (UK)") Then
            'Km/Gallon (UK) -> Km/Gallon (UK)
            symbol = FormatOutput(amount, "Km/Gal (UK)", True)
        ElseIf (firstConv = "Km/Gallon (UK)" And secondConv = "Litres/100 km") Then
            'Km/Gallon (UK) -> Litres per 100 km
            amount = 454.609 / amount
            symbol = FormatOutput(amount, "L/100 km", True)
        ElseIf (firstConv = "Km/Gallon (UK)" And secondConv = "Miles/Gallon (US)") Then
            'Km/Gallon (UK) -> Miles per Gallon (US)
            amount *= 0.5173998
            symbol = FormatOutput(amount, "Mi/Gal (US)", True)
        ElseIf (firstConv = "Km/Gallon (UK)" And secondConv = "Km/Gallon (US)") Then
            'Km/Gallon (UK) -> Km per Gallon (US)
            amount *= 0.8326742
            symbol = FormatOutput(amount, "Km/Gal (US)", True)
        ElseIf (firstConv = "Km/Gallon (UK)" And secondConv = "Miles/Gallon (UK)") Then
            'Km/Gallon (UK) -> Miles per Gallon (UK)
            amount *= 0.6213712
            symbol = FormatOutput(amount, "Mi/Gal (UK)", True)
        ElseIf (firstConv = "Km/Gallon (UK)" And secondConv = "Miles/Litre") Then
            'Km/Gallon (UK) -> Miles per Litre
            amount *= 0.1366826
            symbol = FormatOutput(amount, "Mi/L", True)
        ElseIf (firstConv = "Km/Gallon (UK)" And secondConv = "Km/Litre") Then
            'Km/Gallon (UK) -> Km per Litre
            amount *= 0.2199692
            symbol = FormatOutput(amount, "Km/L", True)
        ElseIf (firstConv = "Km/Gallon (UK)" And secondConv = "Gallons (US)/100 miles") Then
            'Km/Gallon (UK) -> Gallons (US) per 100 miles
            amount = 193.2741557 / amount
            symbol = FormatOutput(amount, "Gal (US)/100 mi", True)
        ElseIf (firstConv = "Km/Gallon (UK)" And secondConv = "Gallons (US)/100 km") Then
            'Km/Gallon (UK) -> Gallons (US) per 100 km
            amount = 120.0949926 / amount
            symbol = FormatOutput(amount, "Gal (US)/100 km", True)
        ElseIf (firstConv = "Km/Gallon (UK)" And secondConv = "Gallons (UK)/100 miles") Then
            'Km/Gallon (UK) -> Gallons (UK) per 100 miles
            amount = 160.9344 / amount
            symbol = FormatOutput(amount, "Gal (UK)/100 mi", True)
        ElseIf (firstConv = "Km/Gallon (UK)" And secondConv = "Gallons (UK)/100 km") Then
            'Km/Gallon (UK) -> Gallons (UK) per 100 km
            amount = 100 / amount
            symbol = FormatOutput(amount, "Gal (UK)/100 km", True)
        ElseIf (firstConv = "Km/Gallon (UK)" And secondConv = "Litres/100 miles") Then
            'Km/Gallon (UK) -> Litres per 100 miles
            amount = 731.6222665 / amount
            symbol = FormatOutput(amount, "L/100 mi", True)
        End If
        Return symbol
        '// Miles per Litre
L6:
        If (firstConv = "Miles/Litre" And secondConv = "Miles/Litre") Then
            'Miles/Litre -> Miles/Litre
            symbol = FormatOutput(amount, "Mi/L", True)
        ElseIf (firstConv = "Miles/Litre" And secondConv = "Litres/100 km") Then
            'Miles/Litre -> Litres per 100 km
            amount = 62.1371192 / amount
            symbol = FormatOutput(amount, "L/100 km", True)
        ElseIf (firstConv = "Miles/Litre" And secondConv = "Miles/Gallon (US)") Then
            'Miles/Litre -> Miles per Gallon (US)
            amount *= 3.7854118
            ' 3.7854118 is litres per US gallon, so 10 mi/L becomes 37.854118 mi/gal (US).
            symbol = FormatOutput(amount, "Mi/Gal (US)", True)
        ElseIf (firstConv = "Miles/Litre" And secondConv = "Km/Gallon (US)") Then
            'Miles/Litre -> Km per Gallon (US)
            amount *= 6.0920297
            symbol = FormatOutput(amount, "Km/Gal (US)", True)
        ElseIf (firstConv = "Miles/Litre" And secondConv = "Miles/Gallon (UK)") Then
            'Miles/Litre -> Miles per Gallon (UK)
            amount *= 4.54609
            ' 4.54609 is litres per UK gallon. Example: 10 mi/L × 4.54609 = 45.4609 mi/gal (UK).
            symbol = FormatOutput(amount, "Mi/Gal (UK)", True)
        ElseIf (firstConv = "Miles/Litre" And secondConv = "Km/Gallon (UK)") Then
            'Miles/Litre -> Km per Gallon (UK)
            amount *= 7.3162227
            symbol = FormatOutput(amount, "Km/Gal (UK)", True)
        ElseIf (firstConv = "Miles/Litre" And secondConv = "Km/Litre") Then
            'Miles/Litre -> Km per Litre
            amount *= 1.609344
            symbol = FormatOutput(amount, "Km/L", True)
        ElseIf (firstConv = "Miles/Litre" And secondConv = "Gallons (US)/100 miles") Then
            'Miles/Litre -> Gallons (US) per 100 miles
            amount = 26.4172052 / amount
            symbol = FormatOutput(amount, "Gal (US)/100 mi", True)
        ElseIf (firstConv = "Miles/Litre" And secondConv = "Gallons (US)/100 km") Then
            'Miles/Litre -> Gallons (US) per 100 km
            amount = 16.4148903 / amount
            symbol = FormatOutput(amount, "Gal (US)/100 km", True)
        ElseIf (firstConv = "Miles/Litre" And secondConv = "Gallons (UK)/100 miles") Then
            'Miles/Litre -> Gallons (UK) per 100 miles
            amount = 21.9969248 / amount
            symbol = FormatOutput(amount, "Gal (UK)/100 mi", True)
        ElseIf (firstConv = "Miles/Litre" And secondConv = "Gallons (UK)/100 km") Then
            'Miles/Litre -> Gallons (UK) per 100 km
            amount = 13.6682554 / amount
            symbol = FormatOutput(amount, "Gal (UK)/100 km", True)
        ElseIf (firstConv = "Miles/Litre" And secondConv = "Litres/100 miles") Then
            'Miles/Litre -> Litres per 100 miles
            amount = 100 / amount
            symbol = FormatOutput(amount, "L/100 mi", True)
        End If
        Return symbol
        '// Km per Litre
L7:
        If (firstConv = "Km/Litre" And secondConv = "Km/Litre") Then
            'Km/Litre -> Km/Litre
            symbol = FormatOutput(amount, "Km/L", True)
        ElseIf (firstConv = "Km/Litre" And secondConv = "Litres/100 km") Then
            'Km/Litre -> Litres per 100 km
            amount = 100 / amount
            symbol = FormatOutput(amount, "L/100 km", True)
        ElseIf (firstConv = "Km/Litre" And secondConv = "Miles/Gallon (US)") Then
            'Km/Litre -> Miles per Gallon (US)
            amount *= 2.3521458
            symbol = FormatOutput(amount, "Mi/Gal (US)", True)
        ElseIf (firstConv = "Km/Litre" And secondConv = "Km/Gallon (US)") Then
            'Km/Litre -> Km per Gallon (US)
            amount *= 3.7854118
            symbol = FormatOutput(amount, "Km/Gal (US)", True)
        ElseIf (firstConv = "Km/Litre" And secondConv = "Miles/Gallon (UK)") Then
            'Km/Litre -> Miles per Gallon (UK)
            amount *= 2.8248094
            symbol = FormatOutput(amount, "Mi/Gal (UK)", True)
        ElseIf (firstConv = "Km/Litre" And secondConv = "Km/Gallon (UK)") Then
            'Km/Litre -> Km per Gallon (UK)
            amount *= 4.54609
            symbol = FormatOutput(amount, "Km/Gal (UK)", True)
        ElseIf (firstConv = "Km/Litre" And secondConv = "Miles/Litre") Then
            'Km/Litre -> Miles per Litre
            amount *= 0.6213712
            ' Example: 10 km/L × 0.6213712 = 6.213712 mi/L.
            symbol = FormatOutput(amount, "Mi/L", True)
        ElseIf (firstConv = "Km/Litre" And secondConv = "Gallons (US)/100 miles") Then
            'Km/Litre -> Gallons (US) per 100 miles
            amount = 42.5143707 / amount
            symbol = FormatOutput(amount, "Gal (US)/100 mi", True)
        ElseIf (firstConv = "Km/Litre" And secondConv = "Gallons (US)/100 km") Then
            'Km/Litre -> Gallons (US) per 100 km
            amount = 26.4172052 / amount
            symbol = FormatOutput(amount, "Gal (US)/100 km", True)
        ElseIf (firstConv = "Km/Litre" And secondConv = "Gallons (UK)/100 miles") Then
            'Km/Litre -> Gallons (UK) per 100 miles
            amount = 35.400619 / amount
            symbol = FormatOutput(amount, "Gal (UK)/100 mi", True)
        ElseIf (firstConv = "Km/Litre" And secondConv = "Gallons (UK)/100 km") Then
            'Km/Litre -> Gallons (UK) per 100 km
            amount = 21.9969248 / amount
            symbol = FormatOutput(amount, "Gal (UK)/100 km", True)
        ElseIf (firstConv = "Km/Litre" And secondConv = "Litres/100 miles") Then
            'Km/Litre -> Litres per 100 miles
            amount = 160.9344 / amount
            symbol = FormatOutput(amount, "L/100 mi", True)
        End If
        Return symbol
        '// Gallons (US)/100 miles
L8:
        If (firstConv = "Gallons (US)/100 miles" And secondConv = "Gallons (US)/100 miles") Then
            'Gallons (US)/100 miles -> Gallons (US)/100 miles
            symbol = FormatOutput(amount, "Gal (US)/100 mi", True)
        ElseIf (firstConv = "Gallons (US)/100 miles" And secondConv = "Litres/100 km") Then
            'Gallons (US)/100 miles -> Litres per 100 km
            amount *= 2.3521458
            symbol = FormatOutput(amount, "L/100 km", True)
        ElseIf (firstConv = "Gallons (US)/100 miles" And secondConv = "Miles/Gallon (US)") Then
            'Gallons (US)/100 miles -> Miles per Gallon (US)
            amount = 100 / amount
            symbol = FormatOutput(amount, "Mi/Gal (US)", True)
        ElseIf (firstConv = "Gallons (US)/100 miles" And secondConv = "Km/Gallon (US)") Then
            'Gallons (US)/100 miles -> Km per Gallon (US)
            amount = 160.9344 / amount
            symbol = FormatOutput(amount, "Km/Gal (US)", True)
        ElseIf (firstConv = "Gallons (US)/100 miles" And secondConv = "Miles/Gallon (UK)") Then
            'Gallons (US)/100 miles -> Miles per Gallon (UK)
            amount = 120.0949926 / amount
            symbol = FormatOutput(amount, "Mi/Gal (UK)", True)
        ElseIf (firstConv = "Gallons (US)/100 miles" And secondConv = "Km/Gallon (UK)") Then
            'Gallons (US)/100 miles -> Km per Gallon (UK)
            amount = 193.2741557 / amount
            symbol = FormatOutput(amount, "Km/Gal (UK)", True)
        ElseIf (firstConv = "Gallons (US)/100 miles" And secondConv = "Miles/Litre") Then
            'Gallons (US)/100 miles -> Miles per Litre
            amount = 26.4172052 / amount
            symbol = FormatOutput(amount, "Mi/L", True)
        ElseIf (firstConv = "Gallons (US)/100 miles" And secondConv = "Km/Litre") Then
            'Gallons (US)/100 miles -> Km per Litre
            amount = 42.5143707 / amount
            symbol = FormatOutput(amount, "Km/L", True)
        ElseIf (firstConv = "Gallons (US)/100 miles" And secondConv = "Gallons (US)/100 km") Then
            'Gallons (US)/100 miles -> Gallons (US) per 100 km
            amount *= 0.6213712
            symbol = FormatOutput(amount, "Gal (US)/100 km", True)
        ElseIf (firstConv = "Gallons (US)/100 miles" And secondConv = "Gallons (UK)/100 miles") Then
            'Gallons (US)/100 miles -> Gallons (UK) per 100 miles
            amount *= 0.8326742
            ' Per-distance consumption scales by the gallon ratio the opposite way to per-gallon
            ' economy. Here US to UK multiplies by 0.8326742, where mi/gal US to UK multiplies by
            ' 1.2009499.
            symbol = FormatOutput(amount, "Gal (UK)/100 mi", True)
        ElseIf (firstConv = "Gallons (US)/100 miles" And secondConv = "Gallons (UK)/100 km") Then
            'Gallons (US)/100 miles -> Gallons (UK) per 100 km
            amount *= 0.5173998
            symbol = FormatOutput(amount, "Gal (UK)/100 km", True)
        ElseIf (firstConv = "Gallons (US)/100 miles" And secondConv = "Litres/100 miles") Then
            'Gallons (US)/100 miles -> Litres per 100 miles
            amount *= 3.7854118
            ' Example: 2 gal (US)/100 mi × 3.7854118 = 7.5708236 L/100 mi.
            symbol = FormatOutput(amount, "L/100 mi", True)
        End If
        Return symbol
        '// Gallons (US)/100 km
L9:
        If (firstConv = "Gallons (US)/100 km" And secondConv = "Gallons (US)/100 km") Then
            'Gallons (US)/100 km -> Gallons (US)/100 km
            symbol = FormatOutput(amount, "Gal (US)/100 km", True)
        ElseIf (firstConv = "Gallons (US)/100 km" And secondConv = "Litres/100 km") Then
            'Gallons (US)/100 km -> Litres per 100 km
            amount *= 3.7854118
            ' Example: 5 gal (US)/100 km × 3.7854118 = 18.927059 L/100 km.
            symbol = FormatOutput(amount, "L/100 km", True)
        ElseIf (firstConv = "Gallons (US)/100 km" And secondConv = "Miles/Gallon (US)") Then
            'Gallons (US)/100 km -> Miles per Gallon (US)
            amount = 62.1371192 / amount
            symbol = FormatOutput(amount, "Mi/Gal (US)", True)
        ElseIf (firstConv = "Gallons (US)/100 km" And secondConv = "Km/Gallon (US)") Then
            'Gallons (US)/100 km -> Km per Gallon (US)
            amount = 100 / amount
            symbol = FormatOutput(amount, "Km/Gal (US)", True)
        ElseIf (firstConv = "Gallons (US)/100 km" And secondConv = "Miles/Gallon (UK)") Then
            'Gallons (US)/100 km -> Miles per Gallon (UK)
            amount = 74.6235687 / amount
            symbol = FormatOutput(amount, "Mi/Gal (UK)", True)
        ElseIf (firstConv = "Gallons (US)/100 km" And secondConv = "Km/Gallon (UK)") Then
            'Gallons (US)/100 km -> Km per Gallon (UK)
            amount = 120.0949926 / amount
            symbol = FormatOutput(amount, "Km/Gal (UK)", True)
        ElseIf (firstConv = "Gallons (US)/100 km" And secondConv = "Miles/Litre") Then
            'Gallons (US)/100 km -> Miles per Litre
            amount = 16.4148903 / amount
            symbol = FormatOutput(amount, "Mi/L", True)
        ElseIf (firstConv = "Gallons (US)/100 km" And secondConv = "Km/Litre") Then
            'Gallons (US)/100 km -> Km per Litre
            amount = 26.4172052 / amount
            symbol = FormatOutput(amount, "Km/L", True)
        ElseIf (firstConv = "Gallons (US)/100 km" And secondConv = "Gallons (US)/100 miles") Then
            'Gallons (US)/100 km -> Gallons (US) per 100 miles
            amount *= 1.609344
            symbol = FormatOutput(amount, "Gal (US)/100 mi", True)
        ElseIf (firstConv = "Gallons (US)/100 km" And secondConv = "Gallons (UK)/100 miles") Then
            'Gallons (US)/100 km -> Gallons (UK) per 100 miles
            amount *= 1.3400592
            symbol = FormatOutput(amount, "Gal (UK)/100 mi", True)
        ElseIf (firstConv = "Gallons (US)/100 km" And secondConv = "Gallons (UK)/100 km") Then
            'Gallons (US)/100 km -> Gallons (UK) per 100 km
            amount *= 0.8326742
            ' Each gallon (US) is 0.8326742 of a gallon (UK), so the UK figure is smaller for the
            ' same fuel use.
            symbol = FormatOutput(amount, "Gal (UK)/100 km", True)
        ElseIf (firstConv = "Gallons (US)/100 km" And secondConv = "Litres/100 miles") Then
            'Gallons (US)/100 km -> Litres per 100 miles
            amount *= 6.0920297
            symbol = FormatOutput(amount, "L/100 mi", True)
        End If
        Return symbol
        '// Gallons (UK)/100 miles
L10:
        If (firstConv = "Gallons (UK)/100 miles" And secondConv = "Gallons (UK)/100 miles") Then
            'Gallons (UK)/100 miles -> Gallons (UK)/100 miles
            symbol = FormatOutput(amount, "Gal (UK)/100 miles", True)
        ElseIf (firstConv = "Gallons (UK)/100 miles" And secondConv = "Litres/100 km") Then
            'Gallons (UK)/100 miles -> Litres per 100 km
            amount *= 2.8248094
            symbol = FormatOutput(amount, "L/100 km", True)
        ElseIf (firstConv = "Gallons (UK)/100 miles" And secondConv = "Miles/Gallon (US)") Then
            'Gallons (UK)/100 miles -> Miles per Gallon (US)
            amount = 83.2674185 / amount
            symbol = FormatOutput(amount, "Mi/Gal (US)", True)
        ElseIf (firstConv = "Gallons (UK)/100 miles" And secondConv = "Km/Gallon (US)") Then
            'Gallons (UK)/100 miles -> Km per Gallon (US)
            amount = 134.0059203 / amount
            symbol = FormatOutput(amount, "Km/Gal (US)", True)
        ElseIf (firstConv = "Gallons (UK)/100 miles" And secondConv = "Miles/Gallon (UK)") Then
            'Gallons (UK)/100 miles -> Miles per Gallon (UK)
            amount = 100 / amount
            symbol = FormatOutput(amount, "Mi/Gal (UK)", True)
        ElseIf (firstConv = "Gallons (UK)/100 miles" And secondConv = "Km/Gallon (UK)") Then
            'Gallons (UK)/100 miles -> Km per Gallon (UK)
            amount = 160.9344 / amount
            symbol = FormatOutput(amount, "Km/Gal (UK)", True)
        ElseIf (firstConv = "Gallons (UK)/100 miles" And secondConv = "Miles/Litre") Then
            'Gallons (UK)/100 miles -> Miles per Litre
            amount = 21.9969248 / amount
            symbol = FormatOutput(amount, "Mi/L", True)
        ElseIf (firstConv = "Gallons (UK)/100 miles" And secondConv = "Km/Litre") Then
            'Gallons (UK)/100 miles -> Km per Litre
            amount = 35.400619 / amount
            symbol = FormatOutput(amount, "Km/L", True)
        ElseIf (firstConv = "Gallons (UK)/100 miles" And secondConv = "Gallons (US)/100 miles") Then
            'Gallons (UK)/100 miles -> Gallons (US) per 100 miles
            amount *= 1.2009499
            symbol = FormatOutput(amount, "Gal (US)/100 mi", True)
        ElseIf (firstConv = "Gallons (UK)/100 miles" And secondConv = "Gallons (US)/100 km") Then
            'Gallons (UK)/100 miles -> Gallons (US) per 100 km
            amount *= 0.7462357
            symbol = FormatOutput(amount, "Gal (US)/100 km", True)
        ElseIf (firstConv = "Gallons (UK)/100 miles" And secondConv = "Gallons (UK)/100 km") Then
            'Gallons (UK)/100 miles -> Gallons (UK) per 100 km
            amount *= 0.6213712
            symbol = FormatOutput(amount, "Gal (UK)/100 km", True)
        ElseIf (firstConv = "Gallons (UK)/100 miles" And secondConv = "Litres/100 miles") Then
            'Gallons (UK)/100 miles -> Litres per 100 miles
            amount *= 4.54609
            symbol = FormatOutput(amount, "L/100 mi", True)
        End If
        Return symbol
        '//Gallons (UK)/100 km
L11:
        If (firstConv = "Gallons (UK)/100 km" And secondConv = "Gallons (UK)/100 km") Then
            'Gallons (UK)/100 km -> Gallons (UK)/100 km
            symbol = FormatOutput(amount, "Gal (UK)/100 km", True)
        ElseIf (firstConv = "Gallons (UK)/100 km" And secondConv = "Litres/100 km") Then
            'Gallons (UK)/100 km-> Litres per 100 km
            amount *= 4.54609
            ' Example: 5 gal (UK)/100 km × 4.54609 = 22.73045 L/100 km.
            symbol = FormatOutput(amount, "L/100 km", True)
        ElseIf (firstConv = "Gallons (UK)/100 km" And secondConv = "Miles/Gallon (US)") Then
            'Gallons (UK)/100 km -> Miles per Gallon (US)
            amount = 51.7399751 / amount
            symbol = FormatOutput(amount, "Mi/Gal (US)", True)
        ElseIf (firstConv = "Gallons (UK)/100 km" And secondConv = "Km/Gallon (US)") Then
            'Gallons (UK)/100 km -> Km per Gallon (US)
            amount = 83.2674185 / amount
            symbol = FormatOutput(amount, "Km/Gal (US)", True)
        ElseIf (firstConv = "Gallons (UK)/100 km" And secondConv = "Miles/Gallon (UK)") Then
            'Gallons (UK)/100 km -> Miles per Gallon (UK)
            amount = 62.1371192 / amount
            symbol = FormatOutput(amount, "Mi/Gal (UK)", True)
        ElseIf (firstConv = "Gallons (UK)/100 km" And secondConv = "Km/Gallon (UK)") Then
            'Gallons (UK)/100 km -> Km per Gallon (UK)
            amount = 100 / amount
            symbol = FormatOutput(amount, "Km/Gal (UK)", True)
        ElseIf (firstConv = "Gallons (UK)/100 km" And secondConv = "Miles/Litre") Then
            'Gallons (UK)/100 km -> Miles per Litre
            amount = 13.6682554 / amount
            symbol = FormatOutput(amount, "Mi/L", True)
        ElseIf (firstConv = "Gallons (UK)/100 km" And secondConv = "Km/Litre") Then
            'Gallons (UK)/100 km -> Km per Litre
            amount = 21.9969248 / amount
            symbol = FormatOutput(amount, "Km/L", True)
        ElseIf (firstConv = "Gallons (UK)/100 km" And secondConv = "Gallons (US)/100 miles") Then
            'Gallons (UK)/100 km -> Gallons (US) per 100 miles
            amount *= 1.9327416
            symbol = FormatOutput(amount, "Gal (US)/100 mi", True)
        ElseIf (firstConv = "Gallons (UK)/100 km" And secondConv = "Gallons (US)/100 km") Then
            'Gallons (UK)/100 km -> Gallons (US) per 100 km
            amount *= 1.2009499
            symbol = FormatOutput(amount, "Gal (US)/100 km", True)
        ElseIf (firstConv = "Gallons (UK)/100 km" And secondConv = "Gallons (UK)/100 miles") Then
            'Gallons (UK)/100 km -> Gallons (UK) per 100 miles
            amount *= 1.609344
            ' Example: 5 gal (UK)/100 km × 1.609344 = 8.04672 gal (UK)/100 mi.
            symbol = FormatOutput(amount, "Gal (UK)/100 mi", True)
        ElseIf (firstConv = "Gallons (UK)/100 km" And secondConv = "Litres/100 miles") Then
            'Gallons (UK)/100 km -> Litres per 100 miles
            amount *= 7.3162227
            symbol = FormatOutput(amount, "L/100 mi", True)
        End If
        Return symbol
        '//Litres/100 miles
L12:
        If (firstConv = "Litres/100 miles" And secondConv = "Litres/100 miles") Then
            'Litres per 100 miles -> Litres per 100 miles
            symbol = FormatOutput(amount, "L/100 mi", True)
        ElseIf (firstConv = "Litres/100 miles" And secondConv = "Litres/100 km") Then
            'Litres per 100 miles -> Litres per 100 km
            amount *= 0.6213712
            ' Example: 10 L/100 mi × 0.6213712 = 6.213712 L/100 km.
            symbol = FormatOutput(amount, "L/100 km", True)
        ElseIf (firstConv = "Litres/100 miles" And secondConv = "Miles/Gallon (US)") Then
            'Litres per 100 miles -> Miles per Gallon (US)
            amount = 378.5411784 / amount
            symbol = FormatOutput(amount, "Mi/Gal (US)", True)
        ElseIf (firstConv = "Litres/100 miles" And secondConv = "Km/Gallon (US)") Then
            'Litres per 100 miles -> Km per Gallon (US)
            amount = 609.2029742 / amount
            symbol = FormatOutput(amount, "Km/Gal (US)", True)
        ElseIf (firstConv = "Litres/100 miles" And secondConv = "Miles/Gallon (UK)") Then
            'Litres per 100 miles -> Miles per Gallon (UK)
            amount = 454.609 / amount
            symbol = FormatOutput(amount, "Mi/Gal (UK)", True)
        ElseIf (firstConv = "Litres/100 miles" And secondConv = "Km/Gallon (UK)") Then
            'Litres per 100 miles -> Km per Gallon (UK)
            amount = 731.6222665 / amount
            symbol = FormatOutput(amount, "Km/Gal (UK)", True)
        ElseIf (firstConv = "Litres/100 miles" And secondConv = "Miles/Litre") Then
            'Litres per 100 miles -> Miles per Litre
            amount = 100 / amount
            symbol = FormatOutput(amount, "Mi/L", True)
        ElseIf (firstConv = "Litres/100 miles" And secondConv = "Km/Litre") Then
            'Litres per 100 miles -> Km per Litre
            amount = 160.9344 / amount
            symbol = FormatOutput(amount, "Km/L", True)
        ElseIf (firstConv = "Litres/100 miles" And secondConv = "Gallons (US)/100 miles") Then
            'Litres per 100 miles -> Gallons (US) per 100 miles
            amount *= 0.2641721
            ' Dividing by 3.7854118 litres per US gallon. Example: 10 L/100 mi × 0.2641721 =
            ' 2.641721 gal (US)/100 mi.
            symbol = FormatOutput(amount, "Gal (US)/100 mi", True)
        ElseIf (firstConv = "Litres/100 miles" And secondConv = "Gallons (US)/100 km") Then
            'Litres per 100 miles -> Gallons (US) per 100 km
            amount *= 0.1641489
            symbol = FormatOutput(amount, "Gal (US)/100 km", True)
        ElseIf (firstConv = "Litres/100 miles" And secondConv = "Gallons (UK)/100 miles") Then
            'Litres per 100 miles -> Gallons (UK) per 100 miles
            amount *= 0.2199692
            symbol = FormatOutput(amount, "Gal (UK)/100 mi", True)
        ElseIf (firstConv = "Litres/100 miles" And secondConv = "Gallons (UK)/100 km") Then
            'Litres per 100 miles -> Gallons (UK) per 100 km
            amount *= 0.1366826
            symbol = FormatOutput(amount, "Gal (UK)/100 km", True)
        End If
        ' This is the last block, so its Return is the only exit for "Litres/100 miles". An
        ' unknown target returns the empty string set at the start.
        Return symbol
    End Function
End Class
