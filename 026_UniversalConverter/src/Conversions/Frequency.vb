Namespace Conversions
''' <summary>
''' The class has no fields, so a serialized instance carries no conversion state. Every factor is a
''' literal inside Convert.
''' </summary>
<Serializable()> _
Public NotInheritable Class Frequency
    Implements UCPluginBase.Interfaces.IConversion

    ''' <summary>
    ''' Converts input from the unit keyed by 'by' to the unit keyed by convertTo with one multiplication
    ''' by a fixed factor. It returns the number as text followed directly by the target unit's
    ''' label. hasError is set to True only when reading the inputs fails.
    ''' </summary>
    Public Function Convert(e As UCPluginBase.Interfaces.IHost, input As Object, convertFrom As Object, convertTo As Object, ex() As Object, ByRef hasError As Boolean) As String Implements UCPluginBase.Interfaces.IConversion.Convert
        Dim fromUnit As String = String.Empty
        Dim toUnit As String = String.Empty
        Dim value As Double = 0
        ' All three inputs are read before any conversion starts. Any failure returns from a
        ' Catch, so the Select below runs only once fromUnit, toUnit and value are all set. The
        ' empty and zero defaults above never reach it.
        Try
            ' CStr throws InvalidCastException for an object it cannot turn into text, so that
            ' case lands in the first Catch.
            fromUnit = CStr(convertFrom)
            toUnit = CStr(convertTo)
            ' CDbl parses text with the current culture, so the accepted decimal separator follows
            ' the user's settings. Text that is not a number raises InvalidCastException.
            value = CDbl(input)
        Catch ex2 As InvalidCastException
            ' An invalid entry is reported by the host itself, and the host's own message text is
            ' returned in place of a result.
            e.ShowInvalidEntryError(Me)
            ' hasError is ByRef and this method only ever sets it to True, never back to False. A
            ' caller that reuses the variable must reset it before each call.
            hasError = True
            Return e.InvalidEntryErrorMessage
        Catch [error] As Exception
            ' This handler must come after the InvalidCastException one because Catch clauses are
            ' tried in order. Placed first, it would also take invalid entries, and the host's
            ' invalid-entry path would never run.
            MessageBoxes.ShowConversionError(Me, [error])
            hasError = True
            ' This return is the only one that comes from outside the unit and label keys. Any
            ' failure other than a cast error while reading the inputs ends here.
            Return StringTable.ns(-1266328834)
        End Try

        ' The outer Case picks the source unit. Inside each Case the fromUnit test in every If is
        ' always true, so the branch is chosen by toUnit alone. String matching follows the file's
        ' Option Compare setting, which is Binary (case-sensitive) unless set otherwise. Each
        ' target key is always paired with the same label key, e.g. ns(-1266297314) with
        ' ns(-1266297335) and ns(-1266296993) with ns(-1266297107). A new unit needs its label
        ' used the same way in every block.
        Select Case fromUnit
            ' This block converts from ns(-1266297314), and each factor is the other unit's scale
            ' relative to this one. The blocks for ns(-1266296984), ns(-1266297073) and
            ' ns(-1266297269) use exactly the same factors, so these four units convert into one
            ' another with the value unchanged. Example: 2 to ns(-1266296993) gives 2 × 1296000 =
            ' 2592000.
            Case StringTable.ns(-1266297314)
                If fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266297314) Then
                    ' The value is returned as it is. CStr formats with the current culture and
                    ' switches to exponent form for very large or very small magnitudes, e.g.
                    ' 1E-09. No separator is added between the number and the label here.
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266296984) Then
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266296993) Then
                    ' 1296000 = 21600 × 60 = 360 × 3600. These are the same ratios that link
                    ' ns(-1266297011), ns(-1266297039) and ns(-1266296993) in their own blocks.
                    value = value * 1296000.0
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266297011) Then
                    value = value * 21600
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266297039) Then
                    value = value * 360
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266297051) Then
                    ' Example: 5 becomes 5E-09, which CStr prints in exponent form.
                    value = value * 1.0E-9
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266297073) Then
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266296836) Then
                    value = value * 0.001
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 1.0E-6
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 1000
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266296909) Then
                    value = value * 22619.467
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 376.99112
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266296939) Then
                    value = value * 6.2831853001
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266297223) Then
                    value = value * 3600
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266297245) Then
                    value = value * 59.999999999
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266297269) Then
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266297293) Then
                    value = value * 59.999999999
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266297303) Then
                    value = value * 1.0E-12
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' Every factor here equals the one for the same target in the ns(-1266297314) block,
            ' and the conversion to that key copies the value.
            Case StringTable.ns(-1266296984)
                If fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266296984) Then
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266297314) Then
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266296993) Then
                    value = value * 1296000.0
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266297011) Then
                    value = value * 21600
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266297039) Then
                    value = value * 360
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266297051) Then
                    value = value * 1.0E-9
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266297073) Then
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266296836) Then
                    value = value * 0.001
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 1.0E-6
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 1000
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266296909) Then
                    value = value * 22619.467
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 376.99112
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266296939) Then
                    value = value * 6.2831853001
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266297223) Then
                    value = value * 3600
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266297245) Then
                    value = value * 59.999999999
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266297269) Then
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266297293) Then
                    value = value * 59.999999999
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266297303) Then
                    value = value * 1.0E-12
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' These factors are the reciprocals of the ns(-1266297314) block's values, rounded to
            ' about eleven significant digits, e.g. 1 / 1296000 ≈ 7.7160493827E-07. A round trip
            ' through this unit may therefore not return the exact input. 1 × 7.7160493827E-07 ×
            ' 1296000 comes to about 0.999999999998 rather than 1.
            Case StringTable.ns(-1266296993)
                If fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266296993) Then
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266297314) Then
                    value = value * 7.7160493827E-07
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266296984) Then
                    value = value * 7.7160493827E-07
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266297011) Then
                    value = value * 0.016666666667
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266297039) Then
                    value = value * 0.00027777777777
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266297051) Then
                    value = value * 7.7160493827E-16
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266297073) Then
                    value = value * 7.7160493827E-07
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266296836) Then
                    value = value * 7.7160493827E-10
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 7.7160493827E-13
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 0.00077160493827
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266296909) Then
                    value = value * 0.017453292438
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 0.00029088820988
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266296939) Then
                    value = value * 4.8481368057E-06
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266297223) Then
                    value = value * 0.0027777777777
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266297245) Then
                    value = value * 4.6296296295E-05
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266297269) Then
                    value = value * 7.7160493827E-07
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266297293) Then
                    value = value * 4.6296296295E-05
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266297303) Then
                    ' This is the smallest factor in the table. An input below about 3E-306 in
                    ' magnitude gives a product that underflows to 0, so the result reads as 0
                    ' plus the label and no exception is raised.
                    value = value * 7.7160493827E-19
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' Converting from ns(-1266297011) is ×60 to ns(-1266296993) and about ÷60 to
            ' ns(-1266297039). Because the factors are rounded, 90 to ns(-1266297039) gives 90 ×
            ' 0.016666666666 = 1.49999999994, not exactly 1.5.
            Case StringTable.ns(-1266297011)
                If fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266297011) Then
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266297314) Then
                    value = value * 4.6296296296E-05
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266296984) Then
                    value = value * 4.6296296296E-05
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266296993) Then
                    value = value * 60
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266297039) Then
                    value = value * 0.016666666666
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266297051) Then
                    value = value * 4.6296296296E-14
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266297073) Then
                    value = value * 4.6296296296E-05
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266296836) Then
                    value = value * 4.6296296296E-08
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 4.6296296296E-11
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 0.046296296296
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266296909) Then
                    value = value * 1.0471975463
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 0.017453292593
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266296939) Then
                    value = value * 0.00029088820834
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266297223) Then
                    value = value * 0.16666666666
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266297245) Then
                    value = value * 0.0027777777777
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266297269) Then
                    value = value * 4.6296296296E-05
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266297293) Then
                    value = value * 0.0027777777777
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266297303) Then
                    value = value * 4.6296296296E-17
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' Converting from ns(-1266297039) is ×3600 to ns(-1266296993) and ×10 to
            ' ns(-1266297223). Example: 3 to ns(-1266296993) gives 10800.
            Case StringTable.ns(-1266297039)
                If fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266297039) Then
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266297314) Then
                    value = value * 0.0027777777778
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266296984) Then
                    value = value * 0.0027777777778
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266296993) Then
                    value = value * 3600
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266297011) Then
                    value = value * 60.000000001
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266297051) Then
                    value = value * 2.7777777778E-12
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266297073) Then
                    value = value * 0.0027777777778
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266296836) Then
                    value = value * 2.7777777778E-06
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 2.7777777778E-09
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 2.7777777778
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266296909) Then
                    value = value * 62.831852779
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 1.0471975556
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266296939) Then
                    value = value * 0.017453292501
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266297223) Then
                    value = value * 10
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266297245) Then
                    value = value * 0.16666666666
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266297269) Then
                    value = value * 0.0027777777778
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266297293) Then
                    value = value * 0.16666666666
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266297303) Then
                    value = value * 2.7777777778E-15
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' Factors from ns(-1266297051) are the base-group factors scaled by 1E+9. To the four
            ' base keys the factor is 1E+9, the reverse of their 1E-9. Example: 2 to
            ' ns(-1266296993) gives 2 × 1.296E+15 = 2.592E+15.
            Case StringTable.ns(-1266297051)
                If fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266297051) Then
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266297314) Then
                    value = value * 1000000000.0
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266296984) Then
                    value = value * 1000000000.0
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266296993) Then
                    value = value * 1.296E+15
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266297011) Then
                    value = value * 2.16E+13
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266297039) Then
                    value = value * 360000000000.0
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266297073) Then
                    value = value * 1000000000.0
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266296836) Then
                    value = value * 1000000.0
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 1000
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 1000000000000.0
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266296909) Then
                    value = value * 2.2619467E+13
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 376991120000.0
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266296939) Then
                    value = value * 6283185300.1
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266297223) Then
                    value = value * 3600000000000.0
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266297245) Then
                    value = value * 59999999999.0
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266297269) Then
                    value = value * 1000000000.0
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266297293) Then
                    value = value * 59999999999.0
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266297303) Then
                    ' This factor is the reverse of the ×1000 used from ns(-1266297303) back to
                    ' ns(-1266297051).
                    value = value * 0.001
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' Same factors as the ns(-1266297314) block, so conversion to any of the four
            ' base-group keys copies the value.
            Case StringTable.ns(-1266297073)
                If fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266297073) Then
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266297314) Then
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266296984) Then
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266296993) Then
                    value = value * 1296000.0
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266297011) Then
                    value = value * 21600
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266297039) Then
                    value = value * 360
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266297051) Then
                    value = value * 1.0E-9
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266296836) Then
                    value = value * 0.001
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 1.0E-6
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 1000
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266296909) Then
                    value = value * 22619.467
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 376.99112
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266296939) Then
                    value = value * 6.2831853001
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266297223) Then
                    value = value * 3600
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266297245) Then
                    value = value * 59.999999999
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266297269) Then
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266297293) Then
                    value = value * 59.999999999
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266297303) Then
                    value = value * 1.0E-12
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' ns(-1266296836) sits at 1000× the base group. Every factor here is the base block's
            ' factor times 1000, e.g. 1296000 × 1000 = 1296000000.
            Case StringTable.ns(-1266296836)
                If fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266296836) Then
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266297314) Then
                    value = value * 1000
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266296984) Then
                    value = value * 1000
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266296993) Then
                    value = value * 1296000000.0
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266297011) Then
                    value = value * 21600000.0
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266297039) Then
                    value = value * 360000
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266297051) Then
                    value = value * 1.0E-6
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266297073) Then
                    value = value * 1000
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 0.001
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 1000000.0
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266296909) Then
                    value = value * 22619467.0
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 376991.12
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266296939) Then
                    value = value * 6283.1853001
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266297223) Then
                    value = value * 3600000.0
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266297245) Then
                    value = value * 59999.999999
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266297269) Then
                    value = value * 1000
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266297293) Then
                    value = value * 59999.999999
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266297303) Then
                    value = value * 1.0E-9
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' ns(-1266296858) sits at 1E+6× the base group. Example: 3 to ns(-1266296836) gives
            ' 3000.
            Case StringTable.ns(-1266296858)
                If fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266296858) Then
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266297314) Then
                    value = value * 1000000.0
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266296984) Then
                    value = value * 1000000.0
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266296993) Then
                    value = value * 1296000000000.0
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266297011) Then
                    value = value * 21600000000.0
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266297039) Then
                    value = value * 360000000.0
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266297051) Then
                    value = value * 0.001
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266297073) Then
                    value = value * 1000000.0
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266296836) Then
                    value = value * 1000
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 1000000000.0
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266296909) Then
                    value = value * 22619467000.0
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 376991120.0
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266296939) Then
                    value = value * 6283185.3001
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266297223) Then
                    value = value * 3600000000.0
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266297245) Then
                    value = value * 59999999.999
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266297269) Then
                    value = value * 1000000.0
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266297293) Then
                    value = value * 59999999.999
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266297303) Then
                    value = value * 1.0E-6
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' ns(-1266296888) sits at 0.001× the base group. Example: 500 to ns(-1266296993) gives
            ' 500 × 1296 = 648000.
            Case StringTable.ns(-1266296888)
                If fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266296888) Then
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266297314) Then
                    value = value * 0.001
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266296984) Then
                    value = value * 0.001
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266296993) Then
                    value = value * 1296
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266297011) Then
                    value = value * 21.6
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266297039) Then
                    value = value * 0.36
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266297051) Then
                    value = value * 1.0E-12
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266297073) Then
                    value = value * 0.001
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266296836) Then
                    value = value * 1.0E-6
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 1.0E-9
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266296909) Then
                    value = value * 22.619467
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 0.37699112
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266296939) Then
                    value = value * 0.0062831853001
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266297223) Then
                    value = value * 3.6
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266297245) Then
                    value = value * 0.059999999999
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266297269) Then
                    value = value * 0.001
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266297293) Then
                    value = value * 0.059999999999
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266297303) Then
                    value = value * 1.0E-15
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' Factors from ns(-1266296909) are roughly reciprocals of its entries in other blocks,
            ' e.g. 4.4209706621E-05 ≈ 1 / 22619.467. Round trips therefore differ from the input
            ' in the last digits.
            Case StringTable.ns(-1266296909)
                If fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266296909) Then
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266297314) Then
                    value = value * 4.4209706621E-05
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266296984) Then
                    value = value * 4.4209706621E-05
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266296993) Then
                    value = value * 57.295779781
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266297011) Then
                    value = value * 0.95492966302
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266297039) Then
                    value = value * 0.015915494383
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266297051) Then
                    value = value * 4.4209706621E-14
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266297073) Then
                    value = value * 4.4209706621E-05
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266296836) Then
                    value = value * 4.4209706621E-08
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 4.4209706621E-11
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 0.044209706621
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 0.016666666814
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266296939) Then
                    value = value * 0.00027777777876
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266297223) Then
                    value = value * 0.15915494383
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266297245) Then
                    value = value * 0.0026525823972
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266297269) Then
                    value = value * 4.4209706621E-05
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266297293) Then
                    value = value * 0.0026525823972
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266297303) Then
                    value = value * 4.4209706621E-17
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' Factors from ns(-1266296927) follow the same pattern: 0.0026525823738 ≈ 1 /
            ' 376.99112. The step to ns(-1266296909) is about ×60, matching 22619.467 / 376.99112.
            Case StringTable.ns(-1266296927)
                If fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266296927) Then
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266297314) Then
                    value = value * 0.0026525823738
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266296984) Then
                    value = value * 0.0026525823738
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266296993) Then
                    value = value * 3437.7467565
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266297011) Then
                    value = value * 57.295779274
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266297039) Then
                    value = value * 0.95492965456
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266297051) Then
                    value = value * 2.6525823738E-12
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266297073) Then
                    value = value * 0.0026525823738
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266296836) Then
                    value = value * 2.6525823738E-06
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 2.6525823738E-09
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 2.6525823738
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266296909) Then
                    value = value * 59.999999469
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266296939) Then
                    value = value * 0.016666666578
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266297223) Then
                    value = value * 9.5492965456
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266297245) Then
                    value = value * 0.15915494242
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266297269) Then
                    value = value * 0.0026525823738
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266297293) Then
                    value = value * 0.15915494242
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266297303) Then
                    value = value * 2.6525823738E-15
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' Factors from ns(-1266296939) start from 0.15915494327 ≈ 1 / 6.2831853001 to the base
            ' group. The other factors here are that value scaled by the base block's factors,
            ' e.g. 0.15915494327 × 1000 = 159.15494327.
            Case StringTable.ns(-1266296939)
                If fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266296939) Then
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266297314) Then
                    value = value * 0.15915494327
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266296984) Then
                    value = value * 0.15915494327
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266296993) Then
                    value = value * 206264.80648
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266297011) Then
                    value = value * 3437.7467747
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266297039) Then
                    value = value * 57.295779577
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266297051) Then
                    value = value * 1.5915494327E-10
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266297073) Then
                    value = value * 0.15915494327
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266296836) Then
                    value = value * 0.00015915494327
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 1.5915494327E-07
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 159.15494327
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266296909) Then
                    value = value * 3599.9999872
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 60.000000317
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266297223) Then
                    value = value * 572.95779577
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266297245) Then
                    value = value * 9.549296596
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266297269) Then
                    value = value * 0.15915494327
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266297293) Then
                    value = value * 9.549296596
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266297303) Then
                    value = value * 1.5915494327E-13
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' ns(-1266297223) sits at 3600× the base group, so the factor to those keys is 1/3600.
            ' The 0.1 to ns(-1266297039) reverses the ×10 in that block.
            Case StringTable.ns(-1266297223)
                If fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266297223) Then
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266297314) Then
                    value = value * 0.00027777777778
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266296984) Then
                    value = value * 0.00027777777778
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266296993) Then
                    value = value * 360
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266297011) Then
                    value = value * 6.0000000001
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266297039) Then
                    value = value * 0.1
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266297051) Then
                    value = value * 2.7777777778E-13
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266297073) Then
                    value = value * 0.00027777777778
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266296836) Then
                    value = value * 2.7777777778E-07
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 2.7777777778E-10
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 0.27777777778
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266296909) Then
                    value = value * 6.2831852779
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 0.10471975556
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266296939) Then
                    value = value * 0.0017453292501
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266297245) Then
                    value = value * 0.016666666666
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266297269) Then
                    value = value * 0.00027777777778
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266297293) Then
                    value = value * 0.016666666666
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266297303) Then
                    value = value * 2.7777777778E-16
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' This block has the same factors as the ns(-1266297293) block, so these two units
            ' convert into each other with the value unchanged.
            Case StringTable.ns(-1266297245)
                If fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266297245) Then
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266297314) Then
                    value = value * 0.016666666667
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266296984) Then
                    value = value * 0.016666666667
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266296993) Then
                    value = value * 21600
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266297011) Then
                    value = value * 360.00000001
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266297039) Then
                    value = value * 6.0000000001
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266297051) Then
                    value = value * 1.6666666667E-11
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266297073) Then
                    value = value * 0.016666666667
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266296836) Then
                    value = value * 1.6666666667E-05
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 1.6666666667E-08
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 16.666666667
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266296909) Then
                    value = value * 376.99111668
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 6.2831853335
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266296939) Then
                    value = value * 0.104719755
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266297223) Then
                    value = value * 60.000000001
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266297269) Then
                    value = value * 0.016666666667
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266297293) Then
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266297303) Then
                    value = value * 1.6666666667E-14
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' Same factors as the ns(-1266297314) block.
            Case StringTable.ns(-1266297269)
                If fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266297269) Then
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266297314) Then
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266296984) Then
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266296993) Then
                    value = value * 1296000.0
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266297011) Then
                    value = value * 21600
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266297039) Then
                    value = value * 360
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266297051) Then
                    value = value * 1.0E-9
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266297073) Then
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266296836) Then
                    value = value * 0.001
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 1.0E-6
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 1000
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266296909) Then
                    value = value * 22619.467
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 376.99112
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266296939) Then
                    value = value * 6.2831853001
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266297223) Then
                    value = value * 3600
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266297245) Then
                    value = value * 59.999999999
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266297293) Then
                    value = value * 59.999999999
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266297303) Then
                    value = value * 1.0E-12
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' Same factors as the ns(-1266297245) block.
            Case StringTable.ns(-1266297293)
                If fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266297293) Then
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266297314) Then
                    value = value * 0.016666666667
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266296984) Then
                    value = value * 0.016666666667
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266296993) Then
                    value = value * 21600
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266297011) Then
                    value = value * 360.00000001
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266297039) Then
                    value = value * 6.0000000001
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266297051) Then
                    value = value * 1.6666666667E-11
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266297073) Then
                    value = value * 0.016666666667
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266296836) Then
                    value = value * 1.6666666667E-05
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 1.6666666667E-08
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 16.666666667
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266296909) Then
                    value = value * 376.99111668
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 6.2831853335
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266296939) Then
                    value = value * 0.104719755
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266297223) Then
                    value = value * 60.000000001
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266297245) Then
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266297269) Then
                    value = value * 0.016666666667
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266297303) Then
                    value = value * 1.6666666667E-14
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' ns(-1266297303) holds the largest factors in the table, with 1.296E+18 to
            ' ns(-1266296993). Double multiplication does not throw on overflow. An input above
            ' about 1.4E+290 gives infinity, which CStr prints with the culture's infinity symbol.
            Case StringTable.ns(-1266297303)
                If fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266297303) Then
                    Return CStr(value) + StringTable.ns(-1266297375)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266297314) Then
                    value = value * 1000000000000.0
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266296984) Then
                    value = value * 1000000000000.0
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266296993) Then
                    value = value * 1.296E+18
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266297011) Then
                    value = value * 2.16E+16
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266297039) Then
                    value = value * 360000000000000.0
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266297051) Then
                    value = value * 1000
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266297073) Then
                    value = value * 1000000000000.0
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266296836) Then
                    value = value * 1000000000.0
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 1000000.0
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 1.0E+15
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266296909) Then
                    value = value * 2.2619467E+16
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 376991120000000.0
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266296939) Then
                    value = value * 6283185300100.0
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266297223) Then
                    value = value * 3.6E+15
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266297245) Then
                    value = value * 59999999999000.0
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266297269) Then
                    value = value * 1000000000000.0
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266297293) Then
                    value = value * 59999999999000.0
                    Return CStr(value) + StringTable.ns(-1266297366)
                End If
        End Select
        ' This line is reached only when fromUnit or toUnit matches no key. hasError is left as it
        ' was, so an unknown pair returns empty text without flagging an error.
        Return String.Empty

    End Function

    ''' <summary>
    ''' This uses the same key as ConversionName in GetConversionInfo, so the two stay equal only if
    ''' changed together.
    ''' </summary>
    Public ReadOnly Property Name As String Implements UCPluginBase.Interfaces.IConversion.Name
        Get
            Return StringTable.ns(-1266297385)
        End Get
    End Property

    ''' <summary>
    ''' A new ConvInfo is built on every call. ConvItems is the same list GetConvertFromList
    ''' returns, and DateAdded is read from DateSource.GetDate() each time rather than stored in
    ''' this class.
    ''' </summary>
    Public Function GetConversionInfo() As UCPluginBase.ConvInfo Implements UCPluginBase.Interfaces.IConversion.GetConversionInfo
        Dim R As New UCPluginBase.ConvInfo
        Dim info As String = StringTable.ns(-1266297401)
        R.Common = True
        R.ConversionName = StringTable.ns(-1266297385)
        R.Information = info
        R.ConvItems = GetConvertFromList.ToList
        R.DateAdded = DateSource.GetDate()
        Return R
    End Function

    ''' <summary>
    ''' A new List and array are built per call, so a caller that changes the returned array does
    ''' not affect later calls. Every entry must match a Case key in Convert exactly, or converting
    ''' from it returns an empty string.
    ''' </summary>
    Public Function GetConvertFromList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertFromList
        Dim lst As New List(Of String)
        lst.Add(StringTable.ns(-1266297314))
        lst.Add(StringTable.ns(-1266296984))
        lst.Add(StringTable.ns(-1266296993))
        lst.Add(StringTable.ns(-1266297011))
        lst.Add(StringTable.ns(-1266297051))
        lst.Add(StringTable.ns(-1266297073))
        lst.Add(StringTable.ns(-1266296836))
        lst.Add(StringTable.ns(-1266296858))
        lst.Add(StringTable.ns(-1266296888))
        lst.Add(StringTable.ns(-1266296909))
        lst.Add(StringTable.ns(-1266296927))
        lst.Add(StringTable.ns(-1266296939))
        lst.Add(StringTable.ns(-1266297223))
        lst.Add(StringTable.ns(-1266297245))
        lst.Add(StringTable.ns(-1266297269))
        lst.Add(StringTable.ns(-1266297293))
        lst.Add(StringTable.ns(-1266297303))
        Return lst.ToArray
    End Function

    ''' <summary>
    ''' Sources and targets are the same set of units. Each call still gets its own array, built by
    ''' GetConvertFromList.
    ''' </summary>
    Public Function GetConvertToList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertToList
        Return GetConvertFromList()
    End Function

    ''' <summary>
    ''' There is nothing to set up here. Convert reads only its arguments, the string table and
    ''' literal factors, and the class keeps no reference to the host.
    ''' </summary>
    Public Sub Initialize(ByRef e As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.Initialize

    End Sub

    Public ReadOnly Property GetExtraInfo As String Implements UCPluginBase.Interfaces.IConversion.GetExtraInfo
        Get
            Return String.Empty
        End Get
    End Property

    Public ReadOnly Property OverrideDefaultValidation As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultValidation
        Get
            Return False
        End Get
    End Property

    Public Function PerformValidation(e As UCPluginBase.Interfaces.IHost) As Boolean Implements UCPluginBase.Interfaces.IConversion.PerformValidation

    End Function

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

    Public ReadOnly Property DisableZeroResultDialogue As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableZeroResultDialogue
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' The class has no fields, so there is nothing to write into the state before saving or to
    ''' restore after opening.
    ''' </summary>
    Public Sub BeforeSave(ByRef e As UCPluginBase.State, input As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.BeforeSave

    End Sub

    Public Sub AfterOpen(e As UCPluginBase.State, input As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.AfterOpen

    End Sub

    ''' <summary>
    ''' Conversion uses only literal factors and the string table, and nothing in this class opens a
    ''' network connection.
    ''' </summary>
    Public ReadOnly Property NeedsInternet As Boolean Implements UCPluginBase.Interfaces.IConversion.NeedsInternet
        Get
            Return False
        End Get
    End Property

    Public Function DefineOtherArgs() As String() Implements UCPluginBase.Interfaces.IConversion.DefineOtherArgs

    End Function

    ''' <summary>
    ''' The blocks give each pair a branch in both directions with roughly reciprocal factors.
    ''' Swapping source and target gives the inverse conversion, up to rounding in the last digits.
    ''' </summary>
    Public ReadOnly Property DisableInvert As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableInvert
        Get
            Return False
        End Get
    End Property

    Public Sub DeInitialize(ByRef e As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.DeInitialize

    End Sub
End Class
End Namespace
