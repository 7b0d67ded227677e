Imports UCPluginBase
Imports UCPluginBase.Interfaces

Namespace Conversions
''' <summary>
''' Speed conversion plug-in. Every unit in GetConvertFromList is both a source and a target, so
''' Convert needs a branch for each of the 13 × 13 ordered pairs. The class is marked Serializable,
''' so any instance field added later must itself be serializable.
''' </summary>
<Serializable()> Public NotInheritable Class Speed
    Implements IConversion
    ''' <summary>
    ''' A constant False that depends on no input or state. A zero result, such as input 0 for any
    ''' pair, is returned by Convert like any other value.
    ''' </summary>
    ReadOnly Property DisableZeroResultDialogue As Boolean Implements IConversion.DisableZeroResultDialogue
        Get
            Return False
        End Get
    End Property



    ''' <summary>
    ''' Returns the converted value, a space, then the target unit name. For example, input "10"
    ''' from "Kilometers Per Hour" to "Meters Per Second" gives 10 × 0.27777777778 = 2.7777777778,
    ''' returned as "2.7777777778 Meters Per Second". The digits follow Double formatting in the
    ''' current culture. failed is only ever set to True and never reset here, so a caller that
    ''' reuses its variable still sees an earlier True.
    ''' </summary>
    Public Function Convert(host As IHost, input As Object, fromItem As Object, toItem As Object, otherArgs() As Object, ByRef failed As Boolean) As String Implements IConversion.Convert
        ' Inferred as String from the literal, so assigning the Object items below is a string
        ' conversion that can throw.
        Dim fromUnit = "" 'from
        ' Holds the target name that every If test inside the chosen Case compares against. Each
        ' branch then appends its own literal, so the label in the result matches the test that
        ' passed.
        Dim toUnit = "" 'to
        ' Receives the parsed input and is then overwritten in place with the product, so each
        ' branch returns the converted figure rather than the original.
        Dim amount As Double = 0

        ' All three conversions sit inside the Try, so a bad item or a non-numeric entry is
        ' reported before any arithmetic runs. The initial 0 in amount is never used, because both
        ' failure paths return.
        Try
            ' An item that cannot become a String throws InvalidCastException, which the first
            ' Catch handles. A bad unit item is therefore reported as an invalid entry, not as a
            ' system error. A Nothing item becomes a Nothing string without throwing and later
            ' matches no Case.
            fromUnit = fromItem
            ' Converted before the input, so an unconvertible toItem is caught even when the
            ' number itself would parse.
            toUnit = toItem
            ' CDbl parses strings with the current culture, so the decimal separator typed must
            ' match the system setting. Text that is not a number throws InvalidCastException.
            amount = CDbl(input)
        Catch ex As InvalidCastException
            ' Hands the plug-in instance itself to the host. The wording and display of the
            ' message come from the host, not from this class.
            host.ShowInvalidEntryError(Me)
            ' Set before returning so the caller can tell that the returned string is an error
            ' text and not a result.
            failed = True
            ' The returned text is read from the host property, not written here.
            Return host.InvalidEntryErrorMessage
        Catch ex As Exception
            ' Any exception other than InvalidCastException from the three conversions ends up
            ' here, and it is passed with the exception object to
            ' MessageBoxes.ShowConversionError.
            MessageBoxes.ShowConversionError(Me, ex)
            failed = True
            ' A fixed literal, unlike the host-supplied text in the InvalidCastException path, so
            ' callers get different strings for the two failure kinds.
            Return "System Error"
        End Try

        ' Dispatch is on the source unit only, and inside each Case the target unit decides. An
        ' unknown or missing unit on either side matches no branch and falls through to the empty
        ' result at the end. Double multiplication never throws, so none of the branches below can
        ' set failed.
        Select Case fromUnit

            ' Inside this Case the fromUnit half of every If test is already true, so only toUnit
            ' picks the branch. VB And evaluates both operands, which adds one string comparison
            ' per test but does not change the outcome.
            Case "Angstroms (UK)"
                ' Same-unit pairs return the parsed value unchanged. The output is the value as
                ' reformatted from Double, not the text entered, so "1.50" comes back as "1.5".
                If fromUnit = "Angstroms (UK)" And toUnit = "Angstroms (UK)" Then Return amount & " Angstroms (UK)"
                ' Each factor is the reciprocal of the one for the reversed pair. Here the
                ' 0.0000000003280839895 to Feet Per Second pairs with 3048000000 for Feet Per Second
                ' to Angstroms (UK), and their product is 1. Changing one factor means changing its partner too.
                If fromUnit = "Angstroms (UK)" And toUnit = "Angstroms (US)" Then
                    ' A factor of 1, so both Angstroms variants carry the same value, and every
                    ' factor in the two Angstroms Cases is identical. For example, 5 returns "5
                    ' Angstroms (US)".
                    amount = amount * 1
                    Return amount & " Angstroms (US)"
                End If
                If fromUnit = "Angstroms (UK)" And toUnit = "Feet Per Second" Then
                    ' Each Angstroms factor equals the Meters Per Second factor for the same
                    ' target scaled by 0.0000000001, because Meters Per Second to Angstroms is
                    ' 10000000000. Here 3.280839895 × 0.0000000001 gives this value.
                    amount = amount * 0.0000000003280839895
                    Return amount & " Feet Per Second"
                End If
                If fromUnit = "Angstroms (UK)" And toUnit = "Kilometers Per Hour" Then
                    ' 3.6 × 0.0000000001 = 0.00000000036, so 1000000000 Angstroms (UK) comes to
                    ' 0.36 Kilometers Per Hour.
                    amount = amount * 0.00000000036
                    Return amount & " Kilometers Per Hour"
                End If
                If fromUnit = "Angstroms (UK)" And toUnit = "Kilometers Per Second" Then
                    ' 0.001 × 0.0000000001, so 1 Kilometers Per Second corresponds to
                    ' 10000000000000 Angstroms, the factor used in the Kilometers Per Second Case.
                    amount = amount * 0.0000000000001
                    Return amount & " Kilometers Per Second"
                End If
                If fromUnit = "Angstroms (UK)" And toUnit = "Knot" Then
                    ' Example: 10000000000 Angstroms (UK) comes to about 1.9438444924 Knot.
                    amount = amount * 0.00000000019438444924
                    Return amount & " Knot"
                End If
                ' Mach (SI Standard) and Speed of Sound carry identical factors in every Case, so
                ' an edit to one must be repeated for the other.
                If fromUnit = "Angstroms (UK)" And toUnit = "Mach (SI Standard)" Then
                    ' Equals the Meters Per Second to Mach factor 0.002938669958 times
                    ' 0.0000000001. That factor is in turn 1 ÷ 340.29.
                    amount = amount * 0.0000000000002938669958
                    Return amount & " Mach (SI Standard)"
                End If
                If fromUnit = "Angstroms (UK)" And toUnit = "Meters Per Second" Then
                    ' 25 Angstroms (UK) comes to 0.0000000025 Meters Per Second.
                    amount = amount * 0.0000000001
                    Return amount & " Meters Per Second"
                End If
                If fromUnit = "Angstroms (UK)" And toUnit = "Miles Per Hour" Then
                    ' The Miles Per Hour and Miles Per Second factors here differ by 3600:
                    ' 0.00000000022369362921 ÷ 3600 ≈ 0.000000000000062137.
                    amount = amount * 0.00000000022369362921
                    Return amount & " Miles Per Hour"
                End If
                If fromUnit = "Angstroms (UK)" And toUnit = "Miles Per Second" Then
                    ' The second smallest factor in this Case, after Parsecs Per Year.
                    amount = amount * 0.000000000000062137119224
                    Return amount & " Miles Per Second"
                End If
                If fromUnit = "Angstroms (UK)" And toUnit = "Nanometers Per Second" Then
                    ' Ten Angstroms make one Nanometers Per Second here. With the factor 10 in the
                    ' Nanometers Per Second Case, 20 Angstroms (UK) gives 2, and converting 2 back
                    ' gives 20.
                    amount = amount * 0.1
                    Return amount & " Nanometers Per Second"
                End If
                If fromUnit = "Angstroms (UK)" And toUnit = "Parsecs Per Year" Then
                    ' The smallest factor in the table. Even large inputs give tiny results:
                    ' 10000000000 Angstroms (UK) comes to about 0.000000001022712165 Parsecs Per
                    ' Year.
                    amount = amount * 0.0000000000000000001022712165
                    Return amount & " Parsecs Per Year"
                End If
                If fromUnit = "Angstroms (UK)" And toUnit = "Speed of Sound" Then
                    ' Last test in this Case. A toUnit that none of the tests above matched leaves
                    ' the Select here and reaches the empty-string return.
                    amount = amount * 0.0000000000002938669958
                    Return amount & " Speed of Sound"
                End If
            ' Uses line for line the same factors as the Angstroms (UK) Case, and only the names
            ' in the tests and the appended labels differ. A factor edited there must also be
            ' edited here.
            Case "Angstroms (US)"
                ' The identity branch comes first, so a same-unit request returns before any
                ' multiplication.
                If fromUnit = "Angstroms (US)" And toUnit = "Angstroms (US)" Then Return amount & " Angstroms (US)"
                If fromUnit = "Angstroms (US)" And toUnit = "Angstroms (UK)" Then
                    ' Counterpart of the factor-1 branch in the Angstroms (UK) Case, so converting
                    ' between the two variants in either direction leaves the number unchanged.
                    amount = amount * 1
                    Return amount & " Angstroms (UK)"
                End If
                If fromUnit = "Angstroms (US)" And toUnit = "Feet Per Second" Then
                    amount = amount * 0.0000000003280839895
                    Return amount & " Feet Per Second"
                End If
                If fromUnit = "Angstroms (US)" And toUnit = "Kilometers Per Hour" Then
                    amount = amount * 0.00000000036
                    Return amount & " Kilometers Per Hour"
                End If
                If fromUnit = "Angstroms (US)" And toUnit = "Kilometers Per Second" Then
                    amount = amount * 0.0000000000001
                    Return amount & " Kilometers Per Second"
                End If
                If fromUnit = "Angstroms (US)" And toUnit = "Knot" Then
                    amount = amount * 0.00000000019438444924
                    Return amount & " Knot"
                End If
                If fromUnit = "Angstroms (US)" And toUnit = "Mach (SI Standard)" Then
                    amount = amount * 0.0000000000002938669958
                    Return amount & " Mach (SI Standard)"
                End If
                If fromUnit = "Angstroms (US)" And toUnit = "Meters Per Second" Then
                    amount = amount * 0.0000000001
                    Return amount & " Meters Per Second"
                End If
                If fromUnit = "Angstroms (US)" And toUnit = "Miles Per Hour" Then
                    amount = amount * 0.00000000022369362921
                    Return amount & " Miles Per Hour"
                End If
                If fromUnit = "Angstroms (US)" And toUnit = "Miles Per Second" Then
                    amount = amount * 0.000000000000062137119224
                    Return amount & " Miles Per Second"
                End If
                If fromUnit = "Angstroms (US)" And toUnit = "Nanometers Per Second" Then
                    amount = amount * 0.1
                    Return amount & " Nanometers Per Second"
                End If
                If fromUnit = "Angstroms (US)" And toUnit = "Parsecs Per Year" Then
                    amount = amount * 0.0000000000000000001022712165
                    Return amount & " Parsecs Per Year"
                End If
                If fromUnit = "Angstroms (US)" And toUnit = "Speed of Sound" Then
                    amount = amount * 0.0000000000002938669958
                    Return amount & " Speed of Sound"
                End If
            ' Each factor in this Case equals, up to rounding, 0.3048 times the Meters Per Second
            ' factor for the same target. For Kilometers Per Hour, 0.3048 × 3.6 = 1.09728.
            Case "Feet Per Second"
                If fromUnit = "Feet Per Second" And toUnit = "Feet Per Second" Then Return amount & " Feet Per Second"
                If fromUnit = "Feet Per Second" And toUnit = "Angstroms (UK)" Then
                    ' 0.3048 × 10000000000. The literal is a Long, which is widened to Double by
                    ' the multiplication with amount.
                    amount = amount * 3048000000
                    Return amount & " Angstroms (UK)"
                End If
                If fromUnit = "Feet Per Second" And toUnit = "Angstroms (US)" Then
                    amount = amount * 3048000000
                    Return amount & " Angstroms (US)"
                End If
                If fromUnit = "Feet Per Second" And toUnit = "Kilometers Per Hour" Then
                    amount = amount * 1.09728
                    Return amount & " Kilometers Per Hour"
                End If
                If fromUnit = "Feet Per Second" And toUnit = "Kilometers Per Second" Then
                    ' 0.3048 ÷ 1000, so 1000 Feet Per Second comes to 0.3048 Kilometers Per
                    ' Second.
                    amount = amount * 0.0003048
                    Return amount & " Kilometers Per Second"
                End If
                If fromUnit = "Feet Per Second" And toUnit = "Knot" Then
                    ' About 0.3048 × 1.9438444925, so 100 Feet Per Second comes to about 59.248
                    ' Knot.
                    amount = amount * 0.5924838013
                    Return amount & " Knot"
                End If
                If fromUnit = "Feet Per Second" And toUnit = "Mach (SI Standard)" Then
                    amount = amount * 0.00089570660319
                    Return amount & " Mach (SI Standard)"
                End If
                If fromUnit = "Feet Per Second" And toUnit = "Meters Per Second" Then
                    ' An exact factor and the anchor for this Case. 10 Feet Per Second comes to
                    ' 3.048 Meters Per Second.
                    amount = amount * 0.3048
                    Return amount & " Meters Per Second"
                End If
                If fromUnit = "Feet Per Second" And toUnit = "Miles Per Hour" Then
                    ' 3600 ÷ 5280 rounded, following from the Miles Per Second factors 5280 and
                    ' 3600. 22 Feet Per Second comes to about 15 Miles Per Hour.
                    amount = amount * 0.68181818182
                    Return amount & " Miles Per Hour"
                End If
                If fromUnit = "Feet Per Second" And toUnit = "Miles Per Second" Then
                    ' 1 ÷ 5280 rounded, so 5280 Feet Per Second comes to about 1 Miles Per Second.
                    amount = amount * 0.00018939393939
                    Return amount & " Miles Per Second"
                End If
                If fromUnit = "Feet Per Second" And toUnit = "Nanometers Per Second" Then
                    ' 0.3048 × 1000000000.
                    amount = amount * 304800000
                    Return amount & " Nanometers Per Second"
                End If
                If fromUnit = "Feet Per Second" And toUnit = "Parsecs Per Year" Then
                    ' About 0.3048 × 0.000000001022712165, which is the Meters Per Second to
                    ' Parsecs Per Year factor.
                    amount = amount * 0.00000000031172266791
                    Return amount & " Parsecs Per Year"
                End If
                If fromUnit = "Feet Per Second" And toUnit = "Speed of Sound" Then
                    amount = amount * 0.00089570660319
                    Return amount & " Speed of Sound"
                End If
            ' Factors in this Case are the Meters Per Second factors divided by 3.6, since 1
            ' Kilometers Per Hour is 0.27777777778 Meters Per Second in the branch below.
            Case "Kilometers Per Hour"
                If fromUnit = "Kilometers Per Hour" And toUnit = "Kilometers Per Hour" Then Return amount & " Kilometers Per Hour"
                If fromUnit = "Kilometers Per Hour" And toUnit = "Angstroms (UK)" Then
                    ' 10000000000 ÷ 3.6, rounded to one decimal place.
                    amount = amount * 2777777777.8
                    Return amount & " Angstroms (UK)"
                End If
                If fromUnit = "Kilometers Per Hour" And toUnit = "Angstroms (US)" Then
                    amount = amount * 2777777777.8
                    Return amount & " Angstroms (US)"
                End If
                If fromUnit = "Kilometers Per Hour" And toUnit = "Feet Per Second" Then
                    ' The reciprocal of 1.09728 from the Feet Per Second Case. 1.09728 Kilometers
                    ' Per Hour comes back to about 1 Feet Per Second.
                    amount = amount * 0.91134441529
                    Return amount & " Feet Per Second"
                End If
                If fromUnit = "Kilometers Per Hour" And toUnit = "Kilometers Per Second" Then
                    ' 1 ÷ 3600, so 3600 Kilometers Per Hour comes to about 1 Kilometers Per
                    ' Second.
                    amount = amount * 0.00027777777778
                    Return amount & " Kilometers Per Second"
                End If
                If fromUnit = "Kilometers Per Hour" And toUnit = "Knot" Then
                    ' 1 ÷ 1.852, the Knot to Kilometers Per Hour factor. 1.852 Kilometers Per Hour
                    ' comes to about 1 Knot.
                    amount = amount * 0.53995680346
                    Return amount & " Knot"
                End If
                If fromUnit = "Kilometers Per Hour" And toUnit = "Mach (SI Standard)" Then
                    ' 1 ÷ 1225.044, so 1225.044 Kilometers Per Hour comes to about 1 Mach (SI
                    ' Standard).
                    amount = amount * 0.00081629721056
                    Return amount & " Mach (SI Standard)"
                End If
                If fromUnit = "Kilometers Per Hour" And toUnit = "Meters Per Second" Then
                    amount = amount * 0.27777777778
                    Return amount & " Meters Per Second"
                End If
                If fromUnit = "Kilometers Per Hour" And toUnit = "Miles Per Hour" Then
                    ' 1 ÷ 1.609344, so 100 Kilometers Per Hour comes to about 62.137 Miles Per
                    ' Hour.
                    amount = amount * 0.62137119224
                    Return amount & " Miles Per Hour"
                End If
                If fromUnit = "Kilometers Per Hour" And toUnit = "Miles Per Second" Then
                    ' The Miles Per Hour factor 0.62137119224 divided by 3600.
                    amount = amount * 0.00017260310896
                    Return amount & " Miles Per Second"
                End If
                If fromUnit = "Kilometers Per Hour" And toUnit = "Nanometers Per Second" Then
                    ' 1000000000 ÷ 3.6, rounded to two decimal places.
                    amount = amount * 277777777.78
                    Return amount & " Nanometers Per Second"
                End If
                If fromUnit = "Kilometers Per Hour" And toUnit = "Parsecs Per Year" Then
                    ' 0.000000001022712165 ÷ 3.6.
                    amount = amount * 0.00000000028408671251
                    Return amount & " Parsecs Per Year"
                End If
                If fromUnit = "Kilometers Per Hour" And toUnit = "Speed of Sound" Then
                    amount = amount * 0.00081629721056
                    Return amount & " Speed of Sound"
                End If
            ' Every factor in this Case is 1000 times the matching Meters Per Second factor, since
            ' Kilometers Per Second to Meters Per Second is 1000.
            Case "Kilometers Per Second"
                If fromUnit = "Kilometers Per Second" And toUnit = "Kilometers Per Second" Then Return amount & " Kilometers Per Second"
                If fromUnit = "Kilometers Per Second" And toUnit = "Angstroms (UK)" Then
                    ' 1000 × 10000000000. The Long literal widens to Double when it is multiplied.
                    amount = amount * 10000000000000
                    Return amount & " Angstroms (UK)"
                End If
                If fromUnit = "Kilometers Per Second" And toUnit = "Angstroms (US)" Then
                    amount = amount * 10000000000000
                    Return amount & " Angstroms (US)"
                End If
                If fromUnit = "Kilometers Per Second" And toUnit = "Feet Per Second" Then
                    ' 1000 × 3.280839895.
                    amount = amount * 3280.839895
                    Return amount & " Feet Per Second"
                End If
                If fromUnit = "Kilometers Per Second" And toUnit = "Kilometers Per Hour" Then
                    ' This plain ×3600 is the same factor as Miles Per Second to Miles Per Hour
                    ' below. Both pairs differ only in the time unit.
                    amount = amount * 3600
                    Return amount & " Kilometers Per Hour"
                End If
                If fromUnit = "Kilometers Per Second" And toUnit = "Knot" Then
                    ' About 1000 × 1.9438444925.
                    amount = amount * 1943.8444925
                    Return amount & " Knot"
                End If
                If fromUnit = "Kilometers Per Second" And toUnit = "Mach (SI Standard)" Then
                    ' 1000 ÷ 340.29, so 0.34029 Kilometers Per Second comes to about 1 Mach (SI
                    ' Standard).
                    amount = amount * 2.938669958
                    Return amount & " Mach (SI Standard)"
                End If
                If fromUnit = "Kilometers Per Second" And toUnit = "Meters Per Second" Then
                    ' The exact step that ties this Case to the Meters Per Second Case. 2.5 gives
                    ' 2500 Meters Per Second.
                    amount = amount * 1000
                    Return amount & " Meters Per Second"
                End If
                If fromUnit = "Kilometers Per Second" And toUnit = "Miles Per Hour" Then
                    ' 1000 × 2.2369362921.
                    amount = amount * 2236.9362921
                    Return amount & " Miles Per Hour"
                End If
                If fromUnit = "Kilometers Per Second" And toUnit = "Miles Per Second" Then
                    ' The same figure as Kilometers Per Hour to Miles Per Hour. 1 Kilometers Per
                    ' Second comes to about 0.62137 Miles Per Second.
                    amount = amount * 0.62137119224
                    Return amount & " Miles Per Second"
                End If
                If fromUnit = "Kilometers Per Second" And toUnit = "Nanometers Per Second" Then
                    ' 1000 × 1000000000, written as a Long literal.
                    amount = amount * 1000000000000
                    Return amount & " Nanometers Per Second"
                End If
                If fromUnit = "Kilometers Per Second" And toUnit = "Parsecs Per Year" Then
                    ' 1000 × 0.000000001022712165, so 1 Kilometers Per Second is about 0.000001
                    ' Parsecs Per Year.
                    amount = amount * 0.000001022712165
                    Return amount & " Parsecs Per Year"
                End If
                If fromUnit = "Kilometers Per Second" And toUnit = "Speed of Sound" Then
                    amount = amount * 2.938669958
                    Return amount & " Speed of Sound"
                End If
            ' Factors here are 0.51444444444, the Meters Per Second factor, times the Meters Per
            ' Second factor for each target. Where Kilometers Per Hour is involved they come from
            ' 1.852 instead.
            Case "Knot"
                If fromUnit = "Knot" And toUnit = "Knot" Then Return amount & " Knot"
                If fromUnit = "Knot" And toUnit = "Angstroms (UK)" Then
                    ' 0.51444444444 × 10000000000, rounded to one decimal place.
                    amount = amount * 5144444444.4
                    Return amount & " Angstroms (UK)"
                End If
                If fromUnit = "Knot" And toUnit = "Angstroms (US)" Then
                    amount = amount * 5144444444.4
                    Return amount & " Angstroms (US)"
                End If
                If fromUnit = "Knot" And toUnit = "Feet Per Second" Then
                    ' 1.852 ÷ 1.09728: Knot to Kilometers Per Hour, then Kilometers Per Hour to
                    ' Feet Per Second.
                    amount = amount * 1.6878098571
                    Return amount & " Feet Per Second"
                End If
                If fromUnit = "Knot" And toUnit = "Kilometers Per Hour" Then
                    ' An exact factor, so 10 Knot comes to 18.52 Kilometers Per Hour.
                    amount = amount * 1.852
                    Return amount & " Kilometers Per Hour"
                End If
                If fromUnit = "Knot" And toUnit = "Kilometers Per Second" Then
                    ' 1.852 ÷ 3600.
                    amount = amount * 0.00051444444444
                    Return amount & " Kilometers Per Second"
                End If
                If fromUnit = "Knot" And toUnit = "Mach (SI Standard)" Then
                    ' 0.51444444444 ÷ 340.29.
                    amount = amount * 0.0015117824339
                    Return amount & " Mach (SI Standard)"
                End If
                If fromUnit = "Knot" And toUnit = "Meters Per Second" Then
                    ' 1.852 ÷ 3.6, so 36 Knot comes to about 18.52 Meters Per Second.
                    amount = amount * 0.51444444444
                    Return amount & " Meters Per Second"
                End If
                If fromUnit = "Knot" And toUnit = "Miles Per Hour" Then
                    ' 1.852 ÷ 1.609344.
                    amount = amount * 1.150779448
                    Return amount & " Miles Per Hour"
                End If
                If fromUnit = "Knot" And toUnit = "Miles Per Second" Then
                    ' The Miles Per Hour factor 1.150779448 divided by 3600.
                    amount = amount * 0.00031966095778
                    Return amount & " Miles Per Second"
                End If
                If fromUnit = "Knot" And toUnit = "Nanometers Per Second" Then
                    ' 0.51444444444 × 1000000000.
                    amount = amount * 514444444.44
                    Return amount & " Nanometers Per Second"
                End If
                If fromUnit = "Knot" And toUnit = "Parsecs Per Year" Then
                    ' 0.51444444444 × 0.000000001022712165.
                    amount = amount * 0.00000000052612859157
                    Return amount & " Parsecs Per Year"
                End If
                If fromUnit = "Knot" And toUnit = "Speed of Sound" Then
                    amount = amount * 0.0015117824339
                    Return amount & " Speed of Sound"
                End If
            ' Every factor in this Case starts from 340.29 Meters Per Second and is 340.29 times
            ' the Meters Per Second factor for the same target.
            Case "Mach (SI Standard)"
                If fromUnit = "Mach (SI Standard)" And toUnit = "Mach (SI Standard)" Then Return amount & " Mach (SI Standard)"
                If fromUnit = "Mach (SI Standard)" And toUnit = "Angstroms (UK)" Then
                    ' 340.29 × 10000000000, written as a Long literal.
                    amount = amount * 3402900000000
                    Return amount & " Angstroms (UK)"
                End If
                If fromUnit = "Mach (SI Standard)" And toUnit = "Angstroms (US)" Then
                    amount = amount * 3402900000000
                    Return amount & " Angstroms (US)"
                End If
                If fromUnit = "Mach (SI Standard)" And toUnit = "Feet Per Second" Then
                    ' 340.29 ÷ 0.3048.
                    amount = amount * 1116.4370079
                    Return amount & " Feet Per Second"
                End If
                ' Consistent with the Meters Per Second row: 340.29 × 3.6 = 1225.044.
                If fromUnit = "Mach (SI Standard)" And toUnit = "Kilometers Per Hour" Then
                    amount = amount * 1225.044
                    Return amount & " Kilometers Per Hour"
                End If
                If fromUnit = "Mach (SI Standard)" And toUnit = "Kilometers Per Second" Then
                    ' 340.29 ÷ 1000.
                    amount = amount * 0.34029
                    Return amount & " Kilometers Per Second"
                End If
                If fromUnit = "Mach (SI Standard)" And toUnit = "Knot" Then
                    ' 340.29 ÷ 0.51444444444.
                    amount = amount * 661.47084234
                    Return amount & " Knot"
                End If
                If fromUnit = "Mach (SI Standard)" And toUnit = "Meters Per Second" Then
                    ' The base figure for this Case and for the Speed of Sound Case. 2 Mach (SI
                    ' Standard) gives 680.58 Meters Per Second.
                    amount = amount * 340.29
                    Return amount & " Meters Per Second"
                End If
                If fromUnit = "Mach (SI Standard)" And toUnit = "Miles Per Hour" Then
                    ' 340.29 ÷ 0.44704.
                    amount = amount * 761.20705082
                    Return amount & " Miles Per Hour"
                End If
                If fromUnit = "Mach (SI Standard)" And toUnit = "Miles Per Second" Then
                    ' 340.29 ÷ 1609.344.
                    amount = amount * 0.21144640301
                    Return amount & " Miles Per Second"
                End If
                If fromUnit = "Mach (SI Standard)" And toUnit = "Nanometers Per Second" Then
                    ' 340.29 × 1000000000.
                    amount = amount * 340290000000
                    Return amount & " Nanometers Per Second"
                End If
                If fromUnit = "Mach (SI Standard)" And toUnit = "Parsecs Per Year" Then
                    ' 340.29 × 0.000000001022712165.
                    amount = amount * 0.00000034801872264
                    Return amount & " Parsecs Per Year"
                End If
                ' No multiplication. Mach (SI Standard) and Speed of Sound are treated as the same
                ' speed, matching their equal factors everywhere else.
                If fromUnit = "Mach (SI Standard)" And toUnit = "Speed of Sound" Then
                    Return amount & " Speed of Sound"
                End If
            ' The hub of the table. Most other Cases derive their factors from this Case's
            ' figures, as their own notes show.
            Case "Meters Per Second"
                If fromUnit = "Meters Per Second" And toUnit = "Meters Per Second" Then Return amount & " Meters Per Second"
                If fromUnit = "Meters Per Second" And toUnit = "Angstroms (UK)" Then
                    ' Shared by both Angstroms targets, so 3 Meters Per Second comes to
                    ' 30000000000.
                    amount = amount * 10000000000
                    Return amount & " Angstroms (UK)"
                End If
                If fromUnit = "Meters Per Second" And toUnit = "Angstroms (US)" Then
                    amount = amount * 10000000000
                    Return amount & " Angstroms (US)"
                End If
                If fromUnit = "Meters Per Second" And toUnit = "Feet Per Second" Then
                    ' 1 ÷ 0.3048, so 0.3048 Meters Per Second comes to about 1 Feet Per Second.
                    amount = amount * 3.280839895
                    Return amount & " Feet Per Second"
                End If
                If fromUnit = "Meters Per Second" And toUnit = "Kilometers Per Hour" Then
                    ' An exact factor, so 10 Meters Per Second gives 36 Kilometers Per Hour.
                    amount = amount * 3.6
                    Return amount & " Kilometers Per Hour"
                End If
                If fromUnit = "Meters Per Second" And toUnit = "Kilometers Per Second" Then
                    ' 1 ÷ 1000.
                    amount = amount * 0.001
                    Return amount & " Kilometers Per Second"
                End If
                If fromUnit = "Meters Per Second" And toUnit = "Knot" Then
                    ' 1 ÷ 0.51444444444.
                    amount = amount * 1.9438444925
                    Return amount & " Knot"
                End If
                If fromUnit = "Meters Per Second" And toUnit = "Mach (SI Standard)" Then
                    ' 1 ÷ 340.29, so 340.29 Meters Per Second comes to about 1 Mach (SI Standard).
                    amount = amount * 0.002938669958
                    Return amount & " Mach (SI Standard)"
                End If
                If fromUnit = "Meters Per Second" And toUnit = "Miles Per Hour" Then
                    ' 1 ÷ 0.44704.
                    amount = amount * 2.2369362921
                    Return amount & " Miles Per Hour"
                End If
                If fromUnit = "Meters Per Second" And toUnit = "Miles Per Second" Then
                    ' 1 ÷ 1609.344.
                    amount = amount * 0.00062137119224
                    Return amount & " Miles Per Second"
                End If
                If fromUnit = "Meters Per Second" And toUnit = "Nanometers Per Second" Then
                    ' The Long literal 1000000000 is widened to Double in the product.
                    amount = amount * 1000000000
                    Return amount & " Nanometers Per Second"
                End If
                If fromUnit = "Meters Per Second" And toUnit = "Parsecs Per Year" Then
                    ' Results this small print in exponent form: 1 Meters Per Second gives
                    ' "1.022712165E-09 Parsecs Per Year".
                    amount = amount * 0.000000001022712165
                    Return amount & " Parsecs Per Year"
                End If
                If fromUnit = "Meters Per Second" And toUnit = "Speed of Sound" Then
                    amount = amount * 0.002938669958
                    Return amount & " Speed of Sound"
                End If
            ' Factors here are 0.44704 times the Meters Per Second factor for each target, or they
            ' are derived from 1.609344 and 3600.
            Case "Miles Per Hour"
                If fromUnit = "Miles Per Hour" And toUnit = "Miles Per Hour" Then Return amount & " Miles Per Hour"
                If fromUnit = "Miles Per Hour" And toUnit = "Angstroms (UK)" Then
                    ' 0.44704 × 10000000000.
                    amount = amount * 4470400000
                    Return amount & " Angstroms (UK)"
                End If
                If fromUnit = "Miles Per Hour" And toUnit = "Angstroms (US)" Then
                    amount = amount * 4470400000
                    Return amount & " Angstroms (US)"
                End If
                If fromUnit = "Miles Per Hour" And toUnit = "Feet Per Second" Then
                    ' 5280 ÷ 3600 rounded, so 60 Miles Per Hour comes to about 88 Feet Per Second.
                    amount = amount * 1.4666666667
                    Return amount & " Feet Per Second"
                End If
                If fromUnit = "Miles Per Hour" And toUnit = "Kilometers Per Hour" Then
                    ' The same 1.609344 links Miles Per Second to Kilometers Per Second, since the
                    ' time unit is the same on both sides.
                    amount = amount * 1.609344
                    Return amount & " Kilometers Per Hour"
                End If
                If fromUnit = "Miles Per Hour" And toUnit = "Kilometers Per Second" Then
                    ' 1.609344 ÷ 3600.
                    amount = amount * 0.00044704
                    Return amount & " Kilometers Per Second"
                End If
                If fromUnit = "Miles Per Hour" And toUnit = "Knot" Then
                    ' 0.44704 ÷ 0.51444444444, the reciprocal of the Knot to Miles Per Hour factor
                    ' 1.150779448.
                    amount = amount * 0.86897624191
                    Return amount & " Knot"
                End If
                If fromUnit = "Miles Per Hour" And toUnit = "Mach (SI Standard)" Then
                    ' 0.44704 ÷ 340.29.
                    amount = amount * 0.001313703018
                    Return amount & " Mach (SI Standard)"
                End If
                If fromUnit = "Miles Per Hour" And toUnit = "Meters Per Second" Then
                    ' An exact factor, so 100 Miles Per Hour gives 44.704 Meters Per Second.
                    amount = amount * 0.44704
                    Return amount & " Meters Per Second"
                End If
                If fromUnit = "Miles Per Hour" And toUnit = "Miles Per Second" Then
                    ' 1 ÷ 3600, the reverse of the plain 3600 in the Miles Per Second Case.
                    amount = amount * 0.00027777777778
                    Return amount & " Miles Per Second"
                End If
                If fromUnit = "Miles Per Hour" And toUnit = "Nanometers Per Second" Then
                    ' 0.44704 × 1000000000.
                    amount = amount * 447040000
                    Return amount & " Nanometers Per Second"
                End If
                If fromUnit = "Miles Per Hour" And toUnit = "Parsecs Per Year" Then
                    ' 0.44704 × 0.000000001022712165.
                    amount = amount * 0.00000000045719324626
                    Return amount & " Parsecs Per Year"
                End If
                If fromUnit = "Miles Per Hour" And toUnit = "Speed of Sound" Then
                    amount = amount * 0.001313703018
                    Return amount & " Speed of Sound"
                End If
            ' Factors here are 1609.344, the Meters Per Second branch below, times the Meters Per
            ' Second factor for each target.
            Case "Miles Per Second"
                If fromUnit = "Miles Per Second" And toUnit = "Miles Per Second" Then Return amount & " Miles Per Second"
                If fromUnit = "Miles Per Second" And toUnit = "Angstroms (UK)" Then
                    ' 1609.344 × 10000000000, written as a Long literal.
                    amount = amount * 16093440000000
                    Return amount & " Angstroms (UK)"
                End If
                If fromUnit = "Miles Per Second" And toUnit = "Angstroms (US)" Then
                    amount = amount * 16093440000000
                    Return amount & " Angstroms (US)"
                End If
                If fromUnit = "Miles Per Second" And toUnit = "Feet Per Second" Then
                    ' An exact factor, the reciprocal of 0.00018939393939 in the Feet Per Second
                    ' Case.
                    amount = amount * 5280
                    Return amount & " Feet Per Second"
                End If
                If fromUnit = "Miles Per Second" And toUnit = "Kilometers Per Hour" Then
                    ' 1.609344 × 3600.
                    amount = amount * 5793.6384
                    Return amount & " Kilometers Per Hour"
                End If
                If fromUnit = "Miles Per Second" And toUnit = "Kilometers Per Second" Then
                    amount = amount * 1.609344
                    Return amount & " Kilometers Per Second"
                End If
                If fromUnit = "Miles Per Second" And toUnit = "Knot" Then
                    ' 1609.344 ÷ 0.51444444444.
                    amount = amount * 3128.3144709
                    Return amount & " Knot"
                End If
                If fromUnit = "Miles Per Second" And toUnit = "Mach (SI Standard)" Then
                    ' 1609.344 ÷ 340.29.
                    amount = amount * 4.7293308649
                    Return amount & " Mach (SI Standard)"
                End If
                If fromUnit = "Miles Per Second" And toUnit = "Meters Per Second" Then
                    ' An exact factor, so 2 Miles Per Second gives 3218.688 Meters Per Second.
                    amount = amount * 1609.344
                    Return amount & " Meters Per Second"
                End If
                If fromUnit = "Miles Per Second" And toUnit = "Miles Per Hour" Then
                    amount = amount * 3600
                    Return amount & " Miles Per Hour"
                End If
                If fromUnit = "Miles Per Second" And toUnit = "Nanometers Per Second" Then
                    ' 1609.344 × 1000000000.
                    amount = amount * 1609344000000
                    Return amount & " Nanometers Per Second"
                End If
                If fromUnit = "Miles Per Second" And toUnit = "Parsecs Per Year" Then
                    ' 1609.344 × 0.000000001022712165.
                    amount = amount * 0.0000016458956865
                    Return amount & " Parsecs Per Year"
                End If
                If fromUnit = "Miles Per Second" And toUnit = "Speed of Sound" Then
                    amount = amount * 4.7293308649
                    Return amount & " Speed of Sound"
                End If
            ' Factors here are the Meters Per Second factors scaled by 0.000000001, which is ten
            ' times the Angstroms factors for the same target.
            Case "Nanometers Per Second"
                If fromUnit = "Nanometers Per Second" And toUnit = "Nanometers Per Second" Then Return amount & " Nanometers Per Second"
                If fromUnit = "Nanometers Per Second" And toUnit = "Angstroms (UK)" Then
                    ' The reverse of the 0.1 step from either Angstroms source, so 3 Nanometers
                    ' Per Second comes to 30.
                    amount = amount * 10
                    Return amount & " Angstroms (UK)"
                End If
                If fromUnit = "Nanometers Per Second" And toUnit = "Angstroms (US)" Then
                    amount = amount * 10
                    Return amount & " Angstroms (US)"
                End If
                If fromUnit = "Nanometers Per Second" And toUnit = "Feet Per Second" Then
                    ' 3.280839895 × 0.000000001.
                    amount = amount * 0.000000003280839895
                    Return amount & " Feet Per Second"
                End If
                If fromUnit = "Nanometers Per Second" And toUnit = "Kilometers Per Hour" Then
                    ' 3.6 × 0.000000001.
                    amount = amount * 0.0000000036
                    Return amount & " Kilometers Per Hour"
                End If
                If fromUnit = "Nanometers Per Second" And toUnit = "Kilometers Per Second" Then
                    ' 0.001 × 0.000000001.
                    amount = amount * 0.000000000001
                    Return amount & " Kilometers Per Second"
                End If
                If fromUnit = "Nanometers Per Second" And toUnit = "Knot" Then
                    amount = amount * 0.0000000019438444925
                    Return amount & " Knot"
                End If
                If fromUnit = "Nanometers Per Second" And toUnit = "Mach (SI Standard)" Then
                    amount = amount * 0.000000000002938669958
                    Return amount & " Mach (SI Standard)"
                End If
                If fromUnit = "Nanometers Per Second" And toUnit = "Meters Per Second" Then
                    ' The reciprocal of the Long 1000000000 in the Meters Per Second Case.
                    amount = amount * 0.000000001
                    Return amount & " Meters Per Second"
                End If
                If fromUnit = "Nanometers Per Second" And toUnit = "Miles Per Hour" Then
                    amount = amount * 0.0000000022369362921
                    Return amount & " Miles Per Hour"
                End If
                If fromUnit = "Nanometers Per Second" And toUnit = "Miles Per Second" Then
                    amount = amount * 0.00000000000062137119224
                    Return amount & " Miles Per Second"
                End If
                If fromUnit = "Nanometers Per Second" And toUnit = "Parsecs Per Year" Then
                    ' The smallest factor in this Case. 1000000000 Nanometers Per Second, which is
                    ' one Meters Per Second, comes to about 0.000000001 Parsecs Per Year.
                    amount = amount * 0.000000000000000001022712165
                    Return amount & " Parsecs Per Year"
                End If
                If fromUnit = "Nanometers Per Second" And toUnit = "Speed of Sound" Then
                    amount = amount * 0.000000000002938669958
                    Return amount & " Speed of Sound"
                End If
            ' Factors here come from 977792221.68, the Meters Per Second branch below, multiplied
            ' by the Meters Per Second factor for each target.
            Case "Parsecs Per Year"
                If fromUnit = "Parsecs Per Year" And toUnit = "Parsecs Per Year" Then Return amount & " Parsecs Per Year"
                If fromUnit = "Parsecs Per Year" And toUnit = "Angstroms (UK)" Then
                    ' The factors in this Case are the largest in the table. A large enough input
                    ' overflows to infinity without an exception, so failed stays False and the
                    ' culture's infinity text is returned with the unit name.
                    amount = amount * 9.7779222168E+18
                    Return amount & " Angstroms (UK)"
                End If
                If fromUnit = "Parsecs Per Year" And toUnit = "Angstroms (US)" Then
                    ' The same factor as the branch above, so 1 Parsecs Per Year comes to about
                    ' 9.78E+18 Angstroms (US).
                    amount = amount * 9.7779222168E+18
                    Return amount & " Angstroms (US)"
                End If
                If fromUnit = "Parsecs Per Year" And toUnit = "Feet Per Second" Then
                    ' 977792221.68 ÷ 0.3048.
                    amount = amount * 3207979729.9
                    Return amount & " Feet Per Second"
                End If
                If fromUnit = "Parsecs Per Year" And toUnit = "Kilometers Per Hour" Then
                    ' 977792221.68 × 3.6.
                    amount = amount * 3520051998.1
                    Return amount & " Kilometers Per Hour"
                End If
                If fromUnit = "Parsecs Per Year" And toUnit = "Kilometers Per Second" Then
                    amount = amount * 977792.22168
                    Return amount & " Kilometers Per Second"
                End If
                If fromUnit = "Parsecs Per Year" And toUnit = "Knot" Then
                    ' 977792221.68 ÷ 0.51444444444.
                    amount = amount * 1900676024.9
                    Return amount & " Knot"
                End If
                If fromUnit = "Parsecs Per Year" And toUnit = "Mach (SI Standard)" Then
                    ' 977792221.68 ÷ 340.29. The same result is reused unchanged for Speed of
                    ' Sound at the end of this Case.
                    amount = amount * 2873408.627
                    Return amount & " Mach (SI Standard)"
                End If
                If fromUnit = "Parsecs Per Year" And toUnit = "Meters Per Second" Then
                    ' The Kilometers Per Second factor (977792.22168) and the Nanometers Per Second
                    ' factor (977792221680000000) are this value divided by 1000 and multiplied by
                    ' 1000000000. Those are the same ratios used from Meters Per Second.
                    amount = amount * 977792221.68
                    Return amount & " Meters Per Second"
                End If
                If fromUnit = "Parsecs Per Year" And toUnit = "Miles Per Hour" Then
                    ' 977792221.68 ÷ 0.44704.
                    amount = amount * 2187258906.8
                    Return amount & " Miles Per Hour"
                End If
                If fromUnit = "Parsecs Per Year" And toUnit = "Miles Per Second" Then
                    ' 977792221.68 ÷ 1609.344.
                    amount = amount * 607571.91855
                    Return amount & " Miles Per Second"
                End If
                If fromUnit = "Parsecs Per Year" And toUnit = "Nanometers Per Second" Then
                    ' Written as a Long literal. It fits in Long and widens to Double in the
                    ' product.
                    amount = amount * 977792221680000000
                    Return amount & " Nanometers Per Second"
                End If
                If fromUnit = "Parsecs Per Year" And toUnit = "Speed of Sound" Then
                    amount = amount * 2873408.627
                    ' Final branch of this Case. A Parsecs Per Year source with an unknown target
                    ' leaves the Select and returns the empty string.
                    Return amount & " Speed of Sound"
                End If
            ' Mirrors the Mach (SI Standard) Case with the two unit names swapped. Keep the two
            ' Cases in step.
            Case "Speed of Sound"
                If fromUnit = "Speed of Sound" And toUnit = "Speed of Sound" Then Return amount & " Speed of Sound"
                If fromUnit = "Speed of Sound" And toUnit = "Angstroms (UK)" Then
                    ' The same 340.29 × 10000000000 as in the Mach (SI Standard) Case.
                    amount = amount * 3402900000000
                    Return amount & " Angstroms (UK)"
                End If
                If fromUnit = "Speed of Sound" And toUnit = "Angstroms (US)" Then
                    amount = amount * 3402900000000
                    Return amount & " Angstroms (US)"
                End If
                If fromUnit = "Speed of Sound" And toUnit = "Feet Per Second" Then
                    amount = amount * 1116.4370079
                    Return amount & " Feet Per Second"
                End If
                If fromUnit = "Speed of Sound" And toUnit = "Kilometers Per Hour" Then
                    amount = amount * 1225.044
                    Return amount & " Kilometers Per Hour"
                End If
                If fromUnit = "Speed of Sound" And toUnit = "Kilometers Per Second" Then
                    amount = amount * 0.34029
                    Return amount & " Kilometers Per Second"
                End If
                If fromUnit = "Speed of Sound" And toUnit = "Knot" Then
                    amount = amount * 661.47084234
                    Return amount & " Knot"
                End If
                ' Identity pair, the counterpart of the Mach (SI Standard) to Speed of Sound
                ' branch.
                If fromUnit = "Speed of Sound" And toUnit = "Mach (SI Standard)" Then
                    Return amount & " Mach (SI Standard)"
                End If
                If fromUnit = "Speed of Sound" And toUnit = "Meters Per Second" Then
                    ' 340.29, the figure from which every Speed of Sound factor is derived.
                    amount = amount * 340.29
                    Return amount & " Meters Per Second"
                End If
                If fromUnit = "Speed of Sound" And toUnit = "Miles Per Hour" Then
                    amount = amount * 761.20705082
                    Return amount & " Miles Per Hour"
                End If
                If fromUnit = "Speed of Sound" And toUnit = "Miles Per Second" Then
                    amount = amount * 0.21144640301
                    Return amount & " Miles Per Second"
                End If
                If fromUnit = "Speed of Sound" And toUnit = "Nanometers Per Second" Then
                    amount = amount * 340290000000
                    Return amount & " Nanometers Per Second"
                End If
                If fromUnit = "Speed of Sound" And toUnit = "Parsecs Per Year" Then
                    ' 340.29 × 0.000000001022712165, the last branch of the Select.
                    amount = amount * 0.00000034801872264
                    Return amount & " Parsecs Per Year"
                End If
        End Select

        ' Reached only when fromUnit or toUnit matches no branch. The empty string goes back as
        ' the result, and failed keeps whatever value it had.
        Return String.Empty
    End Function


    ''' <summary>
    ''' Returns the same text that GetConversionInfo writes into ConversionName, but as a separate
    ''' literal.
    ''' </summary>
    ReadOnly Property Name() As String Implements IConversion.Name
        Get
            Return "Speed"
        End Get
    End Property

    ''' <summary>
    ''' Metadata for the host. ConvItems comes from GetConvertFromList, so the unit names shown to
    ''' the user and the Case labels in Convert are separate literals that must stay identical.
    ''' </summary>
    Public Function GetConversionInfo() As ConvInfo Implements IConversion.GetConversionInfo
        ' Built fresh on each call. Nothing is cached, which fits a class that holds no fields.
        Dim ci As New ConvInfo
        Dim information = "Provides conversion between standard units of speed."

        ci.Common = True
        ci.ConversionName = "Speed"
        ci.Information = information
        ' ToList copies the array that GetConvertFromList has just built, so the ConvInfo gets its
        ' own list, unrelated to later calls.
        ci.ConvItems = GetConvertFromList().ToList
        ci.DateAdded = DateSource.GetDate()

        Return ci
    End Function

    ''' <summary>
    ''' Each entry must match a Case label and a toUnit test in Convert exactly. A unit added here
    ''' without both yields an empty result for every pair involving it. A new array is built on
    ''' every call.
    ''' </summary>
    Public Function GetConvertFromList() As String() Implements IConversion.GetConvertFromList
        ' The Adds are in alphabetical order, and the Case blocks in Convert follow the same
        ' order. Dispatch itself does not depend on the order.
        Dim list As New List(Of String)

        list.Add("Angstroms (UK)")
        list.Add("Angstroms (US)")
        list.Add("Feet Per Second")
        list.Add("Kilometers Per Hour")
        list.Add("Kilometers Per Second")
        list.Add("Knot")
        list.Add("Mach (SI Standard)")
        list.Add("Meters Per Second")
        list.Add("Miles Per Hour")
        list.Add("Miles Per Second")
        list.Add("Nanometers Per Second")
        list.Add("Parsecs Per Year")
        list.Add("Speed of Sound")

        ' ToArray returns a new array, so a caller that alters it cannot affect later calls or
        ' Convert.
        Return list.ToArray
    End Function

    ''' <summary>
    ''' Targets are the same 13 units as sources. Adding a unit therefore means a new Case in
    ''' Convert plus a new branch in every existing Case.
    ''' </summary>
    Public Function GetConvertToList() As String() Implements IConversion.GetConvertToList
        ' Delegating means the source and target lists cannot drift apart, while each call still
        ' gets a separate array.
        Return GetConvertFromList()
    End Function

    ''' <summary>
    ''' host is not stored. Convert receives the host as a parameter on each call instead, so
    ''' nothing here has to run first.
    ''' </summary>
    Public Sub Initialize(ByRef host As IHost) Implements IConversion.Initialize
    End Sub

    ''' <summary>
    ''' No extra text is supplied for the host to show.
    ''' </summary>
    ReadOnly Property GetExtraInfo() As String Implements IConversion.GetExtraInfo
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' A constant False. PerformValidation below also returns False.
    ''' </summary>
    ReadOnly Property OverrideDefaultValidation() As Boolean Implements IConversion.OverrideDefaultValidation
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Nothing converted to Boolean is False, so this always returns False.
    ''' </summary>
    Public Function PerformValidation(host As IHost) As Boolean Implements IConversion.PerformValidation
        ' The host parameter is not read.
        Return Nothing
    End Function

