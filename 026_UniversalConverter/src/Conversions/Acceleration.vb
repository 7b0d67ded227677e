Imports UCPluginBase
Imports UCPluginBase.Interfaces

Namespace Conversions
''' <summary>
''' Marked serializable, but the class declares no instance fields, so a serialized instance carries
''' no state and every call depends only on its arguments.
''' </summary>
<Serializable>
Public NotInheritable Class Acceleration
    Implements IConversion

#Region "Functions"

    ''' <summary>
    ''' Converts value from fromUnit to toUnit with one fixed multiplier per (source, target) pair.
    ''' There is no shared base unit, so each of the 21 × 21 = 441 pairs has its own line below. The
    ''' result is the number as text followed by the target's label.
    ''' </summary>
    Public Function Convert(ByVal host As UCPluginBase.Interfaces.IHost, ByVal value As Object, ByVal fromUnit As Object, ByVal toUnit As Object, ByVal otherArgs() As Object, ByRef errorOccurred As Boolean) As String Implements UCPluginBase.Interfaces.IConversion.Convert
        ' These defaults are never used after a failure, because both Catch blocks return.
        Dim cf1 As String = String.Empty, ct As String = String.Empty
        ' d1 ends up holding the converted number, not the input. The matching line overwrites it
        ' with the product before CStr formats it, so the entered value is not kept once a line
        ' has matched.
        Dim d1 As Double = 0
        ' The Try covers only the two unit conversions and the parse. The StringTable.ns calls and
        ' the multiplications after End Try are outside it. Double multiplication never raises an
        ' exception, because overflow produces infinity instead.
        Try
            ' Both unit arguments are Objects converted implicitly to String. They are inside the
            ' Try, so a unit that cannot become a String also goes through the invalid-entry path,
            ' even though the entered value may be fine.
            cf1 = fromUnit
            ' An Object holding Nothing converts to a Nothing String without throwing. A missing
            ' target unit therefore passes this step and never reaches either Catch block.
            ct = toUnit
            ' CDbl parses text with the current culture, so the decimal separator depends on the
            ' user's settings. By VB conversion rules, Nothing becomes 0 and a Boolean True
            ' becomes -1; neither counts as an invalid entry.
            d1 = CDbl(value)
        Catch ex1 As InvalidCastException
            ' A non-numeric value uses the host's own dialog and message, so the wording stays the
            ' same across plugins.
            host.ShowInvalidEntryError(Me)
            ' errorOccurred is ByRef, and this method only ever sets it to True. A successful
            ' conversion leaves the caller's variable as it was, so a caller that reuses one flag
            ' across calls has to reset it before each call.
            errorOccurred = True
            ' The host's message comes back in place of a result, so the returned text holds no
            ' number. Callers tell the two apart by errorOccurred, not by parsing the string.
            Return host.InvalidEntryErrorMessage
        Catch ex2 As Exception
            ' This Catch must stay after the InvalidCastException one. VB runs the first Catch
            ' whose type matches, and Exception matches everything, so putting this one first
            ' would send non-numeric input here and skip the host's invalid-entry dialog.
            MessageBoxes.ShowConversionError(Me, ex2)
            ' It is set before returning so the caller can tell this message apart from a real
            ' conversion result.
            errorOccurred = True
            ' Unlike the invalid-entry path, this text comes from the plugin's own table rather
            ' than from the host. It therefore stays the same whatever message the host supplies.
            Return StringTable.ns(-1266328834)

        End Try
        ' The outer Select chooses the source key. Inside each Case, cf1 already matches, so only
        ' ct decides which line runs. Each Case holds one same-unit line plus 20 lines for the
        ' other targets. Every key returned by GetConvertFromList needs both a Case here and a
        ' line in every other Case.
        Select Case cf1
            ' Source -1266328942. Factors here range from 10 (to -1266329481) down to
            ' 0.000000062137119224, so most targets give a smaller number. Example: 500 to
            ' -1266328947 gives 500 × 0.01 = 5.
            Case StringTable.ns(-1266328942)
                ' The same-unit line skips the multiply. CStr formats with the current culture, so
                ' 2.5 may display as "2,5". The label is appended directly, so any spacing has to
                ' come from the table string.
                If cf1 = StringTable.ns(-1266328942) And ct = StringTable.ns(-1266328942) Then Return CStr(d1) & StringTable.ns(-1266329526)
                ' And evaluates both sides, so every If that is tried calls StringTable.ns twice
                ' before the next If is reached. Lines are tried top to bottom and the first match
                ' returns. Equality follows the project's Option Compare setting. Example: 3 to
                ' -1266328947 gives 3 × 0.01 = 0.03, and the reverse factor from -1266328947 back
                ' to this key is the exact reciprocal, 100.
                If cf1 = StringTable.ns(-1266328942) And ct = StringTable.ns(-1266328947) Then d1 = d1 * 0.01 : Return CStr(d1) & StringTable.ns(-1266329542)
                ' Example: 40 gives 4. The same 0.1 appears again for -1266329498, because
                ' -1266329231 and -1266329498 convert to each other with factor 1 and share every
                ' other factor.
                If cf1 = StringTable.ns(-1266328942) And ct = StringTable.ns(-1266329231) Then d1 = d1 * 0.1 : Return CStr(d1) & StringTable.ns(-1266329545)
                ' Example: 2500 gives 2500 × 0.001 = 2.5. The reverse factor from -1266325177 to
                ' this key is 1000.
                If cf1 = StringTable.ns(-1266328942) And ct = StringTable.ns(-1266325177) Then d1 = d1 * 0.001 : Return CStr(d1) & StringTable.ns(-1266329562)
                ' Example: 50 gives 0.0005. The reverse factor from -1266329245 is 100000, so
                ' values coming out of this line shrink by five powers of ten.
                If cf1 = StringTable.ns(-1266328942) And ct = StringTable.ns(-1266329245) Then d1 = d1 * 0.00001 : Return CStr(d1) & StringTable.ns(-1266329581)
                ' Example: 10000 gives 3.280839895. The reverse factor from -1266329258 is 3048,
                ' and 3048 × 0.0003280839895 = 0.999999999996. A round trip through both lines
                ' therefore lands just below the starting value.
                If cf1 = StringTable.ns(-1266328942) And ct = StringTable.ns(-1266329258) Then d1 = d1 * 0.0003280839895 : Return CStr(d1) & StringTable.ns(-1266329593)
                ' Example: 100000 gives 1.019716213. The targets -1266329319 and -1266329322 two
                ' lines further down use this same factor.
                If cf1 = StringTable.ns(-1266328942) And ct = StringTable.ns(-1266329280) Then d1 = d1 * 0.00001019716213 : Return CStr(d1) & StringTable.ns(-1266329360)
                ' Targets -1266329295 and -1266329297 take the same 0.01 as -1266328947, since
                ' those three keys convert among themselves with factor 1. Example: 250 gives 2.5.
                If cf1 = StringTable.ns(-1266328942) And ct = StringTable.ns(-1266329295) Then d1 = d1 * 0.01 : Return CStr(d1) & StringTable.ns(-1266329367)
                If cf1 = StringTable.ns(-1266328942) And ct = StringTable.ns(-1266329297) Then d1 = d1 * 0.01 : Return CStr(d1) & StringTable.ns(-1266329372)
                If cf1 = StringTable.ns(-1266328942) And ct = StringTable.ns(-1266329319) Then d1 = d1 * 0.00001019716213 : Return CStr(d1) & StringTable.ns(-1266329385)
                If cf1 = StringTable.ns(-1266328942) And ct = StringTable.ns(-1266329322) Then d1 = d1 * 0.00001019716213 : Return CStr(d1) & StringTable.ns(-1266329395)
                ' Example: 4000000 gives 4. The reverse factor from -1266329331 is 1000000.
                If cf1 = StringTable.ns(-1266328942) And ct = StringTable.ns(-1266329331) Then d1 = d1 * 0.000001 : Return CStr(d1) & StringTable.ns(-1266329415)
                ' Example: 254 gives 254 × 0.003937007874 = 0.999999999996, not 1. The reverse
                ' factor from -1266329103 is exactly 254.
                If cf1 = StringTable.ns(-1266328942) And ct = StringTable.ns(-1266329103) Then d1 = d1 * 0.003937007874 : Return CStr(d1) & StringTable.ns(-1266329438)
                ' Example: 1000 gives 0.36. The reverse factor from -1266329117 is 2777.7777778, a
                ' rounded repeating decimal, so a round trip does not return exactly to the input.
                If cf1 = StringTable.ns(-1266328942) And ct = StringTable.ns(-1266329117) Then d1 = d1 * 0.00036 : Return CStr(d1) & StringTable.ns(-1266329441)
                ' Example: 30000000 gives 3. The reverse factor from -1266329144 is 10000000.
                If cf1 = StringTable.ns(-1266328942) And ct = StringTable.ns(-1266329144) Then d1 = d1 * 0.0000001 : Return CStr(d1) & StringTable.ns(-1266329471)
                ' Example: 20000 gives 2. The reverse factor from -1266329153 is 10000.
                If cf1 = StringTable.ns(-1266328942) And ct = StringTable.ns(-1266329153) Then d1 = d1 * 0.0001 : Return CStr(d1) & StringTable.ns(-1266333838)
                ' Example: 100 gives 1.3421617752. The reverse factor from -1266329170 is
                ' 74.506666667.
                If cf1 = StringTable.ns(-1266328942) And ct = StringTable.ns(-1266329170) Then d1 = d1 * 0.013421617752 : Return CStr(d1) & StringTable.ns(-1266333842)
                ' Example: 10000 gives 2.2369362921. The factor is the one on the line above
                ' divided by 60, within rounding: 0.013421617752 / 60 = 0.0002236936292. This
                ' agrees with the factor of 60 from -1266329199 to -1266329170 elsewhere.
                If cf1 = StringTable.ns(-1266328942) And ct = StringTable.ns(-1266329199) Then d1 = d1 * 0.00022369362921 : Return CStr(d1) & StringTable.ns(-1266333872)
                ' This is the smallest factor in this Case. CStr switches to exponent form for
                ' tiny results, so 1 × 0.000000062137119224 displays as "6.2137119224E-08".
                If cf1 = StringTable.ns(-1266328942) And ct = StringTable.ns(-1266329211) Then d1 = d1 * 0.000000062137119224 : Return CStr(d1) & StringTable.ns(-1266333894)
                ' This is the only factor above 1 in this Case. Example: 7 gives 70, and the
                ' reverse factor from -1266329481 is 0.1.
                If cf1 = StringTable.ns(-1266328942) And ct = StringTable.ns(-1266329481) Then d1 = d1 * 10 : Return CStr(d1) & StringTable.ns(-1266333897)
                ' It equals the factor to -1266329231 above, because those two keys share every
                ' factor.
                If cf1 = StringTable.ns(-1266328942) And ct = StringTable.ns(-1266329498) Then d1 = d1 * 0.1 : Return CStr(d1) & StringTable.ns(-1266333913)
            ' Case expressions are tested in order and the first equal one wins, so if two keys
            ' ever produced equal strings, only the earlier Case could run. Every factor in this
            ' Case is 100 times the matching factor in the -1266328942 Case, following this row's
            ' factor of 100 to -1266328942. For instance, 0.001 to -1266325177 there becomes 0.1
            ' here.
            Case StringTable.ns(-1266328947)
                ' Without this line, converting a unit to itself would fall through every If in
                ' the Case and return an empty string.
                If cf1 = StringTable.ns(-1266328947) And ct = StringTable.ns(-1266328947) Then Return CStr(d1) & StringTable.ns(-1266329542)
                ' Example: 0.5 gives 50. This is the reciprocal of the 0.01 used from -1266328942
                ' to this key.
                If cf1 = StringTable.ns(-1266328947) And ct = StringTable.ns(-1266328942) Then d1 = d1 * 100 : Return CStr(d1) & StringTable.ns(-1266329526)
                ' Example: 3 gives 30. This is the reciprocal of the 0.1 used from -1266329231 to
                ' this key.
                If cf1 = StringTable.ns(-1266328947) And ct = StringTable.ns(-1266329231) Then d1 = d1 * 10 : Return CStr(d1) & StringTable.ns(-1266329545)
                ' Example: 25 gives 2.5.
                If cf1 = StringTable.ns(-1266328947) And ct = StringTable.ns(-1266325177) Then d1 = d1 * 0.1 : Return CStr(d1) & StringTable.ns(-1266329562)
                ' Example: 7000 gives 7.
                If cf1 = StringTable.ns(-1266328947) And ct = StringTable.ns(-1266329245) Then d1 = d1 * 0.001 : Return CStr(d1) & StringTable.ns(-1266329581)
                ' This is 100 times the -1266328942 Case's factor of 0.0003280839895. Example: 100
                ' gives 3.280839895.
                If cf1 = StringTable.ns(-1266328947) And ct = StringTable.ns(-1266329258) Then d1 = d1 * 0.03280839895 : Return CStr(d1) & StringTable.ns(-1266329593)
                ' Example: 1000 gives 1.019716213. The two lines after the next pair reuse this
                ' factor for -1266329319 and -1266329322.
                If cf1 = StringTable.ns(-1266328947) And ct = StringTable.ns(-1266329280) Then d1 = d1 * 0.001019716213 : Return CStr(d1) & StringTable.ns(-1266329360)
                ' A factor of 1, so the value is returned unchanged with the other unit's label.
                If cf1 = StringTable.ns(-1266328947) And ct = StringTable.ns(-1266329295) Then Return CStr(d1) & StringTable.ns(-1266329367)
                If cf1 = StringTable.ns(-1266328947) And ct = StringTable.ns(-1266329297) Then Return CStr(d1) & StringTable.ns(-1266329372)
                If cf1 = StringTable.ns(-1266328947) And ct = StringTable.ns(-1266329319) Then d1 = d1 * 0.001019716213 : Return CStr(d1) & StringTable.ns(-1266329385)
                If cf1 = StringTable.ns(-1266328947) And ct = StringTable.ns(-1266329322) Then d1 = d1 * 0.001019716213 : Return CStr(d1) & StringTable.ns(-1266329395)
                ' Example: 30000 gives 3.
                If cf1 = StringTable.ns(-1266328947) And ct = StringTable.ns(-1266329331) Then d1 = d1 * 0.0001 : Return CStr(d1) & StringTable.ns(-1266329415)
                ' Example: 2.54 gives 2.54 × 0.3937007874 = 0.999999999996. The reverse factor
                ' from -1266329103 is exactly 2.54.
                If cf1 = StringTable.ns(-1266328947) And ct = StringTable.ns(-1266329103) Then d1 = d1 * 0.3937007874 : Return CStr(d1) & StringTable.ns(-1266329438)
                ' Example: 100 gives 3.6.
                If cf1 = StringTable.ns(-1266328947) And ct = StringTable.ns(-1266329117) Then d1 = d1 * 0.036 : Return CStr(d1) & StringTable.ns(-1266329441)
                ' Example: 200000 gives 2.
                If cf1 = StringTable.ns(-1266328947) And ct = StringTable.ns(-1266329144) Then d1 = d1 * 0.00001 : Return CStr(d1) & StringTable.ns(-1266329471)
                ' Example: 350 gives 3.5.
                If cf1 = StringTable.ns(-1266328947) And ct = StringTable.ns(-1266329153) Then d1 = d1 * 0.01 : Return CStr(d1) & StringTable.ns(-1266333838)
                ' This is the only factor in this Case strictly between 1 and 10. Example: 3 gives
                ' 4.0264853256.
                If cf1 = StringTable.ns(-1266328947) And ct = StringTable.ns(-1266329170) Then d1 = d1 * 1.3421617752 : Return CStr(d1) & StringTable.ns(-1266333842)
                ' Example: 100 gives 2.2369362921.
                If cf1 = StringTable.ns(-1266328947) And ct = StringTable.ns(-1266329199) Then d1 = d1 * 0.022369362921 : Return CStr(d1) & StringTable.ns(-1266333872)
                ' Example: 1000000 gives 6.2137119224.
                If cf1 = StringTable.ns(-1266328947) And ct = StringTable.ns(-1266329211) Then d1 = d1 * 0.0000062137119224 : Return CStr(d1) & StringTable.ns(-1266333894)
                ' This is the largest factor in this Case. Example: 0.25 gives 250.
                If cf1 = StringTable.ns(-1266328947) And ct = StringTable.ns(-1266329481) Then d1 = d1 * 1000 : Return CStr(d1) & StringTable.ns(-1266333897)
                ' It matches the factor to -1266329231, because -1266329498 and -1266329231 share
                ' every factor.
                If cf1 = StringTable.ns(-1266328947) And ct = StringTable.ns(-1266329498) Then d1 = d1 * 10 : Return CStr(d1) & StringTable.ns(-1266333913)
            ' Each factor in this Case is ten times the matching one in the -1266328942 Case,
            ' following this row's factor of 10 to -1266328942. The -1266329498 Case repeats these
            ' factors target by target, so a change here belongs there too.
            Case StringTable.ns(-1266329231)
                If cf1 = StringTable.ns(-1266329231) And ct = StringTable.ns(-1266329231) Then Return CStr(d1) & StringTable.ns(-1266329545)
                ' Example: 12 gives 120.
                If cf1 = StringTable.ns(-1266329231) And ct = StringTable.ns(-1266328942) Then d1 = d1 * 10 : Return CStr(d1) & StringTable.ns(-1266329526)
                ' Example: 12 gives 1.2. This is the reciprocal of the factor of 10 in the
                ' -1266328947 Case.
                If cf1 = StringTable.ns(-1266329231) And ct = StringTable.ns(-1266328947) Then d1 = d1 * 0.1 : Return CStr(d1) & StringTable.ns(-1266329542)
                ' Example: 450 gives 4.5.
                If cf1 = StringTable.ns(-1266329231) And ct = StringTable.ns(-1266325177) Then d1 = d1 * 0.01 : Return CStr(d1) & StringTable.ns(-1266329562)
                ' Example: 50000 gives 5.
                If cf1 = StringTable.ns(-1266329231) And ct = StringTable.ns(-1266329245) Then d1 = d1 * 0.0001 : Return CStr(d1) & StringTable.ns(-1266329581)
                ' Example: 1000 gives 3.280839895.
                If cf1 = StringTable.ns(-1266329231) And ct = StringTable.ns(-1266329258) Then d1 = d1 * 0.003280839895 : Return CStr(d1) & StringTable.ns(-1266329593)
                ' Example: 10000 gives 1.019716213.
                If cf1 = StringTable.ns(-1266329231) And ct = StringTable.ns(-1266329280) Then d1 = d1 * 0.0001019716213 : Return CStr(d1) & StringTable.ns(-1266329360)
                ' Targets -1266329295 and -1266329297 share the 0.1 used for -1266328947.
                If cf1 = StringTable.ns(-1266329231) And ct = StringTable.ns(-1266329295) Then d1 = d1 * 0.1 : Return CStr(d1) & StringTable.ns(-1266329367)
                If cf1 = StringTable.ns(-1266329231) And ct = StringTable.ns(-1266329297) Then d1 = d1 * 0.1 : Return CStr(d1) & StringTable.ns(-1266329372)
                If cf1 = StringTable.ns(-1266329231) And ct = StringTable.ns(-1266329319) Then d1 = d1 * 0.0001019716213 : Return CStr(d1) & StringTable.ns(-1266329385)
                If cf1 = StringTable.ns(-1266329231) And ct = StringTable.ns(-1266329322) Then d1 = d1 * 0.0001019716213 : Return CStr(d1) & StringTable.ns(-1266329395)
                ' Example: 300000 gives 3.
                If cf1 = StringTable.ns(-1266329231) And ct = StringTable.ns(-1266329331) Then d1 = d1 * 0.00001 : Return CStr(d1) & StringTable.ns(-1266329415)
                ' Example: 100 gives 3.937007874.
                If cf1 = StringTable.ns(-1266329231) And ct = StringTable.ns(-1266329103) Then d1 = d1 * 0.03937007874 : Return CStr(d1) & StringTable.ns(-1266329438)
                ' Example: 1000 gives 3.6.
                If cf1 = StringTable.ns(-1266329231) And ct = StringTable.ns(-1266329117) Then d1 = d1 * 0.0036 : Return CStr(d1) & StringTable.ns(-1266329441)
                ' Example: 2000000 gives 2.
                If cf1 = StringTable.ns(-1266329231) And ct = StringTable.ns(-1266329144) Then d1 = d1 * 0.000001 : Return CStr(d1) & StringTable.ns(-1266329471)
                ' Example: 8000 gives 8.
                If cf1 = StringTable.ns(-1266329231) And ct = StringTable.ns(-1266329153) Then d1 = d1 * 0.001 : Return CStr(d1) & StringTable.ns(-1266333838)
                ' Example: 10 gives 1.3421617752.
                If cf1 = StringTable.ns(-1266329231) And ct = StringTable.ns(-1266329170) Then d1 = d1 * 0.13421617752 : Return CStr(d1) & StringTable.ns(-1266333842)
                If cf1 = StringTable.ns(-1266329231) And ct = StringTable.ns(-1266329199) Then d1 = d1 * 0.0022369362921 : Return CStr(d1) & StringTable.ns(-1266333872)
                ' Example: 1000000 gives 0.62137119224.
                If cf1 = StringTable.ns(-1266329231) And ct = StringTable.ns(-1266329211) Then d1 = d1 * 0.00000062137119224 : Return CStr(d1) & StringTable.ns(-1266333894)
                ' This is the largest factor in this Case. Example: 0.5 gives 50.
                If cf1 = StringTable.ns(-1266329231) And ct = StringTable.ns(-1266329481) Then d1 = d1 * 100 : Return CStr(d1) & StringTable.ns(-1266333897)
                ' With factor 1, the number is returned exactly as parsed and only the label
                ' changes. The -1266329498 Case returns -1266329231 the same way.
                If cf1 = StringTable.ns(-1266329231) And ct = StringTable.ns(-1266329498) Then Return CStr(d1) & StringTable.ns(-1266333913)
            ' Each factor here is 1000 times the matching one in the -1266328942 Case and 10 times
            ' the one in the -1266328947 Case. For instance, 0.00001 to -1266329245 there becomes
            ' 0.01 here.
            Case StringTable.ns(-1266325177)
                If cf1 = StringTable.ns(-1266325177) And ct = StringTable.ns(-1266325177) Then Return CStr(d1) & StringTable.ns(-1266329562)
                ' Example: 0.75 gives 750.
                If cf1 = StringTable.ns(-1266325177) And ct = StringTable.ns(-1266328942) Then d1 = d1 * 1000 : Return CStr(d1) & StringTable.ns(-1266329526)
                ' Example: 2 gives 20.
                If cf1 = StringTable.ns(-1266325177) And ct = StringTable.ns(-1266328947) Then d1 = d1 * 10 : Return CStr(d1) & StringTable.ns(-1266329542)
                ' Example: 2 gives 200.
                If cf1 = StringTable.ns(-1266325177) And ct = StringTable.ns(-1266329231) Then d1 = d1 * 100 : Return CStr(d1) & StringTable.ns(-1266329545)
                ' Example: 250 gives 2.5. The reverse factor from -1266329245 is 100.
                If cf1 = StringTable.ns(-1266325177) And ct = StringTable.ns(-1266329245) Then d1 = d1 * 0.01 : Return CStr(d1) & StringTable.ns(-1266329581)
                ' Example: 10 gives 3.280839895.
                If cf1 = StringTable.ns(-1266325177) And ct = StringTable.ns(-1266329258) Then d1 = d1 * 0.3280839895 : Return CStr(d1) & StringTable.ns(-1266329593)
                ' Example: 100 gives 1.019716213.
                If cf1 = StringTable.ns(-1266325177) And ct = StringTable.ns(-1266329280) Then d1 = d1 * 0.01019716213 : Return CStr(d1) & StringTable.ns(-1266329360)
                ' Targets -1266329295 and -1266329297 take 10, the same factor used for
                ' -1266328947 above.
                If cf1 = StringTable.ns(-1266325177) And ct = StringTable.ns(-1266329295) Then d1 = d1 * 10 : Return CStr(d1) & StringTable.ns(-1266329367)
                If cf1 = StringTable.ns(-1266325177) And ct = StringTable.ns(-1266329297) Then d1 = d1 * 10 : Return CStr(d1) & StringTable.ns(-1266329372)
                If cf1 = StringTable.ns(-1266325177) And ct = StringTable.ns(-1266329319) Then d1 = d1 * 0.01019716213 : Return CStr(d1) & StringTable.ns(-1266329385)
                If cf1 = StringTable.ns(-1266325177) And ct = StringTable.ns(-1266329322) Then d1 = d1 * 0.01019716213 : Return CStr(d1) & StringTable.ns(-1266329395)
                ' Example: 5000 gives 5.
                If cf1 = StringTable.ns(-1266325177) And ct = StringTable.ns(-1266329331) Then d1 = d1 * 0.001 : Return CStr(d1) & StringTable.ns(-1266329415)
                ' Example: 2 gives 7.874015748.
                If cf1 = StringTable.ns(-1266325177) And ct = StringTable.ns(-1266329103) Then d1 = d1 * 3.937007874 : Return CStr(d1) & StringTable.ns(-1266329438)
                ' Example: 10 gives 3.6. The reverse factor from -1266329117 is 2.7777777778, and
                ' 0.36 × 2.7777777778 = 1.000000000008, so a round trip gains about 8E-12.
                If cf1 = StringTable.ns(-1266325177) And ct = StringTable.ns(-1266329117) Then d1 = d1 * 0.36 : Return CStr(d1) & StringTable.ns(-1266329441)
                ' Example: 30000 gives 3.
                If cf1 = StringTable.ns(-1266325177) And ct = StringTable.ns(-1266329144) Then d1 = d1 * 0.0001 : Return CStr(d1) & StringTable.ns(-1266329471)
                ' Example: 45 gives 4.5.
                If cf1 = StringTable.ns(-1266325177) And ct = StringTable.ns(-1266329153) Then d1 = d1 * 0.1 : Return CStr(d1) & StringTable.ns(-1266333838)
                ' This is the largest factor in this Case that is not a power of ten. Example: 2
                ' gives 26.843235504.
                If cf1 = StringTable.ns(-1266325177) And ct = StringTable.ns(-1266329170) Then d1 = d1 * 13.421617752 : Return CStr(d1) & StringTable.ns(-1266333842)
                ' Example: 10 gives 2.2369362921.
                If cf1 = StringTable.ns(-1266325177) And ct = StringTable.ns(-1266329199) Then d1 = d1 * 0.22369362921 : Return CStr(d1) & StringTable.ns(-1266333872)
                ' Example: 100000 gives 6.2137119224.
                If cf1 = StringTable.ns(-1266325177) And ct = StringTable.ns(-1266329211) Then d1 = d1 * 0.000062137119224 : Return CStr(d1) & StringTable.ns(-1266333894)
                ' This is the largest factor in this Case. Example: 3 gives 30000.
                If cf1 = StringTable.ns(-1266325177) And ct = StringTable.ns(-1266329481) Then d1 = d1 * 10000 : Return CStr(d1) & StringTable.ns(-1266333897)
                ' It matches the factor to -1266329231, as it does in every Case.
                If cf1 = StringTable.ns(-1266325177) And ct = StringTable.ns(-1266329498) Then d1 = d1 * 100 : Return CStr(d1) & StringTable.ns(-1266333913)
            ' Source -1266329245. Its factors to -1266329319 and -1266329322 equal its factor to
            ' -1266329280 (1.019716213), as for every source outside that group.
            Case StringTable.ns(-1266329245)
                If cf1 = StringTable.ns(-1266329245) And ct = StringTable.ns(-1266329245) Then Return CStr(d1) & StringTable.ns(-1266329581)
                ' Example: 0.003 gives 300. This is the reciprocal of the 0.00001 used in the
                ' -1266328942 Case for this key.
                If cf1 = StringTable.ns(-1266329245) And ct = StringTable.ns(-1266328942) Then d1 = d1 * 100000 : Return CStr(d1) & StringTable.ns(-1266329526)
                ' Example: 1.5 gives 1500.
                If cf1 = StringTable.ns(-1266329245) And ct = StringTable.ns(-1266328947) Then d1 = d1 * 1000 : Return CStr(d1) & StringTable.ns(-1266329542)
                ' Example: 2 gives 20000.
                If cf1 = StringTable.ns(-1266329245) And ct = StringTable.ns(-1266329231) Then d1 = d1 * 10000 : Return CStr(d1) & StringTable.ns(-1266329545)
                ' Example: 3 gives 300.
                If cf1 = StringTable.ns(-1266329245) And ct = StringTable.ns(-1266325177) Then d1 = d1 * 100 : Return CStr(d1) & StringTable.ns(-1266329562)
                ' Example: 2 gives 65.6167979.
                If cf1 = StringTable.ns(-1266329245) And ct = StringTable.ns(-1266329258) Then d1 = d1 * 32.80839895 : Return CStr(d1) & StringTable.ns(-1266329593)
                ' Example: 10 gives 10.19716213. The reverse factor from -1266329280 is 0.980665.
                If cf1 = StringTable.ns(-1266329245) And ct = StringTable.ns(-1266329280) Then d1 = d1 * 1.019716213 : Return CStr(d1) & StringTable.ns(-1266329360)
                ' Example: 4 gives 4000, the same as for -1266328947, as the shared-factor group
                ' requires.
                If cf1 = StringTable.ns(-1266329245) And ct = StringTable.ns(-1266329295) Then d1 = d1 * 1000 : Return CStr(d1) & StringTable.ns(-1266329367)
                If cf1 = StringTable.ns(-1266329245) And ct = StringTable.ns(-1266329297) Then d1 = d1 * 1000 : Return CStr(d1) & StringTable.ns(-1266329372)
                If cf1 = StringTable.ns(-1266329245) And ct = StringTable.ns(-1266329319) Then d1 = d1 * 1.019716213 : Return CStr(d1) & StringTable.ns(-1266329385)
                If cf1 = StringTable.ns(-1266329245) And ct = StringTable.ns(-1266329322) Then d1 = d1 * 1.019716213 : Return CStr(d1) & StringTable.ns(-1266329395)
                ' Example: 30 gives 3.
                If cf1 = StringTable.ns(-1266329245) And ct = StringTable.ns(-1266329331) Then d1 = d1 * 0.1 : Return CStr(d1) & StringTable.ns(-1266329415)
                ' Example: 2 gives 787.4015748.
                If cf1 = StringTable.ns(-1266329245) And ct = StringTable.ns(-1266329103) Then d1 = d1 * 393.7007874 : Return CStr(d1) & StringTable.ns(-1266329438)
                ' Example: 2 gives 72.
                If cf1 = StringTable.ns(-1266329245) And ct = StringTable.ns(-1266329117) Then d1 = d1 * 36 : Return CStr(d1) & StringTable.ns(-1266329441)
                ' Example: 500 gives 5.
                If cf1 = StringTable.ns(-1266329245) And ct = StringTable.ns(-1266329144) Then d1 = d1 * 0.01 : Return CStr(d1) & StringTable.ns(-1266329471)
                ' Example: 0.5 gives 5.
                If cf1 = StringTable.ns(-1266329245) And ct = StringTable.ns(-1266329153) Then d1 = d1 * 10 : Return CStr(d1) & StringTable.ns(-1266333838)
                ' Example: 0.5 gives 671.0808876.
                If cf1 = StringTable.ns(-1266329245) And ct = StringTable.ns(-1266329170) Then d1 = d1 * 1342.1617752 : Return CStr(d1) & StringTable.ns(-1266333842)
                ' Example: 10 gives 223.69362921.
                If cf1 = StringTable.ns(-1266329245) And ct = StringTable.ns(-1266329199) Then d1 = d1 * 22.369362921 : Return CStr(d1) & StringTable.ns(-1266333872)
                ' Example: 1000 gives 6.2137119224.
                If cf1 = StringTable.ns(-1266329245) And ct = StringTable.ns(-1266329211) Then d1 = d1 * 0.0062137119224 : Return CStr(d1) & StringTable.ns(-1266333894)
                ' This is the largest factor in this Case. Example: 4 gives 4000000.
                If cf1 = StringTable.ns(-1266329245) And ct = StringTable.ns(-1266329481) Then d1 = d1 * 1000000 : Return CStr(d1) & StringTable.ns(-1266333897)
                ' It matches the factor to -1266329231, as it does for every source.
                If cf1 = StringTable.ns(-1266329245) And ct = StringTable.ns(-1266329498) Then d1 = d1 * 10000 : Return CStr(d1) & StringTable.ns(-1266333913)
            ' Several factors in this Case are short exact decimals, such as 3048, 30.48 and 12.
            ' The factors to -1266329170, -1266329199 and -1266329211 are rounded repeating
            ' decimals, so results for those targets can carry tiny errors in the last digits.
            Case StringTable.ns(-1266329258)
                If cf1 = StringTable.ns(-1266329258) And ct = StringTable.ns(-1266329258) Then Return CStr(d1) & StringTable.ns(-1266329593)
                ' Example: 2 gives 6096. The reverse factor from -1266328942 is 0.0003280839895.
                If cf1 = StringTable.ns(-1266329258) And ct = StringTable.ns(-1266328942) Then d1 = d1 * 3048 : Return CStr(d1) & StringTable.ns(-1266329526)
                ' Example: 10 gives 304.8.
                If cf1 = StringTable.ns(-1266329258) And ct = StringTable.ns(-1266328947) Then d1 = d1 * 30.48 : Return CStr(d1) & StringTable.ns(-1266329542)
                ' Example: 5 gives 1524.
                If cf1 = StringTable.ns(-1266329258) And ct = StringTable.ns(-1266329231) Then d1 = d1 * 304.8 : Return CStr(d1) & StringTable.ns(-1266329545)
                ' Example: 5 gives 15.24.
                If cf1 = StringTable.ns(-1266329258) And ct = StringTable.ns(-1266325177) Then d1 = d1 * 3.048 : Return CStr(d1) & StringTable.ns(-1266329562)
                ' Example: 100 gives 3.048.
                If cf1 = StringTable.ns(-1266329258) And ct = StringTable.ns(-1266329245) Then d1 = d1 * 0.03048 : Return CStr(d1) & StringTable.ns(-1266329581)
                ' This equals the factor to -1266329245 on the line above times the -1266329245 to
                ' -1266329280 factor: 0.03048 × 1.019716213 = 0.031080950172.
                If cf1 = StringTable.ns(-1266329258) And ct = StringTable.ns(-1266329280) Then d1 = d1 * 0.031080950172 : Return CStr(d1) & StringTable.ns(-1266329360)
                ' Example: 2 gives 60.96, the same as for -1266328947 above.
                If cf1 = StringTable.ns(-1266329258) And ct = StringTable.ns(-1266329295) Then d1 = d1 * 30.48 : Return CStr(d1) & StringTable.ns(-1266329367)
                If cf1 = StringTable.ns(-1266329258) And ct = StringTable.ns(-1266329297) Then d1 = d1 * 30.48 : Return CStr(d1) & StringTable.ns(-1266329372)
                If cf1 = StringTable.ns(-1266329258) And ct = StringTable.ns(-1266329319) Then d1 = d1 * 0.031080950172 : Return CStr(d1) & StringTable.ns(-1266329385)
                If cf1 = StringTable.ns(-1266329258) And ct = StringTable.ns(-1266329322) Then d1 = d1 * 0.031080950172 : Return CStr(d1) & StringTable.ns(-1266329395)
                ' Example: 1000 gives 3.048.
                If cf1 = StringTable.ns(-1266329258) And ct = StringTable.ns(-1266329331) Then d1 = d1 * 0.003048 : Return CStr(d1) & StringTable.ns(-1266329415)
                ' An exact factor. Example: 3 gives 36. The reverse factor from -1266329103 is
                ' 0.083333333333, a rounded twelfth.
                If cf1 = StringTable.ns(-1266329258) And ct = StringTable.ns(-1266329103) Then d1 = d1 * 12 : Return CStr(d1) & StringTable.ns(-1266329438)
                ' Example: 10 gives 10.9728.
                If cf1 = StringTable.ns(-1266329258) And ct = StringTable.ns(-1266329117) Then d1 = d1 * 1.09728 : Return CStr(d1) & StringTable.ns(-1266329441)
                ' Example: 1000 gives 0.3048.
                If cf1 = StringTable.ns(-1266329258) And ct = StringTable.ns(-1266329144) Then d1 = d1 * 0.0003048 : Return CStr(d1) & StringTable.ns(-1266329471)
                ' Example: 10 gives 3.048.
                If cf1 = StringTable.ns(-1266329258) And ct = StringTable.ns(-1266329153) Then d1 = d1 * 0.3048 : Return CStr(d1) & StringTable.ns(-1266333838)
                ' A rounded repeating decimal: 11 × 40.909090909 = 449.999999999, not 450.
                If cf1 = StringTable.ns(-1266329258) And ct = StringTable.ns(-1266329170) Then d1 = d1 * 40.909090909 : Return CStr(d1) & StringTable.ns(-1266333842)
                ' Example: 22 × 0.68181818182 = 15.00000000004.
                If cf1 = StringTable.ns(-1266329258) And ct = StringTable.ns(-1266329199) Then d1 = d1 * 0.68181818182 : Return CStr(d1) & StringTable.ns(-1266333872)
                ' The reverse factor from -1266329211 is 5280, and 5280 × 0.00018939393939 =
                ' 0.9999999999792.
                If cf1 = StringTable.ns(-1266329258) And ct = StringTable.ns(-1266329211) Then d1 = d1 * 0.00018939393939 : Return CStr(d1) & StringTable.ns(-1266333894)
                ' This is ten times the factor to -1266328942. Example: 2 gives 60960.
                If cf1 = StringTable.ns(-1266329258) And ct = StringTable.ns(-1266329481) Then d1 = d1 * 30480 : Return CStr(d1) & StringTable.ns(-1266333897)
                ' It matches the factor to -1266329231, as in every other Case.
                If cf1 = StringTable.ns(-1266329258) And ct = StringTable.ns(-1266329498) Then d1 = d1 * 304.8 : Return CStr(d1) & StringTable.ns(-1266333913)
            ' The -1266329319 and -1266329322 Cases below repeat every factor of this one. A
            ' change to a factor here therefore has to be made in all three Cases, and in the
            ' matching lines of every other Case that targets them.
            Case StringTable.ns(-1266329280)
                If cf1 = StringTable.ns(-1266329280) And ct = StringTable.ns(-1266329280) Then Return CStr(d1) & StringTable.ns(-1266329360)
                ' Example: 2 gives 196133.
                If cf1 = StringTable.ns(-1266329280) And ct = StringTable.ns(-1266328942) Then d1 = d1 * 98066.5 : Return CStr(d1) & StringTable.ns(-1266329526)
                ' Example: 3 gives 2941.995.
                If cf1 = StringTable.ns(-1266329280) And ct = StringTable.ns(-1266328947) Then d1 = d1 * 980.665 : Return CStr(d1) & StringTable.ns(-1266329542)
                ' Example: 10 gives 98066.5.
                If cf1 = StringTable.ns(-1266329280) And ct = StringTable.ns(-1266329231) Then d1 = d1 * 9806.65 : Return CStr(d1) & StringTable.ns(-1266329545)
                ' Example: 2 gives 196.133.
                If cf1 = StringTable.ns(-1266329280) And ct = StringTable.ns(-1266325177) Then d1 = d1 * 98.0665 : Return CStr(d1) & StringTable.ns(-1266329562)
                ' Example: 5 gives 4.903325. The reverse factor from -1266329245 is 1.019716213.
                If cf1 = StringTable.ns(-1266329280) And ct = StringTable.ns(-1266329245) Then d1 = d1 * 0.980665 : Return CStr(d1) & StringTable.ns(-1266329581)
                ' Example: 10 gives 321.74048556.
                If cf1 = StringTable.ns(-1266329280) And ct = StringTable.ns(-1266329258) Then d1 = d1 * 32.174048556 : Return CStr(d1) & StringTable.ns(-1266329593)
                ' It matches the factor to -1266328947, since -1266329295 belongs to that key's
                ' factor-1 group.
                If cf1 = StringTable.ns(-1266329280) And ct = StringTable.ns(-1266329295) Then d1 = d1 * 980.665 : Return CStr(d1) & StringTable.ns(-1266329367)
                If cf1 = StringTable.ns(-1266329280) And ct = StringTable.ns(-1266329297) Then d1 = d1 * 980.665 : Return CStr(d1) & StringTable.ns(-1266329372)
                ' Factor 1 within the group of -1266329280, -1266329319 and -1266329322.
                If cf1 = StringTable.ns(-1266329280) And ct = StringTable.ns(-1266329319) Then Return CStr(d1) & StringTable.ns(-1266329385)
                If cf1 = StringTable.ns(-1266329280) And ct = StringTable.ns(-1266329322) Then Return CStr(d1) & StringTable.ns(-1266329395)
                ' Example: 10 gives 0.980665.
                If cf1 = StringTable.ns(-1266329280) And ct = StringTable.ns(-1266329331) Then d1 = d1 * 0.0980665 : Return CStr(d1) & StringTable.ns(-1266329415)
                ' This is close to 12 × 32.174048556 = 386.088582672, the factor to -1266329258
                ' times that Case's factor of 12 to -1266329103, and agrees with it to within
                ' 0.00000001.
                If cf1 = StringTable.ns(-1266329280) And ct = StringTable.ns(-1266329103) Then d1 = d1 * 386.08858268 : Return CStr(d1) & StringTable.ns(-1266329438)
                ' Example: 2 gives 70.60788.
                If cf1 = StringTable.ns(-1266329280) And ct = StringTable.ns(-1266329117) Then d1 = d1 * 35.30394 : Return CStr(d1) & StringTable.ns(-1266329441)
                ' Example: 100 gives 0.980665.
                If cf1 = StringTable.ns(-1266329280) And ct = StringTable.ns(-1266329144) Then d1 = d1 * 0.00980665 : Return CStr(d1) & StringTable.ns(-1266329471)
                ' Example: 2 gives 19.6133.
                If cf1 = StringTable.ns(-1266329280) And ct = StringTable.ns(-1266329153) Then d1 = d1 * 9.80665 : Return CStr(d1) & StringTable.ns(-1266333838)
                ' Example: 2 gives 2632.4221546.
                If cf1 = StringTable.ns(-1266329280) And ct = StringTable.ns(-1266329170) Then d1 = d1 * 1316.2110773 : Return CStr(d1) & StringTable.ns(-1266333842)
                ' Example: 10 gives 219.36851288.
                If cf1 = StringTable.ns(-1266329280) And ct = StringTable.ns(-1266329199) Then d1 = d1 * 21.936851288 : Return CStr(d1) & StringTable.ns(-1266333872)
                ' Example: 1000 gives 6.0935698024.
                If cf1 = StringTable.ns(-1266329280) And ct = StringTable.ns(-1266329211) Then d1 = d1 * 0.0060935698024 : Return CStr(d1) & StringTable.ns(-1266333894)
                ' This is the largest factor in this Case. Example: 3 gives 2941995.
                If cf1 = StringTable.ns(-1266329280) And ct = StringTable.ns(-1266329481) Then d1 = d1 * 980665 : Return CStr(d1) & StringTable.ns(-1266333897)
                ' It matches the factor to -1266329231.
                If cf1 = StringTable.ns(-1266329280) And ct = StringTable.ns(-1266329498) Then d1 = d1 * 9806.65 : Return CStr(d1) & StringTable.ns(-1266333913)
            ' The factors here match the -1266328947 Case target by target, with factor 1 to both
            ' -1266328947 and -1266329297. The -1266329297 Case below copies them again, so
            ' changing one of these three rows means changing the other two.
            Case StringTable.ns(-1266329295)
                If cf1 = StringTable.ns(-1266329295) And ct = StringTable.ns(-1266329295) Then Return CStr(d1) & StringTable.ns(-1266329367)
                ' Example: 0.4 gives 40.
                If cf1 = StringTable.ns(-1266329295) And ct = StringTable.ns(-1266328942) Then d1 = d1 * 100 : Return CStr(d1) & StringTable.ns(-1266329526)
                ' With factor 1 to -1266328947, the parsed number is returned with only the label
                ' changed.
                If cf1 = StringTable.ns(-1266329295) And ct = StringTable.ns(-1266328947) Then Return CStr(d1) & StringTable.ns(-1266329542)
                ' Example: 6 gives 60.
                If cf1 = StringTable.ns(-1266329295) And ct = StringTable.ns(-1266329231) Then d1 = d1 * 10 : Return CStr(d1) & StringTable.ns(-1266329545)
                ' Example: 35 gives 3.5.
                If cf1 = StringTable.ns(-1266329295) And ct = StringTable.ns(-1266325177) Then d1 = d1 * 0.1 : Return CStr(d1) & StringTable.ns(-1266329562)
                ' Example: 4000 gives 4.
                If cf1 = StringTable.ns(-1266329295) And ct = StringTable.ns(-1266329245) Then d1 = d1 * 0.001 : Return CStr(d1) & StringTable.ns(-1266329581)
                ' Example: 100 gives 3.280839895.
                If cf1 = StringTable.ns(-1266329295) And ct = StringTable.ns(-1266329258) Then d1 = d1 * 0.03280839895 : Return CStr(d1) & StringTable.ns(-1266329593)
                ' Example: 1000 gives 1.019716213.
                If cf1 = StringTable.ns(-1266329295) And ct = StringTable.ns(-1266329280) Then d1 = d1 * 0.001019716213 : Return CStr(d1) & StringTable.ns(-1266329360)
                ' Factor 1 to -1266329297, the third key of this group.
                If cf1 = StringTable.ns(-1266329295) And ct = StringTable.ns(-1266329297) Then Return CStr(d1) & StringTable.ns(-1266329372)
                If cf1 = StringTable.ns(-1266329295) And ct = StringTable.ns(-1266329319) Then d1 = d1 * 0.001019716213 : Return CStr(d1) & StringTable.ns(-1266329385)
                If cf1 = StringTable.ns(-1266329295) And ct = StringTable.ns(-1266329322) Then d1 = d1 * 0.001019716213 : Return CStr(d1) & StringTable.ns(-1266329395)
                ' Example: 20000 gives 2.
                If cf1 = StringTable.ns(-1266329295) And ct = StringTable.ns(-1266329331) Then d1 = d1 * 0.0001 : Return CStr(d1) & StringTable.ns(-1266329415)
                ' Example: 10 gives 3.937007874.
                If cf1 = StringTable.ns(-1266329295) And ct = StringTable.ns(-1266329103) Then d1 = d1 * 0.3937007874 : Return CStr(d1) & StringTable.ns(-1266329438)
                ' Example: 50 gives 1.8.
                If cf1 = StringTable.ns(-1266329295) And ct = StringTable.ns(-1266329117) Then d1 = d1 * 0.036 : Return CStr(d1) & StringTable.ns(-1266329441)
                If cf1 = StringTable.ns(-1266329295) And ct = StringTable.ns(-1266329144) Then d1 = d1 * 0.00001 : Return CStr(d1) & StringTable.ns(-1266329471)
                If cf1 = StringTable.ns(-1266329295) And ct = StringTable.ns(-1266329153) Then d1 = d1 * 0.01 : Return CStr(d1) & StringTable.ns(-1266333838)
                ' Example: 2 gives 2.6843235504.
                If cf1 = StringTable.ns(-1266329295) And ct = StringTable.ns(-1266329170) Then d1 = d1 * 1.3421617752 : Return CStr(d1) & StringTable.ns(-1266333842)
                If cf1 = StringTable.ns(-1266329295) And ct = StringTable.ns(-1266329199) Then d1 = d1 * 0.022369362921 : Return CStr(d1) & StringTable.ns(-1266333872)
                If cf1 = StringTable.ns(-1266329295) And ct = StringTable.ns(-1266329211) Then d1 = d1 * 0.0000062137119224 : Return CStr(d1) & StringTable.ns(-1266333894)
                ' Example: 2 gives 2000.
                If cf1 = StringTable.ns(-1266329295) And ct = StringTable.ns(-1266329481) Then d1 = d1 * 1000 : Return CStr(d1) & StringTable.ns(-1266333897)
                If cf1 = StringTable.ns(-1266329295) And ct = StringTable.ns(-1266329498) Then d1 = d1 * 10 : Return CStr(d1) & StringTable.ns(-1266333913)
            ' This Case repeats the -1266329295 factors, including factor 1 to both -1266328947
            ' and -1266329295.
            Case StringTable.ns(-1266329297)
                If cf1 = StringTable.ns(-1266329297) And ct = StringTable.ns(-1266329297) Then Return CStr(d1) & StringTable.ns(-1266329372)
                ' Example: 7 gives 700.
                If cf1 = StringTable.ns(-1266329297) And ct = StringTable.ns(-1266328942) Then d1 = d1 * 100 : Return CStr(d1) & StringTable.ns(-1266329526)
                If cf1 = StringTable.ns(-1266329297) And ct = StringTable.ns(-1266328947) Then Return CStr(d1) & StringTable.ns(-1266329542)
                If cf1 = StringTable.ns(-1266329297) And ct = StringTable.ns(-1266329231) Then d1 = d1 * 10 : Return CStr(d1) & StringTable.ns(-1266329545)
                ' Example: 90 gives 9.
                If cf1 = StringTable.ns(-1266329297) And ct = StringTable.ns(-1266325177) Then d1 = d1 * 0.1 : Return CStr(d1) & StringTable.ns(-1266329562)
                ' Example: 2500 gives 2.5.
                If cf1 = StringTable.ns(-1266329297) And ct = StringTable.ns(-1266329245) Then d1 = d1 * 0.001 : Return CStr(d1) & StringTable.ns(-1266329581)
                If cf1 = StringTable.ns(-1266329297) And ct = StringTable.ns(-1266329258) Then d1 = d1 * 0.03280839895 : Return CStr(d1) & StringTable.ns(-1266329593)
                If cf1 = StringTable.ns(-1266329297) And ct = StringTable.ns(-1266329280) Then d1 = d1 * 0.001019716213 : Return CStr(d1) & StringTable.ns(-1266329360)
                If cf1 = StringTable.ns(-1266329297) And ct = StringTable.ns(-1266329295) Then Return CStr(d1) & StringTable.ns(-1266329367)
                If cf1 = StringTable.ns(-1266329297) And ct = StringTable.ns(-1266329319) Then d1 = d1 * 0.001019716213 : Return CStr(d1) & StringTable.ns(-1266329385)
                If cf1 = StringTable.ns(-1266329297) And ct = StringTable.ns(-1266329322) Then d1 = d1 * 0.001019716213 : Return CStr(d1) & StringTable.ns(-1266329395)
                If cf1 = StringTable.ns(-1266329297) And ct = StringTable.ns(-1266329331) Then d1 = d1 * 0.0001 : Return CStr(d1) & StringTable.ns(-1266329415)
                ' Example: 100 gives 39.37007874.
                If cf1 = StringTable.ns(-1266329297) And ct = StringTable.ns(-1266329103) Then d1 = d1 * 0.3937007874 : Return CStr(d1) & StringTable.ns(-1266329438)
                ' Example: 25 gives 0.9.
                If cf1 = StringTable.ns(-1266329297) And ct = StringTable.ns(-1266329117) Then d1 = d1 * 0.036 : Return CStr(d1) & StringTable.ns(-1266329441)
                If cf1 = StringTable.ns(-1266329297) And ct = StringTable.ns(-1266329144) Then d1 = d1 * 0.00001 : Return CStr(d1) & StringTable.ns(-1266329471)
                ' Example: 100 gives 1.
                If cf1 = StringTable.ns(-1266329297) And ct = StringTable.ns(-1266329153) Then d1 = d1 * 0.01 : Return CStr(d1) & StringTable.ns(-1266333838)
                If cf1 = StringTable.ns(-1266329297) And ct = StringTable.ns(-1266329170) Then d1 = d1 * 1.3421617752 : Return CStr(d1) & StringTable.ns(-1266333842)
                ' Example: 1000 gives 22.369362921.
                If cf1 = StringTable.ns(-1266329297) And ct = StringTable.ns(-1266329199) Then d1 = d1 * 0.022369362921 : Return CStr(d1) & StringTable.ns(-1266333872)
                If cf1 = StringTable.ns(-1266329297) And ct = StringTable.ns(-1266329211) Then d1 = d1 * 0.0000062137119224 : Return CStr(d1) & StringTable.ns(-1266333894)
                ' Example: 4 gives 4000.
                If cf1 = StringTable.ns(-1266329297) And ct = StringTable.ns(-1266329481) Then d1 = d1 * 1000 : Return CStr(d1) & StringTable.ns(-1266333897)
                If cf1 = StringTable.ns(-1266329297) And ct = StringTable.ns(-1266329498) Then d1 = d1 * 10 : Return CStr(d1) & StringTable.ns(-1266333913)
            ' This Case copies the -1266329280 Case factor for factor, with factor 1 to
            ' -1266329280 and to -1266329322.
            Case StringTable.ns(-1266329319)
                If cf1 = StringTable.ns(-1266329319) And ct = StringTable.ns(-1266329319) Then Return CStr(d1) & StringTable.ns(-1266329385)
                ' Example: 0.01 gives 980.665.
                If cf1 = StringTable.ns(-1266329319) And ct = StringTable.ns(-1266328942) Then d1 = d1 * 98066.5 : Return CStr(d1) & StringTable.ns(-1266329526)
                If cf1 = StringTable.ns(-1266329319) And ct = StringTable.ns(-1266328947) Then d1 = d1 * 980.665 : Return CStr(d1) & StringTable.ns(-1266329542)
                If cf1 = StringTable.ns(-1266329319) And ct = StringTable.ns(-1266329231) Then d1 = d1 * 9806.65 : Return CStr(d1) & StringTable.ns(-1266329545)
                If cf1 = StringTable.ns(-1266329319) And ct = StringTable.ns(-1266325177) Then d1 = d1 * 98.0665 : Return CStr(d1) & StringTable.ns(-1266329562)
                If cf1 = StringTable.ns(-1266329319) And ct = StringTable.ns(-1266329245) Then d1 = d1 * 0.980665 : Return CStr(d1) & StringTable.ns(-1266329581)
                ' Example: 2 gives 64.348097112.
                If cf1 = StringTable.ns(-1266329319) And ct = StringTable.ns(-1266329258) Then d1 = d1 * 32.174048556 : Return CStr(d1) & StringTable.ns(-1266329593)
                ' Factor 1 to -1266329280, matching the factor 1 from -1266329280 to this key.
                If cf1 = StringTable.ns(-1266329319) And ct = StringTable.ns(-1266329280) Then Return CStr(d1) & StringTable.ns(-1266329360)
                If cf1 = StringTable.ns(-1266329319) And ct = StringTable.ns(-1266329295) Then d1 = d1 * 980.665 : Return CStr(d1) & StringTable.ns(-1266329367)
                If cf1 = StringTable.ns(-1266329319) And ct = StringTable.ns(-1266329297) Then d1 = d1 * 980.665 : Return CStr(d1) & StringTable.ns(-1266329372)
                If cf1 = StringTable.ns(-1266329319) And ct = StringTable.ns(-1266329322) Then Return CStr(d1) & StringTable.ns(-1266329395)
                ' Example: 100 gives 9.80665.
                If cf1 = StringTable.ns(-1266329319) And ct = StringTable.ns(-1266329331) Then d1 = d1 * 0.0980665 : Return CStr(d1) & StringTable.ns(-1266329415)
                ' Example: 1 gives 386.08858268.
                If cf1 = StringTable.ns(-1266329319) And ct = StringTable.ns(-1266329103) Then d1 = d1 * 386.08858268 : Return CStr(d1) & StringTable.ns(-1266329438)
                If cf1 = StringTable.ns(-1266329319) And ct = StringTable.ns(-1266329117) Then d1 = d1 * 35.30394 : Return CStr(d1) & StringTable.ns(-1266329441)
                If cf1 = StringTable.ns(-1266329319) And ct = StringTable.ns(-1266329144) Then d1 = d1 * 0.00980665 : Return CStr(d1) & StringTable.ns(-1266329471)
                ' Example: 10 gives 98.0665.
                If cf1 = StringTable.ns(-1266329319) And ct = StringTable.ns(-1266329153) Then d1 = d1 * 9.80665 : Return CStr(d1) & StringTable.ns(-1266333838)
                If cf1 = StringTable.ns(-1266329319) And ct = StringTable.ns(-1266329170) Then d1 = d1 * 1316.2110773 : Return CStr(d1) & StringTable.ns(-1266333842)
                If cf1 = StringTable.ns(-1266329319) And ct = StringTable.ns(-1266329199) Then d1 = d1 * 21.936851288 : Return CStr(d1) & StringTable.ns(-1266333872)
                If cf1 = StringTable.ns(-1266329319) And ct = StringTable.ns(-1266329211) Then d1 = d1 * 0.0060935698024 : Return CStr(d1) & StringTable.ns(-1266333894)
                ' Example: 0.001 gives 980.665.
                If cf1 = StringTable.ns(-1266329319) And ct = StringTable.ns(-1266329481) Then d1 = d1 * 980665 : Return CStr(d1) & StringTable.ns(-1266333897)
                If cf1 = StringTable.ns(-1266329319) And ct = StringTable.ns(-1266329498) Then d1 = d1 * 9806.65 : Return CStr(d1) & StringTable.ns(-1266333913)
            ' This is the third copy of the -1266329280 factors. Its only lines without a
            ' multiplication are the same-unit line and the lines for -1266329280 and -1266329319.
            Case StringTable.ns(-1266329322)
                If cf1 = StringTable.ns(-1266329322) And ct = StringTable.ns(-1266329322) Then Return CStr(d1) & StringTable.ns(-1266329395)
                ' Example: 5 gives 490332.5.
                If cf1 = StringTable.ns(-1266329322) And ct = StringTable.ns(-1266328942) Then d1 = d1 * 98066.5 : Return CStr(d1) & StringTable.ns(-1266329526)
                If cf1 = StringTable.ns(-1266329322) And ct = StringTable.ns(-1266328947) Then d1 = d1 * 980.665 : Return CStr(d1) & StringTable.ns(-1266329542)
                If cf1 = StringTable.ns(-1266329322) And ct = StringTable.ns(-1266329231) Then d1 = d1 * 9806.65 : Return CStr(d1) & StringTable.ns(-1266329545)
                If cf1 = StringTable.ns(-1266329322) And ct = StringTable.ns(-1266325177) Then d1 = d1 * 98.0665 : Return CStr(d1) & StringTable.ns(-1266329562)
                If cf1 = StringTable.ns(-1266329322) And ct = StringTable.ns(-1266329245) Then d1 = d1 * 0.980665 : Return CStr(d1) & StringTable.ns(-1266329581)
                If cf1 = StringTable.ns(-1266329322) And ct = StringTable.ns(-1266329258) Then d1 = d1 * 32.174048556 : Return CStr(d1) & StringTable.ns(-1266329593)
                ' Factor 1 to -1266329280.
                If cf1 = StringTable.ns(-1266329322) And ct = StringTable.ns(-1266329280) Then Return CStr(d1) & StringTable.ns(-1266329360)
                If cf1 = StringTable.ns(-1266329322) And ct = StringTable.ns(-1266329295) Then d1 = d1 * 980.665 : Return CStr(d1) & StringTable.ns(-1266329367)
                If cf1 = StringTable.ns(-1266329322) And ct = StringTable.ns(-1266329297) Then d1 = d1 * 980.665 : Return CStr(d1) & StringTable.ns(-1266329372)
                ' Factor 1 to -1266329319.
                If cf1 = StringTable.ns(-1266329322) And ct = StringTable.ns(-1266329319) Then Return CStr(d1) & StringTable.ns(-1266329385)
                If cf1 = StringTable.ns(-1266329322) And ct = StringTable.ns(-1266329331) Then d1 = d1 * 0.0980665 : Return CStr(d1) & StringTable.ns(-1266329415)
                If cf1 = StringTable.ns(-1266329322) And ct = StringTable.ns(-1266329103) Then d1 = d1 * 386.08858268 : Return CStr(d1) & StringTable.ns(-1266329438)
                ' Example: 10 gives 353.0394.
                If cf1 = StringTable.ns(-1266329322) And ct = StringTable.ns(-1266329117) Then d1 = d1 * 35.30394 : Return CStr(d1) & StringTable.ns(-1266329441)
                If cf1 = StringTable.ns(-1266329322) And ct = StringTable.ns(-1266329144) Then d1 = d1 * 0.00980665 : Return CStr(d1) & StringTable.ns(-1266329471)
                If cf1 = StringTable.ns(-1266329322) And ct = StringTable.ns(-1266329153) Then d1 = d1 * 9.80665 : Return CStr(d1) & StringTable.ns(-1266333838)
                ' Example: 0.1 gives 131.62110773.
                If cf1 = StringTable.ns(-1266329322) And ct = StringTable.ns(-1266329170) Then d1 = d1 * 1316.2110773 : Return CStr(d1) & StringTable.ns(-1266333842)
                If cf1 = StringTable.ns(-1266329322) And ct = StringTable.ns(-1266329199) Then d1 = d1 * 21.936851288 : Return CStr(d1) & StringTable.ns(-1266333872)
                If cf1 = StringTable.ns(-1266329322) And ct = StringTable.ns(-1266329211) Then d1 = d1 * 0.0060935698024 : Return CStr(d1) & StringTable.ns(-1266333894)
                ' Example: 2 gives 1961330.
                If cf1 = StringTable.ns(-1266329322) And ct = StringTable.ns(-1266329481) Then d1 = d1 * 980665 : Return CStr(d1) & StringTable.ns(-1266333897)
                If cf1 = StringTable.ns(-1266329322) And ct = StringTable.ns(-1266329498) Then d1 = d1 * 9806.65 : Return CStr(d1) & StringTable.ns(-1266333913)
            ' Each factor in this Case is one million times the matching one in the -1266328942
            ' Case. For instance, 0.001 to -1266325177 there becomes 1000 here.
            Case StringTable.ns(-1266329331)
                If cf1 = StringTable.ns(-1266329331) And ct = StringTable.ns(-1266329331) Then Return CStr(d1) & StringTable.ns(-1266329415)
                ' Example: 3 gives 3000000.
                If cf1 = StringTable.ns(-1266329331) And ct = StringTable.ns(-1266328942) Then d1 = d1 * 1000000 : Return CStr(d1) & StringTable.ns(-1266329526)
                If cf1 = StringTable.ns(-1266329331) And ct = StringTable.ns(-1266328947) Then d1 = d1 * 10000 : Return CStr(d1) & StringTable.ns(-1266329542)
                If cf1 = StringTable.ns(-1266329331) And ct = StringTable.ns(-1266329231) Then d1 = d1 * 100000 : Return CStr(d1) & StringTable.ns(-1266329545)
                If cf1 = StringTable.ns(-1266329331) And ct = StringTable.ns(-1266325177) Then d1 = d1 * 1000 : Return CStr(d1) & StringTable.ns(-1266329562)
                ' Example: 0.5 gives 5.
                If cf1 = StringTable.ns(-1266329331) And ct = StringTable.ns(-1266329245) Then d1 = d1 * 10 : Return CStr(d1) & StringTable.ns(-1266329581)
                ' Example: 2 gives 656.167979.
                If cf1 = StringTable.ns(-1266329331) And ct = StringTable.ns(-1266329258) Then d1 = d1 * 328.0839895 : Return CStr(d1) & StringTable.ns(-1266329593)
                ' Example: 3 gives 30.59148639.
                If cf1 = StringTable.ns(-1266329331) And ct = StringTable.ns(-1266329280) Then d1 = d1 * 10.19716213 : Return CStr(d1) & StringTable.ns(-1266329360)
                If cf1 = StringTable.ns(-1266329331) And ct = StringTable.ns(-1266329295) Then d1 = d1 * 10000 : Return CStr(d1) & StringTable.ns(-1266329367)
                If cf1 = StringTable.ns(-1266329331) And ct = StringTable.ns(-1266329297) Then d1 = d1 * 10000 : Return CStr(d1) & StringTable.ns(-1266329372)
                If cf1 = StringTable.ns(-1266329331) And ct = StringTable.ns(-1266329319) Then d1 = d1 * 10.19716213 : Return CStr(d1) & StringTable.ns(-1266329385)
                If cf1 = StringTable.ns(-1266329331) And ct = StringTable.ns(-1266329322) Then d1 = d1 * 10.19716213 : Return CStr(d1) & StringTable.ns(-1266329395)
                ' Example: 2 gives 7874.015748.
                If cf1 = StringTable.ns(-1266329331) And ct = StringTable.ns(-1266329103) Then d1 = d1 * 3937.007874 : Return CStr(d1) & StringTable.ns(-1266329438)
                ' Example: 0.5 gives 180.
                If cf1 = StringTable.ns(-1266329331) And ct = StringTable.ns(-1266329117) Then d1 = d1 * 360 : Return CStr(d1) & StringTable.ns(-1266329441)
                ' Example: 30 gives 3.
                If cf1 = StringTable.ns(-1266329331) And ct = StringTable.ns(-1266329144) Then d1 = d1 * 0.1 : Return CStr(d1) & StringTable.ns(-1266329471)
                If cf1 = StringTable.ns(-1266329331) And ct = StringTable.ns(-1266329153) Then d1 = d1 * 100 : Return CStr(d1) & StringTable.ns(-1266333838)
                ' Example: 0.1 gives 1342.1617752.
                If cf1 = StringTable.ns(-1266329331) And ct = StringTable.ns(-1266329170) Then d1 = d1 * 13421.617752 : Return CStr(d1) & StringTable.ns(-1266333842)
                If cf1 = StringTable.ns(-1266329331) And ct = StringTable.ns(-1266329199) Then d1 = d1 * 223.69362921 : Return CStr(d1) & StringTable.ns(-1266333872)
                ' Example: 100 gives 6.2137119224.
                If cf1 = StringTable.ns(-1266329331) And ct = StringTable.ns(-1266329211) Then d1 = d1 * 0.062137119224 : Return CStr(d1) & StringTable.ns(-1266333894)
                ' This is the largest factor in this Case. Example: 0.2 gives 2000000.
                If cf1 = StringTable.ns(-1266329331) And ct = StringTable.ns(-1266329481) Then d1 = d1 * 10000000 : Return CStr(d1) & StringTable.ns(-1266333897)
                If cf1 = StringTable.ns(-1266329331) And ct = StringTable.ns(-1266329498) Then d1 = d1 * 100000 : Return CStr(d1) & StringTable.ns(-1266333913)
            ' Factors to the powers-of-ten keys are short exact decimals such as 254 and 2.54.
            ' Others, such as 0.083333333333 and 3.4090909091, are rounded repeating decimals
            ' whose products with whole numbers miss by a few units in the last digits.
            Case StringTable.ns(-1266329103)
                If cf1 = StringTable.ns(-1266329103) And ct = StringTable.ns(-1266329103) Then Return CStr(d1) & StringTable.ns(-1266329438)
                ' Example: 2 gives 508. The reverse factor from -1266328942 is 0.003937007874.
                If cf1 = StringTable.ns(-1266329103) And ct = StringTable.ns(-1266328942) Then d1 = d1 * 254 : Return CStr(d1) & StringTable.ns(-1266329526)
                ' Example: 10 gives 25.4.
                If cf1 = StringTable.ns(-1266329103) And ct = StringTable.ns(-1266328947) Then d1 = d1 * 2.54 : Return CStr(d1) & StringTable.ns(-1266329542)
                ' Example: 4 gives 101.6.
                If cf1 = StringTable.ns(-1266329103) And ct = StringTable.ns(-1266329231) Then d1 = d1 * 25.4 : Return CStr(d1) & StringTable.ns(-1266329545)
                ' Example: 10 gives 2.54.
                If cf1 = StringTable.ns(-1266329103) And ct = StringTable.ns(-1266325177) Then d1 = d1 * 0.254 : Return CStr(d1) & StringTable.ns(-1266329562)
                ' Example: 1000 gives 2.54.
                If cf1 = StringTable.ns(-1266329103) And ct = StringTable.ns(-1266329245) Then d1 = d1 * 0.00254 : Return CStr(d1) & StringTable.ns(-1266329581)
                ' 12 × 0.083333333333 = 0.999999999996, so twelve of this key come out just below
                ' 1 of -1266329258.
                If cf1 = StringTable.ns(-1266329103) And ct = StringTable.ns(-1266329258) Then d1 = d1 * 0.083333333333 : Return CStr(d1) & StringTable.ns(-1266329593)
                ' Example: 1000 gives 2.590079181.
                If cf1 = StringTable.ns(-1266329103) And ct = StringTable.ns(-1266329280) Then d1 = d1 * 0.002590079181 : Return CStr(d1) & StringTable.ns(-1266329360)
                ' It matches the factor to -1266328947, as the shared-factor group requires.
                If cf1 = StringTable.ns(-1266329103) And ct = StringTable.ns(-1266329295) Then d1 = d1 * 2.54 : Return CStr(d1) & StringTable.ns(-1266329367)
                If cf1 = StringTable.ns(-1266329103) And ct = StringTable.ns(-1266329297) Then d1 = d1 * 2.54 : Return CStr(d1) & StringTable.ns(-1266329372)
                If cf1 = StringTable.ns(-1266329103) And ct = StringTable.ns(-1266329319) Then d1 = d1 * 0.002590079181 : Return CStr(d1) & StringTable.ns(-1266329385)
                If cf1 = StringTable.ns(-1266329103) And ct = StringTable.ns(-1266329322) Then d1 = d1 * 0.002590079181 : Return CStr(d1) & StringTable.ns(-1266329395)
                ' Example: 10000 gives 2.54.
                If cf1 = StringTable.ns(-1266329103) And ct = StringTable.ns(-1266329331) Then d1 = d1 * 0.000254 : Return CStr(d1) & StringTable.ns(-1266329415)
                If cf1 = StringTable.ns(-1266329103) And ct = StringTable.ns(-1266329117) Then d1 = d1 * 0.091439999999 : Return CStr(d1) & StringTable.ns(-1266329441)
                ' Example: 100000 gives 2.54.
                If cf1 = StringTable.ns(-1266329103) And ct = StringTable.ns(-1266329144) Then d1 = d1 * 0.0000254 : Return CStr(d1) & StringTable.ns(-1266329471)
                ' Example: 100 gives 2.54.
                If cf1 = StringTable.ns(-1266329103) And ct = StringTable.ns(-1266329153) Then d1 = d1 * 0.0254 : Return CStr(d1) & StringTable.ns(-1266333838)
                ' Example: 11 × 3.4090909091 = 37.5000000001.
                If cf1 = StringTable.ns(-1266329103) And ct = StringTable.ns(-1266329170) Then d1 = d1 * 3.4090909091 : Return CStr(d1) & StringTable.ns(-1266333842)
                ' Example: 176 gives 176 × 0.056818181818 = 9.999999999968.
                If cf1 = StringTable.ns(-1266329103) And ct = StringTable.ns(-1266329199) Then d1 = d1 * 0.056818181818 : Return CStr(d1) & StringTable.ns(-1266333872)
                ' Example: 63360 gives about 1.00000000001. The reverse factor from -1266329211 is
                ' exactly 63360.
                If cf1 = StringTable.ns(-1266329103) And ct = StringTable.ns(-1266329211) Then d1 = d1 * 0.000015782828283 : Return CStr(d1) & StringTable.ns(-1266333894)
                ' Example: 3 gives 7620.
                If cf1 = StringTable.ns(-1266329103) And ct = StringTable.ns(-1266329481) Then d1 = d1 * 2540 : Return CStr(d1) & StringTable.ns(-1266333897)
                ' It matches the factor to -1266329231.
                If cf1 = StringTable.ns(-1266329103) And ct = StringTable.ns(-1266329498) Then d1 = d1 * 25.4 : Return CStr(d1) & StringTable.ns(-1266333913)
            ' Most factors here are rounded repeating decimals built on 2.7777777778 and its
            ' powers of ten. Only the factors to -1266329117's neighbours in the exact group, such
            ' as 0.36 in the reverse direction, are short exact values.
            Case StringTable.ns(-1266329117)
                If cf1 = StringTable.ns(-1266329117) And ct = StringTable.ns(-1266329117) Then Return CStr(d1) & StringTable.ns(-1266329441)
                ' Going from -1266325177 to this key (0.36) and then to -1266328942 gives 0.36 ×
                ' 2777.7777778 = 1000.000000008, against the direct factor of 1000.
                If cf1 = StringTable.ns(-1266329117) And ct = StringTable.ns(-1266328942) Then d1 = d1 * 2777.7777778 : Return CStr(d1) & StringTable.ns(-1266329526)
                If cf1 = StringTable.ns(-1266329117) And ct = StringTable.ns(-1266328947) Then d1 = d1 * 27.777777778 : Return CStr(d1) & StringTable.ns(-1266329542)
                If cf1 = StringTable.ns(-1266329117) And ct = StringTable.ns(-1266329231) Then d1 = d1 * 277.77777778 : Return CStr(d1) & StringTable.ns(-1266329545)
                ' 0.36 × 2.7777777778 = 1.000000000008, so a round trip with the -1266325177 Case
                ' is off by about 8E-12.
                If cf1 = StringTable.ns(-1266329117) And ct = StringTable.ns(-1266325177) Then d1 = d1 * 2.7777777778 : Return CStr(d1) & StringTable.ns(-1266329562)
                If cf1 = StringTable.ns(-1266329117) And ct = StringTable.ns(-1266329245) Then d1 = d1 * 0.027777777778 : Return CStr(d1) & StringTable.ns(-1266329581)
                ' Example: 10 gives 9.1134441529.
                If cf1 = StringTable.ns(-1266329117) And ct = StringTable.ns(-1266329258) Then d1 = d1 * 0.91134441529 : Return CStr(d1) & StringTable.ns(-1266329593)
                ' Example: 100 gives 2.8325450361.
                If cf1 = StringTable.ns(-1266329117) And ct = StringTable.ns(-1266329280) Then d1 = d1 * 0.028325450361 : Return CStr(d1) & StringTable.ns(-1266329360)
                If cf1 = StringTable.ns(-1266329117) And ct = StringTable.ns(-1266329295) Then d1 = d1 * 27.777777778 : Return CStr(d1) & StringTable.ns(-1266329367)
                If cf1 = StringTable.ns(-1266329117) And ct = StringTable.ns(-1266329297) Then d1 = d1 * 27.777777778 : Return CStr(d1) & StringTable.ns(-1266329372)
                If cf1 = StringTable.ns(-1266329117) And ct = StringTable.ns(-1266329319) Then d1 = d1 * 0.028325450361 : Return CStr(d1) & StringTable.ns(-1266329385)
                If cf1 = StringTable.ns(-1266329117) And ct = StringTable.ns(-1266329322) Then d1 = d1 * 0.028325450361 : Return CStr(d1) & StringTable.ns(-1266329395)
                ' Example: 360 gives 1.000000000008.
                If cf1 = StringTable.ns(-1266329117) And ct = StringTable.ns(-1266329331) Then d1 = d1 * 0.0027777777778 : Return CStr(d1) & StringTable.ns(-1266329415)
                ' Example: 2 gives 21.872265966.
                If cf1 = StringTable.ns(-1266329117) And ct = StringTable.ns(-1266329103) Then d1 = d1 * 10.936132983 : Return CStr(d1) & StringTable.ns(-1266329438)
                ' Example: 3600 gives 1.000000000008, the reverse of the exact 3600 used by
                ' -1266329144 for this key.
                If cf1 = StringTable.ns(-1266329117) And ct = StringTable.ns(-1266329144) Then d1 = d1 * 0.00027777777778 : Return CStr(d1) & StringTable.ns(-1266329471)
                ' Example: 3.6 gives 1.000000000008, the reverse of the exact 3.6 used by
                ' -1266329153 for this key.
                If cf1 = StringTable.ns(-1266329117) And ct = StringTable.ns(-1266329153) Then d1 = d1 * 0.27777777778 : Return CStr(d1) & StringTable.ns(-1266333838)
                ' Example: 2 gives 74.564543068.
                If cf1 = StringTable.ns(-1266329117) And ct = StringTable.ns(-1266329170) Then d1 = d1 * 37.282271534 : Return CStr(d1) & StringTable.ns(-1266333842)
                ' The same factor, 0.62137119224, appears from -1266329144 to -1266329211.
                If cf1 = StringTable.ns(-1266329117) And ct = StringTable.ns(-1266329199) Then d1 = d1 * 0.62137119224 : Return CStr(d1) & StringTable.ns(-1266333872)
                ' Example: 10000 gives 1.7260310896.
                If cf1 = StringTable.ns(-1266329117) And ct = StringTable.ns(-1266329211) Then d1 = d1 * 0.00017260310896 : Return CStr(d1) & StringTable.ns(-1266333894)
                ' This is the largest factor in this Case. Example: 0.036 gives 1000.000000008.
                If cf1 = StringTable.ns(-1266329117) And ct = StringTable.ns(-1266329481) Then d1 = d1 * 27777.777778 : Return CStr(d1) & StringTable.ns(-1266333897)
                ' It matches the factor to -1266329231.
                If cf1 = StringTable.ns(-1266329117) And ct = StringTable.ns(-1266329498) Then d1 = d1 * 277.77777778 : Return CStr(d1) & StringTable.ns(-1266333913)
            ' Each factor is ten million times the -1266328942 Case's. For example,
            ' 0.000000062137119224 there becomes 0.62137119224 here.
            Case StringTable.ns(-1266329144)
                If cf1 = StringTable.ns(-1266329144) And ct = StringTable.ns(-1266329144) Then Return CStr(d1) & StringTable.ns(-1266329471)
                ' Example: 3 gives 30000000.
                If cf1 = StringTable.ns(-1266329144) And ct = StringTable.ns(-1266328942) Then d1 = d1 * 10000000 : Return CStr(d1) & StringTable.ns(-1266329526)
                If cf1 = StringTable.ns(-1266329144) And ct = StringTable.ns(-1266328947) Then d1 = d1 * 100000 : Return CStr(d1) & StringTable.ns(-1266329542)
                If cf1 = StringTable.ns(-1266329144) And ct = StringTable.ns(-1266329231) Then d1 = d1 * 1000000 : Return CStr(d1) & StringTable.ns(-1266329545)
                ' Example: 0.5 gives 5000.
                If cf1 = StringTable.ns(-1266329144) And ct = StringTable.ns(-1266325177) Then d1 = d1 * 10000 : Return CStr(d1) & StringTable.ns(-1266329562)
                If cf1 = StringTable.ns(-1266329144) And ct = StringTable.ns(-1266329245) Then d1 = d1 * 100 : Return CStr(d1) & StringTable.ns(-1266329581)
                ' Example: 2 gives 6561.67979.
                If cf1 = StringTable.ns(-1266329144) And ct = StringTable.ns(-1266329258) Then d1 = d1 * 3280.839895 : Return CStr(d1) & StringTable.ns(-1266329593)
                ' Example: 10 gives 1019.716213.
                If cf1 = StringTable.ns(-1266329144) And ct = StringTable.ns(-1266329280) Then d1 = d1 * 101.9716213 : Return CStr(d1) & StringTable.ns(-1266329360)
                If cf1 = StringTable.ns(-1266329144) And ct = StringTable.ns(-1266329295) Then d1 = d1 * 100000 : Return CStr(d1) & StringTable.ns(-1266329367)
                If cf1 = StringTable.ns(-1266329144) And ct = StringTable.ns(-1266329297) Then d1 = d1 * 100000 : Return CStr(d1) & StringTable.ns(-1266329372)
                If cf1 = StringTable.ns(-1266329144) And ct = StringTable.ns(-1266329319) Then d1 = d1 * 101.9716213 : Return CStr(d1) & StringTable.ns(-1266329385)
                If cf1 = StringTable.ns(-1266329144) And ct = StringTable.ns(-1266329322) Then d1 = d1 * 101.9716213 : Return CStr(d1) & StringTable.ns(-1266329395)
                ' Example: 2 gives 20.
                If cf1 = StringTable.ns(-1266329144) And ct = StringTable.ns(-1266329331) Then d1 = d1 * 10 : Return CStr(d1) & StringTable.ns(-1266329415)
                ' Example: 2 gives 78740.15748.
                If cf1 = StringTable.ns(-1266329144) And ct = StringTable.ns(-1266329103) Then d1 = d1 * 39370.07874 : Return CStr(d1) & StringTable.ns(-1266329438)
                ' An exact factor. Example: 2 gives 7200.
                If cf1 = StringTable.ns(-1266329144) And ct = StringTable.ns(-1266329117) Then d1 = d1 * 3600 : Return CStr(d1) & StringTable.ns(-1266329441)
                ' Example: 3 gives 3000.
                If cf1 = StringTable.ns(-1266329144) And ct = StringTable.ns(-1266329153) Then d1 = d1 * 1000 : Return CStr(d1) & StringTable.ns(-1266333838)
                ' Example: 2 gives 268432.35504.
                If cf1 = StringTable.ns(-1266329144) And ct = StringTable.ns(-1266329170) Then d1 = d1 * 134216.17752 : Return CStr(d1) & StringTable.ns(-1266333842)
                ' Example: 10 gives 22369.362921.
                If cf1 = StringTable.ns(-1266329144) And ct = StringTable.ns(-1266329199) Then d1 = d1 * 2236.9362921 : Return CStr(d1) & StringTable.ns(-1266333872)
                ' Example: 100 gives 62.137119224.
                If cf1 = StringTable.ns(-1266329144) And ct = StringTable.ns(-1266329211) Then d1 = d1 * 0.62137119224 : Return CStr(d1) & StringTable.ns(-1266333894)
                ' This is the largest factor in this Case. Example: 5 gives 500000000.
                If cf1 = StringTable.ns(-1266329144) And ct = StringTable.ns(-1266329481) Then d1 = d1 * 100000000 : Return CStr(d1) & StringTable.ns(-1266333897)
                ' It matches the factor to -1266329231.
                If cf1 = StringTable.ns(-1266329144) And ct = StringTable.ns(-1266329498) Then d1 = d1 * 1000000 : Return CStr(d1) & StringTable.ns(-1266333913)
            ' Source -1266329153. Example: 2 to -1266328942 gives 2 × 10000 = 20000.
            Case StringTable.ns(-1266329153)
                If cf1 = StringTable.ns(-1266329153) And ct = StringTable.ns(-1266329153) Then Return CStr(d1) & StringTable.ns(-1266333838)
                If cf1 = StringTable.ns(-1266329153) And ct = StringTable.ns(-1266328942) Then d1 = d1 * 10000 : Return CStr(d1) & StringTable.ns(-1266329526)
                ' Example: 2 gives 200.
                If cf1 = StringTable.ns(-1266329153) And ct = StringTable.ns(-1266328947) Then d1 = d1 * 100 : Return CStr(d1) & StringTable.ns(-1266329542)
                ' Example: 3 gives 3000.
                If cf1 = StringTable.ns(-1266329153) And ct = StringTable.ns(-1266329231) Then d1 = d1 * 1000 : Return CStr(d1) & StringTable.ns(-1266329545)
                ' Example: 4.5 gives 45.
                If cf1 = StringTable.ns(-1266329153) And ct = StringTable.ns(-1266325177) Then d1 = d1 * 10 : Return CStr(d1) & StringTable.ns(-1266329562)
                ' Example: 20 gives 2.
                If cf1 = StringTable.ns(-1266329153) And ct = StringTable.ns(-1266329245) Then d1 = d1 * 0.1 : Return CStr(d1) & StringTable.ns(-1266329581)
                ' Example: 10 gives 32.80839895.
                If cf1 = StringTable.ns(-1266329153) And ct = StringTable.ns(-1266329258) Then d1 = d1 * 3.280839895 : Return CStr(d1) & StringTable.ns(-1266329593)
                ' Example: 100 gives 10.19716213.
                If cf1 = StringTable.ns(-1266329153) And ct = StringTable.ns(-1266329280) Then d1 = d1 * 0.1019716213 : Return CStr(d1) & StringTable.ns(-1266329360)
                ' Targets -1266329295 and -1266329297 take the factor of 100 shared with
                ' -1266328947.
                If cf1 = StringTable.ns(-1266329153) And ct = StringTable.ns(-1266329295) Then d1 = d1 * 100 : Return CStr(d1) & StringTable.ns(-1266329367)
                If cf1 = StringTable.ns(-1266329153) And ct = StringTable.ns(-1266329297) Then d1 = d1 * 100 : Return CStr(d1) & StringTable.ns(-1266329372)
                If cf1 = StringTable.ns(-1266329153) And ct = StringTable.ns(-1266329319) Then d1 = d1 * 0.1019716213 : Return CStr(d1) & StringTable.ns(-1266329385)
                If cf1 = StringTable.ns(-1266329153) And ct = StringTable.ns(-1266329322) Then d1 = d1 * 0.1019716213 : Return CStr(d1) & StringTable.ns(-1266329395)
                ' Example: 400 gives 4.
                If cf1 = StringTable.ns(-1266329153) And ct = StringTable.ns(-1266329331) Then d1 = d1 * 0.01 : Return CStr(d1) & StringTable.ns(-1266329415)
                ' Example: 2 gives 78.74015748.
                If cf1 = StringTable.ns(-1266329153) And ct = StringTable.ns(-1266329103) Then d1 = d1 * 39.37007874 : Return CStr(d1) & StringTable.ns(-1266329438)
                ' An exact factor. Example: 10 gives 36.
                If cf1 = StringTable.ns(-1266329153) And ct = StringTable.ns(-1266329117) Then d1 = d1 * 3.6 : Return CStr(d1) & StringTable.ns(-1266329441)
                ' Example: 2500 gives 2.5.
                If cf1 = StringTable.ns(-1266329153) And ct = StringTable.ns(-1266329144) Then d1 = d1 * 0.001 : Return CStr(d1) & StringTable.ns(-1266329471)
                ' Example: 2 gives 268.43235504.
                If cf1 = StringTable.ns(-1266329153) And ct = StringTable.ns(-1266329170) Then d1 = d1 * 134.21617752 : Return CStr(d1) & StringTable.ns(-1266333842)
                ' Example: 10 gives 22.369362921.
                If cf1 = StringTable.ns(-1266329153) And ct = StringTable.ns(-1266329199) Then d1 = d1 * 2.2369362921 : Return CStr(d1) & StringTable.ns(-1266333872)
                ' Example: 10000 gives 6.2137119224.
                If cf1 = StringTable.ns(-1266329153) And ct = StringTable.ns(-1266329211) Then d1 = d1 * 0.00062137119224 : Return CStr(d1) & StringTable.ns(-1266333894)
                ' This is the largest factor in this Case. Example: 2 gives 200000.
                If cf1 = StringTable.ns(-1266329153) And ct = StringTable.ns(-1266329481) Then d1 = d1 * 100000 : Return CStr(d1) & StringTable.ns(-1266333897)
                If cf1 = StringTable.ns(-1266329153) And ct = StringTable.ns(-1266329498) Then d1 = d1 * 1000 : Return CStr(d1) & StringTable.ns(-1266333913)
            ' Most factors here are 74.506666667 or a power of ten times it. The factors to
            ' -1266329199 and -1266329211 are the rounded reciprocals of 60 and 216000, the exact
            ' factors those two Cases use for this key.
            Case StringTable.ns(-1266329170)
                If cf1 = StringTable.ns(-1266329170) And ct = StringTable.ns(-1266329170) Then Return CStr(d1) & StringTable.ns(-1266333842)
                ' 3 × 74.506666667 = 223.520000001, so the repeating-decimal rounding shows in the
                ' ninth decimal place.
                If cf1 = StringTable.ns(-1266329170) And ct = StringTable.ns(-1266328942) Then d1 = d1 * 74.506666667 : Return CStr(d1) & StringTable.ns(-1266329526)
                ' Example: 10 gives 7.4506666667.
                If cf1 = StringTable.ns(-1266329170) And ct = StringTable.ns(-1266328947) Then d1 = d1 * 0.74506666667 : Return CStr(d1) & StringTable.ns(-1266329542)
                If cf1 = StringTable.ns(-1266329170) And ct = StringTable.ns(-1266329231) Then d1 = d1 * 7.4506666667 : Return CStr(d1) & StringTable.ns(-1266329545)
                If cf1 = StringTable.ns(-1266329170) And ct = StringTable.ns(-1266325177) Then d1 = d1 * 0.074506666667 : Return CStr(d1) & StringTable.ns(-1266329562)
                If cf1 = StringTable.ns(-1266329170) And ct = StringTable.ns(-1266329245) Then d1 = d1 * 0.00074506666667 : Return CStr(d1) & StringTable.ns(-1266329581)
                ' Example: 90 gives 2.20000000005.
                If cf1 = StringTable.ns(-1266329170) And ct = StringTable.ns(-1266329258) Then d1 = d1 * 0.024444444445 : Return CStr(d1) & StringTable.ns(-1266329593)
                ' Example: 10000 gives 7.5975655975.
                If cf1 = StringTable.ns(-1266329170) And ct = StringTable.ns(-1266329280) Then d1 = d1 * 0.00075975655975 : Return CStr(d1) & StringTable.ns(-1266329360)
                If cf1 = StringTable.ns(-1266329170) And ct = StringTable.ns(-1266329295) Then d1 = d1 * 0.74506666667 : Return CStr(d1) & StringTable.ns(-1266329367)
                If cf1 = StringTable.ns(-1266329170) And ct = StringTable.ns(-1266329297) Then d1 = d1 * 0.74506666667 : Return CStr(d1) & StringTable.ns(-1266329372)
                If cf1 = StringTable.ns(-1266329170) And ct = StringTable.ns(-1266329319) Then d1 = d1 * 0.00075975655975 : Return CStr(d1) & StringTable.ns(-1266329385)
                If cf1 = StringTable.ns(-1266329170) And ct = StringTable.ns(-1266329322) Then d1 = d1 * 0.00075975655975 : Return CStr(d1) & StringTable.ns(-1266329395)
                If cf1 = StringTable.ns(-1266329170) And ct = StringTable.ns(-1266329331) Then d1 = d1 * 0.000074506666667 : Return CStr(d1) & StringTable.ns(-1266329415)
                ' Example: 3 gives 0.87999999999.
                If cf1 = StringTable.ns(-1266329170) And ct = StringTable.ns(-1266329103) Then d1 = d1 * 0.29333333333 : Return CStr(d1) & StringTable.ns(-1266329438)
                ' An exact factor. Example: 100 gives 2.68224.
                If cf1 = StringTable.ns(-1266329170) And ct = StringTable.ns(-1266329117) Then d1 = d1 * 0.0268224 : Return CStr(d1) & StringTable.ns(-1266329441)
                If cf1 = StringTable.ns(-1266329170) And ct = StringTable.ns(-1266329144) Then d1 = d1 * 0.0000074506666667 : Return CStr(d1) & StringTable.ns(-1266329471)
                If cf1 = StringTable.ns(-1266329170) And ct = StringTable.ns(-1266329153) Then d1 = d1 * 0.0074506666667 : Return CStr(d1) & StringTable.ns(-1266333838)
                ' 60 × 0.016666666667 = 1.00000000002, the round trip against the -1266329199
                ' Case's exact factor of 60.
                If cf1 = StringTable.ns(-1266329170) And ct = StringTable.ns(-1266329199) Then d1 = d1 * 0.016666666667 : Return CStr(d1) & StringTable.ns(-1266333872)
                ' 216000 × 0.0000046296296297 is about 1.0000000000152, against the -1266329211
                ' Case's exact factor of 216000.
                If cf1 = StringTable.ns(-1266329170) And ct = StringTable.ns(-1266329211) Then d1 = d1 * 0.0000046296296297 : Return CStr(d1) & StringTable.ns(-1266333894)
                ' This is the largest factor in this Case. Example: 2 gives 1490.13333334.
                If cf1 = StringTable.ns(-1266329170) And ct = StringTable.ns(-1266329481) Then d1 = d1 * 745.06666667 : Return CStr(d1) & StringTable.ns(-1266333897)
                ' It matches the factor to -1266329231.
                If cf1 = StringTable.ns(-1266329170) And ct = StringTable.ns(-1266329498) Then d1 = d1 * 7.4506666667 : Return CStr(d1) & StringTable.ns(-1266333913)
            ' Several factors are exact decimals, such as 44.704, 17.6, 1.609344 and 60. Others,
            ' such as 1.4666666667 and 0.00027777777778, are rounded repeating decimals.
            Case StringTable.ns(-1266329199)
                If cf1 = StringTable.ns(-1266329199) And ct = StringTable.ns(-1266329199) Then Return CStr(d1) & StringTable.ns(-1266333872)
                ' Example: 2 gives 8940.8.
                If cf1 = StringTable.ns(-1266329199) And ct = StringTable.ns(-1266328942) Then d1 = d1 * 4470.4 : Return CStr(d1) & StringTable.ns(-1266329526)
                ' Example: 10 gives 447.04.
                If cf1 = StringTable.ns(-1266329199) And ct = StringTable.ns(-1266328947) Then d1 = d1 * 44.704 : Return CStr(d1) & StringTable.ns(-1266329542)
                If cf1 = StringTable.ns(-1266329199) And ct = StringTable.ns(-1266329231) Then d1 = d1 * 447.04 : Return CStr(d1) & StringTable.ns(-1266329545)
                ' Example: 5 gives 22.352.
                If cf1 = StringTable.ns(-1266329199) And ct = StringTable.ns(-1266325177) Then d1 = d1 * 4.4704 : Return CStr(d1) & StringTable.ns(-1266329562)
                If cf1 = StringTable.ns(-1266329199) And ct = StringTable.ns(-1266329245) Then d1 = d1 * 0.044704 : Return CStr(d1) & StringTable.ns(-1266329581)
                ' 15 × 1.4666666667 = 22.0000000005.
                If cf1 = StringTable.ns(-1266329199) And ct = StringTable.ns(-1266329258) Then d1 = d1 * 1.4666666667 : Return CStr(d1) & StringTable.ns(-1266329593)
                ' Example: 100 gives 4.5585393585.
                If cf1 = StringTable.ns(-1266329199) And ct = StringTable.ns(-1266329280) Then d1 = d1 * 0.045585393585 : Return CStr(d1) & StringTable.ns(-1266329360)
                If cf1 = StringTable.ns(-1266329199) And ct = StringTable.ns(-1266329295) Then d1 = d1 * 44.704 : Return CStr(d1) & StringTable.ns(-1266329367)
                If cf1 = StringTable.ns(-1266329199) And ct = StringTable.ns(-1266329297) Then d1 = d1 * 44.704 : Return CStr(d1) & StringTable.ns(-1266329372)
                If cf1 = StringTable.ns(-1266329199) And ct = StringTable.ns(-1266329319) Then d1 = d1 * 0.045585393585 : Return CStr(d1) & StringTable.ns(-1266329385)
                If cf1 = StringTable.ns(-1266329199) And ct = StringTable.ns(-1266329322) Then d1 = d1 * 0.045585393585 : Return CStr(d1) & StringTable.ns(-1266329395)
                ' Example: 1000 gives 4.4704.
                If cf1 = StringTable.ns(-1266329199) And ct = StringTable.ns(-1266329331) Then d1 = d1 * 0.0044704 : Return CStr(d1) & StringTable.ns(-1266329415)
                ' An exact factor. Example: 5 gives 88.
                If cf1 = StringTable.ns(-1266329199) And ct = StringTable.ns(-1266329103) Then d1 = d1 * 17.6 : Return CStr(d1) & StringTable.ns(-1266329438)
                ' Example: 10 gives 16.09344.
                If cf1 = StringTable.ns(-1266329199) And ct = StringTable.ns(-1266329117) Then d1 = d1 * 1.609344 : Return CStr(d1) & StringTable.ns(-1266329441)
                If cf1 = StringTable.ns(-1266329199) And ct = StringTable.ns(-1266329144) Then d1 = d1 * 0.00044704 : Return CStr(d1) & StringTable.ns(-1266329471)
                ' Example: 10 gives 4.4704.
                If cf1 = StringTable.ns(-1266329199) And ct = StringTable.ns(-1266329153) Then d1 = d1 * 0.44704 : Return CStr(d1) & StringTable.ns(-1266333838)
                ' An exact factor. Example: 1.5 gives 90, and the reverse factor from -1266329170
                ' is 0.016666666667.
                If cf1 = StringTable.ns(-1266329199) And ct = StringTable.ns(-1266329170) Then d1 = d1 * 60 : Return CStr(d1) & StringTable.ns(-1266333842)
                ' 3600 × 0.00027777777778 = 1.000000000008, against the exact 3600 in the
                ' -1266329211 Case.
                If cf1 = StringTable.ns(-1266329199) And ct = StringTable.ns(-1266329211) Then d1 = d1 * 0.00027777777778 : Return CStr(d1) & StringTable.ns(-1266333894)
                ' This is the largest factor in this Case. Example: 0.5 gives 22352.
                If cf1 = StringTable.ns(-1266329199) And ct = StringTable.ns(-1266329481) Then d1 = d1 * 44704 : Return CStr(d1) & StringTable.ns(-1266333897)
                If cf1 = StringTable.ns(-1266329199) And ct = StringTable.ns(-1266329498) Then d1 = d1 * 447.04 : Return CStr(d1) & StringTable.ns(-1266333913)
            ' This Case holds the largest factors in Convert, up to 160934400. Every factor here
            ' except the 1.609344 to -1266329144 is above 10.
            Case StringTable.ns(-1266329211)
                If cf1 = StringTable.ns(-1266329211) And ct = StringTable.ns(-1266329211) Then Return CStr(d1) & StringTable.ns(-1266333894)
                ' Example: 0.25 gives 4023360.
                If cf1 = StringTable.ns(-1266329211) And ct = StringTable.ns(-1266328942) Then d1 = d1 * 16093440 : Return CStr(d1) & StringTable.ns(-1266329526)
                ' Example: 2 gives 321868.8.
                If cf1 = StringTable.ns(-1266329211) And ct = StringTable.ns(-1266328947) Then d1 = d1 * 160934.4 : Return CStr(d1) & StringTable.ns(-1266329542)
                If cf1 = StringTable.ns(-1266329211) And ct = StringTable.ns(-1266329231) Then d1 = d1 * 1609344 : Return CStr(d1) & StringTable.ns(-1266329545)
                ' Example: 10 gives 160934.4.
                If cf1 = StringTable.ns(-1266329211) And ct = StringTable.ns(-1266325177) Then d1 = d1 * 16093.44 : Return CStr(d1) & StringTable.ns(-1266329562)
                ' Example: 5 gives 804.672.
                If cf1 = StringTable.ns(-1266329211) And ct = StringTable.ns(-1266329245) Then d1 = d1 * 160.9344 : Return CStr(d1) & StringTable.ns(-1266329581)
                ' An exact factor. Example: 0.5 gives 2640.
                If cf1 = StringTable.ns(-1266329211) And ct = StringTable.ns(-1266329258) Then d1 = d1 * 5280 : Return CStr(d1) & StringTable.ns(-1266329593)
                ' Example: 10 gives 1641.0741691.
                If cf1 = StringTable.ns(-1266329211) And ct = StringTable.ns(-1266329280) Then d1 = d1 * 164.10741691 : Return CStr(d1) & StringTable.ns(-1266329360)
                If cf1 = StringTable.ns(-1266329211) And ct = StringTable.ns(-1266329295) Then d1 = d1 * 160934.4 : Return CStr(d1) & StringTable.ns(-1266329367)
                If cf1 = StringTable.ns(-1266329211) And ct = StringTable.ns(-1266329297) Then d1 = d1 * 160934.4 : Return CStr(d1) & StringTable.ns(-1266329372)
                If cf1 = StringTable.ns(-1266329211) And ct = StringTable.ns(-1266329319) Then d1 = d1 * 164.10741691 : Return CStr(d1) & StringTable.ns(-1266329385)
                If cf1 = StringTable.ns(-1266329211) And ct = StringTable.ns(-1266329322) Then d1 = d1 * 164.10741691 : Return CStr(d1) & StringTable.ns(-1266329395)
                ' Example: 10 gives 160.9344.
                If cf1 = StringTable.ns(-1266329211) And ct = StringTable.ns(-1266329331) Then d1 = d1 * 16.09344 : Return CStr(d1) & StringTable.ns(-1266329415)
                ' This exact factor equals 12 × 5280: the factor to -1266329258 times that Case's
                ' factor of 12 to -1266329103.
                If cf1 = StringTable.ns(-1266329211) And ct = StringTable.ns(-1266329103) Then d1 = d1 * 63360 : Return CStr(d1) & StringTable.ns(-1266329438)
                ' Example: 10 gives 57936.384.
                If cf1 = StringTable.ns(-1266329211) And ct = StringTable.ns(-1266329117) Then d1 = d1 * 5793.6384 : Return CStr(d1) & StringTable.ns(-1266329441)
                ' This is the only factor below 10 in this Case. Example: 100 gives 160.9344.
                If cf1 = StringTable.ns(-1266329211) And ct = StringTable.ns(-1266329144) Then d1 = d1 * 1.609344 : Return CStr(d1) & StringTable.ns(-1266329471)
                ' Example: 2 gives 3218.688.
                If cf1 = StringTable.ns(-1266329211) And ct = StringTable.ns(-1266329153) Then d1 = d1 * 1609.344 : Return CStr(d1) & StringTable.ns(-1266333838)
                ' This exact factor equals 60 × 3600: the -1266329199 Case's factor to -1266329170
                ' times this Case's factor to -1266329199.
                If cf1 = StringTable.ns(-1266329211) And ct = StringTable.ns(-1266329170) Then d1 = d1 * 216000 : Return CStr(d1) & StringTable.ns(-1266333842)
                ' An exact factor. Example: 0.5 gives 1800.
                If cf1 = StringTable.ns(-1266329211) And ct = StringTable.ns(-1266329199) Then d1 = d1 * 3600 : Return CStr(d1) & StringTable.ns(-1266333872)
                ' A value above about 1.1E+300 times 160934400 exceeds Double's maximum of about
                ' 1.8E+308. It becomes positive infinity without any exception, and CStr shows the
                ' culture's infinity symbol.
                If cf1 = StringTable.ns(-1266329211) And ct = StringTable.ns(-1266329481) Then d1 = d1 * 160934400 : Return CStr(d1) & StringTable.ns(-1266333897)
                ' It matches the factor to -1266329231.
                If cf1 = StringTable.ns(-1266329211) And ct = StringTable.ns(-1266329498) Then d1 = d1 * 1609344 : Return CStr(d1) & StringTable.ns(-1266333913)
            ' Source -1266329481. Every factor in this Case is at most 0.1, so results are always
            ' smaller in magnitude than the input.
            Case StringTable.ns(-1266329481)
                If cf1 = StringTable.ns(-1266329481) And ct = StringTable.ns(-1266329481) Then Return CStr(d1) & StringTable.ns(-1266333897)
                ' Example: 70 gives 7. This is the reciprocal of the 10 used from -1266328942.
                If cf1 = StringTable.ns(-1266329481) And ct = StringTable.ns(-1266328942) Then d1 = d1 * 0.1 : Return CStr(d1) & StringTable.ns(-1266329526)
                ' Example: 2500 gives 2.5.
                If cf1 = StringTable.ns(-1266329481) And ct = StringTable.ns(-1266328947) Then d1 = d1 * 0.001 : Return CStr(d1) & StringTable.ns(-1266329542)
                If cf1 = StringTable.ns(-1266329481) And ct = StringTable.ns(-1266329231) Then d1 = d1 * 0.01 : Return CStr(d1) & StringTable.ns(-1266329545)
                If cf1 = StringTable.ns(-1266329481) And ct = StringTable.ns(-1266325177) Then d1 = d1 * 0.0001 : Return CStr(d1) & StringTable.ns(-1266329562)
                ' Example: 3000000 gives 3.
                If cf1 = StringTable.ns(-1266329481) And ct = StringTable.ns(-1266329245) Then d1 = d1 * 0.000001 : Return CStr(d1) & StringTable.ns(-1266329581)
                ' Example: 100000 gives 3.280839895.
                If cf1 = StringTable.ns(-1266329481) And ct = StringTable.ns(-1266329258) Then d1 = d1 * 0.00003280839895 : Return CStr(d1) & StringTable.ns(-1266329593)
                ' Example: 1000000 gives 1.019716213.
                If cf1 = StringTable.ns(-1266329481) And ct = StringTable.ns(-1266329280) Then d1 = d1 * 0.000001019716213 : Return CStr(d1) & StringTable.ns(-1266329360)
                ' Targets -1266329295 and -1266329297 share the 0.001 used for -1266328947.
                If cf1 = StringTable.ns(-1266329481) And ct = StringTable.ns(-1266329295) Then d1 = d1 * 0.001 : Return CStr(d1) & StringTable.ns(-1266329367)
                If cf1 = StringTable.ns(-1266329481) And ct = StringTable.ns(-1266329297) Then d1 = d1 * 0.001 : Return CStr(d1) & StringTable.ns(-1266329372)
                If cf1 = StringTable.ns(-1266329481) And ct = StringTable.ns(-1266329319) Then d1 = d1 * 0.000001019716213 : Return CStr(d1) & StringTable.ns(-1266329385)
                If cf1 = StringTable.ns(-1266329481) And ct = StringTable.ns(-1266329322) Then d1 = d1 * 0.000001019716213 : Return CStr(d1) & StringTable.ns(-1266329395)
                ' Example: 20000000 gives 2.
                If cf1 = StringTable.ns(-1266329481) And ct = StringTable.ns(-1266329331) Then d1 = d1 * 0.0000001 : Return CStr(d1) & StringTable.ns(-1266329415)
                ' Example: 10000 gives 3.937007874.
                If cf1 = StringTable.ns(-1266329481) And ct = StringTable.ns(-1266329103) Then d1 = d1 * 0.0003937007874 : Return CStr(d1) & StringTable.ns(-1266329438)
                ' Example: 100000 gives 3.6.
                If cf1 = StringTable.ns(-1266329481) And ct = StringTable.ns(-1266329117) Then d1 = d1 * 0.000036 : Return CStr(d1) & StringTable.ns(-1266329441)
                ' 1 × 0.00000001 displays as "1E-08", because CStr uses exponent form for very
                ' small results.
                If cf1 = StringTable.ns(-1266329481) And ct = StringTable.ns(-1266329144) Then d1 = d1 * 0.00000001 : Return CStr(d1) & StringTable.ns(-1266329471)
                ' Example: 500000 gives 5.
                If cf1 = StringTable.ns(-1266329481) And ct = StringTable.ns(-1266329153) Then d1 = d1 * 0.00001 : Return CStr(d1) & StringTable.ns(-1266333838)
                ' Example: 1000 gives 1.3421617752.
                If cf1 = StringTable.ns(-1266329481) And ct = StringTable.ns(-1266329170) Then d1 = d1 * 0.0013421617752 : Return CStr(d1) & StringTable.ns(-1266333842)
                ' Example: 1000000 gives 22.369362921.
                If cf1 = StringTable.ns(-1266329481) And ct = StringTable.ns(-1266329199) Then d1 = d1 * 0.000022369362921 : Return CStr(d1) & StringTable.ns(-1266333872)
                ' This is the smallest factor in Convert. Example: 1000000000 gives 6.2137119224.
                If cf1 = StringTable.ns(-1266329481) And ct = StringTable.ns(-1266329211) Then d1 = d1 * 0.0000000062137119224 : Return CStr(d1) & StringTable.ns(-1266333894)
                ' It matches the factor to -1266329231.
                If cf1 = StringTable.ns(-1266329481) And ct = StringTable.ns(-1266329498) Then d1 = d1 * 0.01 : Return CStr(d1) & StringTable.ns(-1266333913)
            ' This Case matches the -1266329231 Case target for target, and the two keys convert
            ' to each other with factor 1. A change to either row therefore belongs in both.
            Case StringTable.ns(-1266329498)
                If cf1 = StringTable.ns(-1266329498) And ct = StringTable.ns(-1266329498) Then Return CStr(d1) & StringTable.ns(-1266333913)
                ' Example: 9 gives 90.
                If cf1 = StringTable.ns(-1266329498) And ct = StringTable.ns(-1266328942) Then d1 = d1 * 10 : Return CStr(d1) & StringTable.ns(-1266329526)
                If cf1 = StringTable.ns(-1266329498) And ct = StringTable.ns(-1266328947) Then d1 = d1 * 0.1 : Return CStr(d1) & StringTable.ns(-1266329542)
                ' With factor 1 to -1266329231, the parsed number is returned with only the label
                ' changed.
                If cf1 = StringTable.ns(-1266329498) And ct = StringTable.ns(-1266329231) Then Return CStr(d1) & StringTable.ns(-1266329545)
                ' Example: 350 gives 3.5.
                If cf1 = StringTable.ns(-1266329498) And ct = StringTable.ns(-1266325177) Then d1 = d1 * 0.01 : Return CStr(d1) & StringTable.ns(-1266329562)
                If cf1 = StringTable.ns(-1266329498) And ct = StringTable.ns(-1266329245) Then d1 = d1 * 0.0001 : Return CStr(d1) & StringTable.ns(-1266329581)
                ' Example: 1000 gives 3.280839895.
                If cf1 = StringTable.ns(-1266329498) And ct = StringTable.ns(-1266329258) Then d1 = d1 * 0.003280839895 : Return CStr(d1) & StringTable.ns(-1266329593)
                If cf1 = StringTable.ns(-1266329498) And ct = StringTable.ns(-1266329280) Then d1 = d1 * 0.0001019716213 : Return CStr(d1) & StringTable.ns(-1266329360)
                If cf1 = StringTable.ns(-1266329498) And ct = StringTable.ns(-1266329295) Then d1 = d1 * 0.1 : Return CStr(d1) & StringTable.ns(-1266329367)
                If cf1 = StringTable.ns(-1266329498) And ct = StringTable.ns(-1266329297) Then d1 = d1 * 0.1 : Return CStr(d1) & StringTable.ns(-1266329372)
                If cf1 = StringTable.ns(-1266329498) And ct = StringTable.ns(-1266329319) Then d1 = d1 * 0.0001019716213 : Return CStr(d1) & StringTable.ns(-1266329385)
                If cf1 = StringTable.ns(-1266329498) And ct = StringTable.ns(-1266329322) Then d1 = d1 * 0.0001019716213 : Return CStr(d1) & StringTable.ns(-1266329395)
                If cf1 = StringTable.ns(-1266329498) And ct = StringTable.ns(-1266329331) Then d1 = d1 * 0.00001 : Return CStr(d1) & StringTable.ns(-1266329415)
                ' Example: 100 gives 3.937007874.
                If cf1 = StringTable.ns(-1266329498) And ct = StringTable.ns(-1266329103) Then d1 = d1 * 0.03937007874 : Return CStr(d1) & StringTable.ns(-1266329438)
                ' Example: 1000 gives 3.6.
                If cf1 = StringTable.ns(-1266329498) And ct = StringTable.ns(-1266329117) Then d1 = d1 * 0.0036 : Return CStr(d1) & StringTable.ns(-1266329441)
                If cf1 = StringTable.ns(-1266329498) And ct = StringTable.ns(-1266329144) Then d1 = d1 * 0.000001 : Return CStr(d1) & StringTable.ns(-1266329471)
                If cf1 = StringTable.ns(-1266329498) And ct = StringTable.ns(-1266329153) Then d1 = d1 * 0.001 : Return CStr(d1) & StringTable.ns(-1266333838)
                ' Example: 10 gives 1.3421617752.
                If cf1 = StringTable.ns(-1266329498) And ct = StringTable.ns(-1266329170) Then d1 = d1 * 0.13421617752 : Return CStr(d1) & StringTable.ns(-1266333842)
                If cf1 = StringTable.ns(-1266329498) And ct = StringTable.ns(-1266329199) Then d1 = d1 * 0.0022369362921 : Return CStr(d1) & StringTable.ns(-1266333872)
                ' Example: 1000000 gives 0.62137119224.
                If cf1 = StringTable.ns(-1266329498) And ct = StringTable.ns(-1266329211) Then d1 = d1 * 0.00000062137119224 : Return CStr(d1) & StringTable.ns(-1266333894)
                ' This is the largest factor in this Case. Example: 0.25 gives 25.
                If cf1 = StringTable.ns(-1266329498) And ct = StringTable.ns(-1266329481) Then d1 = d1 * 100 : Return CStr(d1) & StringTable.ns(-1266333897)
        End Select
        ' This is reached only when fromUnit is none of the 21 keys, or toUnit matches no line in
        ' its Case. The caller gets an empty string with no dialog, and errorOccurred is left
        ' unchanged.
        Return String.Empty
    End Function

#End Region

#Region "Properties"
    ''' <summary>
    ''' False means this plugin does not ask the host to suppress its zero-result dialogue, for
    ''' example when 0 is entered.
    ''' </summary>
    Public ReadOnly Property DisableZeroResultDialogue As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableZeroResultDialogue
        Get
            Return False
        End Get
    End Property


    ''' <summary>
    ''' It returns the same StringTable.ns(-1266325168) that GetConversionInfo stores as
    ''' ConversionName. Changing one call without the other would make the two names disagree.
    ''' </summary>
    Public ReadOnly Property Name As String Implements UCPluginBase.Interfaces.IConversion.Name
        Get
            Return StringTable.ns(-1266325168)
        End Get
    End Property

#End Region

#Region "Subs"

    ''' <summary>
    ''' ci is assigned field by field without New. That works only because ConvInfo is used as a
    ''' value type; a class here would need construction first.
    ''' </summary>
    Public Function GetConversionInfo() As ConvInfo Implements UCPluginBase.Interfaces.IConversion.GetConversionInfo
        Dim ci As ConvInfo
        ' The information text is read once into a local and stored only as Information.
        Dim i As String = StringTable.ns(-1266333936)
        ' Common is set to True on every call, and nothing in this class changes it.
        ci.Common = True
        ' This is the same call as in the Name property, which keeps the two values equal.
        ci.ConversionName = StringTable.ns(-1266325168)
        ci.Information = i
        ' Builds a fresh list from the same 21 keys that Convert handles, so the advertised units
        ' and the convertible units cannot drift apart.
        ci.ConvItems = GetConvertFromList.ToList
        ' The date comes from DateSource at call time rather than being stored in this class.
        ci.DateAdded = DateSource.GetDate()
        Return ci
    End Function

    ''' <summary>
    ''' Lists the 21 keys in the same order as the Case blocks in Convert. Within each Case, the
    ''' target lines follow this order with the source skipped, so a missing or misplaced pair
    ''' stands out when the two are compared.
    ''' </summary>
    Public Function GetConvertFromList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertFromList
        Dim l As New List(Of String)
        l.Add(StringTable.ns(-1266328942))
        l.Add(StringTable.ns(-1266328947))
        l.Add(StringTable.ns(-1266329231))
        l.Add(StringTable.ns(-1266325177))
        l.Add(StringTable.ns(-1266329245))
        l.Add(StringTable.ns(-1266329258))
        l.Add(StringTable.ns(-1266329280))
        l.Add(StringTable.ns(-1266329295))
        l.Add(StringTable.ns(-1266329297))
        l.Add(StringTable.ns(-1266329319))
        l.Add(StringTable.ns(-1266329322))
        l.Add(StringTable.ns(-1266329331))
        l.Add(StringTable.ns(-1266329103))
        l.Add(StringTable.ns(-1266329117))
        l.Add(StringTable.ns(-1266329144))
        l.Add(StringTable.ns(-1266329153))
        l.Add(StringTable.ns(-1266329170))
        l.Add(StringTable.ns(-1266329199))
        l.Add(StringTable.ns(-1266329211))
        l.Add(StringTable.ns(-1266329481))
        l.Add(StringTable.ns(-1266329498))
        ' A new array is returned on every call, so a caller changing it does not affect later
        ' calls or Convert.
        Return l.ToArray
    End Function

    Public Function GetConvertToList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertToList
        ' Any key can be both source and target, so every one of the 21 × 21 pairs must have a
        ' line in Convert.
        Return GetConvertFromList()
    End Function

    ''' <summary>
    ''' Convert receives the host as a parameter on every call, so nothing from here has to be kept.
    ''' </summary>
    Public Sub Initialize(ByRef e As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.Initialize
        'No initializing reqired
    End Sub

    ''' <summary>
    ''' No extra text is supplied to the host.
    ''' </summary>
    Public ReadOnly Property GetExtraInfo As String Implements UCPluginBase.Interfaces.IConversion.GetExtraInfo
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' False leaves input checking to the host. Convert still has its own handling for values CDbl
    ''' rejects.
    ''' </summary>
    Public ReadOnly Property OverrideDefaultValidation As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultValidation
        Get
            Return False
        End Get
    End Property

    Public Function PerformValidation(e As UCPluginBase.Interfaces.IHost) As Boolean Implements UCPluginBase.Interfaces.IConversion.PerformValidation

    End Function


    ''' <summary>
    ''' Saving is allowed using the host's default open and save, since OverrideDefaultOpen and
    ''' OverrideDefaultSave are both False.
    ''' </summary>
    Public ReadOnly Property AllowsSave As Boolean Implements UCPluginBase.Interfaces.IConversion.AllowsSave
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property OverrideDefaultOpen As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultOpen
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property OverrideDefaultSave As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultSave
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' The class declares no fields, so it adds nothing of its own to state before a save.
    ''' </summary>
    Public Sub BeforeSave(ByRef state As UCPluginBase.State, ByVal host As Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.BeforeSave

    End Sub

    ''' <summary>
    ''' Nothing is read back from state, since Convert depends only on its arguments.
    ''' </summary>
    Public Sub AfterOpen(ByVal state As UCPluginBase.State, ByVal host As Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.AfterOpen

    End Sub


    ''' <summary>
    ''' All factors are constants inside Convert, so conversion needs no network access.
    ''' </summary>
    Public ReadOnly Property NeedsInternet As Boolean Implements UCPluginBase.Interfaces.IConversion.NeedsInternet
        Get
            Return False
        End Get
    End Property


    ''' <summary>
    ''' Convert never reads otherArgs. Nothing is returned rather than an empty array, so callers
    ''' must handle Nothing.
    ''' </summary>
    Public Function DefineOtherArgs() As String() Implements UCPluginBase.Interfaces.IConversion.DefineOtherArgs


        Return Nothing

    End Function

    ''' <summary>
    ''' Swapping source and target is allowed. Because GetConvertToList returns the same keys as
    ''' GetConvertFromList, every swapped pair still has a line in Convert.
    ''' </summary>
    Public ReadOnly Property DisableInvert As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableInvert
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Initialize acquires nothing, so there is nothing to release here.
    ''' </summary>
    Public Sub DeInitialize(ByRef e As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.DeInitialize

    End Sub
#End Region

End Class
End Namespace
