Option Explicit On
Imports UCPluginBase.Interfaces

Namespace Conversions
    Partial Public NotInheritable Class Capacitance
        Implements IConversion

        ''' <summary>
        ''' Converts the value in input from the unit key in convertFrom to the unit key in convertTo. It returns
        ''' the scaled number followed by the target's label. Every successful path multiplies by
        ''' one fixed factor, so the result is linear in the input: doubling input doubles the number
        ''' returned, and zero always converts to zero. hasError is only ever set to True, and only on
        ''' the two error paths. A successful conversion leaves it as the caller passed it, so the
        ''' caller has to clear it before each call.
        ''' </summary>
        Public Function Convert(ByVal e As IHost, ByVal input As Object, ByVal convertFrom As Object, ByVal convertTo As Object, ByVal ex() As Object, ByRef hasError As Boolean) As String Implements IConversion.Convert
            ' fromUnit picks the source block below, and toUnit picks the pair inside that block. Both
            ' are compared by whole-string equality against string table entries, so a key that
            ' equals no entry reaches no branch at all.
            Dim fromUnit As String = String.Empty
            ' Both keys start as String.Empty only so they are assigned before the Try. Any path
            ' that reaches the dispatch below has already overwritten them, because every failure
            ' inside the Try returns early.
            Dim toUnit As String = String.Empty
            ' amount holds the working value. Each branch overwrites it with one product before
            ' building the text, so a factor is applied exactly once per call and never
            ' compounded.
            Dim amount As Double = 0
            ' All three conversions from Object are late-bound and sit inside one Try. Any failure
            ' while reading the arguments is reported to the host here and does not reach the
            ' dispatch code.
            Try
                ' The unit keys are converted before the value. A key that cannot become a String
                ' raises InvalidCastException, and that is reported as an invalid entry, the same
                ' as non-numeric text in input.
                fromUnit = convertFrom
                ' If convertFrom converts but convertTo fails, the exception still lands in a
                ' catch. The half-filled fromUnit is then discarded by that catch's early return,
                ' so no branch ever runs with only one key set.
                toUnit = convertTo
                ' Converting Object to Double parses text with the current culture's number
                ' format. Text that is not a number raises InvalidCastException. A input of Nothing
                ' converts to 0 without error and yields a zero result.
                amount = input
            Catch ex1 As InvalidCastException
                ' A failed cast is treated as user error, not as a fault. The host shows its own
                ' invalid-entry message, and the same message text is returned, so what is shown
                ' and what is returned agree.
                e.ShowInvalidEntryError(Me)
                ' The ByRef flag is how the caller tells an error text apart from a converted
                ' value, because both come back as a String.
                hasError = True
                ' Returns before any dispatch, so none of the pair tests below ever runs on a
                ' half-read set of arguments.
                Return e.InvalidEntryErrorMessage
            Catch ex2 As Exception
                ' Any exception other than a failed cast takes this path. It is shown with its
                ' details through the conversion-error box, not as an invalid entry.
                MessageBoxes.ShowConversionError(Me, ex2)
                ' Set for the same reason as on the invalid-entry path, so the caller treats this
                ' returned text as an error too.
                hasError = True
                ' The returned text comes from the string table, not from ex2, so the exception
                ' message never appears in the result string.
                Return StringTable.ns(-1266328834)
            End Try

            ' Dispatches on the source key only. Each case jumps to that source's block, and
            ' control then runs down through that block's pair tests. Labels do not stop
            ' execution: a block that finds no matching target falls into the next block. The
            ' tests there all require a different fromUnit, so they never match. Every test must keep
            ' its fromUnit check for this fall-through to stay harmless.
            Select Case fromUnit
                ' This case has no body. A match leaves the Select and lands on the first,
                ' unlabelled block below, which serves this key.
                Case StringTable.ns(-1266332035)
                ' Select Case compares fromUnit with each Case expression in order and takes the
                ' first one that matches. StringTable.ns is called for each Case until one
                ' matches. If two table entries ever gave the same text, only the earlier Case
                ' could be reached.
                Case StringTable.ns(-1266332049)
                    ' GoTo goes straight to the source's block and skips every block above it.
                    ' Blocks below are only passed through when nothing in the chosen block
                    ' matches.
                    GoTo FromUnit2
                ' The Case order follows the order of the labels below. Each GoTo therefore jumps
                ' forward, and any fall-through after it also only moves forward, toward later
                ' labels and finally the empty return.
                Case StringTable.ns(-1266332068)
                    ' The label reached here holds the same factors as FromUnit8 and FromUnit21,
                    ' because the first block gives all three keys the scale 1.0E+9.
                    GoTo FromUnit3
                Case StringTable.ns(-1266332093)
                    GoTo FromUnit4
                Case StringTable.ns(-1266332109)
                    GoTo FromUnit5
                Case StringTable.ns(-1266332125)
                    ' This key is converted with no multiplication from the first block, so the
                    ' block it jumps to repeats the first block's factors.
                    GoTo FromUnit6
                Case StringTable.ns(-1266332146)
                    ' This key, ns(-1266331964) and ns(-1266332404) are interchangeable as
                    ' sources. Their three blocks hold the same factors entry for entry.
                    GoTo FromUnit7
                Case StringTable.ns(-1266331913)
                    GoTo FromUnit8
                Case StringTable.ns(-1266331944)
                    ' This source jumps to FromUnit10, which holds the same factors as FromUnit7.
                    ' Picking either key as the source gives the same number for a shared target.
                    GoTo FromUnit9
                Case StringTable.ns(-1266331964)
                    GoTo FromUnit10
                Case StringTable.ns(-1266331977)
                    GoTo FromUnit11
                Case StringTable.ns(-1266331993)
                    GoTo FromUnit12
                Case StringTable.ns(-1266332012)
                    GoTo FromUnit13
                Case StringTable.ns(-1266332030)
                    GoTo FromUnit14
                Case StringTable.ns(-1266332302)
                    GoTo FromUnit15
                Case StringTable.ns(-1266332318)
                    GoTo FromUnit16
                Case StringTable.ns(-1266332333)
                    ' This key and the next key in the Select share one scale in the first block.
                    ' Their blocks, FromUnit19 and FromUnit20, hold the same factors.
                    GoTo FromUnit17
                Case StringTable.ns(-1266332352)
                    GoTo FromUnit18
                Case StringTable.ns(-1266332368)
                    GoTo FromUnit19
                Case StringTable.ns(-1266332384)
                    GoTo FromUnit20
                Case StringTable.ns(-1266332385)
                    GoTo FromUnit21
                Case StringTable.ns(-1266332404)
                    GoTo FromUnit22
                ' There is no Case Else. An unknown source key also continues into the unlabelled
                ' block, fails every test in every block, and reaches the empty return at the end.
                Case StringTable.ns(-1266332164)
                    ' FromUnit23 is the last labelled block. A target that matches nothing there
                    ' goes straight to the final empty return, with no later block to fall into.
                    GoTo FromUnit23
            End Select

            ' Block for source ns(-1266332035). It is entered by its own case and by any source
            ' key not listed above. Each test in every block returns, so at most one branch runs
            ' per call.
            If fromUnit = StringTable.ns(-1266332035) And toUnit = StringTable.ns(-1266332035) Then
                ' Same key on both sides, so the value is returned unchanged. The output is the
                ' number, then the separator ns(-1266325861), then the target key in lower case.
                ' The & operator turns the Double into text with the current culture, so the
                ' decimal separator follows the user's settings.
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' And in Visual Basic evaluates both comparisons even when the first is False. Each
            ' test therefore calls StringTable.ns twice whether or not fromUnit matches. Tests are
            ' checked in source order until one returns.
            If fromUnit = StringTable.ns(-1266332035) And toUnit = StringTable.ns(-1266332049) Then
                ' Example: 2.5 becomes 250000000000. The matching factor from ns(-1266332049) back
                ' to this key, in FromUnit2, is 1.0E-11, so the two factors multiply to 1.
                amount = amount * 1.0E+11
                ' ToLower lowercases with the current culture. The label for the same key can
                ' differ between cultures with special casing rules, such as Turkish dotted and
                ' dotless i.
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' FromUnit3's entry back to this key is 1.0E-9. The two factors multiply to 1, so this
            ' pair round-trips up to Double rounding.
            If fromUnit = StringTable.ns(-1266332035) And toUnit = StringTable.ns(-1266332068) Then
                ' Example: 0.47 becomes 470000000. In the power-of-ten blocks, each factor equals
                ' this block's factor for the target divided by this block's factor for the
                ' source. For example, source ns(-1266332049) to target ns(-1266332068) is 1.0E+9
                ' / 1.0E+11 = 0.01. New entries have to keep that ratio, or a conversion routed
                ' through this key will disagree with the direct one.
                amount = amount * 1.0E+9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 3 becomes 30000000000. FromUnit4 comes back with 1.0E-10, and 1.0E+10 ×
            ' 1.0E-10 = 1.
            If fromUnit = StringTable.ns(-1266332035) And toUnit = StringTable.ns(-1266332093) Then
                amount = amount * 1.0E+10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' FromUnit5 comes back with 1.0E-8. Because 1.0E-8 has no exact binary form, the round
            ' trip can differ from the input in the last binary digit.
            If fromUnit = StringTable.ns(-1266332035) And toUnit = StringTable.ns(-1266332109) Then
                amount = amount * 1.0E+8
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' There is no multiplication. These two keys share one scale in this table, so the
            ' value passes through and only the label changes.
            If fromUnit = StringTable.ns(-1266332035) And toUnit = StringTable.ns(-1266332125) Then
                ' With no product, the text shows the Double exactly as it was parsed. An input of
                ' 1.5 returns 1.5 with the new label.
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Targets ns(-1266332218), ns(-1266332404) and ns(-1266331964) get the same factor as
            ' this target from any source that has a branch for them. Their numbers always agree,
            ' and only the label differs.
            If fromUnit = StringTable.ns(-1266332035) And toUnit = StringTable.ns(-1266332146) Then
                ' Example: 1 becomes 8.9875522401E+20. The reverse factor used in FromUnit7,
                ' FromUnit10 and FromUnit22 is 1.11265E-21, a rounded reciprocal. Since
                ' 8.9875522401 × 1.11265 ≈ 9.99999999995, a conversion there and back returns
                ' about 0.9999999999947 instead of 1.
                amount = amount * 8.9875522401E+20
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' This target does not use the separator-plus-lowered-key label. It returns the fixed
            ' label ns(-1266332180) instead. Every branch for this target, in every block, does
            ' the same, so that target's text must not be rebuilt from toUnit.
            If fromUnit = StringTable.ns(-1266332035) And toUnit = StringTable.ns(-1266331913) Then
                ' Example: 2 becomes 2000000000 with the fixed label. FromUnit8 comes back with
                ' 1.0E-9. This factor equals the ns(-1266332068) entry, so both targets show the
                ' same number.
                amount = amount * 1.0E+9
                Return amount & StringTable.ns(-1266332180)
            End If
            ' This target also returns a fixed label, ns(-1266332187), in every block. The factor
            ' is 1.0E+9 × 1.0004902402. The reverse entries in FromUnit9 use 0.99951, and
            ' 1.0004902402 × 0.99951 ≈ 0.99999999998, so round trips drift in the eleventh
            ' significant digit.
            If fromUnit = StringTable.ns(-1266332035) And toUnit = StringTable.ns(-1266331944) Then
                ' Example: 1 becomes 1000490240.2. The leading 1.0004902402 is the mantissa that
                ' every block shifts by a power of ten for this target.
                amount = amount * 1.0004902402E+9
                Return amount & StringTable.ns(-1266332187)
            End If
            ' Example: 1.0E-20 becomes about 8.9875522401, the same number the ns(-1266332146)
            ' branch gives. Inputs above about 2.0E+287 overflow to infinity with this factor.
            If fromUnit = StringTable.ns(-1266332035) And toUnit = StringTable.ns(-1266332218) Then
                amount = amount * 8.9875522401E+20
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' No multiplication: this key and ns(-1266332035) share one scale here, just as
            ' ns(-1266332125) does above.
            If fromUnit = StringTable.ns(-1266332035) And toUnit = StringTable.ns(-1266331977) Then
                ' This is a pass-through like the ns(-1266332125) branch above. An input of 7.25
                ' returns 7.25 with the lowered target key as the label.
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 4 becomes 40000000. FromUnit12 comes back with 1.0E-7.
            If fromUnit = StringTable.ns(-1266332035) And toUnit = StringTable.ns(-1266331993) Then
                amount = amount * 1.0E+7
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' The mantissa 9.0000000001 is carried unchanged into every block's entry for this
            ' target, and only the power of ten moves. FromUnit2 uses 9.0000000001E+6, and
            ' FromUnit3 uses 9.0000000001E+8.
            If fromUnit = StringTable.ns(-1266332035) And toUnit = StringTable.ns(-1266332012) Then
                ' Example: 2 becomes 1.80000000002E+18. The reverse factor in FromUnit13 is
                ' 1.1111111111E-18, and 9.0000000001 × 1.1111111111 ≈ 10.00000000001, so a round
                ' trip gains about one part in a trillion.
                amount = amount * 9.0000000001E+17
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 3 becomes 3000000. FromUnit14 comes back with 1.0E-6.
            If fromUnit = StringTable.ns(-1266332035) And toUnit = StringTable.ns(-1266332030) Then
                amount = amount * 1.0E+6
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' FromUnit15 comes back with 0.001, the exact decimal inverse. Any drift on a round
            ' trip comes only from 0.001 not being exact in binary.
            If fromUnit = StringTable.ns(-1266332035) And toUnit = StringTable.ns(-1266332302) Then
                ' Example: 0.25 becomes 250.
                amount = amount * 1000
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 2 becomes 2.0E+15, written as 2000000000000000 before any formatting.
            ' FromUnit16 comes back with 1.0E-15.
            If fromUnit = StringTable.ns(-1266332035) And toUnit = StringTable.ns(-1266332318) Then
                amount = amount * 1.0E+15
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 7 becomes 7.0E+12. FromUnit17 comes back with 1.0E-12.
            If fromUnit = StringTable.ns(-1266332035) And toUnit = StringTable.ns(-1266332333) Then
                amount = amount * 1.0E+12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 3 becomes 3.0E+18. FromUnit18 comes back with 1.0E-18.
            If fromUnit = StringTable.ns(-1266332035) And toUnit = StringTable.ns(-1266332352) Then
                amount = amount * 1.0E+18
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' FromUnit19 comes back with 1.0E-21. Inputs above about 1.8E+287 overflow to infinity
            ' with this factor, and that is not reported as an error.
            If fromUnit = StringTable.ns(-1266332035) And toUnit = StringTable.ns(-1266332368) Then
                ' Example: 2.5 becomes 2.5E+21. A number this large is written in exponent form by
                ' the default Double text format, so callers that parse the result must accept an
                ' exponent.
                amount = amount * 1.0E+21
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' FromUnit20 also comes back with 1.0E-21, the same as FromUnit19.
            If fromUnit = StringTable.ns(-1266332035) And toUnit = StringTable.ns(-1266332384) Then
                ' Same factor as the target just above. These two targets always give equal
                ' numbers and differ only in their label.
                amount = amount * 1.0E+21
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 5 becomes 5000000000. FromUnit21 comes back with 1.0E-9. Targets
            ' ns(-1266332068), ns(-1266331913) and this key share this factor.
            If fromUnit = StringTable.ns(-1266332035) And toUnit = StringTable.ns(-1266332385) Then
                amount = amount * 1.0E+9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 2 becomes 1.79751044802E+21. FromUnit22 comes back with 1.11265E-21, the
            ' same rounded reciprocal that FromUnit7 uses.
            If fromUnit = StringTable.ns(-1266332035) And toUnit = StringTable.ns(-1266332404) Then
                amount = amount * 8.9875522401E+20
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332035) And toUnit = StringTable.ns(-1266332164) Then
                ' The only factor below 1 in this block. Example: 4000 becomes 4. The reverse
                ' entry at the top of FromUnit23 multiplies by 1000.
                amount = amount * 0.001
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If

