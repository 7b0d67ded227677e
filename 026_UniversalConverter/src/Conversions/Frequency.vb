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
        ' Declared before the Try rather than inside it, because the Select below sits after End
        ' Try. A variable declared inside the Try block would be out of scope there, so these
        ' three locals must live at method level for the conversion code to read them.
        Dim fromUnit As String = String.Empty
        Dim toUnit As String = String.Empty
        ' value is a Double, so every factor is applied in binary floating point. Decimal factors
        ' such as 0.001, 0.1 or 0.016666666667 have no exact binary form, so a result can differ
        ' from the exact decimal product in its last bits before CStr formats it. The worked
        ' examples in the branches below give the decimal product, which the printed text matches
        ' up to that last-bit difference.
        Dim value As Double = 0
        ' All three inputs are read before any conversion starts. Any failure returns from a
        ' Catch, so the Select below runs only once fromUnit, toUnit and value are all set. The
        ' empty and zero defaults above never reach it.
        Try
            ' CStr throws InvalidCastException for an object it cannot turn into text, so that
            ' case lands in the first Catch.
            fromUnit = CStr(convertFrom)
            ' Read after fromUnit inside the same Try, so a bad convertFrom stops the method
            ' before convertTo is read. Both casts and the CDbl below share one
            ' InvalidCastException handler, so the reported error does not say which of the three
            ' inputs failed.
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
            ' The error text comes back in the same return slot as a normal number-plus-label
            ' result. A caller can tell the two apart only through hasError, not by looking at the
            ' returned string.
            Return e.InvalidEntryErrorMessage
        Catch [error] As Exception
            ' This handler must come after the InvalidCastException one because Catch clauses are
            ' tried in order. Placed first, it would also take invalid entries, and the host's
            ' invalid-entry path would never run.
            MessageBoxes.ShowConversionError(Me, [error])
            ' Set on this path as well, so both handlers report failure to the caller in the same
            ' way even though they show different messages and return different text.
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
            ' relative to this one. The blocks for ns(-1266296984), ns(-1266297051) and
            ' ns(-1266297269) use exactly the same factors, so these four units convert into one
            ' another with the value unchanged. Example: 2 to ns(-1266296993) gives 2 × 6.2831853072 =
            ' 12.5663706144.
            Case StringTable.ns(-1266297314)
                ' Each If uses And, which evaluates both comparisons on every test instead of
                ' stopping at the first False as AndAlso would. The outcome is the same, but
                ' reaching a branch near the end of a block costs two StringTable.ns calls for
                ' every earlier branch. Select Case takes the first Case whose key matches, so if
                ' two keys ever produced the same text, only the earlier block would run.
                If fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266297314) Then
                    ' The value is returned as it is. CStr formats with the current culture and
                    ' switches to exponent form for very large or very small magnitudes, e.g.
                    ' 1E-09. No separator is added between the number and the label here.
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266296984) Then
                    ' No multiplication here: the number passes through unchanged and only the
                    ' appended label differs. Input 7 gives the text 7 followed by the
                    ' ns(-1266297095) label.
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266296993) Then
                    ' 6.2831853072 = 376.99111843 / 60 = 360 × 0.01745329252. These are the same
                    ' ratios that link ns(-1266297011), ns(-1266297039) and ns(-1266296993) in their
                    ' own blocks.
                    value = value * 6.2831853072
                    ' The product overwrites value right before formatting. value is a local, and
                    ' each branch multiplies once and returns at once, so no branch ever sees a
                    ' value another branch has already scaled.
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266297011) Then
                    ' Example: 0.5 gives 0.5 × 376.99111843 = 188.495559215. This factor is 60
                    ' times the one on the branch above, 6.2831853072 × 60 = 376.991118432, cut to
                    ' eleven significant digits. That is why the ns(-1266296993) block can use an
                    ' exact 60 toward the same target.
                    value = value * 376.99111843
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266297039) Then
                    ' An exact integer factor, so the factor adds no rounding of its own. Example:
                    ' 2.5 gives 900.
                    value = value * 360
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266297051) Then
                    ' Example: 5 stays 5.
                    value = value * 1
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266297073) Then
                    ' Example: 120 gives 7200. The reverse branch in the ns(-1266297073) block
                    ' uses the rounded 0.016666666667, so sending 7200 back gives 7200 ×
                    ' 0.016666666667 = 120.0000000024 rather than exactly 120.
                    value = value * 60
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266296836) Then
                    ' The small-prefix targets step down by a factor of 1000 each: 1E-15, 1E-12,
                    ' 1E-9, 1E-6 and 0.001 on this and the next four branches. The other source
                    ' blocks scale this same ladder by their own factor to the base group.
                    ' Example: 4 gives 4E-15.
                    value = value * 1.0E-15
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266296858) Then
                    ' Example: 250 gives about 2.5E-10. Results this small print in exponent form,
                    ' so the label is appended straight after text such as 2.5E-10.
                    value = value * 1.0E-12
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266296888) Then
                    ' Example: 3000000000 gives 3, since 3E+9 × 1E-9 = 3.
                    value = value * 1.0E-9
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266296909) Then
                    ' Example: 2500000 gives 2.5.
                    value = value * 1.0E-6
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266296927) Then
                    ' Example: 1500 gives 1.5. The ns(-1266296927) block reverses this with an
                    ' exact ×1000.
                    value = value * 0.001
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266296939) Then
                    ' From here the factors rise above 1: 1000, then 1E+9 and 1E+6 on the next two
                    ' branches, then 100 and 10 at the end of the block. Example: 0.25 gives 250.
                    value = value * 1000
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266297223) Then
                    ' Example: 0.002 gives 2000000. The branches are not ordered by size: 1E+9
                    ' comes before 1E+6 here, matching the order of the keys in
                    ' GetConvertFromList.
                    value = value * 1000000000.0
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266297245) Then
                    ' Example: 3 gives 3000000. The ns(-1266297245) block reverses this with 1E-6.
                    value = value * 1000000.0
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266297269) Then
                    ' Another pass-through. In this block only the identity branch, the
                    ' ns(-1266296984) branch and this one return the input with no multiply
                    ' statement. The ns(-1266297051) branch multiplies by 1 to the same effect.
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266297293) Then
                    ' Example: 0.35 gives 35. The ns(-1266297293) block reverses this with ×0.01.
                    value = value * 100
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266297314) And toUnit = StringTable.ns(-1266297303) Then
                    ' The last branch of the block. If toUnit matched none of the tests above,
                    ' control leaves End If and then End Select and reaches the empty-string
                    ' return at the end of the method. Example: 4 gives 40.
                    value = value * 10
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' Every factor here equals the one for the same target in the ns(-1266297314) block,
            ' and the conversion to that key copies the value.
            Case StringTable.ns(-1266296984)
                ' The numbers here match the first block; only the key being tested and the
                ' identity label differ. Changing a factor in one of the four base-group blocks
                ' without the other three would make a result depend on which of these equal-scale
                ' keys was picked as the source.
                If fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266296984) Then
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266297314) Then
                    ' A pass-through back to ns(-1266297314). Together with the matching branch in
                    ' the first block, the two keys map to each other with no change in either
                    ' direction.
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266296993) Then
                    value = value * 6.2831853072
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266297011) Then
                    value = value * 376.99111843
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266297039) Then
                    value = value * 360
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266297051) Then
                    ' Multiplying by 1 returns the identical Double, so this branch gives the same
                    ' text as a plain pass-through would.
                    value = value * 1
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266297073) Then
                    value = value * 60
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266296836) Then
                    value = value * 1.0E-15
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 1.0E-12
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 1.0E-9
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266296909) Then
                    value = value * 1.0E-6
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 0.001
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266296939) Then
                    value = value * 1000
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266297223) Then
                    ' Example: 1.5 gives 1500000000, the same result as 1.5 from ns(-1266297314).
                    value = value * 1000000000.0
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266297245) Then
                    value = value * 1000000.0
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266297269) Then
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266297293) Then
                    value = value * 100
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266296984) And toUnit = StringTable.ns(-1266297303) Then
                    value = value * 10
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' These factors are the reciprocals of the ns(-1266297314) block's values, rounded to
            ' about eleven significant digits, e.g. 1 / 6.2831853072 ≈ 0.15915494309. A round trip
            ' through this unit may therefore not return the exact input. 1 × 0.15915494309 ×
            ' 6.2831853072 comes to about 0.99999999999134 rather than 1.
            Case StringTable.ns(-1266296993)
                ' The identity pair returns the input untouched. No reciprocal factor is applied,
                ' so this pair has none of the rounding the other branches of this block carry.
                If fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266296993) Then
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266297314) Then
                    ' Example: 3 gives 3 × 0.15915494309 = 0.47746482927. The same factor is used
                    ' for all four base-group targets in this block, on this branch and three more
                    ' below.
                    value = value * 0.15915494309
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266296984) Then
                    value = value * 0.15915494309
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266297011) Then
                    ' An exact factor of 60 between this key and ns(-1266297011), which fits
                    ' 376.99111843 / 6.2831853072 ≈ 59.9999999997. Example: 0.5 gives 30. The
                    ' reverse branch uses the rounded 0.016666666667.
                    value = value * 60
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266297039) Then
                    ' This is 360 × 0.15915494309 = 57.2957795124, written one digit shorter.
                    ' Example: 2 gives 114.591559026.
                    value = value * 57.295779513
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266297051) Then
                    value = value * 0.15915494309
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266297073) Then
                    ' 60 × 0.15915494309 = 9.5492965854, and the literal ends one unit higher in
                    ' the last place. Example: 10 gives 95.492965855.
                    value = value * 9.5492965855
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266296836) Then
                    ' The small-prefix factors shift 0.15915494309 by the same powers of ten as
                    ' the base block. ×1E-15 gives 1.5915494309E-16 here, and the next four
                    ' branches carry the 1E-13, 1E-10, 1E-7 and 1E-4 versions.
                    value = value * 1.5915494309E-16
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 1.5915494309E-13
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 1.5915494309E-10
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266296909) Then
                    value = value * 1.5915494309E-07
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 0.00015915494309
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266296939) Then
                    ' 0.15915494309 × 1000. Example: 2 gives 318.30988618.
                    value = value * 159.15494309
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266297223) Then
                    ' 0.15915494309 × 1E+9 = 159154943.09. Example: 0.01 gives 1591549.4309.
                    value = value * 159154943.09
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266297245) Then
                    value = value * 159154.94309
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266297269) Then
                    ' The same factor as toward ns(-1266297314), ns(-1266296984) and
                    ' ns(-1266297051), because all four share one scale.
                    value = value * 0.15915494309
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266297293) Then
                    ' 0.15915494309 × 100. Example: 4 gives 63.661977236.
                    value = value * 15.915494309
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266296993) And toUnit = StringTable.ns(-1266297303) Then
                    ' This is ten times the factor to ns(-1266297314), because ns(-1266297303)
                    ' is a tenth of that unit.
                    value = value * 1.5915494309
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' Converting from ns(-1266297011) is about ÷60 to ns(-1266296993) and about ×0.955 to
            ' ns(-1266297039). Because the factors are rounded, 90 to ns(-1266296993) gives 90 ×
            ' 0.016666666667 = 1.50000000003, not exactly 1.5.
            Case StringTable.ns(-1266297011)
                If fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266297011) Then
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266297314) Then
                    ' 0.0026525823849 is 1 / 376.99111843 to eleven significant digits. Sending
                    ' 376.99111843 through this branch gives a result close to 1, but not
                    ' necessarily exactly 1.
                    value = value * 0.0026525823849
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266296984) Then
                    value = value * 0.0026525823849
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266296993) Then
                    value = value * 0.016666666667
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266297039) Then
                    ' 360 / 376.99111843 ≈ 0.95492965855. Example: 10 gives 9.5492965855.
                    value = value * 0.95492965855
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266297051) Then
                    value = value * 0.0026525823849
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266297073) Then
                    ' 60 / 376.99111843 ≈ 0.15915494309. This is the same literal the
                    ' ns(-1266296993) block uses toward the base group. Example: 100 gives
                    ' 15.915494309.
                    value = value * 0.15915494309
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266296836) Then
                    ' The small-prefix factors here are 0.0026525823849 shifted by 1E-15, 1E-12,
                    ' 1E-9, 1E-6 and 0.001 in turn. 2.6525823849E-18 is the first rung of that
                    ' ladder.
                    value = value * 2.6525823849E-18
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 2.6525823849E-15
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 2.6525823849E-12
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266296909) Then
                    value = value * 2.6525823849E-09
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 2.6525823849E-06
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266296939) Then
                    ' 0.0026525823849 × 1000. Example: 3 gives 7.9577471547.
                    value = value * 2.6525823849
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266297223) Then
                    ' 0.0026525823849 × 1E+9. Example: 2 gives 5305164.7698.
                    value = value * 2652582.3849
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266297245) Then
                    value = value * 2652.5823849
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266297269) Then
                    value = value * 0.0026525823849
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266297293) Then
                    ' 0.0026525823849 × 100. Example: 10 gives 2.6525823849, and the branch below
                    ' is ten times smaller again.
                    value = value * 0.26525823849
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266297011) And toUnit = StringTable.ns(-1266297303) Then
                    value = value * 0.026525823849
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' Converting from ns(-1266297039) is ×0.01745329252 to ns(-1266296993) and
            ' ×2777777.7778 to ns(-1266297223). Example: 3 to ns(-1266296993) gives 0.05235987756.
            Case StringTable.ns(-1266297039)
                If fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266297039) Then
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266297314) Then
                    ' 0.0027777777778 is 1/360 rounded up in its eleventh significant digit. So
                    ' 720 gives about 2.000000000016 instead of exactly 2.
                    value = value * 0.0027777777778
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266296984) Then
                    value = value * 0.0027777777778
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266296993) Then
                    value = value * 0.01745329252
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266297011) Then
                    ' 376.99111843 / 360 ≈ 1.0471975512. Example: 60 gives 62.831853072.
                    value = value * 1.0471975512
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266297051) Then
                    value = value * 0.0027777777778
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266297073) Then
                    ' 60 / 360, rounded to 0.16666666667. Example: 6 gives 1.00000000002, not 1.
                    value = value * 0.16666666667
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266296836) Then
                    ' 0.0027777777778 scaled down by 1E-15. The next four branches use 1E-12,
                    ' 1E-9, 1E-6 and 0.001 on the same digits.
                    value = value * 2.7777777778E-18
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 2.7777777778E-15
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 2.7777777778E-12
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266296909) Then
                    value = value * 2.7777777778E-09
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 2.7777777778E-06
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266296939) Then
                    ' 0.0027777777778 × 1000. Example: 36 gives 100.0000000008, and the rounding
                    ' in the factor shows up in the result.
                    value = value * 2.7777777778
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266297223) Then
                    value = value * 2777777.7778
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266297245) Then
                    ' 0.0027777777778 × 1E+6. Example: 0.36 gives 1000.000000008.
                    value = value * 2777.7777778
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266297269) Then
                    value = value * 0.0027777777778
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266297293) Then
                    ' 0.0027777777778 × 100. Example: 9 gives 2.50000000002.
                    value = value * 0.27777777778
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266297039) And toUnit = StringTable.ns(-1266297303) Then
                    value = value * 0.027777777778
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' Factors from ns(-1266297051) are the base-group factors unscaled. To the four
            ' base keys the factor is 1, as is theirs to it. Example: 2 to
            ' ns(-1266296993) gives 2 × 6.2831853072 = 12.5663706144.
            Case StringTable.ns(-1266297051)
                If fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266297051) Then
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266297314) Then
                    ' Multiplying by 1 yields the same Double. So this branch returns exactly what
                    ' the pass-through branches in the ns(-1266297314) block return for the same
                    ' input.
                    value = value * 1
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266296984) Then
                    value = value * 1
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266296993) Then
                    value = value * 6.2831853072
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266297011) Then
                    ' Example: 0.25 gives 94.2477796075.
                    value = value * 376.99111843
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266297039) Then
                    ' Example: 0.5 gives 180.
                    value = value * 360
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266297073) Then
                    ' Example: 3 gives 180. The ns(-1266297073) block goes back with the rounded
                    ' 0.016666666667.
                    value = value * 60
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266296836) Then
                    ' Example: 7 gives 7E-15. The branches that follow apply 1E-12, 1E-9, 1E-6 and
                    ' 0.001, the same ladder as in the base block.
                    value = value * 1.0E-15
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 1.0E-12
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 1.0E-9
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266296909) Then
                    value = value * 1.0E-6
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 0.001
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266296939) Then
                    value = value * 1000
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266297223) Then
                    ' Example: 0.004 gives 4000000.
                    value = value * 1000000000.0
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266297245) Then
                    value = value * 1000000.0
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266297269) Then
                    ' A multiply by 1, where the matching branch in the ns(-1266297314) block has
                    ' no multiply at all. Both return the input unchanged.
                    value = value * 1
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266297293) Then
                    ' Example: 0.07 gives about 7. 0.07 has no exact binary form, so the product
                    ' can carry a stray last digit when printed.
                    value = value * 100
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266297051) And toUnit = StringTable.ns(-1266297303) Then
                    ' This factor is the reverse of the ×0.1 used from ns(-1266297303) back to
                    ' ns(-1266297051).
                    value = value * 10
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' Same factors as the ns(-1266297314) block ÷ 60, so conversion to any of the four
            ' base-group keys gives about a 60th of the value.
            Case StringTable.ns(-1266297073)
                If fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266297073) Then
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266297314) Then
                    ' 1/60 rounded to 0.016666666667. Example: 30 gives 0.50000000001.
                    value = value * 0.016666666667
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266296984) Then
                    value = value * 0.016666666667
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266296993) Then
                    ' 6.2831853072 / 60 ≈ 0.10471975512. Example: 10 gives 1.0471975512.
                    value = value * 0.10471975512
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266297011) Then
                    ' 376.99111843 / 60 ≈ 6.28318530717, written as 6.2831853072, the same literal
                    ' the base block uses toward ns(-1266296993). Example: 3 gives 18.8495559216.
                    value = value * 6.2831853072
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266297039) Then
                    ' 360 / 60 = 6 exactly, so the factor adds no rounding of its own. Example:
                    ' 2.5 gives 15.
                    value = value * 6
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266297051) Then
                    value = value * 0.016666666667
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266296836) Then
                    ' 1/60 scaled by 1E-15 and rounded to 1.6666666667E-17. The next four branches
                    ' scale the same digits by 1E-12 through 0.001.
                    value = value * 1.6666666667E-17
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 1.6666666667E-14
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 1.6666666667E-11
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266296909) Then
                    value = value * 1.6666666667E-08
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 1.6666666667E-05
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266296939) Then
                    ' 1000 / 60, rounded. Example: 3 gives 50.000000001.
                    value = value * 16.666666667
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266297223) Then
                    ' 1E+9 / 60, rounded. Example: 6 gives 100000000.002.
                    value = value * 16666666.667
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266297245) Then
                    value = value * 16666.666667
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266297269) Then
                    value = value * 0.016666666667
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266297293) Then
                    ' 100 / 60, rounded. Example: 6 gives 10.0000000002.
                    value = value * 1.6666666667
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266297073) And toUnit = StringTable.ns(-1266297303) Then
                    value = value * 0.16666666667
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' ns(-1266296836) sits at 1E+15× the base group. Every factor here is the base block's
            ' factor times 1E+15, e.g. 6.2831853072 × 1E+15 = 6.2831853072E+15.
            Case StringTable.ns(-1266296836)
                If fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266296836) Then
                    ' The identity branch keeps the input exactly. Every other branch in this
                    ' block multiplies by 1000 or more.
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266297314) Then
                    ' Example: 2E-15 gives about 2, undoing the ×1E-15 on the base block's branch
                    ' to this key.
                    value = value * 1.0E+15
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266296984) Then
                    value = value * 1.0E+15
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266296993) Then
                    value = value * 6.2831853072E+15
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266297011) Then
                    ' 376.99111843 × 1E+15. Example: 1E-17 gives about 3.7699111843.
                    value = value * 3.7699111843E+17
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266297039) Then
                    ' 360 × 1E+15. Example: 1E-16 gives about 36.
                    value = value * 3.6E+17
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266297051) Then
                    value = value * 1.0E+15
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266297073) Then
                    ' 60 × 1E+15. Example: 5E-16 gives about 30.
                    value = value * 6.0E+16
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266296858) Then
                    ' One step of 1000 to the next rung of the small-prefix ladder. Example: 0.5
                    ' gives 500.
                    value = value * 1000
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 1000000.0
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266296909) Then
                    value = value * 1000000000.0
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 1000000000000.0
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266296939) Then
                    value = value * 1.0E+18
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266297223) Then
                    ' The largest factor in the class. Double multiplication does not throw, so an
                    ' input above about 1.8E+284 becomes infinity instead of raising an error, and
                    ' hasError is left as it was.
                    value = value * 1.0E+24
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266297245) Then
                    value = value * 1.0E+21
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266297269) Then
                    ' The same factor as toward ns(-1266297314), because the two keys share one
                    ' scale.
                    value = value * 1.0E+15
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266297293) Then
                    value = value * 1.0E+17
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266296836) And toUnit = StringTable.ns(-1266297303) Then
                    value = value * 1.0E+16
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' ns(-1266296858) sits at 1E+12× the base group. Example: 3 to ns(-1266296836) gives
            ' 0.003.
            Case StringTable.ns(-1266296858)
                If fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266296858) Then
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266297314) Then
                    ' Example: 3E-12 gives about 3.
                    value = value * 1000000000000.0
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266296984) Then
                    value = value * 1000000000000.0
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266296993) Then
                    ' 6.2831853072 × 1E+12. Example: 0.5 gives 3141592653600.
                    value = value * 6283185307200.0
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266297011) Then
                    value = value * 376991118430000.0
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266297039) Then
                    ' 360 × 1E+12. Example: 2 gives 7.2E+14 as a value.
                    value = value * 360000000000000.0
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266297051) Then
                    value = value * 1000000000000.0
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266297073) Then
                    value = value * 60000000000000.0
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266296836) Then
                    ' One step down the ladder. Example: 4500 gives 4.5.
                    value = value * 0.001
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 1000
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266296909) Then
                    value = value * 1000000.0
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 1000000000.0
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266296939) Then
                    value = value * 1.0E+15
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266297223) Then
                    ' Example: 1E-20 gives about 10.
                    value = value * 1.0E+21
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266297245) Then
                    value = value * 1.0E+18
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266297269) Then
                    value = value * 1000000000000.0
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266297293) Then
                    ' 100 × 1E+12. Example: 2E-14 gives about 2.
                    value = value * 100000000000000.0
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266296858) And toUnit = StringTable.ns(-1266297303) Then
                    value = value * 10000000000000.0
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' ns(-1266296888) sits at 1E+9× the base group. Example: 500 to ns(-1266296993) gives
            ' 500 × 6283185307.2 = 3141592653600.
            Case StringTable.ns(-1266296888)
                If fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266296888) Then
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266297314) Then
                    ' Example: 7E-9 gives about 7.
                    value = value * 1000000000.0
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266296984) Then
                    value = value * 1000000000.0
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266296993) Then
                    value = value * 6283185307.2
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266297011) Then
                    ' 376.99111843 × 1E+9. Example: 1E-11 gives about 3.7699111843.
                    value = value * 376991118430.0
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266297039) Then
                    value = value * 360000000000.0
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266297051) Then
                    value = value * 1000000000.0
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266297073) Then
                    value = value * 60000000000.0
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266296836) Then
                    ' Two steps of 1000 down the ladder, to ns(-1266296836). Example: 5000000
                    ' gives 5.
                    value = value * 1.0E-6
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 0.001
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266296909) Then
                    ' Example: 0.25 gives 250.
                    value = value * 1000
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 1000000.0
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266296939) Then
                    value = value * 1000000000000.0
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266297223) Then
                    ' Example: 1E-18 gives about 1.
                    value = value * 1.0E+18
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266297245) Then
                    value = value * 1.0E+15
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266297269) Then
                    value = value * 1000000000.0
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266297293) Then
                    ' 100 × 1E+9. Example: 3E-11 gives about 3.
                    value = value * 100000000000.0
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266296888) And toUnit = StringTable.ns(-1266297303) Then
                    value = value * 10000000000.0
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' Factors from ns(-1266296909) are roughly reciprocals of its entries in other blocks,
            ' e.g. 6283185.3072 ≈ 1 / 1.5915494309E-07. Round trips therefore differ from the input
            ' in the last digits.
            Case StringTable.ns(-1266296909)
                If fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266296909) Then
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266297314) Then
                    ' Example: 0.000002 gives about 2.
                    value = value * 1000000.0
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266296984) Then
                    value = value * 1000000.0
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266296993) Then
                    value = value * 6283185.3072
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266297011) Then
                    ' 376.99111843 × 1E+6. Example: 0.01 gives 3769911.1843.
                    value = value * 376991118.43
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266297039) Then
                    ' Example: 0.5 gives 180000000.
                    value = value * 360000000.0
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266297051) Then
                    value = value * 1000000.0
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266297073) Then
                    value = value * 60000000.0
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266296836) Then
                    ' Example: 1E+9 gives about 1.
                    value = value * 1.0E-9
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 1.0E-6
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 0.001
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266296927) Then
                    ' Example: 0.004 gives about 4.
                    value = value * 1000
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266296939) Then
                    value = value * 1000000000.0
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266297223) Then
                    ' Example: 2E-15 gives about 2.
                    value = value * 1.0E+15
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266297245) Then
                    value = value * 1000000000000.0
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266297269) Then
                    value = value * 1000000.0
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266297293) Then
                    value = value * 100000000.0
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266296909) And toUnit = StringTable.ns(-1266297303) Then
                    ' 10 × 1E+6. Example: 3 gives 30000000.
                    value = value * 10000000.0
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' Factors from ns(-1266296927) follow the same pattern: 6283.1853072 ≈ 1 /
            ' 0.00015915494309. The step to ns(-1266296909) is ×0.001, matching 1.0E-6 / 0.001.
            Case StringTable.ns(-1266296927)
                If fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266296927) Then
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266297314) Then
                    ' Example: 0.5 gives 500. This exactly reverses the ×0.001 on the base block's
                    ' branch to this key.
                    value = value * 1000
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266296984) Then
                    value = value * 1000
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266296993) Then
                    value = value * 6283.1853072
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266297011) Then
                    ' 376.99111843 × 1000. Example: 2 gives 753982.23686.
                    value = value * 376991.11843
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266297039) Then
                    ' Example: 0.01 gives 3600.
                    value = value * 360000
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266297051) Then
                    value = value * 1000
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266297073) Then
                    ' Example: 0.5 gives 30000.
                    value = value * 60000
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266296836) Then
                    value = value * 1.0E-12
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 1.0E-9
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 1.0E-6
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266296909) Then
                    ' Example: 7000 gives 7.
                    value = value * 0.001
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266296939) Then
                    value = value * 1000000.0
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266297223) Then
                    ' Example: 3 gives 3E+12.
                    value = value * 1000000000000.0
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266297245) Then
                    value = value * 1000000000.0
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266297269) Then
                    value = value * 1000
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266297293) Then
                    ' Example: 0.002 gives 200.
                    value = value * 100000
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266296927) And toUnit = StringTable.ns(-1266297303) Then
                    value = value * 10000
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' Factors from ns(-1266296939) start from 0.001 to the base
            ' group. The other factors here are that value scaled by the base block's factors,
            ' e.g. 0.001 × 6.2831853072 = 0.0062831853072.
            Case StringTable.ns(-1266296939)
                If fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266296939) Then
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266297314) Then
                    ' Example: 2500 gives 2.5.
                    value = value * 0.001
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266296984) Then
                    value = value * 0.001
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266296993) Then
                    ' Example: 1000 gives about 6.2831853072.
                    value = value * 0.0062831853072
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266297011) Then
                    value = value * 0.37699111843
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266297039) Then
                    ' 360 × 0.001. Example: 10 gives 3.6.
                    value = value * 0.36
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266297051) Then
                    value = value * 0.001
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266297073) Then
                    ' 60 × 0.001. Example: 50 gives 3.
                    value = value * 0.06
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266296836) Then
                    ' Example: 1E+18 gives about 1.
                    value = value * 1.0E-18
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 1.0E-15
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 1.0E-12
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266296909) Then
                    value = value * 1.0E-9
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 1.0E-6
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266297223) Then
                    ' Example: 0.5 gives 500000.
                    value = value * 1000000.0
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266297245) Then
                    value = value * 1000
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266297269) Then
                    value = value * 0.001
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266297293) Then
                    ' 100 × 0.001. Example: 50 gives 5.
                    value = value * 0.1
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266296939) And toUnit = StringTable.ns(-1266297303) Then
                    ' 10 × 0.001. Example: 300 gives 3.
                    value = value * 0.01
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' ns(-1266297223) sits at 1E-9× the base group, so the factor to those keys is 1E-9.
            ' The 3.6E-07 to ns(-1266297039) reverses the ×2777777.7778 in that block.
            Case StringTable.ns(-1266297223)
                If fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266297223) Then
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266297314) Then
                    ' Example: 4E+9 gives about 4.
                    value = value * 1.0E-9
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266296984) Then
                    value = value * 1.0E-9
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266296993) Then
                    ' Example: 1E+9 gives about 6.2831853072.
                    value = value * 6.2831853072E-09
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266297011) Then
                    value = value * 3.7699111843E-07
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266297039) Then
                    ' 360 × 1E-9. Example: 1E+7 gives about 3.6.
                    value = value * 3.6E-07
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266297051) Then
                    value = value * 1.0E-9
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266297073) Then
                    ' 60 × 1E-9. Example: 5E+7 gives about 3.
                    value = value * 6.0E-08
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266296836) Then
                    ' The smallest factor in the class. A tiny input can underflow: 1E-301 × 1E-24
                    ' gives 0, because 1E-325 is below the smallest positive Double. The returned
                    ' text is then 0 with the label, and hasError is not set.
                    value = value * 1.0E-24
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 1.0E-21
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 1.0E-18
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266296909) Then
                    value = value * 1.0E-15
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 1.0E-12
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266296939) Then
                    ' Example: 2E+6 gives about 2.
                    value = value * 1.0E-6
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266297245) Then
                    ' Example: 7000 gives about 7.
                    value = value * 0.001
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266297269) Then
                    value = value * 1.0E-9
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266297293) Then
                    ' 100 × 1E-9. Example: 3E+7 gives about 3.
                    value = value * 1.0E-7
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266297223) And toUnit = StringTable.ns(-1266297303) Then
                    value = value * 1.0E-8
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' This block has the ns(-1266297293) block's factors × 0.0001, so these two units
            ' convert into each other by a factor of 10000.
            Case StringTable.ns(-1266297245)
                If fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266297245) Then
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266297314) Then
                    ' Example: 5E+6 gives about 5.
                    value = value * 1.0E-6
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266296984) Then
                    value = value * 1.0E-6
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266296993) Then
                    value = value * 6.2831853072E-06
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266297011) Then
                    ' 376.99111843 × 1E-6. Example: 10000 gives 3.7699111843.
                    value = value * 0.00037699111843
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266297039) Then
                    ' 360 × 1E-6. Example: 1000 gives 0.36.
                    value = value * 0.00036
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266297051) Then
                    value = value * 1.0E-6
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266297073) Then
                    ' 60 × 1E-6. Example: 50000 gives 3.
                    value = value * 6.0E-05
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266296836) Then
                    value = value * 1.0E-21
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 1.0E-18
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 1.0E-15
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266296909) Then
                    value = value * 1.0E-12
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 1.0E-9
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266296939) Then
                    value = value * 0.001
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266297223) Then
                    ' Example: 0.25 gives 250.
                    value = value * 1000
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266297269) Then
                    value = value * 1.0E-6
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266297293) Then
                    value = value * 0.0001
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266297245) And toUnit = StringTable.ns(-1266297303) Then
                    ' 10 × 1E-6. Example: 200000 gives 2.
                    value = value * 1.0E-5
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' Same factors as the ns(-1266297314) block.
            Case StringTable.ns(-1266297269)
                If fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266297269) Then
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266297314) Then
                    ' A pass-through with no multiply, like the matching branch in the first
                    ' block.
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266296984) Then
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266296993) Then
                    value = value * 6.2831853072
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266297011) Then
                    value = value * 376.99111843
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266297039) Then
                    value = value * 360
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266297051) Then
                    ' Multiplying by 1 gives the same number as the pass-throughs just above.
                    value = value * 1
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266297073) Then
                    value = value * 60
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266296836) Then
                    value = value * 1.0E-15
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 1.0E-12
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 1.0E-9
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266296909) Then
                    value = value * 1.0E-6
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 0.001
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266296939) Then
                    ' Example: 0.6 gives about 600.
                    value = value * 1000
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266297223) Then
                    value = value * 1000000000.0
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266297245) Then
                    value = value * 1000000.0
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266297293) Then
                    ' Example: 0.5 gives 50.
                    value = value * 100
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266297269) And toUnit = StringTable.ns(-1266297303) Then
                    value = value * 10
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' Same factors as the ns(-1266297245) block × 10000.
            Case StringTable.ns(-1266297293)
                If fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266297293) Then
                    Return CStr(value) + StringTable.ns(-1266297366)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266297314) Then
                    ' Example: 250 gives 2.5.
                    value = value * 0.01
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266296984) Then
                    value = value * 0.01
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266296993) Then
                    ' 6.2831853072 × 0.01. Example: 100 gives 6.2831853072.
                    value = value * 0.062831853072
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266297011) Then
                    value = value * 3.7699111843
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266297039) Then
                    ' 360 × 0.01. Example: 10 gives 36.
                    value = value * 3.6
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266297051) Then
                    value = value * 0.01
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266297073) Then
                    ' 60 × 0.01. Example: 5 gives 3.
                    value = value * 0.6
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266296836) Then
                    value = value * 1.0E-17
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 1.0E-14
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 1.0E-11
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266296909) Then
                    value = value * 1.0E-8
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 1.0E-5
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266296939) Then
                    ' 1000 × 0.01. Example: 0.4 gives 4.
                    value = value * 10
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266297223) Then
                    value = value * 10000000.0
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266297245) Then
                    ' Example: 0.02 gives 200.
                    value = value * 10000
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266297269) Then
                    value = value * 0.01
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266297293) And toUnit = StringTable.ns(-1266297303) Then
                    ' Reverses the ×10 on the ns(-1266297303) block's branch to this key. Example:
                    ' 30 gives 3.
                    value = value * 0.1
                    Return CStr(value) + StringTable.ns(-1266297375)
                End If
            ' ns(-1266297303) has factors up to 1.0E+8, to
            ' ns(-1266297223). Double multiplication does not throw on overflow. An input above
            ' about 1.8E+300 gives infinity, which CStr prints with the culture's infinity symbol.
            Case StringTable.ns(-1266297303)
                If fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266297303) Then
                    Return CStr(value) + StringTable.ns(-1266297375)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266297314) Then
                    ' Example: 40 gives 4.
                    value = value * 0.1
                    Return CStr(value) + StringTable.ns(-1266297335)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266296984) Then
                    value = value * 0.1
                    Return CStr(value) + StringTable.ns(-1266297095)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266296993) Then
                    ' 6.2831853072 × 0.1. Example: 10 gives 6.2831853072.
                    value = value * 0.62831853072
                    Return CStr(value) + StringTable.ns(-1266297107)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266297011) Then
                    value = value * 37.699111843
                    Return CStr(value) + StringTable.ns(-1266297136)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266297039) Then
                    ' 360 × 0.1. Example: 0.5 gives 18.
                    value = value * 36
                    Return CStr(value) + StringTable.ns(-1266297147)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266297051) Then
                    value = value * 0.1
                    Return CStr(value) + StringTable.ns(-1266297170)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266297073) Then
                    ' 60 × 0.1. Example: 2 gives 12.
                    value = value * 6
                    Return CStr(value) + StringTable.ns(-1266297179)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266296836) Then
                    value = value * 1.0E-16
                    Return CStr(value) + StringTable.ns(-1266297197)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266296858) Then
                    value = value * 1.0E-13
                    Return CStr(value) + StringTable.ns(-1266297202)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266296888) Then
                    value = value * 1.0E-10
                    Return CStr(value) + StringTable.ns(-1266297211)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266296909) Then
                    value = value * 1.0E-7
                    Return CStr(value) + StringTable.ns(-1266297488)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266296927) Then
                    value = value * 0.0001
                    Return CStr(value) + StringTable.ns(-1266297497)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266296939) Then
                    ' 1000 × 0.1. Example: 0.03 gives about 3.
                    value = value * 100
                    Return CStr(value) + StringTable.ns(-1266297528)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266297223) Then
                    value = value * 100000000.0
                    Return CStr(value) + StringTable.ns(-1266297539)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266297245) Then
                    ' 1E+6 × 0.1. Example: 0.2 gives 20000.
                    value = value * 100000
                    Return CStr(value) + StringTable.ns(-1266297564)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266297269) Then
                    value = value * 0.1
                    Return CStr(value) + StringTable.ns(-1266297587)
                ElseIf fromUnit = StringTable.ns(-1266297303) And toUnit = StringTable.ns(-1266297293) Then
                    ' The last branch of the last block. Example: 0.5 gives 5. As in the other
                    ' blocks, a toUnit that matches no test here falls through to the empty-string
                    ' return.
                    value = value * 10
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
            ' StringTable.ns is called on every read. The class stores no copy of the name.
            Return StringTable.ns(-1266297385)
        End Get
    End Property

    ''' <summary>
    ''' A new ConvInfo is built on every call. ConvItems is the same list GetConvertFromList
    ''' returns, and DateAdded is read from DateSource.GetDate() each time rather than stored in
    ''' this class.
    ''' </summary>
    Public Function GetConversionInfo() As UCPluginBase.ConvInfo Implements UCPluginBase.Interfaces.IConversion.GetConversionInfo
        ' R's properties are set from a literal, from string-table keys, from this class's own
        ' list and from DateSource. None of them depends on Convert having run first.
        Dim R As New UCPluginBase.ConvInfo
        ' The information text uses its own key, separate from the one used for the name.
        Dim info As String = StringTable.ns(-1266297401)
        R.Common = True
        R.ConversionName = StringTable.ns(-1266297385)
        R.Information = info
        ' ToList copies the fresh array from GetConvertFromList into a List. ConvItems therefore
        ' holds the same 17 keys, in the order they are added there.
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
        ' The entries are added one at a time in a fixed order. That order is the order the caller
        ' sees in the source list, the target list and ConvItems.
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
        ' ToArray copies the list into a new array, and the List itself is not kept after the
        ' call.
        Return lst.ToArray
    End Function

    ''' <summary>
    ''' Sources and targets are the same set of units. Each call still gets its own array, built by
    ''' GetConvertFromList.
    ''' </summary>
    Public Function GetConvertToList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertToList
        ' Because the target list is the source list, a key added to GetConvertFromList appears on
        ' both sides. Convert then needs a Case block for it and a branch for it in each of the
        ' other blocks.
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
            ' Empty text on every read. The class supplies no extra information.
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
            ' Saving is allowed even though BeforeSave and AfterOpen do nothing. This class adds
            ' no data of its own to the State.
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Open and save both stay on the host's default handling, and the empty BeforeSave and
    ''' AfterOpen give it nothing extra to process.
    ''' </summary>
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
    ''' Zero results can occur here. Input 0 gives 0 on every multiplying branch, and a very small
    ''' input can underflow, e.g. 1E-310 × 1E-15 gives 0. This property is False for those cases as
    ''' well.
    ''' </summary>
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

    ''' <summary>
    ''' Empty like Initialize. Nothing was set up there, so there is nothing to release here.
    ''' </summary>
    Public Sub DeInitialize(ByRef e As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.DeInitialize

    End Sub
End Class
End Namespace
