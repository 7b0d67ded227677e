Imports UCPluginBase
Imports UCPluginBase.Interfaces


Namespace Conversions
''' <summary>
''' Converts an angle value between the units named in GetConvertFromList. The class holds no
''' instance fields, so each Convert call depends only on its arguments. An instance can be shared
''' or serialized without carrying any state.
''' </summary>
<Serializable()> Public NotInheritable Class Angles
    Implements IConversion

    ''' <summary>
    ''' Returns the value multiplied by one fixed factor, followed by the target unit's symbol.
    ''' hasError is only ever set to True here and never reset, so the caller must clear it before
    ''' each call. A unit pair that no test matches returns String.Empty and leaves hasError
    ''' unchanged.
    ''' </summary>
    Public Function Convert(ByVal e As IHost, ByVal inputValue As Object, ByVal fromUnit As Object, ByVal toUnit As Object, ByVal otherArgs() As Object, ByRef hasError As Boolean) As String Implements IConversion.Convert

        ' The three locals get their real values inside Try. Both Catch blocks return, so the
        ' Select Case below only ever sees values that the Try block finished assigning. The
        ' starting values never reach a conversion.
        Dim input As String = String.Empty
        Dim output As String = String.Empty
        Dim value As Double = 0
        Try
            ' CStr throws InvalidCastException for a unit object it cannot turn into a string. A
            ' bad unit therefore takes the same invalid-entry path as a bad number.
            input = CStr(fromUnit)
            ' Both unit names are read before the number, so a conversion goes ahead only when all
            ' three casts succeed. The first cast that throws ends the Try block and skips the
            ' rest.
            output = CStr(toUnit)
            ' CDbl parses a string using the current culture, so whether "1,5" reads as one and a
            ' half or as fifteen depends on the machine's locale.
            value = CDbl(inputValue)
        Catch ex1 As InvalidCastException
            ' Catch clauses are tried in order, so this InvalidCastException clause must stay
            ' above the general Exception clause, or it would never run. A blank input takes this
            ' path, because CDbl of an empty string throws InvalidCastException.
            e.ShowInvalidEntryError(Me)
            ' hasError is set after the host has shown its error, and the method returns at once,
            ' so a failed cast never produces conversion text.
            hasError = True
            ' Returns the host's own message, so the wording matches the host's other
            ' invalid-entry reports.
            Return e.InvalidEntryErrorMessage
        Catch ex1 As Exception
            ' Any exception other than InvalidCastException raised by the three casts lands here.
            ' It is reported through MessageBoxes.ShowConversionError and not through the host e,
            ' unlike the clause above.
            MessageBoxes.ShowConversionError(Me, ex1)
            hasError = True
            ' A fixed literal, not host text. hasError is already True here, so a caller that
            ' checks the flag can tell this string apart from a conversion result.
            Return "An internal error occurred. Either its an unknown unit in the list or it's something wrong with the program code itself"
        End Try
        ' Select Case compares the unit names as exact strings and runs only the first Case whose
        ' label matches. Each label must match an entry in GetConvertFromList character for
        ' character, or that unit falls through to the empty result.
        Select Case input

            ' Worked example for this Case: an input of 2 with Turns as the target gives 2 ×
            ' 0.15915494309 = 0.31830988618, returned as "0.31830988618 rev".
            Case "Radians"
                ' Inside each Case the input test always holds, so only the output test decides
                ' which branch runs. Tests run top to bottom and each returns on a match, so when
                ' two tests name the same output unit the earlier one wins. A same-unit pair
                ' returns the value unscaled with its symbol.
                If input = "Radians" And output = "Radians" Then Return value & " rad"
                ' An input of 1 gives "57.295779513 °". The degree symbol and the word suffixes
                ' are preceded by a space, while the arcminute and arcsecond symbols below follow
                ' the number directly.
                If input = "Radians" And output = "Degrees" Then
                    ' The product is a Double with no range check. A very large input times a
                    ' large factor becomes Infinity, which is returned as text and not flagged as
                    ' an error. The & operator formats the number with the current culture.
                    value *= 57.295779513
                    Return value & " °"
                End If
                ' The factor 63.661977237 is also used for Centesimal_Degrees at the end of this
                ' Case, and the Gradians Case reaches Centesimal_Degrees by multiplying by 1, so
                ' the two targets show the same number.
                If input = "Radians" And output = "Gradians" Then
                    value *= 63.661977237
                    Return value & " grad"
                End If
                If input = "Radians" And output = "Turns" Then
                    value *= 0.15915494309
                    Return value & " rev"
                End If
                ' Worked example: 0.5 × 3437.7467707 = 1718.87338535, returned as
                ' "1718.87338535'".
                If input = "Radians" And output = "Arcminute" Then
                    value *= 3437.7467707
                    Return value & "'"
                End If
                ' Worked example: 2 × 206264.80625 = 412529.6125, returned with the double-quote
                ' symbol.
                If input = "Radians" And output = "Arcsecond" Then
                    value *= 206264.80625
                    ' The literal """" holds one double-quote character, used as the arcsecond
                    ' symbol; arcminutes use a single quote.
                    Return value & """"
                End If
                ' Worked example: 0.5 × 3.8197186342 = 1.9098593171, returned as "1.9098593171 h".
                If input = "Radians" And output = "Hours" Then
                    value *= 3.8197186342
                    Return value & " h"
                End If
                If input = "Radians" And output = "Quadrints" Then
                    value *= 0.63661977237
                    Return value & " quad"
                End If
                ' Sextants and Clicks use the identical factor 0.95492965855, so these two targets
                ' always show the same number, with different suffixes.
                If input = "Radians" And output = "Sextants" Then
                    value *= 0.95492965855
                    Return value & " sex"
                End If
                ' Worked example: 2 × 0.79577471546 = 1.59154943092 quint.
                If input = "Radians" And output = "Quintants" Then
                    value *= 0.79577471546
                    Return value & " quint"
                End If
                If input = "Radians" And output = "Clicks" Then
                    value *= 0.95492965855
                    Return value & " clicks"
                End If
                ' The three centesimal factors in this Case differ only by powers of ten:
                ' 6366.1977237, 63.661977237 and 636619.77237. A change to one needs matching
                ' changes to the other two to keep them consistent.
                If input = "Radians" And output = "Centesimal_Minutes" Then
                    value *= 6366.1977237
                    Return value & " cgon"
                End If
                If input = "Radians" And output = "Centesimal_Degrees" Then
                    value *= 63.661977237
                    Return value & " gon"
                End If
                If input = "Radians" And output = "Centesimal_Seconds" Then
                    value *= 636619.77237
                    Return value & " cc"
                End If

            ' Factors in this Case are either exact, like 60 and 3600, or rounded decimals. The
            ' rounded ones show up as drift: 90 × 0.011111111111 gives 0.99999999999 quad, not 1.
            Case "Degrees"
                ' VB's And evaluates both comparisons even when the first is False. The
                ' comparisons have no side effects, so this costs only a little repeated work.
                If input = "Degrees" And output = "Degrees" Then Return value & " °"
                ' Worked example: 180 × 0.01745329252 = 3.1415926536, returned as "3.1415926536
                ' rad".
                If input = "Degrees" And output = "Radians" Then
                    value *= 0.01745329252
                    Return value & " rad"
                End If
                If input = "Degrees" And output = "Gradians" Then
                    ' Worked example: 9 × 1.1111111111 = 9.9999999999, returned as "9.9999999999 grad".
                    value *= 1.1111111111
                    Return value & " grad"
                End If
                ' Worked example: 90 × 0.0027777777778 = 0.250000000002 rev, slightly above 0.25.
                If input = "Degrees" And output = "Turns" Then
                    value *= 0.0027777777778
                    Return value & " rev"
                End If
                If input = "Degrees" And output = "Arcminute" Then
                    value *= 60
                    Return value & "'"
                End If
                If input = "Degrees" And output = "Arcsecond" Then
                    value *= 3600
                    Return value & """"
                End If
                ' Worked example: 15 × 0.066666666667 = 1.000000000005 h.
                If input = "Degrees" And output = "Hours" Then
                    value *= 0.066666666667
                    Return value & " h"
                End If
                If input = "Degrees" And output = "Quadrints" Then
                    value *= 0.011111111111
                    Return value & " quad"
                End If
                ' Sextants and Clicks share the factor 0.016666666667 here too. 60 ×
                ' 0.016666666667 gives 1.00000000002.
                If input = "Degrees" And output = "Sextants" Then
                    value *= 0.016666666667
                    Return value & " sex"
                End If
                ' Worked example: 72 × 0.013888888889 = 1.000000000008 quint.
                If input = "Degrees" And output = "Quintants" Then
                    value *= 0.013888888889
                    Return value & " quint"
                End If
                If input = "Degrees" And output = "Clicks" Then
                    value *= 0.016666666667
                    Return value & " clicks"
                End If
                ' Worked example: 9 × 111.11111111 = 999.99999999 cgon. The Centesimal_Seconds
                ' factor below is one hundred times this one.
                If input = "Degrees" And output = "Centesimal_Minutes" Then
                    value *= 111.11111111
                    Return value & " cgon"
                End If
                If input = "Degrees" And output = "Centesimal_Degrees" Then
                    value *= 1.1111111111
                    Return value & " gon"
                End If
                If input = "Degrees" And output = "Centesimal_Seconds" Then
                    value *= 11111.111111
                    Return value & " cc"
                End If

            ' Every factor in this Case matches the Centesimal_Degrees Case except Arcminute. This
            ' Case uses 53.999999999 and that one uses 54.
            Case "Gradians"
                If input = "Gradians" And output = "Gradians" Then Return value & " grad"
                ' Worked example: 100 × 0.015707963268 = 1.5707963268 rad.
                If input = "Gradians" And output = "Radians" Then
                    value *= 0.015707963268
                    Return value & " rad"
                End If
                If input = "Gradians" And output = "Degrees" Then
                    ' Worked example: 10 × 0.9 = 9, returned as "9 °". This factor and the
                    ' Degrees to Gradians factor multiply to almost 1 (0.9 × 1.1111111111).
                    value *= 0.9
                    Return value & " °"
                End If
                ' Worked example: 400 × 0.0025 = 1 rev.
                If input = "Gradians" And output = "Turns" Then
                    value *= 0.0025
                    Return value & " rev"
                End If
                If input = "Gradians" And output = "Arcminute" Then
                    ' Factors are written to about eleven significant digits, so results carry
                    ' small errors. An input of 1 returns 53.999999999 here, not 54.
                    value *= 53.999999999
                    Return value & "'"
                End If
                ' 3240 is written as an exact whole number, so 1 gradian gives 3240".
                If input = "Gradians" And output = "Arcsecond" Then
                    value *= 3240
                    Return value & """"
                End If
                ' Worked example: 50 × 0.06 = 3 h.
                If input = "Gradians" And output = "Hours" Then
                    value *= 0.06
                    Return value & " h"
                End If
                If input = "Gradians" And output = "Quadrints" Then
                    value *= 0.01
                    Return value & " quad"
                End If
                If input = "Gradians" And output = "Sextants" Then
                    value *= 0.015
                    Return value & " sex"
                End If
                ' Worked example: 80 × 0.0125 = 1 quint.
                If input = "Gradians" And output = "Quintants" Then
                    value *= 0.0125
                    Return value & " quint"
                End If
                If input = "Gradians" And output = "Clicks" Then
                    value *= 0.015
                    Return value & " clicks"
                End If
                If input = "Gradians" And output = "Centesimal_Minutes" Then
                    value *= 100
                    Return value & " cgon"
                End If
                ' Multiplying by 1 leaves value unchanged, so the result is the input with the gon
                ' suffix.
                If input = "Gradians" And output = "Centesimal_Degrees" Then
                    value *= 1
                    Return value & " gon"
                End If
                If input = "Gradians" And output = "Centesimal_Seconds" Then
                    value *= 10000
                    Return value & " cc"
                End If

            ' Every factor in this Case except Radians is a whole number. Whole-number inputs
            ' therefore give exact results, as long as the product stays within the range where a
            ' Double holds every integer exactly.
            Case "Turns"
                If input = "Turns" And output = "Turns" Then Return value & " rev"
                ' Worked example: 0.5 × 6.2831853072 = 3.1415926536 rad.
                If input = "Turns" And output = "Radians" Then
                    value *= 6.2831853072
                    Return value & " rad"
                End If
                If input = "Turns" And output = "Degrees" Then
                    value *= 360
                    Return value & " °"
                End If
                If input = "Turns" And output = "Gradians" Then
                    value *= 400
                    Return value & " grad"
                End If
                If input = "Turns" And output = "Arcminute" Then
                    ' An exact factor: an input of 1 gives 21600', and the Turns
                    ' to Arcsecond factor is the exact 1296000.
                    value *= 21600
                    Return value & "'"
                End If
                If input = "Turns" And output = "Arcsecond" Then
                    value *= 1296000
                    Return value & """"
                End If
                ' Worked example: 0.25 × 24 = 6 h.
                If input = "Turns" And output = "Hours" Then
                    value *= 24
                    Return value & " h"
                End If
                If input = "Turns" And output = "Quadrints" Then
                    value *= 4
                    Return value & " quad"
                End If
                If input = "Turns" And output = "Sextants" Then
                    value *= 6
                    Return value & " sex"
                End If
                ' Worked example: 2 × 5 = 10 quint.
                If input = "Turns" And output = "Quintants" Then
                    value *= 5
                    Return value & " quint"
                End If
                If input = "Turns" And output = "Clicks" Then
                    value *= 6
                    Return value & " clicks"
                End If
                If input = "Turns" And output = "Centesimal_Minutes" Then
                    value *= 40000
                    Return value & " cgon"
                End If
                If input = "Turns" And output = "Centesimal_Degrees" Then
                    value *= 400
                    Return value & " gon"
                End If
                ' The cgon and gon factors above, 40000 and 400, are this factor of 4000000
                ' divided by 100 and by 10000.
                If input = "Turns" And output = "Centesimal_Seconds" Then
                    value *= 4000000
                    Return value & " cc"
                End If

            Case "Arcminute"
                If input = "Arcminute" And output = "Arcminute" Then Return value & "'"
                ' Worked example: 60 × 0.00029088820867 = 0.0174532925202 rad. This differs in the
                ' last digits from the Degrees to Radians factor 0.01745329252.
                If input = "Arcminute" And output = "Radians" Then
                    value *= 0.00029088820867
                    Return value & " rad"
                End If
                ' Worked example: 60 × 0.016666666667 = 1.00000000002 °, slightly above 1.
                If input = "Arcminute" And output = "Degrees" Then
                    value *= 0.016666666667
                    Return value & " °"
                End If
                ' Worked example: 54 × 0.018518518519 = 1.000000000026 grad. The gon branch below
                ' uses the same factor.
                If input = "Arcminute" And output = "Gradians" Then
                    value *= 0.018518518519
                    Return value & " grad"
                End If
                ' Worked example: 21600 × 0.000046296296296 = 0.9999999999936 rev, slightly below
                ' a full turn.
                If input = "Arcminute" And output = "Turns" Then
                    value *= 0.000046296296296
                    Return value & " rev"
                End If
                If input = "Arcminute" And output = "Arcsecond" Then
                    ' An input of 1 gives 60.000000001". Converting that back with the Arcsecond
                    ' to Arcminute factor of 0.016666666666 does not return exactly 1, so round
                    ' trips drift in the last digits.
                    value *= 60.000000001
                    Return value & """"
                End If
                ' Worked example: 900 × 0.0011111111111 = 0.99999999999 h.
                If input = "Arcminute" And output = "Hours" Then
                    value *= 0.0011111111111
                    Return value & " h"
                End If
                If input = "Arcminute" And output = "Quadrints" Then
                    value *= 0.00018518518519
                    Return value & " quad"
                End If
                If input = "Arcminute" And output = "Sextants" Then
                    value *= 0.00027777777778
                    Return value & " sex"
                End If
                ' Worked example: 4320 × 0.00023148148148 = 0.9999999999936 quint.
                If input = "Arcminute" And output = "Quintants" Then
                    value *= 0.00023148148148
                    Return value & " quint"
                End If
                If input = "Arcminute" And output = "Clicks" Then
                    value *= 0.00027777777778
                    Return value & " clicks"
                End If
                ' The cgon and cc factors, 1.8518518519 and 185.18518519, are the gon factor times
                ' 100 and times 10000.
                If input = "Arcminute" And output = "Centesimal_Minutes" Then
                    value *= 1.8518518519
                    Return value & " cgon"
                End If
                If input = "Arcminute" And output = "Centesimal_Degrees" Then
                    value *= 0.018518518519
                    Return value & " gon"
                End If
                If input = "Arcminute" And output = "Centesimal_Seconds" Then
                    value *= 185.18518519
                    Return value & " cc"
                End If

            Case "Arcsecond"
                If input = "Arcsecond" And output = "Arcsecond" Then Return value & """"
                If input = "Arcsecond" And output = "Radians" Then
                    ' Small factors like this one keep only about eleven significant digits in
                    ' their decimal form, so arcsecond results carry a relative error of roughly
                    ' that size.
                    value *= 0.0000048481368111
                    Return value & " rad"
                End If
                ' Worked example: 3600 × 0.00027777777778 = 1.000000000008 °.
                If input = "Arcsecond" And output = "Degrees" Then
                    value *= 0.00027777777778
                    Return value & " °"
                End If
                ' Worked example: 3240 × 0.00030864197531 = 1.0000000000044 grad. The gon branch
                ' uses the identical factor.
                If input = "Arcsecond" And output = "Gradians" Then
                    value *= 0.00030864197531
                    Return value & " grad"
                End If
                ' Worked example: 1296000 × 0.00000077160493827 = 0.99999999999792 rev, just short
                ' of a full turn.
                If input = "Arcsecond" And output = "Turns" Then
                    value *= 0.00000077160493827
                    Return value & " rev"
                End If
                ' Worked example: 60 × 0.016666666666 = 0.99999999996'. This lands slightly below
                ' 1, while the Arcminute to Degrees factor 0.016666666667 lands slightly above 1
                ' for an input of 60.
                If input = "Arcsecond" And output = "Arcminute" Then
                    value *= 0.016666666666
                    Return value & "'"
                End If
                ' Worked example: 54000 × 0.000018518518519 = 1.000000000026 h.
                If input = "Arcsecond" And output = "Hours" Then
                    value *= 0.000018518518519
                    Return value & " h"
                End If
                If input = "Arcsecond" And output = "Quadrints" Then
                    value *= 0.0000030864197531
                    Return value & " quad"
                End If
                ' Sextants and Clicks share 0.0000046296296296 here. 216000 × 0.0000046296296296
                ' gives 0.9999999999936.
                If input = "Arcsecond" And output = "Sextants" Then
                    value *= 0.0000046296296296
                    Return value & " sex"
                End If
                If input = "Arcsecond" And output = "Quintants" Then
                    value *= 0.0000038580246914
                    Return value & " quint"
                End If
                If input = "Arcsecond" And output = "Clicks" Then
                    value *= 0.0000046296296296
                    Return value & " clicks"
                End If
                ' Worked example: 100 × 0.030864197531 = 3.0864197531 cgon.
                If input = "Arcsecond" And output = "Centesimal_Minutes" Then
                    value *= 0.030864197531
                    Return value & " cgon"
                End If
                If input = "Arcsecond" And output = "Centesimal_Degrees" Then
                    value *= 0.00030864197531
                    Return value & " gon"
                End If
                If input = "Arcsecond" And output = "Centesimal_Seconds" Then
                    value *= 3.0864197531
                    Return value & " cc"
                End If

            ' Hours is treated here as an angle with 24 to a turn, matching the Turns to Hours
            ' factor of 24. No clock or time value is involved.
            Case "Hours"
                If input = "Hours" And output = "Hours" Then Return value & " h"
                ' Worked example: 12 × 0.2617993878 = 3.1415926536 rad.
                If input = "Hours" And output = "Radians" Then
                    value *= 0.2617993878
                    Return value & " rad"
                End If
                If input = "Hours" And output = "Degrees" Then
                    ' Worked example: 0.5 × 15 = 7.5, returned as "7.5 °".
                    value *= 15
                    Return value & " °"
                End If
                ' Worked example: 6 × 16.666666667 = 100.000000002 grad. The gon branch uses the
                ' same factor.
                If input = "Hours" And output = "Gradians" Then
                    value *= 16.666666667
                    Return value & " grad"
                End If
                ' Worked example: 24 × 0.041666666667 = 1.000000000008 rev.
                If input = "Hours" And output = "Turns" Then
                    value *= 0.041666666667
                    Return value & " rev"
                End If
                If input = "Hours" And output = "Arcminute" Then
                    value *= 900
                    Return value & "'"
                End If
                If input = "Hours" And output = "Arcsecond" Then
                    value *= 54000
                    Return value & """"
                End If
                If input = "Hours" And output = "Quadrints" Then
                    value *= 0.16666666667
                    Return value & " quad"
                End If
                ' Worked example: 4 × 0.25 = 1 sex. This is exact because 0.25 is held exactly in
                ' a Double.
                If input = "Hours" And output = "Sextants" Then
                    value *= 0.25
                    Return value & " sex"
                End If
                ' Worked example: 4.8 × 0.20833333333 = 0.999999999984 quint.
                If input = "Hours" And output = "Quintants" Then
                    value *= 0.20833333333
                    Return value & " quint"
                End If
                If input = "Hours" And output = "Clicks" Then
                    value *= 0.25
                    Return value & " clicks"
                End If
                If input = "Hours" And output = "Centesimal_Minutes" Then
                    value *= 1666.6666667
                    Return value & " cgon"
                End If
                If input = "Hours" And output = "Centesimal_Degrees" Then
                    value *= 16.666666667
                    Return value & " gon"
                End If
                If input = "Hours" And output = "Centesimal_Seconds" Then
                    value *= 166666.66667
                    Return value & " cc"
                End If

            ' Every factor in this Case except Radians is a whole number or an exact binary
            ' fraction (0.25, 1.5, 1.25), so whole-number inputs give exact results.
            Case "Quadrints"
                If input = "Quadrints" And output = "Quadrints" Then Return value & " quad"
                ' Worked example: 2 × 1.5707963268 = 3.1415926536 rad.
                If input = "Quadrints" And output = "Radians" Then
                    value *= 1.5707963268
                    Return value & " rad"
                End If
                If input = "Quadrints" And output = "Degrees" Then
                    value *= 90
                    Return value & " °"
                End If
                If input = "Quadrints" And output = "Gradians" Then
                    value *= 100
                    Return value & " grad"
                End If
                ' Worked example: 4 × 0.25 = 1 rev.
                If input = "Quadrints" And output = "Turns" Then
                    value *= 0.25
                    Return value & " rev"
                End If
                If input = "Quadrints" And output = "Arcminute" Then
                    value *= 5400
                    Return value & "'"
                End If
                If input = "Quadrints" And output = "Arcsecond" Then
                    value *= 324000
                    Return value & """"
                End If
                If input = "Quadrints" And output = "Hours" Then
                    ' Worked example: 3 × 6 = 18, returned as "18 h". This factor and the Hours to
                    ' Quadrints factor of 0.16666666667 multiply to almost 1.
                    value *= 6
                    Return value & " h"
                End If
                ' Worked example: 2 × 1.5 = 3 sex. Clicks below uses the same factor of 1.5.
                If input = "Quadrints" And output = "Sextants" Then
                    value *= 1.5
                    Return value & " sex"
                End If
                If input = "Quadrints" And output = "Quintants" Then
                    value *= 1.25
                    Return value & " quint"
                End If
                If input = "Quadrints" And output = "Clicks" Then
                    value *= 1.5
                    Return value & " clicks"
                End If
                If input = "Quadrints" And output = "Centesimal_Minutes" Then
                    value *= 10000
                    Return value & " cgon"
                End If
                If input = "Quadrints" And output = "Centesimal_Degrees" Then
                    value *= 100
                    Return value & " gon"
                End If
                If input = "Quadrints" And output = "Centesimal_Seconds" Then
                    value *= 1000000
                    Return value & " cc"
                End If

            ' This Case and the Clicks Case hold the same factors pair for pair. Each converts to
            ' the other by multiplying by 1.
            Case "Sextants"
                If input = "Sextants" And output = "Sextants" Then Return value & " sex"
                ' Worked example: 3 × 1.0471975512 = 3.1415926536 rad.
                If input = "Sextants" And output = "Radians" Then
                    value *= 1.0471975512
                    Return value & " rad"
                End If
                If input = "Sextants" And output = "Degrees" Then
                    value *= 60
                    Return value & " °"
                End If
                ' Worked example: 6 × 66.666666667 = 400.000000002 grad.
                If input = "Sextants" And output = "Gradians" Then
                    value *= 66.666666667
                    Return value & " grad"
                End If
                If input = "Sextants" And output = "Turns" Then
                    ' Worked example: 3 × 0.16666666667 = 0.50000000001, returned as "0.50000000001 rev".
                    value *= 0.16666666667
                    Return value & " rev"
                End If
                If input = "Sextants" And output = "Arcminute" Then
                    value *= 3600
                    Return value & "'"
                End If
                If input = "Sextants" And output = "Arcsecond" Then
                    value *= 216000
                    Return value & """"
                End If
                If input = "Sextants" And output = "Hours" Then
                    value *= 4
                    Return value & " h"
                End If
                ' Worked example: 3 × 0.66666666667 = 2.00000000001 quad.
                If input = "Sextants" And output = "Quadrints" Then
                    value *= 0.66666666667
                    Return value & " quad"
                End If
                ' Worked example: 6 × 0.83333333333 = 4.99999999998 quint, slightly below 5.
                If input = "Sextants" And output = "Quintants" Then
                    value *= 0.83333333333
                    Return value & " quint"
                End If
                ' Multiplying by 1 returns the number as entered, with the clicks suffix.
                If input = "Sextants" And output = "Clicks" Then
                    value *= 1
                    Return value & " clicks"
                End If
                If input = "Sextants" And output = "Centesimal_Minutes" Then
                    value *= 6666.6666667
                    Return value & " cgon"
                End If
                If input = "Sextants" And output = "Centesimal_Degrees" Then
                    value *= 66.666666667
                    Return value & " gon"
                End If
                If input = "Sextants" And output = "Centesimal_Seconds" Then
                    value *= 666666.66667
                    Return value & " cc"
                End If

            ' The factors 0.2, 0.8, 1.2 and 4.8 in this Case have no exact binary form. The
            ' products are the nearest Doubles, so how many digits appear depends on how the
            ' runtime formats a Double.
            Case "Quintants"
                If input = "Quintants" And output = "Quintants" Then Return value & " quint"
                ' Worked example: 5 × 1.2566370614 = 6.283185307 rad.
                If input = "Quintants" And output = "Radians" Then
                    value *= 1.2566370614
                    Return value & " rad"
                End If
                ' Worked example: 5 × 72 = 360 °.
                If input = "Quintants" And output = "Degrees" Then
                    value *= 72
                    Return value & " °"
                End If
                If input = "Quintants" And output = "Gradians" Then
                    value *= 80
                    Return value & " grad"
                End If
                If input = "Quintants" And output = "Turns" Then
                    value *= 0.2
                    Return value & " rev"
                End If
                If input = "Quintants" And output = "Arcminute" Then
                    value *= 4320
                    Return value & "'"
                End If
                If input = "Quintants" And output = "Arcsecond" Then
                    value *= 259200
                    Return value & """"
                End If
                ' Worked example: 5 × 4.8 = 24 h.
                If input = "Quintants" And output = "Hours" Then
                    value *= 4.8
                    Return value & " h"
                End If
                If input = "Quintants" And output = "Quadrints" Then
                    value *= 0.8
                    Return value & " quad"
                End If
                If input = "Quintants" And output = "Sextants" Then
                    value *= 1.2
                    Return value & " sex"
                End If
                If input = "Quintants" And output = "Clicks" Then
                    value *= 1.2
                    Return value & " clicks"
                End If
                If input = "Quintants" And output = "Centesimal_Minutes" Then
                    value *= 8000
                    Return value & " cgon"
                End If
                If input = "Quintants" And output = "Centesimal_Degrees" Then
                    value *= 80
                    Return value & " gon"
                End If
                If input = "Quintants" And output = "Centesimal_Seconds" Then
                    value *= 800000
                    Return value & " cc"
                End If

            ' This Case has the same factors as the Sextants Case. A change to one Case needs the
            ' same change in the other for the two to keep matching.
            Case "Clicks"
                If input = "Clicks" And output = "Clicks" Then Return value & " clicks"
                ' Worked example: 3 × 1.0471975512 = 3.1415926536 rad.
                If input = "Clicks" And output = "Radians" Then
                    value *= 1.0471975512
                    Return value & " rad"
                End If
                If input = "Clicks" And output = "Degrees" Then
                    value *= 60
                    Return value & " °"
                End If
                If input = "Clicks" And output = "Gradians" Then
                    value *= 66.666666667
                    Return value & " grad"
                End If
                If input = "Clicks" And output = "Turns" Then
                    ' Worked example: 1 × 0.16666666667 = 0.16666666667, returned as
                    ' "0.16666666667 rev". This factor is rounded, so a round trip with the reverse
                    ' Turns to Clicks factor 6 gives 1.00000000002.
                    value *= 0.16666666667
                    Return value & " rev"
                End If
                If input = "Clicks" And output = "Arcminute" Then
                    value *= 3600
                    Return value & "'"
                End If
                If input = "Clicks" And output = "Arcsecond" Then
                    value *= 216000
                    Return value & """"
                End If
                ' Worked example: 6 × 4 = 24 h.
                If input = "Clicks" And output = "Hours" Then
                    value *= 4
                    Return value & " h"
                End If
                If input = "Clicks" And output = "Quadrints" Then
                    value *= 0.66666666667
                    Return value & " quad"
                End If
                ' Multiplying by 1 mirrors the Sextants to Clicks branch, so the number passes
                ' through unchanged.
                If input = "Clicks" And output = "Sextants" Then
                    value *= 1
                    Return value & " sex"
                End If
                If input = "Clicks" And output = "Quintants" Then
                    value *= 0.83333333333
                    Return value & " quint"
                End If
                If input = "Clicks" And output = "Centesimal_Minutes" Then
                    value *= 6666.6666667
                    Return value & " cgon"
                End If
                If input = "Clicks" And output = "Centesimal_Degrees" Then
                    value *= 66.666666667
                    Return value & " gon"
                End If
                If input = "Clicks" And output = "Centesimal_Seconds" Then
                    value *= 666666.66667
                    Return value & " cc"
                End If

            Case "Centesimal_Minutes"
                ' The same-unit test comes first, so a same-unit request returns the value
                ' unscaled with " cgon". Later tests in this Case that name the same output unit
                ' are never tried.
                If input = "Centesimal_Minutes" And output = "Centesimal_Minutes" Then Return value & " cgon"
                ' Every factor in this Case is the matching Centesimal_Degrees factor divided by
                ' 100. For example, 100 × 0.00015707963268 = 0.015707963268 rad, which is the gon
                ' to rad factor.
                If input = "Centesimal_Minutes" And output = "Radians" Then
                    value *= 0.00015707963268
                    Return value & " rad"
                End If
                If input = "Centesimal_Minutes" And output = "Degrees" Then
                    value *= 0.009
                    Return value & " °"
                End If
                If input = "Centesimal_Minutes" And output = "Gradians" Then
                    value *= 0.01
                    Return value & " grad"
                End If
                ' Worked example: 40000 × 0.000025 = 1 rev.
                If input = "Centesimal_Minutes" And output = "Turns" Then
                    value *= 0.000025
                    Return value & " rev"
                End If
                If input = "Centesimal_Minutes" And output = "Arcminute" Then
                    value *= 0.54
                    Return value & "'"
                End If
                ' Worked example: 100 × 32.4 = 3240".
                If input = "Centesimal_Minutes" And output = "Arcsecond" Then
                    value *= 32.4
                    Return value & """"
                End If
                If input = "Centesimal_Minutes" And output = "Hours" Then
                    value *= 0.0006
                    Return value & " h"
                End If
                If input = "Centesimal_Minutes" And output = "Quadrints" Then
                    value *= 0.0001
                    Return value & " quad"
                End If
                If input = "Centesimal_Minutes" And output = "Sextants" Then
                    value *= 0.00015
                    Return value & " sex"
                End If
                If input = "Centesimal_Minutes" And output = "Quintants" Then
                    value *= 0.000125
                    Return value & " quint"
                End If
                If input = "Centesimal_Minutes" And output = "Clicks" Then
                    value *= 0.00015
                    Return value & " clicks"
                End If
                If input = "Centesimal_Minutes" And output = "Centesimal_Degrees" Then
                    value *= 0.01
                    Return value & " gon"
                End If
                If input = "Centesimal_Minutes" And output = "Centesimal_Seconds" Then
                    value *= 100
                    Return value & " cc"
                End If

            Case "Centesimal_Degrees"
                If input = "Centesimal_Degrees" And output = "Centesimal_Degrees" Then Return value & " gon"
                ' Worked example: 100 × 0.015707963268 = 1.5707963268 rad.
                If input = "Centesimal_Degrees" And output = "Radians" Then
                    value *= 0.015707963268
                    Return value & " rad"
                End If
                If input = "Centesimal_Degrees" And output = "Degrees" Then
                    value *= 0.9
                    Return value & " °"
                End If
                ' Multiplying by 1 returns the number unchanged with the grad suffix. The reverse
                ' pair in the Gradians Case also multiplies by 1.
                If input = "Centesimal_Degrees" And output = "Gradians" Then
                    value *= 1
                    Return value & " grad"
                End If
                If input = "Centesimal_Degrees" And output = "Turns" Then
                    value *= 0.0025
                    Return value & " rev"
                End If
                ' 1 gon gives 54' here, while 1 gradian gives 53.999999999' in the Gradians Case.
                If input = "Centesimal_Degrees" And output = "Arcminute" Then
                    value *= 54
                    Return value & "'"
                End If
                If input = "Centesimal_Degrees" And output = "Arcsecond" Then
                    value *= 3240
                    Return value & """"
                End If
                ' Worked example: 50 × 0.06 = 3 h.
                If input = "Centesimal_Degrees" And output = "Hours" Then
                    value *= 0.06
                    Return value & " h"
                End If
                If input = "Centesimal_Degrees" And output = "Quadrints" Then
                    value *= 0.01
                    Return value & " quad"
                End If
                If input = "Centesimal_Degrees" And output = "Sextants" Then
                    value *= 0.015
                    Return value & " sex"
                End If
                If input = "Centesimal_Degrees" And output = "Quintants" Then
                    value *= 0.0125
                    Return value & " quint"
                End If
                If input = "Centesimal_Degrees" And output = "Clicks" Then
                    value *= 0.015
                    Return value & " clicks"
                End If
                If input = "Centesimal_Degrees" And output = "Centesimal_Minutes" Then
                    value *= 100
                    Return value & " cgon"
                End If
                If input = "Centesimal_Degrees" And output = "Centesimal_Seconds" Then
                    value *= 10000
                    Return value & " cc"
                End If

            Case "Centesimal_Seconds"
                ' The same-unit test returns before any scaling. The remaining tests each multiply
                ' by a decimal fraction, so results here can carry rounding from the factor itself.
                If input = "Centesimal_Seconds" And output = "Centesimal_Seconds" Then Return value & " cc"
                ' Every factor in this Case is the matching Centesimal_Degrees factor divided by
                ' 10000. For example, 10000 × 0.0000015707963268 = 0.015707963268 rad.
                If input = "Centesimal_Seconds" And output = "Radians" Then
                    value *= 0.0000015707963268
                    Return value & " rad"
                End If
                If input = "Centesimal_Seconds" And output = "Degrees" Then
                    value *= 0.00009
                    Return value & " °"
                End If
                If input = "Centesimal_Seconds" And output = "Gradians" Then
                    value *= 0.0001
                    Return value & " grad"
                End If
                ' Worked example: 4000000 × 0.00000025 = 1 rev.
                If input = "Centesimal_Seconds" And output = "Turns" Then
                    value *= 0.00000025
                    Return value & " rev"
                End If
                If input = "Centesimal_Seconds" And output = "Arcminute" Then
                    value *= 0.0054
                    Return value & "'"
                End If
                ' Worked example: 10000 × 0.324 = 3240".
                If input = "Centesimal_Seconds" And output = "Arcsecond" Then
                    value *= 0.324
                    Return value & """"
                End If
                If input = "Centesimal_Seconds" And output = "Hours" Then
                    value *= 0.000006
                    Return value & " h"
                End If
                If input = "Centesimal_Seconds" And output = "Quadrints" Then
                    value *= 0.000001
                    Return value & " quad"
                End If
                If input = "Centesimal_Seconds" And output = "Sextants" Then
                    value *= 0.0000015
                    Return value & " sex"
                End If
                If input = "Centesimal_Seconds" And output = "Quintants" Then
                    value *= 0.00000125
                    Return value & " quint"
                End If
                If input = "Centesimal_Seconds" And output = "Clicks" Then
                    value *= 0.0000015
                    Return value & " clicks"
                End If
                ' Worked example: 100 × 0.01 = 1 cgon.
                If input = "Centesimal_Seconds" And output = "Centesimal_Minutes" Then
                    value *= 0.01
                    Return value & " cgon"
                End If
                If input = "Centesimal_Seconds" And output = "Centesimal_Degrees" Then
                    value *= 0.0001
                    Return value & " gon"
                End If

        End Select
        ' Reached only when the unit pair matches no test. The empty string goes back with
        ' hasError untouched, so the caller receives neither a result nor an error flag.
        Return String.Empty
    End Function

    ''' <summary>
    ''' Same text as ConversionName in GetConversionInfo.
    ''' </summary>
    Public ReadOnly Property Name As String Implements IConversion.Name
        Get
            ' A fixed literal. Nothing else in this class reads Name.
            Return "Angles"
        End Get
    End Property

    ''' <summary>
    ''' Builds the description the host shows for this conversion. ConvItems comes from
    ''' GetConvertFromList, so the listed items and the Case labels in Convert share one source of
    ''' names.
    ''' </summary>
    Public Function GetConversionInfo() As ConvInfo Implements IConversion.GetConversionInfo
        ' A new ConvInfo is built on each call, so two callers never share one instance through
        ' this method.
        Dim i As New ConvInfo
        ' A fixed description. It does not depend on the host or on the unit list.
        Dim inf = "Angles convert from various values in this pane such as degrees to radians in this converter"
        i.Common = True
        i.ConversionName = "Angles"
        i.Information = inf
        ' ToList builds a new list, so changes the host makes to ConvItems do not reach later
        ' calls.
        i.ConvItems = (GetConvertFromList()).ToList()
        ' DateSource.GetDate runs on every call. The class keeps nothing of its result, since it
        ' has no fields.
        i.DateAdded = DateSource.GetDate()
        Return i
    End Function

    ''' <summary>
    ''' Convert's Select Case finds a unit by its value, so the order of names here only sets the
    ''' order the host receives them in, not which branch runs.
    ''' </summary>
    Public Function GetConvertFromList() As String() Implements IConversion.GetConvertFromList
        ' Each call builds a new array, so a caller may change the result without affecting the
        ' next call. The List keeps repeated entries, so every name here reaches the host exactly
        ' as written. Every name must also appear as a Case label in Convert.
        Return New List(Of String)(New String() {"Radians", "Degrees", "Gradians", "Turns", "Arcminute", "Arcsecond", "Hours", "Quadrints", "Sextants", "Quintants", "Clicks", "Centesimal_Minutes", "Centesimal_Degrees", "Centesimal_Seconds"}).ToArray
    End Function

    ''' <summary>
    ''' Because this calls GetConvertFromList, a name added there appears in both lists at once.
    ''' Convert then also needs a matching Case, plus a test for the new name inside every other
    ''' Case.
    ''' </summary>
    Public Function GetConvertToList() As String() Implements IConversion.GetConvertToList
        ' The to-list is the same as the from-list, so every pair, including same-unit pairs, can
        ' reach Convert. That is why each Case starts with a same-unit test.
        Return GetConvertFromList()
    End Function

    ''' <summary>
    ''' Left empty because the class keeps no state; Convert needs nothing prepared here.
    ''' </summary>
    Public Sub Initialize(ByRef e As IHost) Implements IConversion.Initialize

    End Sub

    ''' <summary>
    ''' Returns the empty string on every call. Nothing in this class reads the property.
    ''' </summary>
    Public ReadOnly Property GetExtraInfo As String Implements IConversion.GetExtraInfo
        Get
            Return System.String.Empty
        End Get
    End Property

    Public ReadOnly Property OverrideDefaultValidation As Boolean Implements IConversion.OverrideDefaultValidation
        Get
            Return False
        End Get
    End Property

    Public Function PerformValidation(e As IHost) As Boolean Implements IConversion.PerformValidation
    End Function

    ''' <summary>
    ''' True on every call. BeforeSave below adds nothing to the saved State.
    ''' </summary>
    Public ReadOnly Property AllowsSave As Boolean Implements IConversion.AllowsSave
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property OverrideDefaultOpen As Boolean Implements IConversion.OverrideDefaultOpen
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property OverrideDefaultSave As Boolean Implements IConversion.OverrideDefaultSave
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Empty because the class has no fields, so nothing is written into e or read from host.
    ''' </summary>
    Public Sub BeforeSave(ByRef e As UCPluginBase.State, host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.BeforeSave

    End Sub

    ''' <summary>
    ''' Empty for the same reason as BeforeSave: nothing from the opened State is read back into the
    ''' class.
    ''' </summary>
    Public Sub AfterOpen(e As UCPluginBase.State, host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.AfterOpen

    End Sub

    ''' <summary>
    ''' Convert uses only factors written into the code, so no network access takes part in a
    ''' conversion.
    ''' </summary>
    Public ReadOnly Property NeedsInternet As Boolean Implements UCPluginBase.Interfaces.IConversion.NeedsInternet
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Convert never reads otherArgs, so there are no extra arguments to define. The method returns
    ''' Nothing, not an empty array.
    ''' </summary>
    Public Function DefineOtherArgs() As String() Implements UCPluginBase.Interfaces.IConversion.DefineOtherArgs
        Return Nothing
    End Function

    ''' <summary>
    ''' Every unit pair has its reverse test in Convert, so both directions of any conversion are
    ''' available.
    ''' </summary>
    Public ReadOnly Property DisableInvert As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableInvert
        Get
            Return False
        End Get
    End Property


    ''' <summary>
    ''' Each branch only multiplies, so an input of 0 gives a result of 0 for every unit pair.
    ''' </summary>
    Public ReadOnly Property DisableZeroResultDialogue As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableZeroResultDialogue
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Left empty for the same reason as Initialize: there is nothing to release.
    ''' </summary>
    Public Sub DeInitialize(ByRef e As IHost) Implements IConversion.DeInitialize

    End Sub
End Class
End Namespace