' Block for source ns(-1266332049). Its factors are the first block's factors divided by 1.0E+11.
' Example: 5 to ns(-1266332068) gives 5 × 0.01 = 0.05.
FromUnit2:
            ' This label is reached by GoTo from the Select for this source, or by falling out of
            ' the first block. In the second case fromUnit is not this key, so every test here
            ' fails and control keeps falling.
            If fromUnit = StringTable.ns(-1266332049) And toUnit = StringTable.ns(-1266332049) Then
                ' No factor applies. An input of 12 gives 12 followed by the separator and the
                ' lowered key.
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 3 becomes 3.0E-11. This is the inverse of the first block's 1.0E+11 entry
            ' for this key.
            If fromUnit = StringTable.ns(-1266332049) And toUnit = StringTable.ns(-1266332035) Then
                amount = amount * 1.0E-11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' FromUnit3 comes back with 100. Since 0.01 × 100 = 1, the pair round-trips up to the
            ' binary rounding of 0.01.
            If fromUnit = StringTable.ns(-1266332049) And toUnit = StringTable.ns(-1266332068) Then
                amount = amount * 0.01
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 40 becomes 4. FromUnit4's entry back to this key is 10.
            If fromUnit = StringTable.ns(-1266332049) And toUnit = StringTable.ns(-1266332093) Then
                amount = amount * 0.1
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 2000 becomes 2. FromUnit5's entry back to this key is 1000.
            If fromUnit = StringTable.ns(-1266332049) And toUnit = StringTable.ns(-1266332109) Then
                amount = amount * 0.001
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' This factor matches the ns(-1266332035) branch, because that key and this target
            ' share one scale in the first block.
            If fromUnit = StringTable.ns(-1266332049) And toUnit = StringTable.ns(-1266332125) Then
                amount = amount * 1.0E-11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332049) And toUnit = StringTable.ns(-1266332146) Then
                ' 8.9875522401E+20 / 1.0E+11. The same constant, shifted by this block's power of
                ' ten, serves all three targets ns(-1266332146), ns(-1266332218) and
                ' ns(-1266332404).
                amount = amount * 8.9875522401E+9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 300 becomes 3 with the fixed label ns(-1266332180). FromUnit8's entry back
            ' to this key is 100.
            If fromUnit = StringTable.ns(-1266332049) And toUnit = StringTable.ns(-1266331913) Then
                amount = amount * 0.01
                Return amount & StringTable.ns(-1266332180)
            End If
            If fromUnit = StringTable.ns(-1266332049) And toUnit = StringTable.ns(-1266331944) Then
                ' 1.0004902402E+9 / 1.0E+11. Only the power of ten shifts; the mantissa
                ' 1.0004902402 stays the same in every block.
                amount = amount * 0.010004902402
                Return amount & StringTable.ns(-1266332187)
            End If
            ' This factor equals the ns(-1266332146) factor two tests up. From this source the two
            ' targets give identical numbers.
            If fromUnit = StringTable.ns(-1266332049) And toUnit = StringTable.ns(-1266332218) Then
                amount = amount * 8.9875522401E+9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' This is the third branch here with 1.0E-11, after the ns(-1266332035) and
            ' ns(-1266332125) branches. All three targets share one scale.
            If fromUnit = StringTable.ns(-1266332049) And toUnit = StringTable.ns(-1266331977) Then
                amount = amount * 1.0E-11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 20000 becomes 2. FromUnit12's entry back to this key is 10000.
            If fromUnit = StringTable.ns(-1266332049) And toUnit = StringTable.ns(-1266331993) Then
                amount = amount * 0.0001
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332049) And toUnit = StringTable.ns(-1266332012) Then
                ' 9.0000000001E+17 / 1.0E+11. Example: 1 becomes 9000000.0001.
                amount = amount * 9.0000000001E+6
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 100000 becomes 1. FromUnit14 comes back with 100000.
            If fromUnit = StringTable.ns(-1266332049) And toUnit = StringTable.ns(-1266332030) Then
                amount = amount * 1.0E-5
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 1.0E+8 becomes 1. FromUnit15 comes back with 1.0E+8.
            If fromUnit = StringTable.ns(-1266332049) And toUnit = StringTable.ns(-1266332302) Then
                amount = amount * 1.0E-8
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332049) And toUnit = StringTable.ns(-1266332318) Then
                ' Example: 3 becomes 30000, which is 1.0E+15 / 1.0E+11.
                amount = amount * 10000
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 6 becomes 60. FromUnit17 comes back with 0.1.
            If fromUnit = StringTable.ns(-1266332049) And toUnit = StringTable.ns(-1266332333) Then
                amount = amount * 10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 4 becomes 40000000. FromUnit18 comes back with 1.0E-7.
            If fromUnit = StringTable.ns(-1266332049) And toUnit = StringTable.ns(-1266332352) Then
                amount = amount * 1.0E+7
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 2 becomes 20000000000, that is 2 × 1.0E+21 / 1.0E+11. FromUnit19 comes back
            ' with 1.0E-10.
            If fromUnit = StringTable.ns(-1266332049) And toUnit = StringTable.ns(-1266332368) Then
                amount = amount * 1.0E+10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332049) And toUnit = StringTable.ns(-1266332384) Then
                amount = amount * 1.0E+10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 300 becomes 3. This is the same factor as the ns(-1266332068) and
            ' ns(-1266331913) branches, since the first block gives all three 1.0E+9.
            If fromUnit = StringTable.ns(-1266332049) And toUnit = StringTable.ns(-1266332385) Then
                amount = amount * 0.01
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 1 becomes 8987552240.1. FromUnit22 comes back with 1.11265E-10, a rounded
            ' reciprocal, so a round trip lands just under the input.
            If fromUnit = StringTable.ns(-1266332049) And toUnit = StringTable.ns(-1266332404) Then
                amount = amount * 8.9875522401E+9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332049) And toUnit = StringTable.ns(-1266332164) Then
                ' Example: 1.0E+14 becomes 1. This is the first block's 0.001 divided by 1.0E+11.
                amount = amount * 1.0E-14
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If

' Block for source ns(-1266332068). Its factors are the first block's factors divided by 1.0E+9.
' Example: 7 to ns(-1266332049) gives 700.
FromUnit3:
            ' Only multiplication is applied in every branch, so an input of 0 returns 0 here and
            ' everywhere else. A negative input keeps its sign, because every factor is positive.
            If fromUnit = StringTable.ns(-1266332068) And toUnit = StringTable.ns(-1266332068) Then
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 5 becomes 5.0E-9. The first block goes the other way with 1.0E+9.
            If fromUnit = StringTable.ns(-1266332068) And toUnit = StringTable.ns(-1266332035) Then
                amount = amount * 1.0E-9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' This is the reverse of FromUnit2's 0.01. Since 100 × 0.01 = 1, the pair round-trips
            ' up to the binary rounding of 0.01.
            If fromUnit = StringTable.ns(-1266332068) And toUnit = StringTable.ns(-1266332049) Then
                amount = amount * 100
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 3 becomes 30. FromUnit4's entry back to this key is 0.1.
            If fromUnit = StringTable.ns(-1266332068) And toUnit = StringTable.ns(-1266332093) Then
                amount = amount * 10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 50 becomes 5. FromUnit5 comes back with 10.
            If fromUnit = StringTable.ns(-1266332068) And toUnit = StringTable.ns(-1266332109) Then
                amount = amount * 0.1
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' This factor matches the ns(-1266332035) branch above, because those two targets
            ' share a scale.
            If fromUnit = StringTable.ns(-1266332068) And toUnit = StringTable.ns(-1266332125) Then
                amount = amount * 1.0E-9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 2 becomes 1797510448020. The first block's 8.9875522401E+20 is divided by
            ' this source's 1.0E+9.
            If fromUnit = StringTable.ns(-1266332068) And toUnit = StringTable.ns(-1266332146) Then
                amount = amount * 8.9875522401E+11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332068) And toUnit = StringTable.ns(-1266331913) Then
                ' There is no multiplication: this source and the target share a scale. The fixed
                ' label for this target still applies.
                Return amount & StringTable.ns(-1266332180)
            End If
            If fromUnit = StringTable.ns(-1266332068) And toUnit = StringTable.ns(-1266331944) Then
                ' Example: 10 becomes 10.004902402, with the fixed label ns(-1266332187).
                amount = amount * 1.0004902402
                Return amount & StringTable.ns(-1266332187)
            End If
            ' This factor is identical to the ns(-1266332146) factor two tests above, so both
            ' targets show the same number.
            If fromUnit = StringTable.ns(-1266332068) And toUnit = StringTable.ns(-1266332218) Then
                amount = amount * 8.9875522401E+11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 1.0E+9 becomes 1. This is the same factor as the ns(-1266332035) and
            ' ns(-1266332125) branches.
            If fromUnit = StringTable.ns(-1266332068) And toUnit = StringTable.ns(-1266331977) Then
                amount = amount * 1.0E-9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 300 becomes 3. FromUnit12 comes back with 100.
            If fromUnit = StringTable.ns(-1266332068) And toUnit = StringTable.ns(-1266331993) Then
                amount = amount * 0.01
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 1 becomes 900000000.01. The trailing 01 is the mantissa's last digit, kept
            ' through the shift by a power of ten.
            If fromUnit = StringTable.ns(-1266332068) And toUnit = StringTable.ns(-1266332012) Then
                amount = amount * 9.0000000001E+8
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 2000 becomes 2. FromUnit14 comes back with 1000.
            If fromUnit = StringTable.ns(-1266332068) And toUnit = StringTable.ns(-1266332030) Then
                amount = amount * 0.001
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 4000000 becomes 4. FromUnit15 comes back with 1.0E+6.
            If fromUnit = StringTable.ns(-1266332068) And toUnit = StringTable.ns(-1266332302) Then
                amount = amount * 1.0E-6
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332068) And toUnit = StringTable.ns(-1266332318) Then
                ' Example: 0.5 becomes 500000. That is 1.0E+15 / 1.0E+9.
                amount = amount * 1.0E+6
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 3 becomes 3000. FromUnit17 comes back with 0.001.
            If fromUnit = StringTable.ns(-1266332068) And toUnit = StringTable.ns(-1266332333) Then
                amount = amount * 1000
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 2 becomes 2000000000. FromUnit18 comes back with 1.0E-9.
            If fromUnit = StringTable.ns(-1266332068) And toUnit = StringTable.ns(-1266332352) Then
                amount = amount * 1.0E+9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 5 becomes 5000000000000, that is 5 × 1.0E+21 / 1.0E+9. Inputs above about
            ' 1.8E+296 overflow to infinity.
            If fromUnit = StringTable.ns(-1266332068) And toUnit = StringTable.ns(-1266332368) Then
                amount = amount * 1.0E+12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332068) And toUnit = StringTable.ns(-1266332384) Then
                amount = amount * 1.0E+12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332068) And toUnit = StringTable.ns(-1266332385) Then
                ' No multiplication: ns(-1266332385) shares this source's scale. FromUnit8 and
                ' FromUnit21 hold the same factors as this block.
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' This is the same constant as the two other targets that use 8.9875522401, shifted
            ' down by this source's 1.0E+9.
            If fromUnit = StringTable.ns(-1266332068) And toUnit = StringTable.ns(-1266332404) Then
                amount = amount * 8.9875522401E+11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 1.0E+12 becomes 1. FromUnit23 comes back with 1.0E+12.
            If fromUnit = StringTable.ns(-1266332068) And toUnit = StringTable.ns(-1266332164) Then
                amount = amount * 1.0E-12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If

