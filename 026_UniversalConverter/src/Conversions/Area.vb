' Converts an area value between ten unit keys for a host that works through the IConversion
' interface. GetConvertFromList and GetConvertToList supply the same ten keys, and Convert accepts
' exactly those keys. Convert casts its Object arguments, picks a branch by source key and then
' target key, multiplies by a fixed factor, and returns the number joined to the target unit's
' suffix. Every unit key, suffix and message comes from StringTable.ns by integer key, so the key
' lists and the Select branches must use matching keys. The class keeps no state, so its calls
' need no set order.
Imports UCPluginBase
Imports UCPluginBase.Interfaces

Namespace Conversions

    ''' <summary>
    ''' The class declares no instance fields, so serializing an instance carries no data and any
    ''' two instances behave identically. Every property returns a constant, and every result of
    ''' Convert depends only on its arguments.
    ''' </summary>
    <Serializable> Public NotInheritable Class Area
        Implements IConversion
        'Since this class implements IConversion, you must define also any properties you aren't using in the Intellisense (pointer over to see more).

        Public ReadOnly Property DisableZeroResultDialogue As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableZeroResultDialogue
            Get
                ' A constant False, the same for every call and every instance.
                Return False
            End Get
        End Property
        ''' <summary>
        ''' Convert Area
        ''' </summary>
        ''' <param name="e">Link to the form that is activating the plugin.</param>
        ''' <param name="as">The value that needs to be converted</param>
        ''' <param name="by">The value to convert from (from combobox)</param>
        ''' <param name="do">The value to convert to (to combobox).</param>
        Public Function Convert(e As IHost, input As Object, convertFrom As Object, convertTo As Object, ex() As Object, ByRef hasError As Boolean) As String Implements UCPluginBase.Interfaces.IConversion.Convert
            ' Inferred as String and given a starting value so the variable is definitely assigned
            ' before the Try. Both catch blocks return before the Select, so these starting values
            ' never reach it.
            Dim fromUnit = String.Empty
            Dim toUnit = String.Empty

            ' Starts at 0 but is always overwritten on the success path. Each branch below
            ' multiplies this same variable in place and then returns it.
            Dim value As Double = 0

            ' The three assignments convert from Object by implicit late-bound conversion. Placing
            ' them inside the Try turns a bad argument into a returned message instead of an
            ' exception that escapes to the caller.
            Try
                ' The unit keys arrive as Object and are turned into strings here. The Select
                ' below compares these strings against the keys from StringTable.ns.
                fromUnit = convertFrom
                toUnit = convertTo
                ' A Nothing input converts to 0, so Convert returns 0 plus the suffix. Text that
                ' cannot be read as a number raises InvalidCastException, which the first catch
                ' handles.
                value = input
            Catch ex2 As InvalidCastException
                ' The catch variable is named ex2 because ex is already taken by the array
                ' parameter. The host shows its own invalid-entry error for this plugin.
                e.ShowInvalidEntryError(Me)
                ' hasError is only ever set to True, and only on failure. On success the caller's
                ' value is left as it was, so the caller has to reset it before each call.
                hasError = True
                ' The returned string is the host's message, not a number. A caller that only
                ' checks the returned text cannot tell it apart from a result unless it also reads
                ' hasError.
                Return e.InvalidEntryErrorMessage
            Catch ex2 As Exception
                ' Handles any failure other than a bad cast. The error is shown through
                ' MessageBoxes, and the method returns a fixed message from the string table.
                MessageBoxes.ShowConversionError(Me, ex2)
                hasError = True
                Return StringTable.ns(-1266328834)
            End Try
            ' Each Case matches fromUnit against one unit key, and its If chain then picks toUnit. The
            ' repeated fromUnit test inside every branch is always true once its Case has matched,
            ' so only toUnit decides the branch. And does not short-circuit, so both sides are
            ' evaluated anyway. Every toUnit key maps to one fixed suffix key, the same in every
            ' block: for example, key -1266334976 always returns suffix -1266335113.
            Select Case fromUnit
                ' Source key -1266334955. Worked example: input 2 with target key -1266334976
                ' gives 2 × 0.40468564224 = 0.80937128448, which is then joined to suffix
                ' -1266335113. The factor used for the reverse direction (85) is 2.4710538147. The
                ' two factors multiply to about 0.999999998 rather than exactly 1, so a round trip
                ' can change the last digits.
                Case Is = StringTable.ns(-1266334955)
                    If fromUnit = StringTable.ns(-1266334955) And toUnit = StringTable.ns(-1266334955) Then
                        ' Same source and target: the value is returned without any
                        ' multiplication, so no rounding is added. Only the suffix for the key is
                        ' appended.
                        Return value & StringTable.ns(-1266335109)
                    ElseIf fromUnit = StringTable.ns(-1266334955) And toUnit = StringTable.ns(-1266334976) Then
                        value = value * 0.40468564224
                        ' Joining with & converts the Double to text in the current culture, so
                        ' the decimal separator in the result follows the machine's settings.
                        Return value & StringTable.ns(-1266335113)
                    ElseIf fromUnit = StringTable.ns(-1266334955) And toUnit = StringTable.ns(-1266334734) Then
                        value = value * 40468564.224
                        Return value & StringTable.ns(-1266335130)
                    ElseIf fromUnit = StringTable.ns(-1266334955) And toUnit = StringTable.ns(-1266324584) Then
                        ' Worked example: 3 × 43560 = 130680, an exact whole number, which is then
                        ' joined to suffix -1266335139.
                        value = value * 43560
                        Return value & StringTable.ns(-1266335139)
                    ElseIf fromUnit = StringTable.ns(-1266334955) And toUnit = StringTable.ns(-1266334758) Then
                        value = value * 6272640
                        Return value & StringTable.ns(-1266335160)
                    ElseIf fromUnit = StringTable.ns(-1266334955) And toUnit = StringTable.ns(-1266324594) Then
                        value = value * 0.0040468564224
                        Return value & StringTable.ns(-1266335161)
                    ElseIf fromUnit = StringTable.ns(-1266334955) And toUnit = StringTable.ns(-1266334776) Then
                        value = value * 4046.8564224
                        Return value & StringTable.ns(-1266335182)
                    ElseIf fromUnit = StringTable.ns(-1266334955) And toUnit = StringTable.ns(-1266334785) Then
                        value = value * 0.0015625
                        Return value & StringTable.ns(-1266335192)
                    ElseIf fromUnit = StringTable.ns(-1266334955) And toUnit = StringTable.ns(-1266334803) Then
                        value = value * 4046856422.4
                        Return value & StringTable.ns(-1266335193)
                    ElseIf fromUnit = StringTable.ns(-1266334955) And toUnit = StringTable.ns(-1266334827) Then
                        value = value * 4840
                        Return value & StringTable.ns(-1266335214)
                    End If
                ' Source key -1266334976. Most factors in this block are powers of ten. For
                ' example, input 1.5 with target key -1266334734 gives 1.5 × 100000000 =
                ' 150000000, which is then joined to suffix -1266335130.
                Case Is = StringTable.ns(-1266334976)
                    If fromUnit = StringTable.ns(-1266334976) And toUnit = StringTable.ns(-1266334976) Then
                        Return value & StringTable.ns(-1266335113)
                    ElseIf fromUnit = StringTable.ns(-1266334976) And toUnit = StringTable.ns(-1266334955) Then
                        value = value * 2.4710538147
                        Return value & StringTable.ns(-1266335109)
                    ElseIf fromUnit = StringTable.ns(-1266334976) And toUnit = StringTable.ns(-1266334734) Then
                        value = value * 100000000.0
                        Return value & StringTable.ns(-1266335130)
                    ElseIf fromUnit = StringTable.ns(-1266334976) And toUnit = StringTable.ns(-1266324584) Then
                        value = value * 107639.10417
                        Return value & StringTable.ns(-1266335139)
                    ElseIf fromUnit = StringTable.ns(-1266334976) And toUnit = StringTable.ns(-1266334758) Then
                        value = value * 15500031
                        Return value & StringTable.ns(-1266335160)
                    ElseIf fromUnit = StringTable.ns(-1266334976) And toUnit = StringTable.ns(-1266324594) Then
                        value = value * 0.01
                        Return value & StringTable.ns(-1266335161)
                    ElseIf fromUnit = StringTable.ns(-1266334976) And toUnit = StringTable.ns(-1266334776) Then
                        value = value * 10000
                        Return value & StringTable.ns(-1266335182)
                    ElseIf fromUnit = StringTable.ns(-1266334976) And toUnit = StringTable.ns(-1266334785) Then
                        value = value * 0.0038610215855
                        Return value & StringTable.ns(-1266335192)
                    ElseIf fromUnit = StringTable.ns(-1266334976) And toUnit = StringTable.ns(-1266334803) Then
                        ' A factor of 10000000000.0 quickly yields large results. Once a Double
                        ' reaches about 1E+15, its text form can switch to exponent notation, so
                        ' the returned string may not be a plain digit run.
                        value = value * 10000000000.0
                        Return value & StringTable.ns(-1266335193)
                    ElseIf fromUnit = StringTable.ns(-1266334976) And toUnit = StringTable.ns(-1266334827) Then
                        value = value * 11959.900463
                        Return value & StringTable.ns(-1266335214)
                    End If
                ' Source key -1266334734. The factors in this block are the reverses of those in
                ' the -1266334976 block. For example, 100000000 × 1.0E-08 = 1, the inverse of the
                ' 1.5 example at 88.
                Case Is = StringTable.ns(-1266334734)
                    If fromUnit = StringTable.ns(-1266334734) And toUnit = StringTable.ns(-1266334734) Then
                        Return value & StringTable.ns(-1266335130)
                    ElseIf fromUnit = StringTable.ns(-1266334734) And toUnit = StringTable.ns(-1266334955) Then
                        value = value * 2.4710538147E-08
                        Return value & StringTable.ns(-1266335109)
                    ElseIf fromUnit = StringTable.ns(-1266334734) And toUnit = StringTable.ns(-1266334976) Then
                        value = value * 1.0E-08
                        Return value & StringTable.ns(-1266335113)
                    ElseIf fromUnit = StringTable.ns(-1266334734) And toUnit = StringTable.ns(-1266324584) Then
                        value = value * 0.0010763910417
                        Return value & StringTable.ns(-1266335139)
                    ElseIf fromUnit = StringTable.ns(-1266334734) And toUnit = StringTable.ns(-1266334758) Then
                        value = value * 0.15500031
                        Return value & StringTable.ns(-1266335160)
                    ElseIf fromUnit = StringTable.ns(-1266334734) And toUnit = StringTable.ns(-1266324594) Then
                        ' A factor of 1.0E-10 makes small inputs come out as tiny values. For
                        ' example, input 5 gives 5E-10, which is rendered in exponent form before
                        ' the suffix.
                        value = value * 1.0E-10
                        Return value & StringTable.ns(-1266335161)
                    ElseIf fromUnit = StringTable.ns(-1266334734) And toUnit = StringTable.ns(-1266334776) Then
                        value = value * 0.0001
                        Return value & StringTable.ns(-1266335182)
                    ElseIf fromUnit = StringTable.ns(-1266334734) And toUnit = StringTable.ns(-1266334785) Then
                        value = value * 3.8610215855E-11
                        Return value & StringTable.ns(-1266335192)
                    ElseIf fromUnit = StringTable.ns(-1266334734) And toUnit = StringTable.ns(-1266334803) Then
                        value = value * 100
                        Return value & StringTable.ns(-1266335193)
                    ElseIf fromUnit = StringTable.ns(-1266334734) And toUnit = StringTable.ns(-1266334827) Then
                        value = value * 0.00011959900463
                        Return value & StringTable.ns(-1266335214)
                    End If
                ' Source key -1266324584. Worked example: input 2 with target key -1266334758
                ' gives 2 × 144 = 288.
                Case Is = StringTable.ns(-1266324584)
                    If fromUnit = StringTable.ns(-1266324584) And toUnit = StringTable.ns(-1266324584) Then
                        Return value & StringTable.ns(-1266335139)
                    ElseIf fromUnit = StringTable.ns(-1266324584) And toUnit = StringTable.ns(-1266334955) Then
                        value = value * 2.2956841139E-05
                        Return value & StringTable.ns(-1266335109)
                    ElseIf fromUnit = StringTable.ns(-1266324584) And toUnit = StringTable.ns(-1266334976) Then
                        value = value * 9.290304E-06
                        Return value & StringTable.ns(-1266335113)
                    ElseIf fromUnit = StringTable.ns(-1266324584) And toUnit = StringTable.ns(-1266334734) Then
                        value = value * 929.0304
                        Return value & StringTable.ns(-1266335130)
                    ElseIf fromUnit = StringTable.ns(-1266324584) And toUnit = StringTable.ns(-1266334758) Then
                        value = value * 144
                        Return value & StringTable.ns(-1266335160)
                    ElseIf fromUnit = StringTable.ns(-1266324584) And toUnit = StringTable.ns(-1266324594) Then
                        value = value * 9.290304E-08
                        Return value & StringTable.ns(-1266335161)
                    ElseIf fromUnit = StringTable.ns(-1266324584) And toUnit = StringTable.ns(-1266334776) Then
                        value = value * 0.09290304
                        Return value & StringTable.ns(-1266335182)
                    ElseIf fromUnit = StringTable.ns(-1266324584) And toUnit = StringTable.ns(-1266334785) Then
                        value = value * 3.587006428E-08
                        Return value & StringTable.ns(-1266335192)
                    ElseIf fromUnit = StringTable.ns(-1266324584) And toUnit = StringTable.ns(-1266334803) Then
                        value = value * 92903.04
                        Return value & StringTable.ns(-1266335193)
                    ElseIf fromUnit = StringTable.ns(-1266324584) And toUnit = StringTable.ns(-1266334827) Then
                        ' The factor is a truncated decimal, so results are approximate. For
                        ' example, input 9 gives 9 × 0.11111111111 = 0.99999999999, not 1. The
                        ' reverse branch at 342 multiplies by exactly 9.
                        value = value * 0.11111111111
                        Return value & StringTable.ns(-1266335214)
                    End If
                ' Source key -1266334758. Several factors here are exact decimals, such as 6.4516
                ' and 645.16. Others, such as 0.0069444444444, are truncated, so 144 ×
                ' 0.0069444444444 gives about 0.99999999999 rather than the 1 that reverses the
                ' 288 example.
                Case Is = StringTable.ns(-1266334758)
                    If fromUnit = StringTable.ns(-1266334758) And toUnit = StringTable.ns(-1266334758) Then
                        Return value & StringTable.ns(-1266335160)
                    ElseIf fromUnit = StringTable.ns(-1266334758) And toUnit = StringTable.ns(-1266334955) Then
                        value = value * 1.5942250791E-07
                        Return value & StringTable.ns(-1266335109)
                    ElseIf fromUnit = StringTable.ns(-1266334758) And toUnit = StringTable.ns(-1266334976) Then
                        value = value * 6.4516E-08
                        Return value & StringTable.ns(-1266335113)
                    ElseIf fromUnit = StringTable.ns(-1266334758) And toUnit = StringTable.ns(-1266334734) Then
                        value = value * 6.4516
                        Return value & StringTable.ns(-1266335130)
                    ElseIf fromUnit = StringTable.ns(-1266334758) And toUnit = StringTable.ns(-1266324584) Then
                        value = value * 0.0069444444444
                        Return value & StringTable.ns(-1266335139)
                    ElseIf fromUnit = StringTable.ns(-1266334758) And toUnit = StringTable.ns(-1266324594) Then
                        value = value * 6.4516E-10
                        Return value & StringTable.ns(-1266335161)
                    ElseIf fromUnit = StringTable.ns(-1266334758) And toUnit = StringTable.ns(-1266334776) Then
                        value = value * 0.00064516
                        Return value & StringTable.ns(-1266335182)
                    ElseIf fromUnit = StringTable.ns(-1266334758) And toUnit = StringTable.ns(-1266334785) Then
                        value = value * 2.4909766861E-10
                        Return value & StringTable.ns(-1266335192)
                    ElseIf fromUnit = StringTable.ns(-1266334758) And toUnit = StringTable.ns(-1266334803) Then
                        value = value * 645.16
                        Return value & StringTable.ns(-1266335193)
                    ElseIf fromUnit = StringTable.ns(-1266334758) And toUnit = StringTable.ns(-1266334827) Then
                        value = value * 0.00077160493827
                        Return value & StringTable.ns(-1266335214)
                    End If
                ' Source key -1266324594. Worked example: input 3 with target key -1266334976
                ' gives 3 × 100 = 300, which is then joined to suffix -1266335113.
                Case Is = StringTable.ns(-1266324594)
                    If fromUnit = StringTable.ns(-1266324594) And toUnit = StringTable.ns(-1266324594) Then
                        Return value & StringTable.ns(-1266335161)
                    ElseIf fromUnit = StringTable.ns(-1266324594) And toUnit = StringTable.ns(-1266334955) Then
                        value = value * 247.10538147
                        Return value & StringTable.ns(-1266335109)
                    ElseIf fromUnit = StringTable.ns(-1266324594) And toUnit = StringTable.ns(-1266334976) Then
                        value = value * 100
                        Return value & StringTable.ns(-1266335113)
                    ElseIf fromUnit = StringTable.ns(-1266324594) And toUnit = StringTable.ns(-1266334734) Then
                        value = value * 10000000000.0
                        Return value & StringTable.ns(-1266335130)
                    ElseIf fromUnit = StringTable.ns(-1266324594) And toUnit = StringTable.ns(-1266324584) Then
                        value = value * 10763910.417
                        Return value & StringTable.ns(-1266335139)
                    ElseIf fromUnit = StringTable.ns(-1266324594) And toUnit = StringTable.ns(-1266334758) Then
                        value = value * 1550003100.0
                        Return value & StringTable.ns(-1266335160)
                    ElseIf fromUnit = StringTable.ns(-1266324594) And toUnit = StringTable.ns(-1266334776) Then
                        value = value * 1000000.0
                        Return value & StringTable.ns(-1266335182)
                    ElseIf fromUnit = StringTable.ns(-1266324594) And toUnit = StringTable.ns(-1266334785) Then
                        value = value * 0.38610215855
                        Return value & StringTable.ns(-1266335192)
                    ElseIf fromUnit = StringTable.ns(-1266324594) And toUnit = StringTable.ns(-1266334803) Then
                        ' A factor of 1000000000000.0 means any input of 1000 or more reaches
                        ' about 1E+15, where the text form of the Double may use exponent
                        ' notation.
                        value = value * 1000000000000.0
                        Return value & StringTable.ns(-1266335193)
                    ElseIf fromUnit = StringTable.ns(-1266324594) And toUnit = StringTable.ns(-1266334827) Then
                        value = value * 1195990.0463
                        Return value & StringTable.ns(-1266335214)
                    End If
                ' Source key -1266334776. Worked example: input 2 with target key -1266334734
                ' gives 2 × 10000 = 20000. The reverse branch at 131 multiplies by 0.0001.
                Case Is = StringTable.ns(-1266334776)
                    If fromUnit = StringTable.ns(-1266334776) And toUnit = StringTable.ns(-1266334776) Then
                        Return value & StringTable.ns(-1266335182)
                    ElseIf fromUnit = StringTable.ns(-1266334776) And toUnit = StringTable.ns(-1266334955) Then
                        value = value * 0.00024710538147
                        Return value & StringTable.ns(-1266335109)
                    ElseIf fromUnit = StringTable.ns(-1266334776) And toUnit = StringTable.ns(-1266334976) Then
                        value = value * 0.0001
                        Return value & StringTable.ns(-1266335113)
                    ElseIf fromUnit = StringTable.ns(-1266334776) And toUnit = StringTable.ns(-1266334734) Then
                        value = value * 10000
                        Return value & StringTable.ns(-1266335130)
                    ElseIf fromUnit = StringTable.ns(-1266334776) And toUnit = StringTable.ns(-1266324584) Then
                        value = value * 10.763910417
                        Return value & StringTable.ns(-1266335139)
                    ElseIf fromUnit = StringTable.ns(-1266334776) And toUnit = StringTable.ns(-1266334758) Then
                        value = value * 1550.0031
                        Return value & StringTable.ns(-1266335160)
                    ElseIf fromUnit = StringTable.ns(-1266334776) And toUnit = StringTable.ns(-1266324594) Then
                        value = value * 1.0E-06
                        Return value & StringTable.ns(-1266335161)
                    ElseIf fromUnit = StringTable.ns(-1266334776) And toUnit = StringTable.ns(-1266334785) Then
                        value = value * 3.8610215855E-07
                        Return value & StringTable.ns(-1266335192)
                    ElseIf fromUnit = StringTable.ns(-1266334776) And toUnit = StringTable.ns(-1266334803) Then
                        value = value * 1000000.0
                        Return value & StringTable.ns(-1266335193)
                    ElseIf fromUnit = StringTable.ns(-1266334776) And toUnit = StringTable.ns(-1266334827) Then
                        value = value * 1.1959900463
                        Return value & StringTable.ns(-1266335214)
                    End If
                ' Source key -1266334785. Worked example: input 1 with target key -1266334955
                ' gives 639.99999999, because the factor itself is stored with a trailing row of
                ' nines.
                Case Is = StringTable.ns(-1266334785)
                    If fromUnit = StringTable.ns(-1266334785) And toUnit = StringTable.ns(-1266334785) Then
                        Return value & StringTable.ns(-1266335192)
                    ElseIf fromUnit = StringTable.ns(-1266334785) And toUnit = StringTable.ns(-1266334955) Then
                        value = value * 639.99999999
                        Return value & StringTable.ns(-1266335109)
                    ElseIf fromUnit = StringTable.ns(-1266334785) And toUnit = StringTable.ns(-1266334976) Then
                        value = value * 258.99881103
                        Return value & StringTable.ns(-1266335113)
                    ElseIf fromUnit = StringTable.ns(-1266334785) And toUnit = StringTable.ns(-1266334734) Then
                        value = value * 25899881103.0
                        Return value & StringTable.ns(-1266335130)
                    ElseIf fromUnit = StringTable.ns(-1266334785) And toUnit = StringTable.ns(-1266324584) Then
                        value = value * 27878400
                        Return value & StringTable.ns(-1266335139)
                    ElseIf fromUnit = StringTable.ns(-1266334785) And toUnit = StringTable.ns(-1266334758) Then
                        ' The factor carries a fractional part, so input 1 gives 4014489599.9, not
                        ' a whole number.
                        value = value * 4014489599.9
                        Return value & StringTable.ns(-1266335160)
                    ElseIf fromUnit = StringTable.ns(-1266334785) And toUnit = StringTable.ns(-1266324594) Then
                        value = value * 2.5899881103
                        Return value & StringTable.ns(-1266335161)
                    ElseIf fromUnit = StringTable.ns(-1266334785) And toUnit = StringTable.ns(-1266334776) Then
                        value = value * 2589988.1103
                        Return value & StringTable.ns(-1266335182)
                    ElseIf fromUnit = StringTable.ns(-1266334785) And toUnit = StringTable.ns(-1266334803) Then
                        ' Input 1000 gives 2589988110300000, which is at the size where the
                        ' returned text may switch to exponent form.
                        value = value * 2589988110300.0
                        Return value & StringTable.ns(-1266335193)
                    ElseIf fromUnit = StringTable.ns(-1266334785) And toUnit = StringTable.ns(-1266334827) Then
                        value = value * 3097600
                        Return value & StringTable.ns(-1266335214)
                    End If
                ' Source key -1266334803. Every factor in this block is below 1, so results shrink
                ' sharply. For example, input 1 with target key -1266324594 gives 1.0E-12, which
                ' comes out in exponent form.
                Case Is = StringTable.ns(-1266334803)
                    If fromUnit = StringTable.ns(-1266334803) And toUnit = StringTable.ns(-1266334803) Then
                        Return value & StringTable.ns(-1266335193)
                    ElseIf fromUnit = StringTable.ns(-1266334803) And toUnit = StringTable.ns(-1266334955) Then
                        value = value * 2.4710538147E-10
                        Return value & StringTable.ns(-1266335109)
                    ElseIf fromUnit = StringTable.ns(-1266334803) And toUnit = StringTable.ns(-1266334976) Then
                        value = value * 1.0E-10
                        Return value & StringTable.ns(-1266335113)
                    ElseIf fromUnit = StringTable.ns(-1266334803) And toUnit = StringTable.ns(-1266334734) Then
                        value = value * 0.01
                        Return value & StringTable.ns(-1266335130)
                    ElseIf fromUnit = StringTable.ns(-1266334803) And toUnit = StringTable.ns(-1266324584) Then
                        value = value * 1.0763910417E-05
                        Return value & StringTable.ns(-1266335139)
                    ElseIf fromUnit = StringTable.ns(-1266334803) And toUnit = StringTable.ns(-1266334758) Then
                        value = value * 0.0015500031
                        Return value & StringTable.ns(-1266335160)
                    ElseIf fromUnit = StringTable.ns(-1266334803) And toUnit = StringTable.ns(-1266324594) Then
                        value = value * 1.0E-12
                        Return value & StringTable.ns(-1266335161)
                    ElseIf fromUnit = StringTable.ns(-1266334803) And toUnit = StringTable.ns(-1266334776) Then
                        value = value * 1.0E-06
                        Return value & StringTable.ns(-1266335182)
                    ElseIf fromUnit = StringTable.ns(-1266334803) And toUnit = StringTable.ns(-1266334785) Then
                        value = value * 3.8610215855E-13
                        Return value & StringTable.ns(-1266335192)
                    ElseIf fromUnit = StringTable.ns(-1266334803) And toUnit = StringTable.ns(-1266334827) Then
                        value = value * 1.1959900463E-06
                        Return value & StringTable.ns(-1266335214)
                    End If
                ' Source key -1266334827. This is the last key returned by GetConvertFromList, so
                ' this block's If chain lists the other nine keys in the same order as that list.
                ' Worked example: input 2 with target key -1266324584 gives 2 × 9 = 18.
                Case Is = StringTable.ns(-1266334827)
                    If fromUnit = StringTable.ns(-1266334827) And toUnit = StringTable.ns(-1266334827) Then
                        Return value & StringTable.ns(-1266335214)
                    ElseIf fromUnit = StringTable.ns(-1266334827) And toUnit = StringTable.ns(-1266334955) Then
                        value = value * 0.00020661157025
                        Return value & StringTable.ns(-1266335109)
                    ElseIf fromUnit = StringTable.ns(-1266334827) And toUnit = StringTable.ns(-1266334976) Then
                        value = value * 8.3612736E-05
                        Return value & StringTable.ns(-1266335113)
                    ElseIf fromUnit = StringTable.ns(-1266334827) And toUnit = StringTable.ns(-1266334734) Then
                        value = value * 8361.2736
                        Return value & StringTable.ns(-1266335130)
                    ElseIf fromUnit = StringTable.ns(-1266334827) And toUnit = StringTable.ns(-1266324584) Then
                        value = value * 9
                        Return value & StringTable.ns(-1266335139)
                    ElseIf fromUnit = StringTable.ns(-1266334827) And toUnit = StringTable.ns(-1266334758) Then
                        value = value * 1296
                        Return value & StringTable.ns(-1266335160)
                    ElseIf fromUnit = StringTable.ns(-1266334827) And toUnit = StringTable.ns(-1266324594) Then
                        value = value * 8.3612736E-07
                        Return value & StringTable.ns(-1266335161)
                    ElseIf fromUnit = StringTable.ns(-1266334827) And toUnit = StringTable.ns(-1266334776) Then
                        value = value * 0.83612736
                        Return value & StringTable.ns(-1266335182)
                    ElseIf fromUnit = StringTable.ns(-1266334827) And toUnit = StringTable.ns(-1266334785) Then
                        value = value * 3.2283057852E-07
                        Return value & StringTable.ns(-1266335192)
                    ElseIf fromUnit = StringTable.ns(-1266334827) And toUnit = StringTable.ns(-1266334803) Then
                        ' Worked example: 0.5 × 836127.36 = 418063.68, which is then joined to
                        ' suffix -1266335193. Because this block ends here, a matching source key
                        ' with an unlisted target key falls out of the Select.
                        value = value * 836127.36
                        Return value & StringTable.ns(-1266335193)
                    End If
            End Select
            ' Reached only when fromUnit or toUnit is not one of the ten keys from GetConvertFromList.
            ' Such a pair yields an empty string with no error shown and hasError untouched.
            Return String.Empty
        End Function

        ''' <summary>
        ''' Uses the same key, -1266324563, as ConversionName at 377, so the two keys must be
        ''' changed together for the name and the info tooltip to agree.
        ''' </summary>
        Public ReadOnly Property Name As String Implements UCPluginBase.Interfaces.IConversion.Name
            Get
                Return StringTable.ns(-1266324563)
            End Get
        End Property

        'This returns some basic information to show in a tooltip when holding down over the Conversion in the DropdownFrom/To, or the listbox.
        Public Function GetConversionInfo() As ConvInfo Implements UCPluginBase.Interfaces.IConversion.GetConversionInfo
            ' A new ConvInfo object is built on every call. Each call therefore also rebuilds the
            ' unit list from GetConvertFromList, and callers never share one list.
            Dim toreturn = New ConvInfo
            Dim desc = StringTable.ns(-1266335223)
            ' Set as a constant, together with the description key -1266335223 on the next lines.
            ' None of these fields depend on any call or state.
            toreturn.Common = True
            toreturn.ConversionName = StringTable.ns(-1266324563)
            toreturn.Information = desc
            ' Taken from the same method that feeds the key lists, so the items in the info always
            ' match the keys that Convert handles.
            toreturn.ConvItems = GetConvertFromList().ToList
            ' Filled from DateSource.GetDate() each time the info is built, rather than stored in
            ' the class.
            toreturn.DateAdded = DateSource.GetDate()
            Return toreturn
        End Function

        ''' <summary>
        ''' Returns the ten unit keys in a fixed order, building a new array on each call so that
        ''' changes to a returned array do not reach later callers. Any key added here needs its own
        ''' Case block below, and a matching ElseIf in every other block. Otherwise, pairs that use
        ''' it fall through Convert and return an empty string.
        ''' </summary>
        Public Function GetConvertFromList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertFromList

            Dim areaUnitsList As New List(Of String)
            areaUnitsList.Add(StringTable.ns(-1266334955))
            areaUnitsList.Add(StringTable.ns(-1266334976))
            areaUnitsList.Add(StringTable.ns(-1266334734))
            areaUnitsList.Add(StringTable.ns(-1266324584))
            areaUnitsList.Add(StringTable.ns(-1266334758))
            areaUnitsList.Add(StringTable.ns(-1266324594))
            areaUnitsList.Add(StringTable.ns(-1266334776))
            areaUnitsList.Add(StringTable.ns(-1266334785))
            areaUnitsList.Add(StringTable.ns(-1266334803))
            areaUnitsList.Add(StringTable.ns(-1266334827))
            Return areaUnitsList.ToArray
        End Function
        ''' <summary>
        ''' Delegates to GetConvertFromList, so both lists hold the same ten keys. Every source and
        ''' target pair drawn from them, including a pair with its ends swapped, has a branch in
        ''' Convert.
        ''' </summary>
        Public Function GetConvertToList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertToList
            Return GetConvertFromList()
        End Function

        ''' <summary>
        ''' Has an empty body. Convert reads nothing set up here, so it works whether or not this
        ''' method has been called.
        ''' </summary>
        Public Sub Initialize(ByRef e As IHost) Implements UCPluginBase.Interfaces.IConversion.Initialize

        End Sub

        Public ReadOnly Property GetExtraInfo As String Implements UCPluginBase.Interfaces.IConversion.GetExtraInfo
            Get
                ' A constant empty string, the same for every call.
                Return String.Empty
            End Get
        End Property

        Public ReadOnly Property OverrideDefaultValidation As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultValidation
            Get
                Return False
            End Get
        End Property

        Public Function PerformValidation(e As IHost) As Boolean Implements UCPluginBase.Interfaces.IConversion.PerformValidation

        End Function

        Public ReadOnly Property AllowsSave As Boolean Implements UCPluginBase.Interfaces.IConversion.AllowsSave
            Get
                ' The constant True is the only property in the class that returns a value other
                ' than False or an empty string.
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
        ''' Has an empty body. With no fields to record, there is nothing to write into the State
        ''' before saving.
        ''' </summary>
        Public Sub BeforeSave(ByRef e As UCPluginBase.State, input As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.BeforeSave

        End Sub

        ''' <summary>
        ''' Has an empty body. With no fields to restore, nothing from the State is read back after
        ''' opening.
        ''' </summary>
        Public Sub AfterOpen(e As State, input As IHost) Implements UCPluginBase.Interfaces.IConversion.AfterOpen

        End Sub

        Public ReadOnly Property NeedsInternet As Boolean Implements UCPluginBase.Interfaces.IConversion.NeedsInternet
            Get
                ' All conversion factors are constants in the code, and Convert makes no outside
                ' calls, so its results need no network.
                Return False
            End Get
        End Property

        Public Function DefineOtherArgs() As String() Implements UCPluginBase.Interfaces.IConversion.DefineOtherArgs

        End Function

        ''' <summary>
        ''' A constant False. Because both key lists are the same, swapping the source and target
        ''' still selects an existing branch in Convert.
        ''' </summary>
        Public ReadOnly Property DisableInvert As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableInvert
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Has an empty body, matching Initialize. There is nothing to release because the class
        ''' holds no fields.
        ''' </summary>
        Public Sub DeInitialize(ByRef e As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.DeInitialize

        End Sub

    End Class
End Namespace
