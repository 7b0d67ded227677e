' Provides a weight unit converter with three parts. FormatConversion builds the UCWindow control,
' with seven units in both combo boxes. ShowInformation fills a ConvInfo structure with the same
' unit names and an HTML description. Converting takes two steps: GetConv turns each plural combo
' label into a singular unit key. Convert then picks a fixed multiplier for that pair of keys,
' scales the amount, and passes it to FormatOutput with a plural unit label. An unknown label or
' key makes an empty string rather than an error.
Imports System.Math
Imports System.Windows.Forms
Imports CPLStrucs
Imports ConversionLibrary

''' <summary>
''' Every member is Shared, so callers use the type directly without an instance. Convert and
''' GetConv are declared Shadows, which hides any same-named members of ConversionLib instead of
''' overriding them, so a call through a ConversionLib reference will not reach these versions.
''' </summary>
Public Class Weight
    Inherits ConversionLib


#Region "Required Code for Base"
    ''' <summary>
    ''' Creates the UserControl to display when this conversion is selected.
    ''' </summary>
    ''' <returns>UserControl to display when conversion is selected.</returns>
    Public Shared Function FormatConversion() As UCWindow
        'Declare new usercontrol
        Dim uc As New UCWindow(True)

        'Set usercontrol options
        uc.type = "Weight"
        uc.lnkInfo.Visible = False
        ' The tool strip caption and uc.type both use "Weight", which is the same string as
        ' conversionName in ShowInformation.
        uc.tslConversion.Text = "Weight"

        'Add options to FROM combo box
        With uc.cmbFrom.Items
            ' These item texts must match GetConv's Case labels exactly. That is how a selection
            ' becomes the key that Convert expects. Adding a unit means editing both combo lists,
            ' convOptions, GetConv and Convert.
            .Add("Kilograms")
            .Add("Grams")
            .Add("Pounds")
            .Add("Ounces")
            .Add("Stones")
            .Add("Tonnes")
            .Add("Tons")
        End With

        'Add options to TO combo box
        With uc.cmbTo.Items
            ' Same seven entries in the same order as the FROM list, so index 0 is Kilograms in
            ' both boxes.
            .Add("Kilograms")
            .Add("Grams")
            .Add("Pounds")
            .Add("Ounces")
            .Add("Stones")
            .Add("Tonnes")
            .Add("Tons")
        End With

        'Set default properties
        uc.cmbFrom.SelectedIndex = 0
        ' Progress, the invert box and the status text are reset so that each new control starts
        ' in the same idle state.
        uc.Progress.Value = 0
        ' With both combos at index 0, the first pair offered is Kilograms to Kilograms, which
        ' goes through Convert unchanged.
        uc.cmbTo.SelectedIndex = 0
        ' The result box starts at "0" while the amount box is left empty, so a value shows before
        ' any input is typed.
        uc.tbResult.Text = "0"
        uc.tbAmount.Text = String.Empty
        uc.lnkInfo.Visible = False
        uc.chkInvert.CheckState = CheckState.Unchecked
        uc.tssMain.Text = "Ready"
        uc.tbAmount.Focus()

        'Return usercontrol
        Return uc
    End Function

    ''' <summary>
    ''' Returns the information on this conversion.
    ''' </summary>
    ''' <returns>ConvInfo structure containing the information on the conversion.</returns>
    Public Shared Function ShowInformation() As ConvInfo
        'Create structure to hold information
        Dim cInfo As New ConvInfo

        'Create and set options
        Dim convOptions() As String = {"Kilograms", "Grams", "Pounds", "Ounces", "Stones", _
            "Tonnes", "Tons"}

        'Create information about the conversion
        Dim info As String = _
            "This library can convert metric and imperial weights. Supported units are:" _
            & "<table class=""t1""><caption class=""cl"">Supported Units</caption><thead><tr><th scope=""col"">Unit</th><th scope=""col"">Smallest Unit</th></tr></thead><tfoot><tr><th scope=""col"">Unit</th><th scope=""col"">Smallest Unit</th></tr></tfoot><tbody>" _
            & "<tr><td>Gram</td><td>milligram</td></tr>" _
            & "<tr><td>Kilogram</td><td>1g</td></tr>" _
            & "<tr><td>Pound</td><td>1g</td></tr>" _
            & "<tr><td>Ounce</td><td>1g</td></tr>" _
            & "<tr><td>Stone</td><td>1g</td></tr><tbody></table>"

        'Assign information to structure
        With cInfo
            .common = True
            .conversionName = "Weight"
            .convInformation = info
            ' convOptions lists the same seven plural names as the combo boxes, in the same order.
            .convOptions = convOptions
            .dateAdded = "2010-05-11 17:14:54"
        End With

        'Return the information
        Return cInfo
    End Function
#End Region


#Region "Code needed to Convert"
    ''' <summary>
    ''' Converts the given amount into the second conversion.
    ''' </summary>
    ''' <param name="amount">Amount to convert</param>
    ''' <param name="firstConv">Units amount is currently in</param>
    ''' <param name="secondConv">Units needed for conversion</param>
    ''' <returns>Converted amount as string</returns>
    Public Shared Shadows Function Convert(ByVal amount As Double, ByVal firstConv As String, ByVal secondConv As String) As String
        'Create holding string
        Dim Result As String = String.Empty

        'Select the conversion block for the input scheme
        Select Case firstConv
            ' The empty Kilogram case falls out of the Select to the kilogram If chain after End
            ' Select. Every other matched unit returns inside its own Case, so that chain only
            ' runs for Kilogram or for an unmatched key.
            Case "Kilogram"
                'Kilogram conversions are handled below
            Case "Gram"
                ' Within each Case the firstConv test is already true, so only secondConv picks
                ' the branch. If secondConv matches no branch, Result stays empty and is returned
                ' as is. Example: 500 Gram to Pound is 500 × 0.0022046226218 = 1.1023113109,
                ' passed to FormatOutput with "Pound(s)".
                If firstConv = "Gram" And secondConv = "Gram" Then
                    Result = FormatOutput(amount, "Gram(s)", True)
                ElseIf firstConv = "Gram" And secondConv = "Kilogram" Then
                    ' amount is passed ByVal, so scaling it in place changes only this local copy,
                    ' not the caller's variable.
                    amount *= 0.001
                    Result = FormatOutput(amount, "Kilogram(s)", True)
                ElseIf firstConv = "Gram" And secondConv = "Pound" Then
                    amount *= 0.0022046226218 'Accurate conversion 0.00220462262185
                    Result = FormatOutput(amount, "Pound(s)", True)
                ElseIf firstConv = "Gram" And secondConv = "Ounce" Then
                    amount *= 0.03527396195 'Accurate conversion 0.0352739619496
                    Result = FormatOutput(amount, "Ounce(s)", True)
                ElseIf firstConv = "Gram" And secondConv = "Stone" Then
                    amount *= 0.00015747304442
                    Result = FormatOutput(amount, "Stone(s)", True)
                ElseIf firstConv = "Gram" And secondConv = "Tonne" Then
                    amount *= 0.000001
                    Result = FormatOutput(amount, "Tonne(s)", True)
                ElseIf firstConv = "Gram" And secondConv = "Ton" Then
                    amount *= 0.000001
                    Result = FormatOutput(amount, "Ton(s)", True)
                End If
                ' Returning here keeps a Gram conversion from also running through the kilogram
                ' chain below.
                Return Result
            Case "Pound"
                If firstConv = "Pound" And secondConv = "Pound" Then
                    Result = FormatOutput(amount, "Pound(s)", True)
                ElseIf firstConv = "Pound" And secondConv = "Kilogram" Then
                    ' Example: 2 Pound × 0.45359237 = 0.90718474 Kilogram(s).
                    amount *= 0.45359237
                    Result = FormatOutput(amount, "Kilogram(s)", True)
                ElseIf firstConv = "Pound" And secondConv = "Gram" Then
                    amount *= 453.59237
                    Result = FormatOutput(amount, "Gram(s)", True)
                ElseIf firstConv = "Pound" And secondConv = "Ounce" Then
                    amount *= 16
                    Result = FormatOutput(amount, "Ounce(s)", True)
                ElseIf firstConv = "Pound" And secondConv = "Stone" Then
                    ' The factor is 1/14 cut to ten places, so 7 pounds gives 0.4999999998 rather
                    ' than exactly 0.5 stone, and FormatOutput receives that value.
                    amount *= 0.0714285714 'Recurring number, correct to 10DP
                    Result = FormatOutput(amount, "Stone(s)", True)
                ElseIf firstConv = "Pound" And secondConv = "Tonne" Then
                    amount *= 0.00045359237
                    Result = FormatOutput(amount, "Tonne(s)", True)
                ElseIf firstConv = "Pound" And secondConv = "Ton" Then
                    amount *= 0.00045359237
                    Result = FormatOutput(amount, "Ton(s)", True)
                End If
                Return Result
            Case "Ounce"
                If firstConv = "Ounce" And secondConv = "Ounce" Then
                    Result = FormatOutput(amount, "Ounce(s)", True)
                ElseIf firstConv = "Ounce" And secondConv = "Kilogram" Then
                    amount *= 0.028349523125
                    Result = FormatOutput(amount, "Kilogram(s)", True)
                ElseIf firstConv = "Ounce" And secondConv = "Gram" Then
                    amount *= 28.349523125
                    Result = FormatOutput(amount, "Gram(s)", True)
                ElseIf firstConv = "Ounce" And secondConv = "Pound" Then
                    ' 0.0625 is exactly 1/16 and can be held exactly in a Double, so 8 ounces
                    ' gives exactly 0.5 pound.
                    amount *= 0.0625
                    Result = FormatOutput(amount, "Pound(s)", True)
                ElseIf firstConv = "Ounce" And secondConv = "Stone" Then
                    ' 1/224 cut to twelve places. The error grows with the amount: 224 ounces
                    ' gives 0.999999999936 rather than 1.
                    amount *= 0.004464285714
                    Result = FormatOutput(amount, "Stone(s)", True)
                ElseIf firstConv = "Ounce" And secondConv = "Tonne" Then
                    amount *= 0.000028349523125
                    Result = FormatOutput(amount, "Tonne(s)", True)
                ElseIf firstConv = "Ounce" And secondConv = "Ton" Then
                    amount *= 0.000028349523125
                    Result = FormatOutput(amount, "Ton(s)", True)
                End If
                Return Result
            Case "Stone"
                If firstConv = "Stone" And secondConv = "Stone" Then
                    Result = FormatOutput(amount, "Stone(s)", True)
                ElseIf firstConv = "Stone" And secondConv = "Kilogram" Then
                    ' This factor is 14 × 0.45359237, the pound-to-kilogram factor used above, so
                    ' stone and pound results stay consistent.
                    amount *= 6.35029318
                    Result = FormatOutput(amount, "Kilogram(s)", True)
                ElseIf firstConv = "Stone" And secondConv = "Gram" Then
                    amount *= 6350.29318
                    Result = FormatOutput(amount, "Gram(s)", True)
                ElseIf firstConv = "Stone" And secondConv = "Pound" Then
                    amount *= 14
                    Result = FormatOutput(amount, "Pound(s)", True)
                ElseIf firstConv = "Stone" And secondConv = "Ounce" Then
                    ' 224 is 14 × 16, the stone-to-pound factor times the pound-to-ounce factor.
                    amount *= 224
                    Result = FormatOutput(amount, "Ounce(s)", True)
                ElseIf firstConv = "Stone" And secondConv = "Tonne" Then
                    amount *= 0.00635029318
                    Result = FormatOutput(amount, "Tonne(s)", True)
                ElseIf firstConv = "Stone" And secondConv = "Ton" Then
                    amount *= 0.00635029318
                    Result = FormatOutput(amount, "Ton(s)", True)
                End If
                Return Result
            Case "Tonne"
                If firstConv = "Tonne" And secondConv = "Tonne" Then
                    Result = FormatOutput(amount, "Tonne(s)", True)
                ElseIf firstConv = "Tonne" And secondConv = "Kilogram" Then
                    amount *= 1000
                    Result = FormatOutput(amount, "Kilogram(s)", True)
                ElseIf firstConv = "Tonne" And secondConv = "Gram" Then
                    amount *= 1000000
                    Result = FormatOutput(amount, "Gram(s)", True)
                ElseIf firstConv = "Tonne" And secondConv = "Pound" Then
                    amount *= 2204.6226218
                    Result = FormatOutput(amount, "Pound(s)", True)
                ElseIf firstConv = "Tonne" And secondConv = "Ounce" Then
                    amount *= 35273.96195
                    Result = FormatOutput(amount, "Ounce(s)", True)
                ElseIf firstConv = "Tonne" And secondConv = "Stone" Then
                    amount *= 157.47304442
                    Result = FormatOutput(amount, "Stone(s)", True)
                ElseIf firstConv = "Tonne" And secondConv = "Ton" Then
                    ' Multiplying by 1 leaves the number unchanged, so only the unit label in the
                    ' output differs.
                    amount *= 1
                    Result = FormatOutput(amount, "Ton(s)", True)
                End If
                Return Result
            ' The Ton block uses the same multipliers as the Tonne block for every target, so the
            ' two keys give the same numbers.
            Case "Ton"
                If firstConv = "Ton" And secondConv = "Ton" Then
                    Result = FormatOutput(amount, "Ton(s)", True)
                ElseIf firstConv = "Ton" And secondConv = "Kilogram" Then
                    amount *= 1000
                    Result = FormatOutput(amount, "Kilogram(s)", True)
                ElseIf firstConv = "Ton" And secondConv = "Gram" Then
                    amount *= 1000000
                    Result = FormatOutput(amount, "Gram(s)", True)
                ElseIf firstConv = "Ton" And secondConv = "Pound" Then
                    amount *= 2204.6226218
                    Result = FormatOutput(amount, "Pound(s)", True)
                ElseIf firstConv = "Ton" And secondConv = "Ounce" Then
                    amount *= 35273.96195
                    Result = FormatOutput(amount, "Ounce(s)", True)
                ElseIf firstConv = "Ton" And secondConv = "Stone" Then
                    amount *= 157.47304442
                    Result = FormatOutput(amount, "Stone(s)", True)
                ElseIf firstConv = "Ton" And secondConv = "Tonne" Then
                    ' As in the Tonne-to-Ton branch, the factor of 1 passes the number through,
                    ' and only the label becomes "Tonne(s)".
                    amount *= 1
                    Result = FormatOutput(amount, "Tonne(s)", True)
                End If
                Return Result
        End Select


        'Kilogram conversions
        If firstConv = "Kilogram" And secondConv = "Kilogram" Then
            ' This chain is also reached when firstConv matched no Case. In that case none of
            ' these tests hold either, so Result stays empty.
            Result = FormatOutput(amount, "Kilogram(s)", True)
        ElseIf firstConv = "Kilogram" And secondConv = "Gram" Then
            amount *= 1000
            Result = FormatOutput(amount, "Gram(s)", True)
        ElseIf firstConv = "Kilogram" And secondConv = "Pound" Then
            ' Example: 10 Kilogram × 2.2046226218 = 22.046226218 Pound(s).
            amount *= 2.2046226218 'Accurate conversion 2.20462262185
            Result = FormatOutput(amount, "Pound(s)", True)
        ElseIf firstConv = "Kilogram" And secondConv = "Ounce" Then
            amount *= 35.27396195 'Accurate conversion 35.2739619496
            Result = FormatOutput(amount, "Ounce(s)", True)
        ElseIf firstConv = "Kilogram" And secondConv = "Stone" Then
            ' This is about the reciprocal of the stone factor 6.35029318, so converting a value
            ' to stones and back returns close to, but not exactly, the original.
            amount *= 0.15747304442
            Result = FormatOutput(amount, "Stone(s)", True)
        ElseIf firstConv = "Kilogram" And secondConv = "Tonne" Then
            amount *= 0.001
            Result = FormatOutput(amount, "Tonne(s)", True)
        ElseIf firstConv = "Kilogram" And secondConv = "Ton" Then
            amount *= 0.001
            Result = FormatOutput(amount, "Ton(s)", True)
        End If

        'Return result
        Return Result
    End Function

    ''' <summary>
    ''' Gets a value from combobox switches
    ''' </summary>
    ''' <param name="text">Text from combobox</param>
    ''' <returns>Hardcoded value</returns>
    Public Shared Shadows Function GetConv(ByVal text As String) As String
        'Create holding variable
        Dim Result As String = String.Empty

        'Decide which text to return
        Select Case text
            ' Each plural label from the combo boxes maps to the singular key that Convert's Case
            ' and If tests compare against. Any other text leaves Result as String.Empty, and
            ' Convert, given an empty key, returns an empty string.
            Case "Kilograms"
                Result = "Kilogram"
            Case "Grams"
                Result = "Gram"
            Case "Pounds"
                Result = "Pound"
            Case "Ounces"
                Result = "Ounce"
            Case "Stones"
                Result = "Stone"
            Case "Tonnes"
                Result = "Tonne"
            Case "Tons"
                Result = "Ton"
        End Select

        'Return result
        Return Result
    End Function
#End Region

End Class