' Block for source ns(-1266332093). Its factors are the first block's factors divided by 1.0E+10.
' Example: 3 to ns(-1266332049) gives 30.
FromUnit4:
            If fromUnit = StringTable.ns(-1266332093) And toUnit = StringTable.ns(-1266332093) Then
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 2 becomes 2.0E-10. This is the inverse of the first block's 1.0E+10 for
            ' this key.
            If fromUnit = StringTable.ns(-1266332093) And toUnit = StringTable.ns(-1266332035) Then
                amount = amount * 1.0E-10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' FromUnit2 comes back with 0.1. Since 10 × 0.1 = 1, the pair round-trips up to the
            ' binary rounding of 0.1.
            If fromUnit = StringTable.ns(-1266332093) And toUnit = StringTable.ns(-1266332049) Then
                amount = amount * 10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 40 becomes 4. FromUnit3 comes back with 10.
            If fromUnit = StringTable.ns(-1266332093) And toUnit = StringTable.ns(-1266332068) Then
                amount = amount * 0.1
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 500 becomes 5. FromUnit5 comes back with 100.
            If fromUnit = StringTable.ns(-1266332093) And toUnit = StringTable.ns(-1266332109) Then
                amount = amount * 0.01
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' This factor matches the ns(-1266332035) branch, as that key and this target share
            ' one scale.
            If fromUnit = StringTable.ns(-1266332093) And toUnit = StringTable.ns(-1266332125) Then
                amount = amount * 1.0E-10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 1 becomes 89875522401. The first block's 8.9875522401E+20 is divided by
            ' 1.0E+10.
            If fromUnit = StringTable.ns(-1266332093) And toUnit = StringTable.ns(-1266332146) Then
                amount = amount * 8.9875522401E+10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 30 becomes 3, returned with the fixed label ns(-1266332180). The number
            ' equals the ns(-1266332068) result.
            If fromUnit = StringTable.ns(-1266332093) And toUnit = StringTable.ns(-1266331913) Then
                amount = amount * 0.1
                Return amount & StringTable.ns(-1266332180)
            End If
            If fromUnit = StringTable.ns(-1266332093) And toUnit = StringTable.ns(-1266331944) Then
                ' 0.1 × 1.0004902402. This keeps the same mantissa as the other blocks for this
                ' target.
                amount = amount * 0.10004902402
                Return amount & StringTable.ns(-1266332187)
            End If
            If fromUnit = StringTable.ns(-1266332093) And toUnit = StringTable.ns(-1266332218) Then
                amount = amount * 8.9875522401E+10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 1.0E+10 becomes 1.
            If fromUnit = StringTable.ns(-1266332093) And toUnit = StringTable.ns(-1266331977) Then
                amount = amount * 1.0E-10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 7000 becomes 7. FromUnit12 comes back with 1000.
            If fromUnit = StringTable.ns(-1266332093) And toUnit = StringTable.ns(-1266331993) Then
                amount = amount * 0.001
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 1 becomes 90000000.001, with the mantissa 9.0000000001 shifted down by
            ' 1.0E+10.
            If fromUnit = StringTable.ns(-1266332093) And toUnit = StringTable.ns(-1266332012) Then
                amount = amount * 9.0000000001E+7
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 30000 becomes 3. FromUnit14 comes back with 10000.
            If fromUnit = StringTable.ns(-1266332093) And toUnit = StringTable.ns(-1266332030) Then
                amount = amount * 0.0001
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 2.0E+7 becomes 2. FromUnit15 comes back with 1.0E+7.
            If fromUnit = StringTable.ns(-1266332093) And toUnit = StringTable.ns(-1266332302) Then
                amount = amount * 1.0E-7
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332093) And toUnit = StringTable.ns(-1266332318) Then
                ' Example: 2 becomes 200000, which is 1.0E+15 / 1.0E+10.
                amount = amount * 100000
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 4 becomes 400. FromUnit17 comes back with 0.01.
            If fromUnit = StringTable.ns(-1266332093) And toUnit = StringTable.ns(-1266332333) Then
                amount = amount * 100
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 3 becomes 300000000. FromUnit18 comes back with 1.0E-8.
            If fromUnit = StringTable.ns(-1266332093) And toUnit = StringTable.ns(-1266332352) Then
                amount = amount * 1.0E+8
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 2 becomes 200000000000. FromUnit19 and FromUnit20 both come back with
            ' 1.0E-11.
            If fromUnit = StringTable.ns(-1266332093) And toUnit = StringTable.ns(-1266332368) Then
                amount = amount * 1.0E+11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332093) And toUnit = StringTable.ns(-1266332384) Then
                amount = amount * 1.0E+11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 60 becomes 6. This is the same factor as the ns(-1266332068) and
            ' ns(-1266331913) branches.
            If fromUnit = StringTable.ns(-1266332093) And toUnit = StringTable.ns(-1266332385) Then
                amount = amount * 0.1
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332093) And toUnit = StringTable.ns(-1266332404) Then
                amount = amount * 8.9875522401E+10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332093) And toUnit = StringTable.ns(-1266332164) Then
                ' Example: 1.0E+13 becomes 1.
                amount = amount * 1.0E-13
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If

' Block for source ns(-1266332109). Its factors are the first block's factors divided by 1.0E+8.
' Example: 4 to ns(-1266332093) gives 400.
FromUnit5:
            If fromUnit = StringTable.ns(-1266332109) And toUnit = StringTable.ns(-1266332109) Then
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 3 becomes 3.0E-8. This is the inverse of the first block's 1.0E+8 for this
            ' key.
            If fromUnit = StringTable.ns(-1266332109) And toUnit = StringTable.ns(-1266332035) Then
                amount = amount * 1.0E-8
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 2 becomes 2000. FromUnit2 comes back with 0.001.
            If fromUnit = StringTable.ns(-1266332109) And toUnit = StringTable.ns(-1266332049) Then
                amount = amount * 1000
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 7 becomes 70. FromUnit3 comes back with 0.1.
            If fromUnit = StringTable.ns(-1266332109) And toUnit = StringTable.ns(-1266332068) Then
                amount = amount * 10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' FromUnit4 comes back with 0.01. Since 100 × 0.01 = 1, the pair round-trips up to
            ' binary rounding.
            If fromUnit = StringTable.ns(-1266332109) And toUnit = StringTable.ns(-1266332093) Then
                amount = amount * 100
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' This factor matches the ns(-1266332035) branch, because those two targets share a
            ' scale.
            If fromUnit = StringTable.ns(-1266332109) And toUnit = StringTable.ns(-1266332125) Then
                amount = amount * 1.0E-8
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 1 becomes 8987552240100. The first block's 8.9875522401E+20 is divided by
            ' 1.0E+8.
            If fromUnit = StringTable.ns(-1266332109) And toUnit = StringTable.ns(-1266332146) Then
                amount = amount * 8.9875522401E+12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 3 becomes 30, with the fixed label. This is the same factor as the
            ' ns(-1266332068) branch.
            If fromUnit = StringTable.ns(-1266332109) And toUnit = StringTable.ns(-1266331913) Then
                amount = amount * 10
                Return amount & StringTable.ns(-1266332180)
            End If
            If fromUnit = StringTable.ns(-1266332109) And toUnit = StringTable.ns(-1266331944) Then
                ' 10 × 1.0004902402. Example: 1 becomes 10.004902402.
                amount = amount * 10.004902402
                Return amount & StringTable.ns(-1266332187)
            End If
            If fromUnit = StringTable.ns(-1266332109) And toUnit = StringTable.ns(-1266332218) Then
                amount = amount * 8.9875522401E+12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332109) And toUnit = StringTable.ns(-1266331977) Then
                amount = amount * 1.0E-8
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 50 becomes 5. FromUnit12 comes back with 10.
            If fromUnit = StringTable.ns(-1266332109) And toUnit = StringTable.ns(-1266331993) Then
                amount = amount * 0.1
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 1 becomes 9000000000.1.
            If fromUnit = StringTable.ns(-1266332109) And toUnit = StringTable.ns(-1266332012) Then
                amount = amount * 9.0000000001E+9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 200 becomes 2. FromUnit14 comes back with 100.
            If fromUnit = StringTable.ns(-1266332109) And toUnit = StringTable.ns(-1266332030) Then
                amount = amount * 0.01
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 300000 becomes 3. FromUnit15 comes back with 100000.
            If fromUnit = StringTable.ns(-1266332109) And toUnit = StringTable.ns(-1266332302) Then
                amount = amount * 1.0E-5
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 2 becomes 20000000. FromUnit16 comes back with 1.0E-7.
            If fromUnit = StringTable.ns(-1266332109) And toUnit = StringTable.ns(-1266332318) Then
                amount = amount * 1.0E+7
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 3 becomes 30000. FromUnit17 comes back with 0.0001.
            If fromUnit = StringTable.ns(-1266332109) And toUnit = StringTable.ns(-1266332333) Then
                amount = amount * 10000
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 2 becomes 20000000000. FromUnit18 comes back with 1.0E-10.
            If fromUnit = StringTable.ns(-1266332109) And toUnit = StringTable.ns(-1266332352) Then
                amount = amount * 1.0E+10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Inputs above about 1.8E+295 overflow to infinity with this factor. FromUnit19 comes
            ' back with 1.0E-13.
            If fromUnit = StringTable.ns(-1266332109) And toUnit = StringTable.ns(-1266332368) Then
                amount = amount * 1.0E+13
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332109) And toUnit = StringTable.ns(-1266332384) Then
                amount = amount * 1.0E+13
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332109) And toUnit = StringTable.ns(-1266332385) Then
                amount = amount * 10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332109) And toUnit = StringTable.ns(-1266332404) Then
                amount = amount * 8.9875522401E+12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332109) And toUnit = StringTable.ns(-1266332164) Then
                ' Example: 1.0E+11 becomes 1.
                amount = amount * 1.0E-11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If

' Block for source ns(-1266332125). The first block converts this key with no multiplication, so
' every factor here equals the first block's factor for the same target.
FromUnit6:
            ' Every factor here equals the first block's for the same target. A change to one
            ' block's entry has to be copied to the other, or the two sources would stop giving
            ' the same results.
            If fromUnit = StringTable.ns(-1266332125) And toUnit = StringTable.ns(-1266332125) Then
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332125) And toUnit = StringTable.ns(-1266332035) Then
                ' No multiplication in either direction between this key and ns(-1266332035).
                ' Changing one of these entries alone would make the pair disagree.
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 4 becomes 400000000000, the same number ns(-1266332035) gives as a source.
            If fromUnit = StringTable.ns(-1266332125) And toUnit = StringTable.ns(-1266332049) Then
                amount = amount * 1.0E+11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332125) And toUnit = StringTable.ns(-1266332068) Then
                amount = amount * 1.0E+9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332125) And toUnit = StringTable.ns(-1266332093) Then
                amount = amount * 1.0E+10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332125) And toUnit = StringTable.ns(-1266332109) Then
                amount = amount * 1.0E+8
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Inputs above about 2.0E+287 make this product infinite. The result then carries
            ' infinity text rather than an error flag.
            If fromUnit = StringTable.ns(-1266332125) And toUnit = StringTable.ns(-1266332146) Then
                amount = amount * 8.9875522401E+20
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332125) And toUnit = StringTable.ns(-1266331913) Then
                amount = amount * 1.0E+9
                Return amount & StringTable.ns(-1266332180)
            End If
            ' Example: 2 becomes 2000980480.4, with the fixed label ns(-1266332187).
            If fromUnit = StringTable.ns(-1266332125) And toUnit = StringTable.ns(-1266331944) Then
                amount = amount * 1.0004902402E+9
                Return amount & StringTable.ns(-1266332187)
            End If
            If fromUnit = StringTable.ns(-1266332125) And toUnit = StringTable.ns(-1266332218) Then
                amount = amount * 8.9875522401E+20
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' There is a third key on the same scale. Values pass through unchanged among
            ' ns(-1266332035), this source and ns(-1266331977).
            If fromUnit = StringTable.ns(-1266332125) And toUnit = StringTable.ns(-1266331977) Then
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332125) And toUnit = StringTable.ns(-1266331993) Then
                amount = amount * 1.0E+7
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 1 becomes 9.0000000001E+17. FromUnit13 comes back with 1.1111111111E-18.
            If fromUnit = StringTable.ns(-1266332125) And toUnit = StringTable.ns(-1266332012) Then
                amount = amount * 9.0000000001E+17
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332125) And toUnit = StringTable.ns(-1266332030) Then
                amount = amount * 1.0E+6
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332125) And toUnit = StringTable.ns(-1266332302) Then
                amount = amount * 1000
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332125) And toUnit = StringTable.ns(-1266332318) Then
                amount = amount * 1.0E+15
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332125) And toUnit = StringTable.ns(-1266332333) Then
                amount = amount * 1.0E+12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332125) And toUnit = StringTable.ns(-1266332352) Then
                amount = amount * 1.0E+18
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332125) And toUnit = StringTable.ns(-1266332368) Then
                amount = amount * 1.0E+21
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332125) And toUnit = StringTable.ns(-1266332384) Then
                amount = amount * 1.0E+21
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332125) And toUnit = StringTable.ns(-1266332385) Then
                amount = amount * 1.0E+9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332125) And toUnit = StringTable.ns(-1266332404) Then
                amount = amount * 8.9875522401E+20
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 5000 becomes 5. FromUnit23 comes back with 1000.
            If fromUnit = StringTable.ns(-1266332125) And toUnit = StringTable.ns(-1266332164) Then
                amount = amount * 0.001
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If