#Region "Save/Load"

    ''' <summary>
    ''' True even though BeforeSave and AfterOpen do nothing, since there is no plug-in state to
    ''' write.
    ''' </summary>
    ReadOnly Property AllowsSave() As Boolean Implements IConversion.AllowsSave
        Get
            Return True
        End Get
    End Property

    ReadOnly Property OverrideDefaultOpen() As Boolean Implements IConversion.OverrideDefaultOpen
        Get
            Return False
        End Get
    End Property

    ReadOnly Property OverrideDefaultSave() As Boolean Implements IConversion.OverrideDefaultSave
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' The class keeps no state of its own, so there is nothing to write into or read back from
    ''' state.
    ''' </summary>
    Public Sub BeforeSave(ByRef state As State, host As IHost) Implements IConversion.BeforeSave
    End Sub

    ''' <summary>
    ''' The state passed in is not read, because Convert derives everything from its arguments.
    ''' </summary>
    Public Sub AfterOpen(state As State, host As IHost) Implements IConversion.AfterOpen

    End Sub

#End Region

    ''' <summary>
    ''' Every factor is a constant in Convert, so no conversion here makes a network call.
    ''' </summary>
    ReadOnly Property NeedsInternet() As Boolean Implements IConversion.NeedsInternet
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Nothing, matching Convert, which never reads its otherArgs parameter.
    ''' </summary>
    Public Function DefineOtherArgs() As String() Implements IConversion.DefineOtherArgs
        Return Nothing
    End Function

    ''' <summary>
    ''' Every ordered pair of listed units has a branch in Convert, so swapping fromItem and toItem
    ''' always reaches a branch.
    ''' </summary>
    ReadOnly Property DisableInvert() As Boolean Implements IConversion.DisableInvert
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Empty, mirroring Initialize: nothing was acquired there that needs releasing.
    ''' </summary>
    Public Sub DeInitialize(ByRef host As IHost) Implements IConversion.DeInitialize

    End Sub
End Class

End Namespace
