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

        Dim input As String = String.Empty
        Dim output As String = String.Empty
        Dim value As Double = 0
        Try
            ' CStr throws InvalidCastException for a unit object it cannot turn into a string. A
            ' bad unit therefore takes the same invalid-entry path as a bad number.
            input = CStr(fromUnit)
            output = CStr(toUnit)
            ' CDbl parses a string using the current culture, so whether "1,5" reads as one and a
            ' half or as fifteen depends on the machine's locale.
            value = CDbl(inputValue)
        Catch ex1 As InvalidCastException
            e.ShowInvalidEntryError(Me)
            hasError = True
            ' Returns the host's own message, so the wording matches the host's other
            ' invalid-entry reports.
            Return e.InvalidEntryErrorMessage
        Catch ex1 As Exception
            MessageBoxes.ShowConversionError(Me, ex1)
            hasError = True
            Return "An internal error occurred. Either its an unknown unit in the list or it's something wrong with the program code itself"
        End Try
        ' Select Case compares the unit names as exact strings and runs only the first Case whose
        ' label matches. Each label must match an entry in GetConvertFromList character for
        ' character, or that unit falls through to the empty result.
        Select Case input

            Case "Radians"
                ' Inside each Case the input test always holds, so only the output test decides
                ' which branch runs. Tests run top to bottom and each returns on a match, so when
                ' two tests name the same output unit the earlier one wins. A same-unit pair
                ' returns the value unscaled with its symbol.
                If input = "Radians" And output = "Radians" Then Return value & " rad"
                If input = "Radians" And output = "Degrees" Then
                    ' The product is a Double with no range check. A very large input times a
                    ' large factor becomes Infinity, which is returned as text and not flagged as
                    ' an error. The & operator formats the number with the current culture.
                    value *= 1018.5916358
                    Return value & " °"
                End If
                If input = "Radians" And output = "Gradians" Then
                    value *= 63.661977237
                    Return value & " grad"
                End If
                If input = "Radians" And output = "Turns" Then
                    value *= 57.295779513
                    Return value & " rev"
                End If
                If input = "Radians" And output = "Arcminute" Then
                    value *= 3437.7467707
                    Return value & "'"
                End If
                If input = "Radians" And output = "Arcsecond" Then
                    value *= 206264.80625
                    ' The literal """" holds one double-quote character, used as the arcsecond
                    ' symbol; arcminutes use a single quote.
                    Return value & """"
                End If
                If input = "Radians" And output = "Hours" Then
                    value *= 5.0929581789
                    Return value & " h"
                End If
                If input = "Radians" And output = "Quadrints" Then
                    value *= 2.5464790895
                    Return value & " quad"
                End If
                If input = "Radians" And output = "Sextants" Then
                    value *= 1.5915494309
                    Return value & " sex"
                End If
                If input = "Radians" And output = "Quintants" Then
                    value *= 1.2732395447
                    Return value & " quint"
                End If
                If input = "Radians" And output = "Clicks" Then
                    value *= 0.95492965855
                    Return value & " clicks"
                End If
                If input = "Radians" And output = "Centesimal_Minutes" Then
                    value *= 0.63661977237
                    Return value & " cgon"
                End If
                If input = "Radians" And output = "Centesimal_Degrees" Then
                    value *= 0.31830988618
                    Return value & " gon"
                End If
                If input = "Radians" And output = "Centesimal_Seconds" Then
                    value *= 0.15915494309
                    Return value & " cgon"
                End If

            Case "Degrees"
                If input = "Degrees" And output = "Degrees" Then Return value & " °"
                If input = "Degrees" And output = "Radians" Then
                    value *= 0.00098174770425
                    Return value & " rad"
                End If
                If input = "Degrees" And output = "Gradians" Then
                    ' Worked example: 160 × 0.0625 = 10, returned as "10 grad".
                    value *= 0.0625
                    Return value & " grad"
                End If
                If input = "Degrees" And output = "Turns" Then
                    value *= 0.05625
                    Return value & " rev"
                End If
                If input = "Degrees" And output = "Arcminute" Then
                    value *= 3.375
                    Return value & "'"
                End If
                If input = "Degrees" And output = "Arcsecond" Then
                    value *= 202.5
                    Return value & """"
                End If
                If input = "Degrees" And output = "Hours" Then
                    value *= 0.005
                    Return value & " h"
                End If
                If input = "Degrees" And output = "Quadrints" Then
                    value *= 0.0025
                    Return value & " quad"
                End If
                If input = "Degrees" And output = "Sextants" Then
                    value *= 0.0015625
                    Return value & " sex"
                End If
                If input = "Degrees" And output = "Quintants" Then
                    value *= 0.00125
                    Return value & " quint"
                End If
                If input = "Degrees" And output = "Clicks" Then
                    value *= 0.0009375
                    Return value & " clicks"
                End If
                If input = "Degrees" And output = "Centesimal_Minutes" Then
                    value *= 0.000625
                    Return value & " cgon"
                End If
                If input = "Degrees" And output = "Centesimal_Degrees" Then
                    value *= 0.0003125
                    Return value & " gon"
                End If
                If input = "Degrees" And output = "Centesimal_Seconds" Then
                    value *= 0.00015625
                    Return value & " cgon"
                End If

            Case "Gradians"
                If input = "Gradians" And output = "Gradians" Then Return value & " grad"
                If input = "Gradians" And output = "Radians" Then
                    value *= 0.015707963268
                    Return value & " rad"
                End If
                If input = "Gradians" And output = "Degrees" Then
                    ' Worked example: 10 × 16 = 160, returned as "160 °". This factor and the
                    ' Degrees to Gradians factor multiply to exactly 1 (16 × 0.0625).
                    value *= 16
                    Return value & " °"
                End If
                If input = "Gradians" And output = "Turns" Then
                    value *= 0.9
                    Return value & " rev"
                End If
                If input = "Gradians" And output = "Arcminute" Then
                    ' Factors are written to about eleven significant digits, so results carry
                    ' small errors. An input of 1 returns 53.999999999 here, not 54.
                    value *= 53.999999999
                    Return value & "'"
                End If
                If input = "Gradians" And output = "Arcsecond" Then
                    value *= 3240
                    Return value & """"
                End If
                If input = "Gradians" And output = "Hours" Then
                    value *= 0.08
                    Return value & " h"
                End If
                If input = "Gradians" And output = "Quadrints" Then
                    value *= 0.04
                    Return value & " quad"
                End If
                If input = "Gradians" And output = "Sextants" Then
                    value *= 0.025
                    Return value & " sex"
                End If
                If input = "Gradians" And output = "Quintants" Then
                    value *= 0.02
                    Return value & " quint"
                End If
                If input = "Gradians" And output = "Clicks" Then
                    value *= 0.015
                    Return value & " clicks"
                End If
                If input = "Gradians" And output = "Centesimal_Minutes" Then
                    value *= 0.01
                    Return value & " cgon"
                End If
                If input = "Gradians" And output = "Centesimal_Degrees" Then
                    value *= 0.005
                    Return value & " gon"
                End If
                If input = "Gradians" And output = "Centesimal_Seconds" Then
                    value *= 0.0025
                    Return value & " cgon"
                End If

            Case "Turns"
                If input = "Turns" And output = "Turns" Then Return value & " rev"
                If input = "Turns" And output = "Radians" Then
                    value *= 0.01745329252
                    Return value & " rad"
                End If
                If input = "Turns" And output = "Degrees" Then
                    value *= 17.777777778
                    Return value & " °"
                End If
                If input = "Turns" And output = "Gradians" Then
                    value *= 1.1111111111
                    Return value & " grad"
                End If
                If input = "Turns" And output = "Arcminute" Then
                    ' Another truncated factor: an input of 1 gives 59.999999999', while the Turns
                    ' to Arcsecond factor is the exact 3600.
                    value *= 59.999999999
                    Return value & "'"
                End If
                If input = "Turns" And output = "Arcsecond" Then
                    value *= 3600
                    Return value & """"
                End If
                If input = "Turns" And output = "Hours" Then
                    value *= 0.088888888889
                    Return value & " h"
                End If
                If input = "Turns" And output = "Quadrints" Then
                    value *= 0.044444444444
                    Return value & " quad"
                End If
                If input = "Turns" And output = "Sextants" Then
                    value *= 0.027777777778
                    Return value & " sex"
                End If
                If input = "Turns" And output = "Quintants" Then
                    value *= 0.022222222222
                    Return value & " quint"
                End If
                If input = "Turns" And output = "Clicks" Then
                    value *= 0.016666666667
                    Return value & " clicks"
                End If
                If input = "Turns" And output = "Centesimal_Minutes" Then
                    value *= 0.011111111111
                    Return value & " cgon"
                End If
                If input = "Turns" And output = "Centesimal_Degrees" Then
                    value *= 0.0055555555556
                    Return value & " gon"
                End If
                If input = "Turns" And output = "Centesimal_Seconds" Then
                    value *= 0.0027777777778
                    Return value & " cgon"
                End If

            Case "Arcminute"
                If input = "Arcminute" And output = "Arcminute" Then Return value & "'"
                If input = "Arcminute" And output = "Radians" Then
                    value *= 0.00029088820867
                    Return value & " rad"
                End If
                If input = "Arcminute" And output = "Degrees" Then
                    value *= 0.2962962963
                    Return value & " °"
                End If
                If input = "Arcminute" And output = "Gradians" Then
                    value *= 0.018518518519
                    Return value & " grad"
                End If
                If input = "Arcminute" And output = "Turns" Then
                    value *= 0.016666666667
                    Return value & " rev"
                End If
                If input = "Arcminute" And output = "Arcsecond" Then
                    ' An input of 1 gives 60.000000001". Converting that back with the Arcsecond
                    ' to Arcminute factor of 0.016666666666 does not return exactly 1, so round
                    ' trips drift in the last digits.
                    value *= 60.000000001
                    Return value & """"
                End If
                If input = "Arcminute" And output = "Hours" Then
                    value *= 0.0014814814815
                    Return value & " h"
                End If
                If input = "Arcminute" And output = "Quadrints" Then
                    value *= 0.00074074074075
                    Return value & " quad"
                End If
                If input = "Arcminute" And output = "Sextants" Then
                    value *= 0.00046296296297
                    Return value & " sex"
                End If
                If input = "Arcminute" And output = "Quintants" Then
                    value *= 0.00037037037037
                    Return value & " quint"
                End If
                If input = "Arcminute" And output = "Clicks" Then
                    value *= 0.00027777777778
                    Return value & " clicks"
                End If
                If input = "Arcminute" And output = "Centesimal_Minutes" Then
                    value *= 0.00018518518519
                    Return value & " cgon"
                End If
                If input = "Arcminute" And output = "Centesimal_Degrees" Then
                    value *= 0.000092592592594
                    Return value & " gon"
                End If
                If input = "Arcminute" And output = "Centesimal_Seconds" Then
                    value *= 0.000046296296297
                    Return value & " cgon"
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
                If input = "Arcsecond" And output = "Degrees" Then
                    value *= 0.0049382716049
                    Return value & " °"
                End If
                If input = "Arcsecond" And output = "Gradians" Then
                    value *= 0.00030864197531
                    Return value & " grad"
                End If
                If input = "Arcsecond" And output = "Turns" Then
                    value *= 0.00027777777778
                    Return value & " rev"
                End If
                If input = "Arcsecond" And output = "Arcminute" Then
                    value *= 0.016666666666
                    Return value & "'"
                End If
                If input = "Arcsecond" And output = "Hours" Then
                    value *= 0.000024691358025
                    Return value & " h"
                End If
                If input = "Arcsecond" And output = "Quadrints" Then
                    value *= 0.000012345679012
                    Return value & " quad"
                End If
                If input = "Arcsecond" And output = "Sextants" Then
                    value *= 0.0000077160493827
                    Return value & " sex"
                End If
                If input = "Arcsecond" And output = "Quintants" Then
                    value *= 0.0000061728395062
                    Return value & " quint"
                End If
                If input = "Arcsecond" And output = "Clicks" Then
                    value *= 0.0000046296296296
                    Return value & " clicks"
                End If
                If input = "Arcsecond" And output = "Centesimal_Minutes" Then
                    value *= 0.0000030864197531
                    Return value & " cgon"
                End If
                If input = "Arcsecond" And output = "Centesimal_Degrees" Then
                    value *= 0.0000015432098765
                    Return value & " gon"
                End If
                If input = "Arcsecond" And output = "Centesimal_Seconds" Then
                    value *= 0.00000077160493827
                    Return value & " cgon"
                End If

            Case "Hours"
                If input = "Hours" And output = "Hours" Then Return value & " h"
                If input = "Hours" And output = "Radians" Then
                    value *= 0.19634954085
                    Return value & " rad"
                End If
                If input = "Hours" And output = "Degrees" Then
                    ' Worked example: 0.5 × 200 = 100, returned as "100 °".
                    value *= 200
                    Return value & " °"
                End If
                If input = "Hours" And output = "Gradians" Then
                    value *= 12.5
                    Return value & " grad"
                End If
                If input = "Hours" And output = "Turns" Then
                    value *= 11.25
                    Return value & " rev"
                End If
                If input = "Hours" And output = "Arcminute" Then
                    value *= 674.99999999
                    Return value & "'"
                End If
                If input = "Hours" And output = "Arcsecond" Then
                    value *= 40500
                    Return value & """"
                End If
                If input = "Hours" And output = "Quadrints" Then
                    value *= 0.5
                    Return value & " quad"
                End If
                If input = "Hours" And output = "Sextants" Then
                    value *= 0.3125
                    Return value & " sex"
                End If
                If input = "Hours" And output = "Quintants" Then
                    value *= 0.25
                    Return value & " quint"
                End If
                If input = "Hours" And output = "Clicks" Then
                    value *= 0.1875
                    Return value & " clicks"
                End If
                If input = "Hours" And output = "Centesimal_Minutes" Then
                    value *= 0.125
                    Return value & " cgon"
                End If
                If input = "Hours" And output = "Centesimal_Degrees" Then
                    value *= 0.0625
                    Return value & " gon"
                End If
                If input = "Hours" And output = "Centesimal_Seconds" Then
                    value *= 0.03125
                    Return value & " cgon"
                End If

            Case "Quadrints"
                If input = "Quadrints" And output = "Quadrints" Then Return value & " quad"
                If input = "Quadrints" And output = "Radians" Then
                    value *= 0.3926990817
                    Return value & " rad"
                End If
                If input = "Quadrints" And output = "Degrees" Then
                    value *= 400
                    Return value & " °"
                End If
                If input = "Quadrints" And output = "Gradians" Then
                    value *= 25
                    Return value & " grad"
                End If
                If input = "Quadrints" And output = "Turns" Then
                    value *= 22.5
                    Return value & " rev"
                End If
                If input = "Quadrints" And output = "Arcminute" Then
                    value *= 1350
                    Return value & "'"
                End If
                If input = "Quadrints" And output = "Arcsecond" Then
                    value *= 81000
                    Return value & """"
                End If
                If input = "Quadrints" And output = "Hours" Then
                    ' Worked example: 3 × 2 = 6, returned as "6 h". This factor and the Hours to
                    ' Quadrints factor of 0.5 multiply to exactly 1.
                    value *= 2
                    Return value & " h"
                End If
                If input = "Quadrints" And output = "Sextants" Then
                    value *= 0.625
                    Return value & " sex"
                End If
                If input = "Quadrints" And output = "Quintants" Then
                    value *= 0.5
                    Return value & " quint"
                End If
                If input = "Quadrints" And output = "Clicks" Then
                    value *= 0.375
                    Return value & " clicks"
                End If
                If input = "Quadrints" And output = "Centesimal_Minutes" Then
                    value *= 0.25
                    Return value & " cgon"
                End If
                If input = "Quadrints" And output = "Centesimal_Degrees" Then
                    value *= 0.125
                    Return value & " gon"
                End If
                If input = "Quadrints" And output = "Centesimal_Seconds" Then
                    value *= 0.0625
                    Return value & " cgon"
                End If

            Case "Sextants"
                If input = "Sextants" And output = "Sextants" Then Return value & " sex"
                If input = "Sextants" And output = "Radians" Then
                    value *= 0.62831853072
                    Return value & " rad"
                End If
                If input = "Sextants" And output = "Degrees" Then
                    value *= 640
                    Return value & " °"
                End If
                If input = "Sextants" And output = "Gradians" Then
                    value *= 40
                    Return value & " grad"
                End If
                If input = "Sextants" And output = "Turns" Then
                    ' Worked example: 2 × 36 = 72, returned as "72 rev".
                    value *= 36
                    Return value & " rev"
                End If
                If input = "Sextants" And output = "Arcminute" Then
                    value *= 2160
                    Return value & "'"
                End If
                If input = "Sextants" And output = "Arcsecond" Then
                    value *= 129600
                    Return value & """"
                End If
                If input = "Sextants" And output = "Hours" Then
                    value *= 3.2
                    Return value & " h"
                End If
                If input = "Sextants" And output = "Quadrints" Then
                    value *= 1.6
                    Return value & " quad"
                End If
                If input = "Sextants" And output = "Quintants" Then
                    value *= 0.8
                    Return value & " quint"
                End If
                If input = "Sextants" And output = "Clicks" Then
                    value *= 0.6
                    Return value & " clicks"
                End If
                If input = "Sextants" And output = "Centesimal_Minutes" Then
                    value *= 0.4
                    Return value & " cgon"
                End If
                If input = "Sextants" And output = "Centesimal_Degrees" Then
                    value *= 0.2
                    Return value & " gon"
                End If
                If input = "Sextants" And output = "Centesimal_Seconds" Then
                    value *= 0.1
                    Return value & " cgon"
                End If

            Case "Quintants"
                If input = "Quintants" And output = "Quintants" Then Return value & " quint"
                If input = "Quintants" And output = "Radians" Then
                    value *= 0.7853981634
                    Return value & " rad"
                End If
                If input = "Quintants" And output = "Degrees" Then
                    value *= 800
                    Return value & " °"
                End If
                If input = "Quintants" And output = "Gradians" Then
                    value *= 50
                    Return value & " grad"
                End If
                If input = "Quintants" And output = "Turns" Then
                    value *= 45
                    Return value & " rev"
                End If
                If input = "Quintants" And output = "Arcminute" Then
                    value *= 2700
                    Return value & "'"
                End If
                If input = "Quintants" And output = "Arcsecond" Then
                    value *= 162000
                    Return value & """"
                End If
                If input = "Quintants" And output = "Hours" Then
                    value *= 4
                    Return value & " h"
                End If
                If input = "Quintants" And output = "Quadrints" Then
                    value *= 2
                    Return value & " quad"
                End If
                If input = "Quintants" And output = "Sextants" Then
                    value *= 1.25
                    Return value & " sex"
                End If
                If input = "Quintants" And output = "Clicks" Then
                    value *= 0.75
                    Return value & " clicks"
                End If
                If input = "Quintants" And output = "Centesimal_Minutes" Then
                    value *= 0.5
                    Return value & " cgon"
                End If
                If input = "Quintants" And output = "Centesimal_Degrees" Then
                    value *= 0.25
                    Return value & " gon"
                End If
                If input = "Quintants" And output = "Centesimal_Seconds" Then
                    value *= 0.125
                    Return value & " cgon"
                End If

            Case "Clicks"
                If input = "Clicks" And output = "Clicks" Then Return value & " clicks"
                If input = "Clicks" And output = "Radians" Then
                    value *= 1.0471975512
                    Return value & " rad"
                End If
                If input = "Clicks" And output = "Degrees" Then
                    value *= 1066.6666667
                    Return value & " °"
                End If
                If input = "Clicks" And output = "Gradians" Then
                    value *= 66.666666667
                    Return value & " grad"
                End If
                If input = "Clicks" And output = "Turns" Then
                    ' Worked example: 1 × 60 = 60, returned as "60 rev". The reverse Turns to
                    ' Clicks factor 0.016666666667 is rounded, so a round trip gives
                    ' 1.00000000002.
                    value *= 60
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
                If input = "Clicks" And output = "Hours" Then
                    value *= 5.3333333333
                    Return value & " h"
                End If
                If input = "Clicks" And output = "Quadrints" Then
                    value *= 2.6666666667
                    Return value & " quad"
                End If
                If input = "Clicks" And output = "Sextants" Then
                    value *= 1.6666666667
                    Return value & " sex"
                End If
                If input = "Clicks" And output = "Quintants" Then
                    value *= 1.3333333333
                    Return value & " quint"
                End If
                If input = "Clicks" And output = "Centesimal_Minutes" Then
                    value *= 0.66666666667
                    Return value & " cgon"
                End If
                If input = "Clicks" And output = "Centesimal_Degrees" Then
                    value *= 0.33333333333
                    Return value & " gon"
                End If
                If input = "Clicks" And output = "Centesimal_Seconds" Then
                    value *= 0.16666666667
                    Return value & " cgon"
                End If

            Case "Centesimal_Minutes"
                ' The same-unit test comes first, so a same-unit request returns the value
                ' unscaled with " cgon". Later tests in this Case that name the same output unit
                ' are never tried.
                If input = "Centesimal_Minutes" And output = "Centesimal_Minutes" Then Return value & " cgon"
                If input = "Centesimal_Minutes" And output = "Radians" Then
                    value *= 1.5707963268
                    Return value & " rad"
                End If
                If input = "Centesimal_Minutes" And output = "Degrees" Then
                    value *= 1600
                    Return value & " °"
                End If
                If input = "Centesimal_Minutes" And output = "Gradians" Then
                    value *= 100
                    Return value & " grad"
                End If
                If input = "Centesimal_Minutes" And output = "Turns" Then
                    value *= 90
                    Return value & " rev"
                End If
                If input = "Centesimal_Minutes" And output = "Arcminute" Then
                    value *= 5399.9999999
                    Return value & "'"
                End If
                If input = "Centesimal_Minutes" And output = "Arcsecond" Then
                    value *= 324000
                    Return value & """"
                End If
                If input = "Centesimal_Minutes" And output = "Hours" Then
                    value *= 8
                    Return value & " h"
                End If
                If input = "Centesimal_Minutes" And output = "Quadrints" Then
                    value *= 4
                    Return value & " quad"
                End If
                If input = "Centesimal_Minutes" And output = "Sextants" Then
                    value *= 2.5
                    Return value & " sex"
                End If
                If input = "Centesimal_Minutes" And output = "Quintants" Then
                    value *= 2
                    Return value & " quint"
                End If
                If input = "Centesimal_Minutes" And output = "Clicks" Then
                    value *= 1.5
                    Return value & " clicks"
                End If
                If input = "Centesimal_Minutes" And output = "Centesimal_Degrees" Then
                    value *= 0.5
                    Return value & " gon"
                End If
                If input = "Centesimal_Minutes" And output = "Centesimal_Seconds" Then
                    value *= 0.25
                    Return value & " cgon"
                End If

            Case "Centesimal_Degrees"
                If input = "Centesimal_Degrees" And output = "Centesimal_Degrees" Then Return value & " gon"
                If input = "Centesimal_Degrees" And output = "Radians" Then
                    value *= 3.1415926536
                    Return value & " rad"
                End If
                If input = "Centesimal_Degrees" And output = "Degrees" Then
                    value *= 3200
                    Return value & " °"
                End If
                If input = "Centesimal_Degrees" And output = "Gradians" Then
                    value *= 200
                    Return value & " grad"
                End If
                If input = "Centesimal_Degrees" And output = "Turns" Then
                    value *= 180
                    Return value & " rev"
                End If
                If input = "Centesimal_Degrees" And output = "Arcminute" Then
                    value *= 10800
                    Return value & "'"
                End If
                If input = "Centesimal_Degrees" And output = "Arcsecond" Then
                    value *= 648000
                    Return value & """"
                End If
                If input = "Centesimal_Degrees" And output = "Hours" Then
                    value *= 16
                    Return value & " h"
                End If
                If input = "Centesimal_Degrees" And output = "Quadrints" Then
                    value *= 8
                    Return value & " quad"
                End If
                If input = "Centesimal_Degrees" And output = "Sextants" Then
                    value *= 5
                    Return value & " sex"
                End If
                If input = "Centesimal_Degrees" And output = "Quintants" Then
                    value *= 4
                    Return value & " quint"
                End If
                If input = "Centesimal_Degrees" And output = "Clicks" Then
                    value *= 3
                    Return value & " clicks"
                End If
                If input = "Centesimal_Degrees" And output = "Centesimal_Minutes" Then
                    value *= 2
                    Return value & " cgon"
                End If
                If input = "Centesimal_Degrees" And output = "Centesimal_Seconds" Then
                    value *= 0.5
                    Return value & " cgon"
                End If

            Case "Centesimal_Seconds"
                ' The same-unit test returns before any scaling. The remaining tests each multiply
                ' by a whole number, so results here carry no rounding from the factor itself.
                If input = "Centesimal_Seconds" And output = "Centesimal_Seconds" Then Return value & " cgon"
                If input = "Centesimal_Seconds" And output = "Radians" Then
                    value *= 6.2831853072
                    Return value & " rad"
                End If
                If input = "Centesimal_Seconds" And output = "Degrees" Then
                    value *= 6400
                    Return value & " °"
                End If
                If input = "Centesimal_Seconds" And output = "Gradians" Then
                    value *= 400
                    Return value & " grad"
                End If
                If input = "Centesimal_Seconds" And output = "Turns" Then
                    value *= 360
                    Return value & " rev"
                End If
                If input = "Centesimal_Seconds" And output = "Arcminute" Then
                    value *= 21600
                    Return value & "'"
                End If
                If input = "Centesimal_Seconds" And output = "Arcsecond" Then
                    value *= 1296000
                    Return value & """"
                End If
                If input = "Centesimal_Seconds" And output = "Hours" Then
                    value *= 32
                    Return value & " h"
                End If
                If input = "Centesimal_Seconds" And output = "Quadrints" Then
                    value *= 16
                    Return value & " quad"
                End If
                If input = "Centesimal_Seconds" And output = "Sextants" Then
                    value *= 10
                    Return value & " sex"
                End If
                If input = "Centesimal_Seconds" And output = "Quintants" Then
                    value *= 8
                    Return value & " quint"
                End If
                If input = "Centesimal_Seconds" And output = "Clicks" Then
                    value *= 6
                    Return value & " clicks"
                End If
                If input = "Centesimal_Seconds" And output = "Centesimal_Minutes" Then
                    value *= 4
                    Return value & " cgon"
                End If
                If input = "Centesimal_Seconds" And output = "Centesimal_Degrees" Then
                    value *= 2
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
            Return "Angles"
        End Get
    End Property

    ''' <summary>
    ''' Builds the description the host shows for this conversion. ConvItems comes from
    ''' GetConvertFromList, so the listed items and the Case labels in Convert share one source of
    ''' names.
    ''' </summary>
    Public Function GetConversionInfo() As ConvInfo Implements IConversion.GetConversionInfo
        Dim i As New ConvInfo
        Dim inf = "Angles convert from various values in this pane such as degrees to radians in this converter"
        i.Common = True
        i.ConversionName = "Angles"
        i.Information = inf
        ' ToList builds a new list, so changes the host makes to ConvItems do not reach later
        ' calls.
        i.ConvItems = (GetConvertFromList()).ToList()
        i.DateAdded = DateSource.GetDate()
        Return i
    End Function

    Public Function GetConvertFromList() As String() Implements IConversion.GetConvertFromList
        ' Each call builds a new array, so a caller may change the result without affecting the
        ' next call. The List keeps repeated entries, so every name here reaches the host exactly
        ' as written. Every name must also appear as a Case label in Convert.
        Return New List(Of String)(New String() {"Radians", "Degrees", "Gradians", "Turns", "Arcminute", "Arcsecond", "Hours", "Quadrints", "Sextants", "Quintants", "Clicks", "Centesimal_Minutes", "Centesimal_Degrees", "Centesimal_Seconds"}).ToArray
    End Function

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

    Public Sub BeforeSave(ByRef e As UCPluginBase.State, host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.BeforeSave

    End Sub

    Public Sub AfterOpen(e As UCPluginBase.State, host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.AfterOpen

    End Sub

    Public ReadOnly Property NeedsInternet As Boolean Implements UCPluginBase.Interfaces.IConversion.NeedsInternet
        Get
            Return False
        End Get
    End Property

    Public Function DefineOtherArgs() As String() Implements UCPluginBase.Interfaces.IConversion.DefineOtherArgs
        Return Nothing
    End Function

    Public ReadOnly Property DisableInvert As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableInvert
        Get
            Return False
        End Get
    End Property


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