' Block for source ns(-1266332146). Each factor is 1.11265E-21 times the first block's factor for
' the same target. Example: to ns(-1266332368), 1.0E+21 × 1.11265E-21 = 1.11265.
FromUnit7:
            ' The same-unit case skips multiplication. The number keeps its exact input value
            ' instead of going through 1.11265E-21 and back.
            If fromUnit = StringTable.ns(-1266332146) And toUnit = StringTable.ns(-1266332146) Then
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 1.0E+21 becomes about 1.11265. Every other factor in this block is this one
            ' times the first block's factor for the same target.
            If fromUnit = StringTable.ns(-1266332146) And toUnit = StringTable.ns(-1266332035) Then
                amount = amount * 1.11265E-21
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' This is 1.11265E-21 × 1.0E+11. Example: 1.0E+10 becomes about 1.11265.
            If fromUnit = StringTable.ns(-1266332146) And toUnit = StringTable.ns(-1266332049) Then
                amount = amount * 1.11265E-10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' This is 1.11265E-21 × 1.0E+9. Example: 1.0E+12 becomes about 1.11265.
            If fromUnit = StringTable.ns(-1266332146) And toUnit = StringTable.ns(-1266332068) Then
                amount = amount * 1.11265E-12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' This is 1.11265E-21 × 1.0E+10. Example: 1.0E+11 becomes about 1.11265.
            If fromUnit = StringTable.ns(-1266332146) And toUnit = StringTable.ns(-1266332093) Then
                amount = amount * 1.11265E-11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' This is 1.11265E-21 × 1.0E+8. Example: 1.0E+13 becomes about 1.11265.
            If fromUnit = StringTable.ns(-1266332146) And toUnit = StringTable.ns(-1266332109) Then
                amount = amount * 1.11265E-13
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' This is the same factor as the ns(-1266332035) branch, because the first block
            ' passes that key through to this target unchanged.
            If fromUnit = StringTable.ns(-1266332146) And toUnit = StringTable.ns(-1266332125) Then
                amount = amount * 1.11265E-21
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' The fixed label applies. Example: 1.0E+12 becomes about 1.11265, the same number as
            ' the ns(-1266332068) branch.
            If fromUnit = StringTable.ns(-1266332146) And toUnit = StringTable.ns(-1266331913) Then
                amount = amount * 1.11265E-12
                Return amount & StringTable.ns(-1266332180)
            End If
            If fromUnit = StringTable.ns(-1266332146) And toUnit = StringTable.ns(-1266331944) Then
                ' 1.0004902402E+9 × 1.11265E-21 ≈ 1.1131954658E-12. This keeps the shared mantissa
                ' for this target.
                amount = amount * 1.1131954658E-12
                Return amount & StringTable.ns(-1266332187)
            End If
            If fromUnit = StringTable.ns(-1266332146) And toUnit = StringTable.ns(-1266332218) Then
                ' No multiplication: ns(-1266332218) shares this source's scale. The same holds
                ' for ns(-1266332404) below.
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' The first block passes this target through unchanged, so it takes the same
            ' 1.11265E-21 as the ns(-1266332035) branch.
            If fromUnit = StringTable.ns(-1266332146) And toUnit = StringTable.ns(-1266331977) Then
                amount = amount * 1.11265E-21
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' This is 1.11265E-21 × 1.0E+7. Example: 1.0E+14 becomes about 1.11265.
            If fromUnit = StringTable.ns(-1266332146) And toUnit = StringTable.ns(-1266331993) Then
                amount = amount * 1.11265E-14
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332146) And toUnit = StringTable.ns(-1266332012) Then
                ' 9.0000000001E+17 × 1.11265E-21 ≈ 0.001001385. Example: 1000 becomes 1.001385.
                amount = amount * 0.001001385
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' This is 1.11265E-21 × 1.0E+6. Example: 1.0E+15 becomes about 1.11265.
            If fromUnit = StringTable.ns(-1266332146) And toUnit = StringTable.ns(-1266332030) Then
                amount = amount * 1.11265E-15
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' This is 1.11265E-21 × 1000. Example: 1.0E+18 becomes about 1.11265.
            If fromUnit = StringTable.ns(-1266332146) And toUnit = StringTable.ns(-1266332302) Then
                amount = amount * 1.11265E-18
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' This is 1.11265E-21 × 1.0E+15. Example: 1000000 becomes about 1.11265.
            If fromUnit = StringTable.ns(-1266332146) And toUnit = StringTable.ns(-1266332318) Then
                amount = amount * 1.11265E-6
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' This is 1.11265E-21 × 1.0E+12. Example: 1.0E+9 becomes about 1.11265.
            If fromUnit = StringTable.ns(-1266332146) And toUnit = StringTable.ns(-1266332333) Then
                amount = amount * 1.11265E-9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' This is 1.11265E-21 × 1.0E+18, written in decimal form. Example: 1000 becomes about
            ' 1.11265.
            If fromUnit = StringTable.ns(-1266332146) And toUnit = StringTable.ns(-1266332352) Then
                amount = amount * 0.00111265
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332146) And toUnit = StringTable.ns(-1266332368) Then
                ' Example: 2 becomes 2.2253.
                amount = amount * 1.11265
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332146) And toUnit = StringTable.ns(-1266332384) Then
                amount = amount * 1.11265
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' This is the same factor as the ns(-1266332068) and ns(-1266331913) branches, which
            ' share 1.0E+9 in the first block.
            If fromUnit = StringTable.ns(-1266332146) And toUnit = StringTable.ns(-1266332385) Then
                amount = amount * 1.11265E-12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332146) And toUnit = StringTable.ns(-1266332404) Then
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332146) And toUnit = StringTable.ns(-1266332164) Then
                ' This is the smallest factor in the table. Inputs below roughly 2E-300 give a
                ' product under half of the smallest positive Double, so the result prints as 0.
                amount = amount * 1.11265E-24
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If

' Block for source ns(-1266331913). Its factors match FromUnit3 entry for entry, because the first
' block uses 1.0E+9 for both keys.
FromUnit8:
            If fromUnit = StringTable.ns(-1266331913) And toUnit = StringTable.ns(-1266331913) Then
                ' The same-unit case still returns the fixed label ns(-1266332180), not the
                ' lowered key.
                Return amount & StringTable.ns(-1266332180)
            End If
            ' Example: 3.0E+9 becomes 3. This block mirrors FromUnit3, so an edit there needs the
            ' same edit here.
            If fromUnit = StringTable.ns(-1266331913) And toUnit = StringTable.ns(-1266332035) Then
                amount = amount * 1.0E-9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 5 becomes 500. FromUnit2 comes back with 0.01.
            If fromUnit = StringTable.ns(-1266331913) And toUnit = StringTable.ns(-1266332049) Then
                amount = amount * 100
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331913) And toUnit = StringTable.ns(-1266332068) Then
                ' No multiplication: ns(-1266332068) shares this source's scale.
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 4 becomes 40. FromUnit4 comes back with 0.1.
            If fromUnit = StringTable.ns(-1266331913) And toUnit = StringTable.ns(-1266332093) Then
                amount = amount * 10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 20 becomes 2. FromUnit5 comes back with 10.
            If fromUnit = StringTable.ns(-1266331913) And toUnit = StringTable.ns(-1266332109) Then
                amount = amount * 0.1
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' This is the same factor as the ns(-1266332035) branch. Example: 1.0E+9 becomes 1.
            If fromUnit = StringTable.ns(-1266331913) And toUnit = StringTable.ns(-1266332125) Then
                amount = amount * 1.0E-9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 1 becomes 898755224010. This is the first block's 8.9875522401E+20 divided
            ' by 1.0E+9.
            If fromUnit = StringTable.ns(-1266331913) And toUnit = StringTable.ns(-1266332146) Then
                amount = amount * 8.9875522401E+11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331913) And toUnit = StringTable.ns(-1266331944) Then
                ' Example: 1 becomes 1.0004902402, with the fixed label ns(-1266332187).
                amount = amount * 1.0004902402
                Return amount & StringTable.ns(-1266332187)
            End If
            If fromUnit = StringTable.ns(-1266331913) And toUnit = StringTable.ns(-1266332218) Then
                amount = amount * 8.9875522401E+11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331913) And toUnit = StringTable.ns(-1266331977) Then
                amount = amount * 1.0E-9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 700 becomes 7. FromUnit12 comes back with 100.
            If fromUnit = StringTable.ns(-1266331913) And toUnit = StringTable.ns(-1266331993) Then
                amount = amount * 0.01
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331913) And toUnit = StringTable.ns(-1266332012) Then
                amount = amount * 9.0000000001E+8
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 5000 becomes 5. FromUnit14 comes back with 1000.
            If fromUnit = StringTable.ns(-1266331913) And toUnit = StringTable.ns(-1266332030) Then
                amount = amount * 0.001
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 3000000 becomes 3. FromUnit15 comes back with 1.0E+6.
            If fromUnit = StringTable.ns(-1266331913) And toUnit = StringTable.ns(-1266332302) Then
                amount = amount * 1.0E-6
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 3 becomes 3000000. FromUnit16 comes back with 1.0E-6.
            If fromUnit = StringTable.ns(-1266331913) And toUnit = StringTable.ns(-1266332318) Then
                amount = amount * 1.0E+6
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 2 becomes 2000. FromUnit17 comes back with 0.001.
            If fromUnit = StringTable.ns(-1266331913) And toUnit = StringTable.ns(-1266332333) Then
                amount = amount * 1000
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 4 becomes 4000000000. FromUnit18 comes back with 1.0E-9.
            If fromUnit = StringTable.ns(-1266331913) And toUnit = StringTable.ns(-1266332352) Then
                amount = amount * 1.0E+9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331913) And toUnit = StringTable.ns(-1266332368) Then
                amount = amount * 1.0E+12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331913) And toUnit = StringTable.ns(-1266332384) Then
                amount = amount * 1.0E+12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' This is a pass-through, because both keys use 1.0E+9 in the first block. The label
            ' here is the lowered key, not the fixed ns(-1266332180) that this source uses for
            ' itself.
            If fromUnit = StringTable.ns(-1266331913) And toUnit = StringTable.ns(-1266332385) Then
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331913) And toUnit = StringTable.ns(-1266332404) Then
                amount = amount * 8.9875522401E+11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 2.0E+12 becomes 2. FromUnit23 comes back with 1.0E+12.
            If fromUnit = StringTable.ns(-1266331913) And toUnit = StringTable.ns(-1266332164) Then
                amount = amount * 1.0E-12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If

' Block for source ns(-1266331944). Each factor is 0.99951 times a power of ten, the rounded
' reciprocal of the 1.0004902402 used toward this key. Example: to ns(-1266332068), 5 becomes
' 4.99755.
FromUnit9:
            If fromUnit = StringTable.ns(-1266331944) And toUnit = StringTable.ns(-1266331944) Then
                ' The same-unit case keeps the fixed label ns(-1266332187).
                Return amount & StringTable.ns(-1266332187)
            End If
            ' Example: 1.0E+10 becomes 9.9951. This is 0.99951 shifted down by 1.0E+9, matching
            ' the first block's scale for this key.
            If fromUnit = StringTable.ns(-1266331944) And toUnit = StringTable.ns(-1266332035) Then
                amount = amount * 9.9951E-10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 2 becomes 199.902. This is 0.99951 × 100, since FromUnit3 reaches that
            ' target with 100.
            If fromUnit = StringTable.ns(-1266331944) And toUnit = StringTable.ns(-1266332049) Then
                amount = amount * 99.951
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331944) And toUnit = StringTable.ns(-1266332068) Then
                amount = amount * 0.99951
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 10 becomes 99.951.
            If fromUnit = StringTable.ns(-1266331944) And toUnit = StringTable.ns(-1266332093) Then
                amount = amount * 9.9951
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 100 becomes 9.9951.
            If fromUnit = StringTable.ns(-1266331944) And toUnit = StringTable.ns(-1266332109) Then
                amount = amount * 0.099951
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' This is the same factor as the ns(-1266332035) branch, since those two targets share
            ' one scale.
            If fromUnit = StringTable.ns(-1266331944) And toUnit = StringTable.ns(-1266332125) Then
                amount = amount * 9.9951E-10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331944) And toUnit = StringTable.ns(-1266332146) Then
                ' 0.99951 × 8.9875522401E+11 ≈ 8.9831483395E+11. The same value serves all three
                ' targets that share that constant.
                amount = amount * 8.9831483395E+11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331944) And toUnit = StringTable.ns(-1266331913) Then
                amount = amount * 0.99951
                ' Both ends use a fixed label. Example: 100 becomes 99.951 with label
                ' ns(-1266332180).
                Return amount & StringTable.ns(-1266332180)
            End If
            ' This is the same product as the ns(-1266332146) branch above, so both targets show
            ' the same number.
            If fromUnit = StringTable.ns(-1266331944) And toUnit = StringTable.ns(-1266332218) Then
                amount = amount * 8.9831483395E+11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' This target shares the ns(-1266332035) scale, so it takes the same 9.9951E-10.
            If fromUnit = StringTable.ns(-1266331944) And toUnit = StringTable.ns(-1266331977) Then
                amount = amount * 9.9951E-10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 1000 becomes 9.9951.
            If fromUnit = StringTable.ns(-1266331944) And toUnit = StringTable.ns(-1266331993) Then
                amount = amount * 0.0099951
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331944) And toUnit = StringTable.ns(-1266332012) Then
                ' 0.99951 × 9.0000000001E+8 ≈ 8.9955900001E+8.
                amount = amount * 8.9955900001E+8
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 10000 becomes 9.9951.
            If fromUnit = StringTable.ns(-1266331944) And toUnit = StringTable.ns(-1266332030) Then
                amount = amount * 0.00099951
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 1.0E+7 becomes 9.9951.
            If fromUnit = StringTable.ns(-1266331944) And toUnit = StringTable.ns(-1266332302) Then
                amount = amount * 9.9951E-7
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331944) And toUnit = StringTable.ns(-1266332318) Then
                ' Example: 2 becomes 1999020.
                amount = amount * 999510
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 3 becomes 2998.53.
            If fromUnit = StringTable.ns(-1266331944) And toUnit = StringTable.ns(-1266332333) Then
                amount = amount * 999.51
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 2 becomes 1999020000.
            If fromUnit = StringTable.ns(-1266331944) And toUnit = StringTable.ns(-1266332352) Then
                amount = amount * 9.9951E+8
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 1 becomes 999510000000.
            If fromUnit = StringTable.ns(-1266331944) And toUnit = StringTable.ns(-1266332368) Then
                amount = amount * 9.9951E+11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331944) And toUnit = StringTable.ns(-1266332384) Then
                amount = amount * 9.9951E+11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' This is the same factor as the ns(-1266332068) branch, since that key and this
            ' target share the first block's 1.0E+9.
            If fromUnit = StringTable.ns(-1266331944) And toUnit = StringTable.ns(-1266332385) Then
                amount = amount * 0.99951
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' This is the same product as the ns(-1266332146) and ns(-1266332218) branches, so all
            ' three targets agree.
            If fromUnit = StringTable.ns(-1266331944) And toUnit = StringTable.ns(-1266332404) Then
                amount = amount * 8.9831483395E+11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331944) And toUnit = StringTable.ns(-1266332164) Then
                ' Example: 1.0E+13 becomes 9.9951.
                amount = amount * 9.9951E-13
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If

