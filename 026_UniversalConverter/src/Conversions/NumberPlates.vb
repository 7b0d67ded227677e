Imports UCPluginBase
Imports UCPluginBase.Interfaces
Namespace Conversions
    ''' <summary>
    ''' Plug-in conversion that reads a 7-character plate. The first two characters give a province,
    ''' and characters 3 and 4 give the Start and End lines.
    ''' </summary>
    <Serializable()>
    Public NotInheritable Class NumberPlates
        Implements IConversion
#Region " Properties "

        ''' <summary>
        ''' Returns the text to show. hasError is set to True on every failure path and is never set
        ''' to False here, so on success the caller's value stands. Each failure also raises host
        ''' feedback before returning.
        ''' </summary>
        Public Function Convert(host As UCPluginBase.Interfaces.IHost, input As Object, convertFrom As Object, convertTo As Object, otherArgs As Object(), ByRef hasError As Boolean) As String Implements UCPluginBase.Interfaces.IConversion.Convert
            ' The three locals start as String.Empty, so each has a value even before the casts
            ' below run. Only temp, the plate text, drives the lookup that follows.
            Dim str1 As String = String.Empty
            Dim alpha As String = String.Empty
            Dim temp As String = String.Empty
            Try
                ' All three casts share one Try block. A cast failure on convertFrom, convertTo or
                ' input therefore ends the call before any plate text is examined. CStr of Nothing
                ' gives Nothing rather than throwing, so a missing input passes this block and
                ' reaches the IsNullOrEmpty test below.
                str1 = CStr(convertFrom)
                alpha = CStr(convertTo)
                temp = CStr(input)
            Catch ioEx As InvalidCastException
                ' An InvalidCastException means one of the three values has no string form. The
                ' host shows its own invalid-entry message, and the host's
                ' InvalidEntryErrorMessage text is returned as the result.
                host.ShowInvalidEntryError(Me)
                hasError = True
                Return host.InvalidEntryErrorMessage
            Catch ex2 As Exception
                ' Any other exception is passed to MessageBoxes.ShowConversionError together with
                ' this conversion. A fixed message is then returned instead of host text, so the
                ' caller sees a different result string for each kind of failure.
                MessageBoxes.ShowConversionError(Me, ex2)
                hasError = True
                Return "An unexpected error occured."
            End Try
            ' Empty or Nothing input is rejected here, before RemoveIgnoreCaseMatches is ever
            ' called on it.
            If String.IsNullOrEmpty(temp) Then
                ' Every validation failure from here on follows the same pattern: host feedback
                ' with the "Invalid Info." title and Error type, hasError set to True, and the
                ' literal "Error occured." returned.
                host.ShowFeedback("Plate number must be entered.", "Invalid Info.", IHost.FeedbackType.Error)
                hasError = True
                Return "Error occured."
            ElseIf AppUtilities.RemoveIgnoreCaseMatches(temp).Length <> 7 Then
                ' The length is measured after RemoveIgnoreCaseMatches runs, not on the raw input.
                ' If that call removes characters, a longer entry can still pass as long as
                ' exactly 7 characters remain, and a 7-character entry that loses characters fails
                ' here.
                host.ShowFeedback("Must be 7 characters.", "Invalid Info.", IHost.FeedbackType.Error)
                hasError = True
                Return "Error occured."
            End If
            ' The stripped text replaces the input, so every Substring index below works on the
            ' same string that passed the 7-character check. That check guarantees indexes 0 to 3
            ' are in range.
            temp = AppUtilities.RemoveIgnoreCaseMatches(temp)
            ' Every successful result begins with this text. The branches below only append to it,
            ' so the prefix stays on every province found.
            Dim retval As String = "Number plate allocated." & vbCrLf & vbCrLf
            ' ToUpper makes the letter match case-insensitive. Only the first character chooses
            ' the inner Select, and the second chooses the province.
            Select Case temp.Substring(0, 1).ToUpper
                ' For first character "A", the second character splits three ways. A to N (without
                ' I) gives Limpopo, P to V gives Mpumalanga, and W to Z gives Northern Cape. For
                ' example, "AX" followed by five more characters reports Northern Cape.
                Case "A"
                    ' No second-character list in this Select includes I, O or Q. Those letters,
                    ' digits and symbols always fall to Case Else and are reported as errors.
                    Select Case temp.Substring(1, 1).ToUpper
                        ' Each branch appends to retval rather than assigning it. A plate starting
                        ' "AK" therefore yields the allocation prefix followed by "Found in
                        ' Limpopo".
                        Case "A", "B", "C", "D", "E", "F", "G", "H", "J", "K", "L", "M", "N"
                            retval &= "Found in Limpopo"
                        Case "P", "R", "S", "T", "U", "V"
                            retval &= "Found in Mpumalanga"
                        Case "W", "X", "Y", "Z"
                            retval &= "Found in Northern Cape"
                        Case Else
                            host.ShowFeedback("Second character is invalid", "Invalid Info.", IHost.FeedbackType.Error)
                            hasError = True
                            Return "Error occured."
                    End Select
                ' For "B", every letter except I, O and Q is accepted, and all of them map to
                ' Limpopo.
                Case "B"
                    Select Case temp.Substring(1, 1).ToUpper
                        Case "A", "B", "C", "D", "E", "F", "G", "H", "J", "K", "L", "M", "N", "P", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"
                            retval &= "Found in Limpopo"
                        Case Else
                            host.ShowFeedback("Second character is invalid", "Invalid Info.", IHost.FeedbackType.Error)
                            hasError = True
                            Return "Error occured."
                    End Select
                ' For "C", A to P gives Northern Cape. R to Z gives North West through two
                ' separate Case lists that append the same text.
                Case "C"
                    Select Case temp.Substring(1, 1).ToUpper
                        Case "A", "B", "C", "D", "E", "F", "G", "H", "J", "K", "L", "M", "N", "P"
                            retval &= "Found in Northern Cape"
                        Case "R", "S", "T", "U", "V", "W"
                            retval &= "Found in North West"
                        Case "X", "Y", "Z"
                            retval &= "Found in North West"
                        Case Else
                            host.ShowFeedback("Second character is invalid", "Invalid Info.", IHost.FeedbackType.Error)
                            hasError = True
                            Return "Error occured."
                    End Select
                ' For "D", both Case lists append Mpumalanga, so any accepted second letter gives
                ' the same province.
                Case "D"
                    Select Case temp.Substring(1, 1).ToUpper
                        Case "A", "B", "C", "D", "E", "F", "G", "H", "J", "K"
                            retval &= "Found in Mpumalanga"
                        Case "L", "M", "N", "P", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"
                            retval &= "Found in Mpumalanga"
                        Case Else
                            host.ShowFeedback("Second character is invalid", "Invalid Info.", IHost.FeedbackType.Error)
                            hasError = True
                            Return "Error occured."
                    End Select
                ' For "E", one list covers every letter except I, O and Q, and all of them give
                ' Free State.
                Case "E"
                    Select Case temp.Substring(1, 1).ToUpper
                        Case "A", "B", "C", "D", "E", "F", "G", "H", "J", "K", "L", "M", "N", "P", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"
                            retval &= "Found in Free State"
                        Case Else
                            host.ShowFeedback("Second character is invalid", "Invalid Info.", IHost.FeedbackType.Error)
                            hasError = True
                            Return "Error occured."
                    End Select
                ' For "F", the two lists together omit P and V as well as I, O and Q. A plate
                ' starting "FP" or "FV" therefore reaches Case Else and is reported as an error.
                Case "F"
                    Select Case temp.Substring(1, 1).ToUpper
                        Case "A", "B", "C", "D", "E", "F", "G", "H", "J", "K", "L", "M", "N", "R"
                            retval &= "Found in Mpumalanga"
                        Case "S", "T", "U", "W", "X", "Y", "Z"
                            retval &= "Found in Mpumalanga"
                        Case Else
                            host.ShowFeedback("Second character is invalid", "Invalid Info.", IHost.FeedbackType.Error)
                            hasError = True
                            Return "Error occured."
                    End Select
                ' For "G", A to P gives KwaZulu-Natal and R to Z gives Free State. For example,
                ' "GT" reports Free State, while "GN" reports KwaZulu-Natal.
                Case "G"
                    Select Case temp.Substring(1, 1).ToUpper
                        Case "A", "B", "C", "D", "E", "F", "G", "H", "J", "K", "L", "M", "N", "P"
                            retval &= "Found in KwaZulu-Natal"
                        Case "R", "S", "T", "U", "V", "W", "X", "Y", "Z"
                            retval &= "Found in Free State"
                        Case Else
                            host.ShowFeedback("Second character is invalid", "Invalid Info.", IHost.FeedbackType.Error)
                            hasError = True
                            Return "Error occured."
                    End Select
                ' For "H", A to J and X give Northern Cape, and the remaining letters give Eastern
                ' Cape. X is listed separately because it falls between W and Y in the Eastern
                ' Cape list; "HX" is Northern Cape, but "HW" and "HY" are Eastern Cape.
                Case "H"
                    Select Case temp.Substring(1, 1).ToUpper
                        Case "A", "B", "C", "D", "E", "F", "G", "H", "J"
                            retval &= "Found in Northern Cape"
                        Case "K", "L", "M", "N", "P", "R", "S", "T", "U", "V", "W", "Y", "Z"
                            retval &= "Found in Eastern Cape"
                        Case "X"
                            retval &= "Found in Northern Cape"
                        Case Else
                            host.ShowFeedback("Second character is invalid", "Invalid Info.", IHost.FeedbackType.Error)
                            hasError = True
                            Return "Error occured."
                    End Select
                ' For "K", both lists append North West, so every accepted second letter gives the
                ' same result.
                Case "K"
                    Select Case temp.Substring(1, 1).ToUpper
                        Case "A", "B", "C", "D", "E", "F", "G", "H", "J", "K", "L"
                            retval &= "Found in North West"
                        Case "M", "N", "P", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"
                            retval &= "Found in North West"
                        Case Else
                            host.ShowFeedback("Second character is invalid", "Invalid Info.", IHost.FeedbackType.Error)
                            hasError = True
                            Return "Error occured."
                    End Select
                ' For "L", the second letter splits three ways. A to J gives Free State, K to U
                ' gives KwaZulu-Natal, and V to Z gives Mpumalanga. For example, "LR" reports
                ' KwaZulu-Natal.
                Case "L"
                    Select Case temp.Substring(1, 1).ToUpper
                        Case "A", "B", "C", "D", "E", "F", "G", "H", "J"
                            retval &= "Found in Free State"
                        Case "K", "L", "M", "N", "P", "R", "S", "T", "U"
                            retval &= "Found in KwaZulu-Natal"
                        Case "V", "W", "X", "Y", "Z"
                            retval &= "Found in Mpumalanga"
                        Case Else
                            host.ShowFeedback("Second character is invalid", "Invalid Info.", IHost.FeedbackType.Error)
                            hasError = True
                            Return "Error occured."
                    End Select
                ' For "M", N has its own Case, but it appends the same Gauteng text as the main
                ' list.
                Case "M"
                    Select Case temp.Substring(1, 1).ToUpper
                        Case "A", "B", "C", "D", "E", "F", "G", "H", "J", "K", "L", "M", "P", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"
                            retval &= "Found in Gauteng"
                        Case "N"
                            retval &= "Found in Gauteng"
                        Case Else
                            host.ShowFeedback("Second character is invalid", "Invalid Info.", IHost.FeedbackType.Error)
                            hasError = True
                            Return "Error occured."
                    End Select
                ' For "N", the first list skips F. A plate starting "NF" is rejected, while every
                ' other letter except I, O and Q gives Limpopo.
                Case "N"
                    Select Case temp.Substring(1, 1).ToUpper
                        Case "A", "B", "C", "D", "E", "G", "H", "J", "K", "L", "M", "P"
                            retval &= "Found in Limpopo"
                        Case "R", "S", "T", "U", "V", "W", "X", "Y", "Z"
                            retval &= "Found in Limpopo"
                        Case Else
                            host.ShowFeedback("Second character is invalid", "Invalid Info.", IHost.FeedbackType.Error)
                            hasError = True
                            Return "Error occured."
                    End Select
                ' For "P", every letter except I, O and Q maps to Western Cape.
                Case "P"
                    Select Case temp.Substring(1, 1).ToUpper
                        Case "A", "B", "C", "D", "E", "F", "G", "H", "J", "K", "L", "M", "N", "P", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"
                            retval &= "Found in Western Cape"
                        Case Else
                            host.ShowFeedback("Second character is invalid", "Invalid Info.", IHost.FeedbackType.Error)
                            hasError = True
                            Return "Error occured."
                    End Select
                ' For "R", both lists append KwaZulu-Natal, so accepted second letters are not
                ' told apart.
                Case "R"
                    Select Case temp.Substring(1, 1).ToUpper
                        Case "A", "B", "C", "D", "E", "F", "G", "H", "J", "K", "L", "M", "N", "P", "R", "S", "T", "U"
                            retval &= "Found in KwaZulu-Natal"
                        Case "V", "W", "X", "Y", "Z"
                            retval &= "Found in KwaZulu-Natal"
                        Case Else
                            host.ShowFeedback("Second character is invalid", "Invalid Info.", IHost.FeedbackType.Error)
                            hasError = True
                            Return "Error occured."
                    End Select
                ' For "S", every letter except I, O and Q maps to Western Cape, the same result as
                ' "P".
                Case "S"
                    Select Case temp.Substring(1, 1).ToUpper
                        Case "A", "B", "C", "D", "E", "F", "G", "H", "J", "K", "L", "M", "N", "P", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"
                            retval &= "Found in Western Cape"
                        Case Else
                            host.ShowFeedback("Second character is invalid", "Invalid Info.", IHost.FeedbackType.Error)
                            hasError = True
                            Return "Error occured."
                    End Select
                ' For "T", the five Case lists all append Free State. Together they accept every
                ' letter except I, O and Q.
                Case "T"
                    Select Case temp.Substring(1, 1).ToUpper
                        Case "A", "B", "C", "D", "E", "F", "G", "H", "J"
                            retval &= "Found in Free State"
                        Case "K", "L", "M", "N", "P"
                            retval &= "Found in Free State"
                        Case "R", "S", "T", "U"
                            retval &= "Found in Free State"
                        Case "V", "W", "X"
                            retval &= "Found in Free State"
                        Case "Y", "Z"
                            retval &= "Found in Free State"
                        Case Else
                            host.ShowFeedback("Second character is invalid", "Invalid Info.", IHost.FeedbackType.Error)
                            hasError = True
                            Return "Error occured."
                    End Select
                ' "U" repeats the five-list layout of "T" and gives Free State for the same set of
                ' second letters.
                Case "U"
                    Select Case temp.Substring(1, 1).ToUpper
                        Case "A", "B", "C", "D", "E", "F", "G", "H", "J"
                            retval &= "Found in Free State"
                        Case "K", "L", "M", "N", "P"
                            retval &= "Found in Free State"
                        Case "R", "S", "T", "U"
                            retval &= "Found in Free State"
                        Case "V", "W", "X"
                            retval &= "Found in Free State"
                        Case "Y", "Z"
                            retval &= "Found in Free State"
                        Case Else
                            host.ShowFeedback("Second character is invalid", "Invalid Info.", IHost.FeedbackType.Error)
                            hasError = True
                            Return "Error occured."
                    End Select
                ' For "W", every letter except I, O and Q maps to North West.
                Case "W"
                    Select Case temp.Substring(1, 1).ToUpper
                        Case "A", "B", "C", "D", "E", "F", "G", "H", "J", "K", "L", "M", "N", "P", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"
                            retval &= "Found in North West"
                        Case Else
                            host.ShowFeedback("Second character is invalid", "Invalid Info.", IHost.FeedbackType.Error)
                            hasError = True
                            Return "Error occured."
                    End Select
                ' For "X", all three lists append Northern Cape. Together they accept every letter
                ' except I, O and Q.
                Case "X"
                    Select Case temp.Substring(1, 1).ToUpper
                        Case "A", "B", "C", "D", "E", "F", "G", "H", "J"
                            retval &= "Found in Northern Cape"
                        Case "K", "L"
                            retval &= "Found in Northern Cape"
                        Case "M", "N", "P", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"
                            retval &= "Found in Northern Cape"
                        Case Else
                            host.ShowFeedback("Second character is invalid", "Invalid Info.", IHost.FeedbackType.Error)
                            hasError = True
                            Return "Error occured."
                    End Select
                ' For "Z", the three lists all append Mpumalanga.
                Case "Z"
                    Select Case temp.Substring(1, 1).ToUpper
                        Case "A", "B", "C", "D", "E", "F", "G", "H", "J", "K"
                            retval &= "Found in Mpumalanga"
                        Case "L", "M", "N", "P", "R", "S", "T", "U", "V"
                            retval &= "Found in Mpumalanga"
                        Case "W", "X", "Y", "Z"
                            retval &= "Found in Mpumalanga"
                        Case Else
                            host.ShowFeedback("Second character is invalid", "Invalid Info.", IHost.FeedbackType.Error)
                            hasError = True
                            Return "Error occured."
                    End Select
                ' First characters not listed above are rejected here. These include I, J, O, Q,
                ' V, Y and any digit or symbol.
                Case Else
                    ' This first-character check runs before any test on characters 3 and 4. A bad
                    ' first character is therefore the only error reported, even when the digits
                    ' are also wrong.
                    host.ShowFeedback("Second character is invalid", "Invalid Info.", IHost.FeedbackType.Error)
                    hasError = True
                    Return "Error occured."
            End Select
            ' This line is appended before the range checks below. If one of them fails, the
            ' method returns the error string and everything built in retval is discarded.
            retval &= vbCrLf & vbCrLf & "Double check the number plate for accuracy."
            ' Non-numeric third characters are rejected before the range Select, so each Case
            ' there sees only text that IsNumeric accepts.
            If Not IsNumeric(temp.Substring(2, 1)) Then
                ' Only the third character is tested for numeric text here. The fourth character
                ' gets no separate test at this point, and the branches below read it as it
                ' stands.
                host.ShowFeedback("Second character is invalid", "Invalid Info.", IHost.FeedbackType.Error)
                hasError = True
                Return "Error occured."
            End If
            ' Index 2 is the third character, because Substring is zero-based. It chooses how the
            ' Start and End lines are formed from characters 3 and 4.
            Select Case temp.Substring(2, 1)
                ' For these third characters no arithmetic is done, and characters 3 and 4 are
                ' copied as text. For example, "95" gives "095" for both Start and End.
                Case "0", "8", "9", "+", "5"
                    ' Start and End are the same value here: "0" followed by characters 3 and 4.
                    ' For example, "85" gives "085".
                    Dim secondpart As String = "0" & temp.Substring(2, 2)
                    ' Start and End carry the same text, so the shown range covers one value only.
                    retval &= vbCrLf & "Start: " & secondpart
                    retval &= vbCrLf & "End: " & secondpart
                    Return retval
                ' Third character "1" has its own branch so that a fourth character of "0" can be
                ' rejected before the arithmetic shared with the next Case.
                Case "1"
                    ' With third character "1", a fourth character of "0" is rejected. Any other
                    ' fourth character goes on to the range calculation.
                    If temp.Substring(3, 1) = "0" Then
                        ' A plate whose third and fourth characters are "10" ends here with an
                        ' error, even though both characters are digits.
                        host.ShowFeedback("Second character is invalid", "Invalid Info.", IHost.FeedbackType.Error)
                        hasError = True
                        Return "Error occured."
                    Else
                        ' Because 1 Mod 5 = 1, secondpart1 becomes "01" and then takes the fourth
                        ' character. For example, fourth character "7" gives "017".
                        Dim secondpart1 As String = "0" & (CInt(temp.Substring(2, 1)) Mod 5)
                        secondpart1 &= temp.Substring(3, 1)
                        ' Continuing the example, CInt("017") = 17 and adding one gives 18. The
                        ' assignment turns the Integer into the String "18", with no leading zero.
                        Dim secondpartmore As String = (CInt(secondpart1) + 1)
                        ' The parity of the value after it picks the End prefix. For example, 15
                        ' Mod 4 = 3 gives "ZF15", and 16 Mod 4 = 0 gives "ZN16".
                        Dim thing As Boolean = ((CInt(secondpartmore) Mod 4) = 0)
                        ' Start keeps the zero-padded form ("017"), while End uses the unpadded
                        ' next value.
                        retval &= vbCrLf & "Start: " & secondpart1
                        ' In the example, 18 Mod 4 = 2, so the test is False and End is "ZF18". A
                        ' next value of 20 would give "ZN20".
                        retval &= vbCrLf & "End: " & If(thing, "ZN" & secondpartmore, "ZF" & secondpartmore)
                        Return retval
                    End If
                ' Mod 5 leaves 2, 3 and 4 unchanged but maps 6 to 1. As a result, third characters
                ' "6" and "1" build the same Start for the same fourth character.
                Case "2", "3", "4", "6"
                    ' Worked example for third character "6" and fourth "4": "0" & (6 Mod 5) gives
                    ' "01", then "014". CInt("014") = 14, so the next value is 15 and End becomes
                    ' "ZF15".
                    Dim secondpart2 As String = "0" & (CInt(temp.Substring(2, 1)) Mod 5)
                    ' Characters 3 and 4 fill the last two places after the leading "0". For
                    ' example, third "3" and fourth "9" give "039".
                    secondpart2 &= temp.Substring(3, 1)
                    ' This is built from the integer, so the leading zero of the Start value is
                    ' dropped. For example, "014" gives "15", not "015".
                    Dim secondpartmore2 As String = (CInt(secondpart2) + 1)
                    ' For "039", CInt gives 39, the next value is 40, and 40 Mod 4 = 0. The test
                    ' is True, so End becomes "ZN40".
                    Dim thing2 As Boolean = ((CInt(secondpartmore2) Mod 4) = 0)
                    retval &= vbCrLf & "Start: " & secondpart2
                    retval &= vbCrLf & "End: " & If(thing2, "ZN" & secondpartmore2, "ZF" & secondpartmore2)
                    Return retval
                ' A third character that passes IsNumeric but is not listed in any Case ends here.
                ' For example, "7" is numeric but is not handled above, so it is reported as an
                ' error.
                Case Else
                    host.ShowFeedback("Second character is invalid", "Invalid Info.", IHost.FeedbackType.Error)
                    hasError = True
                    Return "Error occured."
            End Select
        End Function

        ''' <summary>
        ''' The same text is copied into ConversionName by GetConversionInfo. Changing it here
        ''' changes both places.
        ''' </summary>
        ReadOnly Property Name As String Implements UCPluginBase.Interfaces.IConversion.Name
            Get
                Return "Car Number Plates (SA)"
            End Get
        End Property
        ''' <summary>
        ''' True lets the host save this conversion. Because OverrideDefaultSave is False, the empty
        ''' BeforeSave and AfterOpen hooks add nothing to that default handling.
        ''' </summary>
        Public ReadOnly Property AllowsSave As Boolean Implements UCPluginBase.Interfaces.IConversion.AllowsSave
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' A new ConvInfo is built on every call, so nothing from an earlier call is reused or
        ''' shared between callers.
        ''' </summary>
        Public Function GetConversionInfo() As ConvInfo Implements UCPluginBase.Interfaces.IConversion.GetConversionInfo
            Dim item As New ConvInfo
            Dim strInfo As String = "Find the province where a number plate was allocated."
            item.Common = True
            ' The host lists this conversion under the same text that Name returns.
            item.ConversionName = Name
            item.Information = strInfo
            ' The conversion items come from GetConvertFromList, so changing that list changes
            ' what is listed here too.
            item.ConvItems = GetConvertFromList.ToList
            ' The date is read from DateSource.GetDate each time this method runs, not stored in
            ' the class.
            item.DateAdded = DateSource.GetDate()
            Return item
        End Function

        ''' <summary>
        ''' The list has exactly one entry, so the host offers only "Any text" as the source choice.
        ''' </summary>
        Public Function GetConvertFromList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertFromList
            Dim items As New List(Of String)
            items.Add("Any text")
            Return items.ToArray
        End Function

        ''' <summary>
        ''' The list has exactly one entry, "Location", which matches the province text that Convert
        ''' produces.
        ''' </summary>
        Public Function GetConvertToList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertToList
            Dim items As New List(Of String)
            items.Add("Location")
            Return items.ToArray
        End Function

        Public ReadOnly Property DisableZeroResultDialogue As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableZeroResultDialogue
            Get
                ' True turns off the host's zero-result dialogue for this conversion.
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Nothing is stored from the host here. Convert receives the host as an argument on each
        ''' call and works only from its arguments.
        ''' </summary>
        Public Sub Initialize(ByRef Host As IHost) Implements IConversion.Initialize
        End Sub
        Public ReadOnly Property GetExtraInfo As String Implements UCPluginBase.Interfaces.IConversion.GetExtraInfo
            Get
                ' This hint must stay in step with the 7-character length check in Convert.
                Return "Enter the full 7 character number plate."
            End Get
        End Property

        ''' <summary>
        ''' False leaves input validation to the host's default handling.
        ''' </summary>
        Public ReadOnly Property OverrideDefaultValidation As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultValidation
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' The body is empty, so the function returns False, the default Boolean value.
        ''' </summary>
        Public Function PerformValidation(host As UCPluginBase.Interfaces.IHost) As Boolean Implements UCPluginBase.Interfaces.IConversion.PerformValidation
        End Function

        ''' <summary>
        ''' False keeps the host's default open behaviour, and AfterOpen adds nothing to it.
        ''' </summary>
        Public ReadOnly Property OverrideDefaultOpen As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultOpen
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' False keeps the host's default save behaviour.
        ''' </summary>
        Public ReadOnly Property OverrideDefaultSave As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultSave
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' The class declares no fields, so there is no extra state to write into State before
        ''' saving.
        ''' </summary>
        Public Sub BeforeSave(ByRef State As State, Host As IHost) Implements UCPluginBase.Interfaces.IConversion.BeforeSave
        End Sub

        ''' <summary>
        ''' The body is empty, so no values are read back from State after opening.
        ''' </summary>
        Public Sub AfterOpen(State As State, Host As IHost) Implements UCPluginBase.Interfaces.IConversion.AfterOpen
        End Sub

        ''' <summary>
        ''' False, because the lookup uses only the Select tables in Convert and needs no network
        ''' access.
        ''' </summary>
        Public ReadOnly Property NeedsInternet As Boolean Implements UCPluginBase.Interfaces.IConversion.NeedsInternet
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Nothing is returned rather than an empty array.
        ''' </summary>
        Public Function DefineOtherArgs() As String() Implements UCPluginBase.Interfaces.IConversion.DefineOtherArgs
            ' No extra arguments are defined, so Convert receives no otherArgs that it needs to
            ' read.
            Return Nothing
        End Function

        ''' <summary>
        ''' The host's zero-result and invert options are both switched off by the properties of
        ''' this class.
        ''' </summary>
        Public ReadOnly Property DisableInvert As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableInvert
            Get
                ' True keeps the host from offering the reverse direction, since a province cannot
                ' be turned back into a plate.
                Return True
            End Get
        End Property

        ''' <summary>
        ''' The body is empty because Initialize stored nothing that would need releasing.
        ''' </summary>
        Public Sub DeInitialize(ByRef Host As IHost) Implements UCPluginBase.Interfaces.IConversion.DeInitialize
        End Sub
#End Region
    End Class
End Namespace