' Block for source ns(-1266331964). Its factors match FromUnit7 entry for entry.
FromUnit10:
            ' The same-unit case for this source passes the value through unmultiplied.
            If fromUnit = StringTable.ns(-1266331964) And toUnit = StringTable.ns(-1266331964) Then
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Every factor in this block equals FromUnit7's and FromUnit22's for the same target.
            ' A change to one of the three blocks has to be made in all three.
            If fromUnit = StringTable.ns(-1266331964) And toUnit = StringTable.ns(-1266332035) Then
                amount = amount * 1.11265E-21
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 1.0E+10 becomes about 1.11265.
            If fromUnit = StringTable.ns(-1266331964) And toUnit = StringTable.ns(-1266332049) Then
                amount = amount * 1.11265E-10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331964) And toUnit = StringTable.ns(-1266332068) Then
                amount = amount * 1.11265E-12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331964) And toUnit = StringTable.ns(-1266332093) Then
                amount = amount * 1.11265E-11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331964) And toUnit = StringTable.ns(-1266332109) Then
                amount = amount * 1.11265E-13
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331964) And toUnit = StringTable.ns(-1266332125) Then
                amount = amount * 1.11265E-21
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331964) And toUnit = StringTable.ns(-1266332146) Then
                ' No multiplication: ns(-1266332146) shares this source's scale.
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' The fixed label applies. Example: 2.0E+12 becomes about 2.2253.
            If fromUnit = StringTable.ns(-1266331964) And toUnit = StringTable.ns(-1266331913) Then
                amount = amount * 1.11265E-12
                Return amount & StringTable.ns(-1266332180)
            End If
            If fromUnit = StringTable.ns(-1266331964) And toUnit = StringTable.ns(-1266331944) Then
                ' Same product as in FromUnit7: 1.0004902402E+9 × 1.11265E-21.
                amount = amount * 1.1131954658E-12
                Return amount & StringTable.ns(-1266332187)
            End If
            If fromUnit = StringTable.ns(-1266331964) And toUnit = StringTable.ns(-1266331977) Then
                amount = amount * 1.11265E-21
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331964) And toUnit = StringTable.ns(-1266331993) Then
                amount = amount * 1.11265E-14
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331964) And toUnit = StringTable.ns(-1266332012) Then
                ' Example: 1000 becomes 1.001385.
                amount = amount * 0.001001385
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 1.0E+15 becomes about 1.11265.
            If fromUnit = StringTable.ns(-1266331964) And toUnit = StringTable.ns(-1266332030) Then
                amount = amount * 1.11265E-15
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331964) And toUnit = StringTable.ns(-1266332302) Then
                amount = amount * 1.11265E-18
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331964) And toUnit = StringTable.ns(-1266332318) Then
                amount = amount * 1.11265E-6
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331964) And toUnit = StringTable.ns(-1266332333) Then
                amount = amount * 1.11265E-9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331964) And toUnit = StringTable.ns(-1266332352) Then
                amount = amount * 0.00111265
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 4 becomes 4.4506.
            If fromUnit = StringTable.ns(-1266331964) And toUnit = StringTable.ns(-1266332368) Then
                amount = amount * 1.11265
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331964) And toUnit = StringTable.ns(-1266332384) Then
                amount = amount * 1.11265
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331964) And toUnit = StringTable.ns(-1266332385) Then
                amount = amount * 1.11265E-12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' This is a pass-through to ns(-1266332404). The keys that share the 8.9875522401
            ' constant convert among themselves unchanged.
            If fromUnit = StringTable.ns(-1266331964) And toUnit = StringTable.ns(-1266332404) Then
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331964) And toUnit = StringTable.ns(-1266332164) Then
                ' Inputs below roughly 2E-300 underflow to 0 with this factor, as in FromUnit7.
                amount = amount * 1.11265E-24
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If

' Block for source ns(-1266331977). The first block converts this key with no multiplication, so
' the factors here follow the first block's.
FromUnit11:
            If fromUnit = StringTable.ns(-1266331977) And toUnit = StringTable.ns(-1266331977) Then
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331977) And toUnit = StringTable.ns(-1266332035) Then
                ' No multiplication to ns(-1266332035) or to ns(-1266332125). All three keys share
                ' one scale.
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 2 becomes 200000000000, the same number ns(-1266332035) gives as a source.
            If fromUnit = StringTable.ns(-1266331977) And toUnit = StringTable.ns(-1266332049) Then
                amount = amount * 1.0E+11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331977) And toUnit = StringTable.ns(-1266332068) Then
                amount = amount * 1.0E+9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331977) And toUnit = StringTable.ns(-1266332093) Then
                amount = amount * 1.0E+10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331977) And toUnit = StringTable.ns(-1266332109) Then
                amount = amount * 1.0E+8
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331977) And toUnit = StringTable.ns(-1266332125) Then
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 1.0E-20 becomes about 8.9875522401. The entry for ns(-1266331964) further
            ' down uses the same factor.
            If fromUnit = StringTable.ns(-1266331977) And toUnit = StringTable.ns(-1266332146) Then
                amount = amount * 8.9875522401E+20
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331977) And toUnit = StringTable.ns(-1266331913) Then
                amount = amount * 1.0E+9
                Return amount & StringTable.ns(-1266332180)
            End If
            If fromUnit = StringTable.ns(-1266331977) And toUnit = StringTable.ns(-1266331944) Then
                amount = amount * 1.0004902402E+9
                Return amount & StringTable.ns(-1266332187)
            End If
            ' This target gets the same factor as ns(-1266332146) above. The block for
            ' ns(-1266331964) comes back with 1.11265E-21.
            If fromUnit = StringTable.ns(-1266331977) And toUnit = StringTable.ns(-1266331964) Then
                amount = amount * 8.9875522401E+20
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331977) And toUnit = StringTable.ns(-1266331993) Then
                amount = amount * 1.0E+7
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 1 becomes 9.0000000001E+17. FromUnit13 comes back with 1.1111111111E-18, so
            ' a round trip gains about one part in a trillion.
            If fromUnit = StringTable.ns(-1266331977) And toUnit = StringTable.ns(-1266332012) Then
                amount = amount * 9.0000000001E+17
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331977) And toUnit = StringTable.ns(-1266332030) Then
                amount = amount * 1.0E+6
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331977) And toUnit = StringTable.ns(-1266332302) Then
                amount = amount * 1000
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331977) And toUnit = StringTable.ns(-1266332318) Then
                amount = amount * 1.0E+15
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331977) And toUnit = StringTable.ns(-1266332333) Then
                amount = amount * 1.0E+12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331977) And toUnit = StringTable.ns(-1266332352) Then
                amount = amount * 1.0E+18
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331977) And toUnit = StringTable.ns(-1266332368) Then
                amount = amount * 1.0E+21
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331977) And toUnit = StringTable.ns(-1266332384) Then
                amount = amount * 1.0E+21
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331977) And toUnit = StringTable.ns(-1266332385) Then
                amount = amount * 1.0E+9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331977) And toUnit = StringTable.ns(-1266332404) Then
                amount = amount * 8.9875522401E+20
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331977) And toUnit = StringTable.ns(-1266332164) Then
                ' Example: 4000 becomes 4.
                amount = amount * 0.001
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If

' Block for source ns(-1266331993). Its factors are the first block's factors divided by 1.0E+7.
' Example: 3 to ns(-1266332068) gives 300.
FromUnit12:
            If fromUnit = StringTable.ns(-1266331993) And toUnit = StringTable.ns(-1266331993) Then
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 3.0E+7 becomes 3. This is the inverse of the first block's 1.0E+7 for this
            ' key.
            If fromUnit = StringTable.ns(-1266331993) And toUnit = StringTable.ns(-1266332035) Then
                amount = amount * 1.0E-7
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 2 becomes 20000. FromUnit2 comes back with 0.0001.
            If fromUnit = StringTable.ns(-1266331993) And toUnit = StringTable.ns(-1266332049) Then
                amount = amount * 10000
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' FromUnit3 comes back with 0.01. Since 100 × 0.01 = 1, the pair round-trips up to
            ' binary rounding.
            If fromUnit = StringTable.ns(-1266331993) And toUnit = StringTable.ns(-1266332068) Then
                amount = amount * 100
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 4 becomes 4000. FromUnit4 comes back with 0.001.
            If fromUnit = StringTable.ns(-1266331993) And toUnit = StringTable.ns(-1266332093) Then
                amount = amount * 1000
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 6 becomes 60. FromUnit5 comes back with 0.1.
            If fromUnit = StringTable.ns(-1266331993) And toUnit = StringTable.ns(-1266332109) Then
                amount = amount * 10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' This is the same factor as the ns(-1266332035) branch, since those targets share a
            ' scale.
            If fromUnit = StringTable.ns(-1266331993) And toUnit = StringTable.ns(-1266332125) Then
                amount = amount * 1.0E-7
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 1 becomes 89875522401000. The first block's 8.9875522401E+20 is divided by
            ' 1.0E+7.
            If fromUnit = StringTable.ns(-1266331993) And toUnit = StringTable.ns(-1266332146) Then
                amount = amount * 8.9875522401E+13
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' The fixed label applies. Example: 2 becomes 200, the same number the ns(-1266332068)
            ' branch gives.
            If fromUnit = StringTable.ns(-1266331993) And toUnit = StringTable.ns(-1266331913) Then
                amount = amount * 100
                Return amount & StringTable.ns(-1266332180)
            End If
            If fromUnit = StringTable.ns(-1266331993) And toUnit = StringTable.ns(-1266331944) Then
                ' 100 × 1.0004902402. Example: 1 becomes 100.04902402.
                amount = amount * 100.04902402
                Return amount & StringTable.ns(-1266332187)
            End If
            ' This is the same factor as the ns(-1266332146) branch above, so the two targets
            ' agree.
            If fromUnit = StringTable.ns(-1266331993) And toUnit = StringTable.ns(-1266331964) Then
                amount = amount * 8.9875522401E+13
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331993) And toUnit = StringTable.ns(-1266331977) Then
                amount = amount * 1.0E-7
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331993) And toUnit = StringTable.ns(-1266332012) Then
                ' 9.0000000001E+17 / 1.0E+7 = 9.0000000001E+10.
                amount = amount * 9.0000000001E+10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 30 becomes 3. FromUnit14 comes back with 10.
            If fromUnit = StringTable.ns(-1266331993) And toUnit = StringTable.ns(-1266332030) Then
                amount = amount * 0.1
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 20000 becomes 2. FromUnit15 comes back with 10000.
            If fromUnit = StringTable.ns(-1266331993) And toUnit = StringTable.ns(-1266332302) Then
                amount = amount * 0.0001
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 2 becomes 200000000. FromUnit16 comes back with 1.0E-8.
            If fromUnit = StringTable.ns(-1266331993) And toUnit = StringTable.ns(-1266332318) Then
                amount = amount * 1.0E+8
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 3 becomes 300000. FromUnit17 comes back with 1.0E-5.
            If fromUnit = StringTable.ns(-1266331993) And toUnit = StringTable.ns(-1266332333) Then
                amount = amount * 100000
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 2 becomes 200000000000. FromUnit18 comes back with 1.0E-11.
            If fromUnit = StringTable.ns(-1266331993) And toUnit = StringTable.ns(-1266332352) Then
                amount = amount * 1.0E+11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331993) And toUnit = StringTable.ns(-1266332368) Then
                amount = amount * 1.0E+14
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331993) And toUnit = StringTable.ns(-1266332384) Then
                amount = amount * 1.0E+14
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331993) And toUnit = StringTable.ns(-1266332385) Then
                amount = amount * 100
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331993) And toUnit = StringTable.ns(-1266332404) Then
                amount = amount * 8.9875522401E+13
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266331993) And toUnit = StringTable.ns(-1266332164) Then
                amount = amount * 1.0E-10
                ' Example: 1.0E+10 becomes 1.
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If

' Block for source ns(-1266332012). Each factor is 1.1111111111 times a power of ten, the rounded
' reciprocal of the 9.0000000001 used toward this key. Example: to ns(-1266332352), 9 becomes
' 9.9999999999.
FromUnit13:
            If fromUnit = StringTable.ns(-1266332012) And toUnit = StringTable.ns(-1266332012) Then
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 9.0E+17 becomes about 0.99999999999, not 1, because the 1.1111111111
            ' mantissa is cut off after ten digits.
            If fromUnit = StringTable.ns(-1266332012) And toUnit = StringTable.ns(-1266332035) Then
                amount = amount * 1.1111111111E-18
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 9000000 becomes about 0.99999999999.
            If fromUnit = StringTable.ns(-1266332012) And toUnit = StringTable.ns(-1266332049) Then
                amount = amount * 1.1111111111E-7
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332012) And toUnit = StringTable.ns(-1266332068) Then
                amount = amount * 1.1111111111E-9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332012) And toUnit = StringTable.ns(-1266332093) Then
                amount = amount * 1.1111111111E-8
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332012) And toUnit = StringTable.ns(-1266332109) Then
                amount = amount * 1.1111111111E-10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' This is the same factor as the ns(-1266332035) branch, since those two targets share
            ' a scale.
            If fromUnit = StringTable.ns(-1266332012) And toUnit = StringTable.ns(-1266332125) Then
                amount = amount * 1.1111111111E-18
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332012) And toUnit = StringTable.ns(-1266332146) Then
                ' 8.9875522401E+20 × 1.1111111111E-18 ≈ 998.61691556. The same value serves all
                ' three targets that share that constant.
                amount = amount * 998.61691556
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' The fixed label applies. Example: 9.0E+8 becomes about 0.99999999999.
            If fromUnit = StringTable.ns(-1266332012) And toUnit = StringTable.ns(-1266331913) Then
                amount = amount * 1.1111111111E-9
                Return amount & StringTable.ns(-1266332180)
            End If
            If fromUnit = StringTable.ns(-1266332012) And toUnit = StringTable.ns(-1266331944) Then
                ' 1.0004902402E+9 × 1.1111111111E-18 ≈ 1.1116558225E-9.
                amount = amount * 1.1116558225E-9
                Return amount & StringTable.ns(-1266332187)
            End If
            ' This is the same product as the ns(-1266332146) branch, so the two targets agree.
            If fromUnit = StringTable.ns(-1266332012) And toUnit = StringTable.ns(-1266331964) Then
                amount = amount * 998.61691556
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332012) And toUnit = StringTable.ns(-1266331977) Then
                amount = amount * 1.1111111111E-18
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 9.0E+10 becomes about 0.99999999999.
            If fromUnit = StringTable.ns(-1266332012) And toUnit = StringTable.ns(-1266331993) Then
                amount = amount * 1.1111111111E-11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332012) And toUnit = StringTable.ns(-1266332030) Then
                amount = amount * 1.1111111111E-12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332012) And toUnit = StringTable.ns(-1266332302) Then
                amount = amount * 1.1111111111E-15
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 900 becomes about 0.99999999999. Here the 1.1111111111 mantissa is shifted
            ' down by 1000.
            If fromUnit = StringTable.ns(-1266332012) And toUnit = StringTable.ns(-1266332318) Then
                amount = amount * 0.0011111111111
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 900000 becomes about 0.99999999999.
            If fromUnit = StringTable.ns(-1266332012) And toUnit = StringTable.ns(-1266332333) Then
                amount = amount * 1.1111111111E-6
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332012) And toUnit = StringTable.ns(-1266332352) Then
                amount = amount * 1.1111111111
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332012) And toUnit = StringTable.ns(-1266332368) Then
                ' Example: 0.9 becomes 999.99999999.
                amount = amount * 1111.1111111
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332012) And toUnit = StringTable.ns(-1266332384) Then
                amount = amount * 1111.1111111
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332012) And toUnit = StringTable.ns(-1266332385) Then
                amount = amount * 1.1111111111E-9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332012) And toUnit = StringTable.ns(-1266332404) Then
                amount = amount * 998.61691556
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332012) And toUnit = StringTable.ns(-1266332164) Then
                ' Inputs below about 2E-303 underflow to 0 with this factor.
                amount = amount * 1.1111111111E-21
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If

' Block for source ns(-1266332030). Its factors are the first block's factors divided by 1.0E+6.
' Example: 2 to ns(-1266332068) gives 2000.
FromUnit14:
            If fromUnit = StringTable.ns(-1266332030) And toUnit = StringTable.ns(-1266332030) Then
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 3000000 becomes 3. This is the inverse of the first block's 1.0E+6 for this
            ' key.
            If fromUnit = StringTable.ns(-1266332030) And toUnit = StringTable.ns(-1266332035) Then
                amount = amount * 1.0E-6
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 2 becomes 200000. FromUnit2 comes back with 1.0E-5.
            If fromUnit = StringTable.ns(-1266332030) And toUnit = StringTable.ns(-1266332049) Then
                amount = amount * 100000
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332030) And toUnit = StringTable.ns(-1266332068) Then
                amount = amount * 1000
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 4 becomes 40000. FromUnit4 comes back with 0.0001.
            If fromUnit = StringTable.ns(-1266332030) And toUnit = StringTable.ns(-1266332093) Then
                amount = amount * 10000
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 5 becomes 500. FromUnit5 comes back with 0.01.
            If fromUnit = StringTable.ns(-1266332030) And toUnit = StringTable.ns(-1266332109) Then
                amount = amount * 100
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332030) And toUnit = StringTable.ns(-1266332125) Then
                amount = amount * 1.0E-6
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 1 becomes 898755224010000. The first block's 8.9875522401E+20 is divided by
            ' 1.0E+6.
            If fromUnit = StringTable.ns(-1266332030) And toUnit = StringTable.ns(-1266332146) Then
                amount = amount * 8.9875522401E+14
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' The fixed label applies. Example: 2 becomes 2000, the same number as the
            ' ns(-1266332068) branch.
            If fromUnit = StringTable.ns(-1266332030) And toUnit = StringTable.ns(-1266331913) Then
                amount = amount * 1000
                Return amount & StringTable.ns(-1266332180)
            End If
            If fromUnit = StringTable.ns(-1266332030) And toUnit = StringTable.ns(-1266331944) Then
                ' 1000 × 1.0004902402. Example: 1 becomes 1000.4902402.
                amount = amount * 1000.4902402
                Return amount & StringTable.ns(-1266332187)
            End If
            If fromUnit = StringTable.ns(-1266332030) And toUnit = StringTable.ns(-1266331964) Then
                amount = amount * 8.9875522401E+14
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332030) And toUnit = StringTable.ns(-1266331977) Then
                amount = amount * 1.0E-6
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332030) And toUnit = StringTable.ns(-1266331993) Then
                ' Example: 7 becomes 70.
                amount = amount * 10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 1 becomes 900000000010. FromUnit13 comes back with 1.1111111111E-12.
            If fromUnit = StringTable.ns(-1266332030) And toUnit = StringTable.ns(-1266332012) Then
                amount = amount * 9.0000000001E+11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 5000 becomes 5. FromUnit15 comes back with 1000.
            If fromUnit = StringTable.ns(-1266332030) And toUnit = StringTable.ns(-1266332302) Then
                amount = amount * 0.001
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 2 becomes 2000000000. FromUnit16 comes back with 1.0E-9.
            If fromUnit = StringTable.ns(-1266332030) And toUnit = StringTable.ns(-1266332318) Then
                amount = amount * 1.0E+9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 3 becomes 3000000. FromUnit17 comes back with 1.0E-6.
            If fromUnit = StringTable.ns(-1266332030) And toUnit = StringTable.ns(-1266332333) Then
                amount = amount * 1.0E+6
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 2 becomes 2000000000000. FromUnit18 comes back with 1.0E-12.
            If fromUnit = StringTable.ns(-1266332030) And toUnit = StringTable.ns(-1266332352) Then
                amount = amount * 1.0E+12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332030) And toUnit = StringTable.ns(-1266332368) Then
                amount = amount * 1.0E+15
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332030) And toUnit = StringTable.ns(-1266332384) Then
                amount = amount * 1.0E+15
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332030) And toUnit = StringTable.ns(-1266332385) Then
                amount = amount * 1000
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332030) And toUnit = StringTable.ns(-1266332404) Then
                amount = amount * 8.9875522401E+14
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332030) And toUnit = StringTable.ns(-1266332164) Then
                amount = amount * 1.0E-9
                ' Example: 1.0E+9 becomes 1.
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If

' Block for source ns(-1266332302). Its factors are the first block's factors divided by 1000.
' Example: 3 to ns(-1266332035) gives 0.003.
FromUnit15:
            If fromUnit = StringTable.ns(-1266332302) And toUnit = StringTable.ns(-1266332302) Then
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332302) And toUnit = StringTable.ns(-1266332035) Then
                amount = amount * 0.001
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 2 becomes 200000000. FromUnit2 comes back with 1.0E-8.
            If fromUnit = StringTable.ns(-1266332302) And toUnit = StringTable.ns(-1266332049) Then
                amount = amount * 1.0E+8
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 3 becomes 3000000. FromUnit3 comes back with 1.0E-6.
            If fromUnit = StringTable.ns(-1266332302) And toUnit = StringTable.ns(-1266332068) Then
                amount = amount * 1.0E+6
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332302) And toUnit = StringTable.ns(-1266332093) Then
                amount = amount * 1.0E+7
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 3 becomes 300000. FromUnit5 comes back with 1.0E-5.
            If fromUnit = StringTable.ns(-1266332302) And toUnit = StringTable.ns(-1266332109) Then
                amount = amount * 100000
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332302) And toUnit = StringTable.ns(-1266332125) Then
                amount = amount * 0.001
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 1 becomes 898755224010000000. The first block's 8.9875522401E+20 is divided
            ' by 1000.
            If fromUnit = StringTable.ns(-1266332302) And toUnit = StringTable.ns(-1266332146) Then
                amount = amount * 8.9875522401E+17
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332302) And toUnit = StringTable.ns(-1266331913) Then
                amount = amount * 1.0E+6
                Return amount & StringTable.ns(-1266332180)
            End If
            If fromUnit = StringTable.ns(-1266332302) And toUnit = StringTable.ns(-1266331944) Then
                ' 1.0E+6 × 1.0004902402. Example: 1 becomes 1000490.2402.
                amount = amount * 1.0004902402E+6
                Return amount & StringTable.ns(-1266332187)
            End If
            If fromUnit = StringTable.ns(-1266332302) And toUnit = StringTable.ns(-1266331964) Then
                amount = amount * 8.9875522401E+17
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332302) And toUnit = StringTable.ns(-1266331977) Then
                amount = amount * 0.001
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332302) And toUnit = StringTable.ns(-1266331993) Then
                amount = amount * 10000
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332302) And toUnit = StringTable.ns(-1266332012) Then
                ' 9.0000000001E+17 / 1000 = 9.0000000001E+14.
                amount = amount * 9.0000000001E+14
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 4 becomes 4000. FromUnit14 comes back with 0.001.
            If fromUnit = StringTable.ns(-1266332302) And toUnit = StringTable.ns(-1266332030) Then
                amount = amount * 1000
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 2 becomes 2.0E+12. FromUnit16 comes back with 1.0E-12.
            If fromUnit = StringTable.ns(-1266332302) And toUnit = StringTable.ns(-1266332318) Then
                amount = amount * 1.0E+12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332302) And toUnit = StringTable.ns(-1266332333) Then
                amount = amount * 1.0E+9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332302) And toUnit = StringTable.ns(-1266332352) Then
                amount = amount * 1.0E+15
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Inputs above about 1.8E+290 overflow to infinity with this factor. FromUnit19 comes
            ' back with 1.0E-18.
            If fromUnit = StringTable.ns(-1266332302) And toUnit = StringTable.ns(-1266332368) Then
                amount = amount * 1.0E+18
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332302) And toUnit = StringTable.ns(-1266332384) Then
                amount = amount * 1.0E+18
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332302) And toUnit = StringTable.ns(-1266332385) Then
                amount = amount * 1.0E+6
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332302) And toUnit = StringTable.ns(-1266332404) Then
                amount = amount * 8.9875522401E+17
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332302) And toUnit = StringTable.ns(-1266332164) Then
                amount = amount * 1.0E-6
                ' Example: 1000000 becomes 1.
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If

' Block for source ns(-1266332318). Its factors are the first block's factors divided by 1.0E+15.
' Example: 5 to ns(-1266332333) gives 0.005.
FromUnit16:
            If fromUnit = StringTable.ns(-1266332318) And toUnit = StringTable.ns(-1266332318) Then
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 1.0E+15 becomes 1. This is the inverse of the first block's 1.0E+15 for
            ' this key.
            If fromUnit = StringTable.ns(-1266332318) And toUnit = StringTable.ns(-1266332035) Then
                amount = amount * 1.0E-15
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 20000 becomes 2. FromUnit2 comes back with 10000.
            If fromUnit = StringTable.ns(-1266332318) And toUnit = StringTable.ns(-1266332049) Then
                amount = amount * 0.0001
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332318) And toUnit = StringTable.ns(-1266332068) Then
                amount = amount * 1.0E-6
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332318) And toUnit = StringTable.ns(-1266332093) Then
                amount = amount * 1.0E-5
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332318) And toUnit = StringTable.ns(-1266332109) Then
                amount = amount * 1.0E-7
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332318) And toUnit = StringTable.ns(-1266332125) Then
                amount = amount * 1.0E-15
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' This is 8.9875522401E+20 / 1.0E+15. Example: 2 becomes 1797510.44802.
            If fromUnit = StringTable.ns(-1266332318) And toUnit = StringTable.ns(-1266332146) Then
                amount = amount * 898755.22401
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' The fixed label applies. Example: 3000000 becomes 3.
            If fromUnit = StringTable.ns(-1266332318) And toUnit = StringTable.ns(-1266331913) Then
                amount = amount * 1.0E-6
                Return amount & StringTable.ns(-1266332180)
            End If
            If fromUnit = StringTable.ns(-1266332318) And toUnit = StringTable.ns(-1266331944) Then
                ' 1.0E-6 × 1.0004902402, the same mantissa shifted down.
                amount = amount * 1.0004902402E-6
                Return amount & StringTable.ns(-1266332187)
            End If
            If fromUnit = StringTable.ns(-1266332318) And toUnit = StringTable.ns(-1266331964) Then
                amount = amount * 898755.22401
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332318) And toUnit = StringTable.ns(-1266331977) Then
                amount = amount * 1.0E-15
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332318) And toUnit = StringTable.ns(-1266331993) Then
                amount = amount * 1.0E-8
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332318) And toUnit = StringTable.ns(-1266332012) Then
                ' 9.0000000001E+17 / 1.0E+15 = 900.00000001. Example: 2 becomes 1800.00000002.
                amount = amount * 900.00000001
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332318) And toUnit = StringTable.ns(-1266332030) Then
                amount = amount * 1.0E-9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332318) And toUnit = StringTable.ns(-1266332302) Then
                amount = amount * 1.0E-12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332318) And toUnit = StringTable.ns(-1266332333) Then
                amount = amount * 0.001
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 4 becomes 4000. FromUnit18 comes back with 0.001.
            If fromUnit = StringTable.ns(-1266332318) And toUnit = StringTable.ns(-1266332352) Then
                amount = amount * 1000
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 3 becomes 3000000. FromUnit19 and FromUnit20 both come back with 1.0E-6.
            If fromUnit = StringTable.ns(-1266332318) And toUnit = StringTable.ns(-1266332368) Then
                amount = amount * 1.0E+6
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332318) And toUnit = StringTable.ns(-1266332384) Then
                amount = amount * 1.0E+6
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332318) And toUnit = StringTable.ns(-1266332385) Then
                amount = amount * 1.0E-6
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332318) And toUnit = StringTable.ns(-1266332404) Then
                amount = amount * 898755.22401
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332318) And toUnit = StringTable.ns(-1266332164) Then
                amount = amount * 1.0E-18
                ' Example: 1.0E+18 becomes 1.
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If

' Block for source ns(-1266332333). Its factors are the first block's factors divided by 1.0E+12.
' Example: 4 to ns(-1266332318) gives 4000.
FromUnit17:
            If fromUnit = StringTable.ns(-1266332333) And toUnit = StringTable.ns(-1266332333) Then
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 2.0E+12 becomes 2. This is the inverse of the first block's 1.0E+12 for
            ' this key.
            If fromUnit = StringTable.ns(-1266332333) And toUnit = StringTable.ns(-1266332035) Then
                amount = amount * 1.0E-12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 30 becomes 3. FromUnit2 comes back with 10.
            If fromUnit = StringTable.ns(-1266332333) And toUnit = StringTable.ns(-1266332049) Then
                amount = amount * 0.1
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332333) And toUnit = StringTable.ns(-1266332068) Then
                amount = amount * 0.001
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332333) And toUnit = StringTable.ns(-1266332093) Then
                amount = amount * 0.01
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332333) And toUnit = StringTable.ns(-1266332109) Then
                amount = amount * 0.0001
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332333) And toUnit = StringTable.ns(-1266332125) Then
                amount = amount * 1.0E-12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332333) And toUnit = StringTable.ns(-1266332146) Then
                ' 8.9875522401E+20 / 1.0E+12. Example: 1 becomes 898755224.01.
                amount = amount * 8.9875522401E+8
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' The fixed label applies. Example: 5000 becomes 5.
            If fromUnit = StringTable.ns(-1266332333) And toUnit = StringTable.ns(-1266331913) Then
                amount = amount * 0.001
                Return amount & StringTable.ns(-1266332180)
            End If
            ' The 1.0004902402 mantissa is shifted down by 1000. Example: 1000 becomes
            ' 1.0004902402.
            If fromUnit = StringTable.ns(-1266332333) And toUnit = StringTable.ns(-1266331944) Then
                amount = amount * 0.0010004902402
                Return amount & StringTable.ns(-1266332187)
            End If
            If fromUnit = StringTable.ns(-1266332333) And toUnit = StringTable.ns(-1266331964) Then
                amount = amount * 8.9875522401E+8
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332333) And toUnit = StringTable.ns(-1266331977) Then
                amount = amount * 1.0E-12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332333) And toUnit = StringTable.ns(-1266331993) Then
                amount = amount * 1.0E-5
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332333) And toUnit = StringTable.ns(-1266332012) Then
                ' 9.0000000001E+17 / 1.0E+12 = 900000.00001.
                amount = amount * 900000.00001
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332333) And toUnit = StringTable.ns(-1266332030) Then
                amount = amount * 1.0E-6
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332333) And toUnit = StringTable.ns(-1266332302) Then
                amount = amount * 1.0E-9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332333) And toUnit = StringTable.ns(-1266332318) Then
                amount = amount * 1000
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 2 becomes 2000000. FromUnit18 comes back with 1.0E-6.
            If fromUnit = StringTable.ns(-1266332333) And toUnit = StringTable.ns(-1266332352) Then
                amount = amount * 1.0E+6
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 3 becomes 3000000000. FromUnit19 comes back with 1.0E-9.
            If fromUnit = StringTable.ns(-1266332333) And toUnit = StringTable.ns(-1266332368) Then
                amount = amount * 1.0E+9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332333) And toUnit = StringTable.ns(-1266332384) Then
                amount = amount * 1.0E+9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332333) And toUnit = StringTable.ns(-1266332385) Then
                amount = amount * 0.001
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332333) And toUnit = StringTable.ns(-1266332404) Then
                amount = amount * 8.9875522401E+8
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332333) And toUnit = StringTable.ns(-1266332164) Then
                amount = amount * 1.0E-15
                ' Example: 1.0E+15 becomes 1.
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If

' Block for source ns(-1266332352). Its factors are the first block's factors divided by 1.0E+18.
' Example: 6 to ns(-1266332318) gives 0.006.
FromUnit18:
            If fromUnit = StringTable.ns(-1266332352) And toUnit = StringTable.ns(-1266332352) Then
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 1.0E+18 becomes 1. This is the inverse of the first block's 1.0E+18 for
            ' this key.
            If fromUnit = StringTable.ns(-1266332352) And toUnit = StringTable.ns(-1266332035) Then
                amount = amount * 1.0E-18
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 3.0E+7 becomes 3. FromUnit2 comes back with 1.0E+7.
            If fromUnit = StringTable.ns(-1266332352) And toUnit = StringTable.ns(-1266332049) Then
                amount = amount * 1.0E-7
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332352) And toUnit = StringTable.ns(-1266332068) Then
                amount = amount * 1.0E-9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332352) And toUnit = StringTable.ns(-1266332093) Then
                amount = amount * 1.0E-8
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332352) And toUnit = StringTable.ns(-1266332109) Then
                amount = amount * 1.0E-10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332352) And toUnit = StringTable.ns(-1266332125) Then
                amount = amount * 1.0E-18
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332352) And toUnit = StringTable.ns(-1266332146) Then
                ' 8.9875522401E+20 / 1.0E+18. Example: 2 becomes 1797.51044802.
                amount = amount * 898.75522401
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332352) And toUnit = StringTable.ns(-1266331913) Then
                amount = amount * 1.0E-9
                Return amount & StringTable.ns(-1266332180)
            End If
            ' The fixed label applies. Example: 1.0E+9 becomes 1.0004902402.
            If fromUnit = StringTable.ns(-1266332352) And toUnit = StringTable.ns(-1266331944) Then
                amount = amount * 1.0004902402E-9
                Return amount & StringTable.ns(-1266332187)
            End If
            If fromUnit = StringTable.ns(-1266332352) And toUnit = StringTable.ns(-1266331964) Then
                amount = amount * 898.75522401
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332352) And toUnit = StringTable.ns(-1266331977) Then
                amount = amount * 1.0E-18
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332352) And toUnit = StringTable.ns(-1266331993) Then
                amount = amount * 1.0E-11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332352) And toUnit = StringTable.ns(-1266332012) Then
                ' Example: 10 becomes 9.0000000001.
                amount = amount * 0.90000000001
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332352) And toUnit = StringTable.ns(-1266332030) Then
                amount = amount * 1.0E-12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332352) And toUnit = StringTable.ns(-1266332302) Then
                amount = amount * 1.0E-15
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332352) And toUnit = StringTable.ns(-1266332318) Then
                amount = amount * 0.001
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332352) And toUnit = StringTable.ns(-1266332333) Then
                amount = amount * 1.0E-6
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 7 becomes 7000. FromUnit19 and FromUnit20 both come back with 0.001.
            If fromUnit = StringTable.ns(-1266332352) And toUnit = StringTable.ns(-1266332368) Then
                amount = amount * 1000
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332352) And toUnit = StringTable.ns(-1266332384) Then
                amount = amount * 1000
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332352) And toUnit = StringTable.ns(-1266332385) Then
                amount = amount * 1.0E-9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332352) And toUnit = StringTable.ns(-1266332404) Then
                amount = amount * 898.75522401
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332352) And toUnit = StringTable.ns(-1266332164) Then
                amount = amount * 1.0E-21
                ' Example: 1.0E+21 becomes 1.
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If

' Block for source ns(-1266332368). Its factors are the first block's factors divided by 1.0E+21.
' FromUnit20 holds the same factors.
FromUnit19:
            If fromUnit = StringTable.ns(-1266332368) And toUnit = StringTable.ns(-1266332368) Then
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 1.0E+21 becomes 1. This is the inverse of the first block's 1.0E+21 for
            ' this key.
            If fromUnit = StringTable.ns(-1266332368) And toUnit = StringTable.ns(-1266332035) Then
                amount = amount * 1.0E-21
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 5.0E+10 becomes 5. FromUnit2 comes back with 1.0E+10.
            If fromUnit = StringTable.ns(-1266332368) And toUnit = StringTable.ns(-1266332049) Then
                amount = amount * 1.0E-10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332368) And toUnit = StringTable.ns(-1266332068) Then
                amount = amount * 1.0E-12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332368) And toUnit = StringTable.ns(-1266332093) Then
                amount = amount * 1.0E-11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332368) And toUnit = StringTable.ns(-1266332109) Then
                amount = amount * 1.0E-13
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332368) And toUnit = StringTable.ns(-1266332125) Then
                amount = amount * 1.0E-21
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332368) And toUnit = StringTable.ns(-1266332146) Then
                ' 8.9875522401E+20 / 1.0E+21. Example: 10 becomes 8.9875522401.
                amount = amount * 0.89875522401
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332368) And toUnit = StringTable.ns(-1266331913) Then
                amount = amount * 1.0E-12
                Return amount & StringTable.ns(-1266332180)
            End If
            ' The fixed label applies. Example: 1.0E+12 becomes 1.0004902402.
            If fromUnit = StringTable.ns(-1266332368) And toUnit = StringTable.ns(-1266331944) Then
                amount = amount * 1.0004902402E-12
                Return amount & StringTable.ns(-1266332187)
            End If
            If fromUnit = StringTable.ns(-1266332368) And toUnit = StringTable.ns(-1266331964) Then
                amount = amount * 0.89875522401
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332368) And toUnit = StringTable.ns(-1266331977) Then
                amount = amount * 1.0E-21
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332368) And toUnit = StringTable.ns(-1266331993) Then
                amount = amount * 1.0E-14
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332368) And toUnit = StringTable.ns(-1266332012) Then
                ' Example: 1000 becomes 0.90000000001.
                amount = amount * 0.00090000000001
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332368) And toUnit = StringTable.ns(-1266332030) Then
                amount = amount * 1.0E-15
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332368) And toUnit = StringTable.ns(-1266332302) Then
                amount = amount * 1.0E-18
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332368) And toUnit = StringTable.ns(-1266332318) Then
                amount = amount * 1.0E-6
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332368) And toUnit = StringTable.ns(-1266332333) Then
                amount = amount * 1.0E-9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 3000 becomes 3. FromUnit18 comes back with 1000.
            If fromUnit = StringTable.ns(-1266332368) And toUnit = StringTable.ns(-1266332352) Then
                amount = amount * 0.001
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332368) And toUnit = StringTable.ns(-1266332384) Then
                ' No multiplication: ns(-1266332384) shares this source's scale, which matches the
                ' equal factors given for both keys in the other blocks.
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332368) And toUnit = StringTable.ns(-1266332385) Then
                amount = amount * 1.0E-12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332368) And toUnit = StringTable.ns(-1266332404) Then
                amount = amount * 0.89875522401
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332368) And toUnit = StringTable.ns(-1266332164) Then
                amount = amount * 1.0E-24
                ' Example: 1.0E+24 becomes 1. Very small inputs underflow to 0, as with the other
                ' 1.0E-24 factors.
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If

' Block for source ns(-1266332384). Its factors match FromUnit19 entry for entry.
FromUnit20:
            ' Every entry here has to stay equal to FromUnit19's for the same target, because the
            ' other blocks treat the two keys as interchangeable.
            If fromUnit = StringTable.ns(-1266332384) And toUnit = StringTable.ns(-1266332384) Then
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332384) And toUnit = StringTable.ns(-1266332035) Then
                amount = amount * 1.0E-21
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332384) And toUnit = StringTable.ns(-1266332049) Then
                amount = amount * 1.0E-10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332384) And toUnit = StringTable.ns(-1266332068) Then
                amount = amount * 1.0E-12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332384) And toUnit = StringTable.ns(-1266332093) Then
                amount = amount * 1.0E-11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332384) And toUnit = StringTable.ns(-1266332109) Then
                amount = amount * 1.0E-13
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332384) And toUnit = StringTable.ns(-1266332125) Then
                amount = amount * 1.0E-21
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332384) And toUnit = StringTable.ns(-1266332146) Then
                ' Example: 10 becomes 8.9875522401.
                amount = amount * 0.89875522401
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332384) And toUnit = StringTable.ns(-1266331913) Then
                amount = amount * 1.0E-12
                Return amount & StringTable.ns(-1266332180)
            End If
            If fromUnit = StringTable.ns(-1266332384) And toUnit = StringTable.ns(-1266331944) Then
                amount = amount * 1.0004902402E-12
                Return amount & StringTable.ns(-1266332187)
            End If
            If fromUnit = StringTable.ns(-1266332384) And toUnit = StringTable.ns(-1266331964) Then
                amount = amount * 0.89875522401
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332384) And toUnit = StringTable.ns(-1266331977) Then
                amount = amount * 1.0E-21
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332384) And toUnit = StringTable.ns(-1266331993) Then
                amount = amount * 1.0E-14
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 1000 becomes 0.90000000001, the same as in FromUnit19.
            If fromUnit = StringTable.ns(-1266332384) And toUnit = StringTable.ns(-1266332012) Then
                amount = amount * 0.00090000000001
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332384) And toUnit = StringTable.ns(-1266332030) Then
                amount = amount * 1.0E-15
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332384) And toUnit = StringTable.ns(-1266332302) Then
                amount = amount * 1.0E-18
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332384) And toUnit = StringTable.ns(-1266332318) Then
                amount = amount * 1.0E-6
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332384) And toUnit = StringTable.ns(-1266332333) Then
                amount = amount * 1.0E-9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332384) And toUnit = StringTable.ns(-1266332352) Then
                amount = amount * 0.001
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332384) And toUnit = StringTable.ns(-1266332368) Then
                ' No multiplication: this is the reverse of the pass-through in FromUnit19.
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332384) And toUnit = StringTable.ns(-1266332385) Then
                amount = amount * 1.0E-12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332384) And toUnit = StringTable.ns(-1266332404) Then
                amount = amount * 0.89875522401
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 1.0E+24 becomes 1. Inputs below about 2.5E-300 underflow to 0 with this
            ' factor.
            If fromUnit = StringTable.ns(-1266332384) And toUnit = StringTable.ns(-1266332164) Then
                amount = amount * 1.0E-24
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If

' Block for source ns(-1266332385). Its factors match FromUnit3 entry for entry, because the first
' block uses 1.0E+9 for both keys.
FromUnit21:
            ' Every factor here equals FromUnit3's and FromUnit8's for the same target, so the
            ' three blocks have to change together.
            If fromUnit = StringTable.ns(-1266332385) And toUnit = StringTable.ns(-1266332385) Then
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332385) And toUnit = StringTable.ns(-1266332035) Then
                amount = amount * 1.0E-9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 4 becomes 400. FromUnit2 comes back with 0.01.
            If fromUnit = StringTable.ns(-1266332385) And toUnit = StringTable.ns(-1266332049) Then
                amount = amount * 100
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332385) And toUnit = StringTable.ns(-1266332068) Then
                ' No multiplication to ns(-1266332068), and none to ns(-1266331913) below. All
                ' three keys share one scale.
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332385) And toUnit = StringTable.ns(-1266332093) Then
                amount = amount * 10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332385) And toUnit = StringTable.ns(-1266332109) Then
                amount = amount * 0.1
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332385) And toUnit = StringTable.ns(-1266332125) Then
                amount = amount * 1.0E-9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332385) And toUnit = StringTable.ns(-1266332146) Then
                amount = amount * 8.9875522401E+11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' This is a pass-through, but the fixed label ns(-1266332180) still replaces the
            ' lowered key.
            If fromUnit = StringTable.ns(-1266332385) And toUnit = StringTable.ns(-1266331913) Then
                Return amount & StringTable.ns(-1266332180)
            End If
            If fromUnit = StringTable.ns(-1266332385) And toUnit = StringTable.ns(-1266331944) Then
                ' Example: 1 becomes 1.0004902402, with the fixed label ns(-1266332187).
                amount = amount * 1.0004902402
                Return amount & StringTable.ns(-1266332187)
            End If
            If fromUnit = StringTable.ns(-1266332385) And toUnit = StringTable.ns(-1266331964) Then
                amount = amount * 8.9875522401E+11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332385) And toUnit = StringTable.ns(-1266331977) Then
                amount = amount * 1.0E-9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332385) And toUnit = StringTable.ns(-1266331993) Then
                amount = amount * 0.01
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332385) And toUnit = StringTable.ns(-1266332012) Then
                amount = amount * 9.0000000001E+8
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332385) And toUnit = StringTable.ns(-1266332030) Then
                amount = amount * 0.001
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332385) And toUnit = StringTable.ns(-1266332302) Then
                amount = amount * 1.0E-6
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332385) And toUnit = StringTable.ns(-1266332318) Then
                amount = amount * 1.0E+6
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332385) And toUnit = StringTable.ns(-1266332333) Then
                amount = amount * 1000
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332385) And toUnit = StringTable.ns(-1266332352) Then
                amount = amount * 1.0E+9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 2 becomes 2000000000000. FromUnit19 comes back with 1.0E-12.
            If fromUnit = StringTable.ns(-1266332385) And toUnit = StringTable.ns(-1266332368) Then
                amount = amount * 1.0E+12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332385) And toUnit = StringTable.ns(-1266332384) Then
                amount = amount * 1.0E+12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332385) And toUnit = StringTable.ns(-1266332404) Then
                amount = amount * 8.9875522401E+11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332385) And toUnit = StringTable.ns(-1266332164) Then
                amount = amount * 1.0E-12
                ' Example: 1.0E+12 becomes 1.
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If

' Block for source ns(-1266332404). Its factors match FromUnit7 entry for entry.
FromUnit22:
            If fromUnit = StringTable.ns(-1266332404) And toUnit = StringTable.ns(-1266332404) Then
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 1.0E+21 becomes about 1.11265. This block repeats FromUnit7 entry for
            ' entry.
            If fromUnit = StringTable.ns(-1266332404) And toUnit = StringTable.ns(-1266332035) Then
                amount = amount * 1.11265E-21
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332404) And toUnit = StringTable.ns(-1266332049) Then
                amount = amount * 1.11265E-10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332404) And toUnit = StringTable.ns(-1266332068) Then
                amount = amount * 1.11265E-12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332404) And toUnit = StringTable.ns(-1266332093) Then
                amount = amount * 1.11265E-11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332404) And toUnit = StringTable.ns(-1266332109) Then
                amount = amount * 1.11265E-13
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332404) And toUnit = StringTable.ns(-1266332125) Then
                amount = amount * 1.11265E-21
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332404) And toUnit = StringTable.ns(-1266332146) Then
                ' No multiplication to ns(-1266332146) or ns(-1266331964). All three keys share
                ' one scale.
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332404) And toUnit = StringTable.ns(-1266331913) Then
                amount = amount * 1.11265E-12
                Return amount & StringTable.ns(-1266332180)
            End If
            ' This is the same product as FromUnit7 and FromUnit10 use for this target.
            If fromUnit = StringTable.ns(-1266332404) And toUnit = StringTable.ns(-1266331944) Then
                amount = amount * 1.1131954658E-12
                Return amount & StringTable.ns(-1266332187)
            End If
            If fromUnit = StringTable.ns(-1266332404) And toUnit = StringTable.ns(-1266331964) Then
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332404) And toUnit = StringTable.ns(-1266331977) Then
                amount = amount * 1.11265E-21
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332404) And toUnit = StringTable.ns(-1266331993) Then
                amount = amount * 1.11265E-14
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332404) And toUnit = StringTable.ns(-1266332012) Then
                ' Example: 1000 becomes 1.001385.
                amount = amount * 0.001001385
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332404) And toUnit = StringTable.ns(-1266332030) Then
                amount = amount * 1.11265E-15
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332404) And toUnit = StringTable.ns(-1266332302) Then
                amount = amount * 1.11265E-18
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332404) And toUnit = StringTable.ns(-1266332318) Then
                amount = amount * 1.11265E-6
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332404) And toUnit = StringTable.ns(-1266332333) Then
                amount = amount * 1.11265E-9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332404) And toUnit = StringTable.ns(-1266332352) Then
                amount = amount * 0.00111265
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 3 becomes 3.33795.
            If fromUnit = StringTable.ns(-1266332404) And toUnit = StringTable.ns(-1266332368) Then
                amount = amount * 1.11265
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332404) And toUnit = StringTable.ns(-1266332384) Then
                amount = amount * 1.11265
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332404) And toUnit = StringTable.ns(-1266332385) Then
                amount = amount * 1.11265E-12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332404) And toUnit = StringTable.ns(-1266332164) Then
                ' Inputs below roughly 2E-300 underflow to 0 with this factor.
                amount = amount * 1.11265E-24
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If

' Block for source ns(-1266332164). Its factors are the first block's factors multiplied by 1000,
' so this block holds the largest factors in the table. Example: 1 to ns(-1266332035) gives 1000.
FromUnit23:
            If fromUnit = StringTable.ns(-1266332164) And toUnit = StringTable.ns(-1266332164) Then
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 4 becomes 4000. The first block's 0.001 for this key is the exact decimal
            ' inverse.
            If fromUnit = StringTable.ns(-1266332164) And toUnit = StringTable.ns(-1266332035) Then
                amount = amount * 1000
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 2 becomes 2.0E+14. FromUnit2 comes back with 1.0E-14.
            If fromUnit = StringTable.ns(-1266332164) And toUnit = StringTable.ns(-1266332049) Then
                amount = amount * 1.0E+14
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332164) And toUnit = StringTable.ns(-1266332068) Then
                amount = amount * 1.0E+12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332164) And toUnit = StringTable.ns(-1266332093) Then
                amount = amount * 1.0E+13
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332164) And toUnit = StringTable.ns(-1266332109) Then
                amount = amount * 1.0E+11
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332164) And toUnit = StringTable.ns(-1266332125) Then
                amount = amount * 1000
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332164) And toUnit = StringTable.ns(-1266332146) Then
                ' 8.9875522401E+20 × 1000. Example: 1 becomes 8.9875522401E+23, printed in
                ' exponent form.
                amount = amount * 8.9875522401E+23
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' The fixed label applies. Example: 3 becomes 3000000000000.
            If fromUnit = StringTable.ns(-1266332164) And toUnit = StringTable.ns(-1266331913) Then
                amount = amount * 1.0E+12
                Return amount & StringTable.ns(-1266332180)
            End If
            If fromUnit = StringTable.ns(-1266332164) And toUnit = StringTable.ns(-1266331944) Then
                ' 1.0E+12 × 1.0004902402. Example: 2 becomes 2000980480400.
                amount = amount * 1.0004902402E+12
                Return amount & StringTable.ns(-1266332187)
            End If
            If fromUnit = StringTable.ns(-1266332164) And toUnit = StringTable.ns(-1266331964) Then
                amount = amount * 8.9875522401E+23
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332164) And toUnit = StringTable.ns(-1266331977) Then
                amount = amount * 1000
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 5 becomes 50000000000. FromUnit12 comes back with 1.0E-10.
            If fromUnit = StringTable.ns(-1266332164) And toUnit = StringTable.ns(-1266331993) Then
                amount = amount * 1.0E+10
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332164) And toUnit = StringTable.ns(-1266332012) Then
                ' 9.0000000001E+17 × 1000. Example: 1 becomes 9.0000000001E+20.
                amount = amount * 9.0000000001E+20
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332164) And toUnit = StringTable.ns(-1266332030) Then
                amount = amount * 1.0E+9
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332164) And toUnit = StringTable.ns(-1266332302) Then
                amount = amount * 1.0E+6
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332164) And toUnit = StringTable.ns(-1266332318) Then
                amount = amount * 1.0E+18
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332164) And toUnit = StringTable.ns(-1266332333) Then
                amount = amount * 1.0E+15
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Example: 1 becomes 1.0E+21. FromUnit18 comes back with 1.0E-21.
            If fromUnit = StringTable.ns(-1266332164) And toUnit = StringTable.ns(-1266332352) Then
                amount = amount * 1.0E+21
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332164) And toUnit = StringTable.ns(-1266332368) Then
                ' This is the largest factor in the table. Inputs above about 1.8E+284 exceed the
                ' Double range after multiplying and come back as infinity, not as an error.
                amount = amount * 1.0E+24
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332164) And toUnit = StringTable.ns(-1266332384) Then
                ' Same factor as the target above, so both targets give equal numbers and differ
                ' only in their label.
                amount = amount * 1.0E+24
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            If fromUnit = StringTable.ns(-1266332164) And toUnit = StringTable.ns(-1266332385) Then
                amount = amount * 1.0E+12
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If
            ' Inputs above about 2.0E+284 overflow to infinity with this factor. This is the last
            ' test, so a miss here reaches the empty return.
            If fromUnit = StringTable.ns(-1266332164) And toUnit = StringTable.ns(-1266332404) Then
                amount = amount * 8.9875522401E+23
                Return amount & StringTable.ns(-1266325861) & toUnit.ToLower
            End If

            ' Reached only when no pair matched. That happens for an unknown source key, or for a
            ' target key with no branch under its source. No message is shown and hasError is left as
            ' the caller passed it, so the caller receives an empty string that is not marked as
            ' an error.
            Return String.Empty
        End Function

    End Class
End Namespace
