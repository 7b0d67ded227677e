' Converts between Roman numerals and Arabic integers as a plug-in conversion for the host, which
' calls Convert with unit names drawn from GetConvertFromList. Convert casts its arguments to
' strings, then dispatches on the source unit: equal units echo the input, Roman input goes to
' FromRoman, and numeric input goes to ToRoman after clamping. Both helpers report bad input
' through host feedback or modal dialogs, set the ByRef hasError flag and return the host's
' invalid-entry message instead of a number. The remaining interface members are fixed flags or
' empty hooks, and the class keeps no state between calls.
Option Explicit On
Imports DevExpress.XtraEditors
Imports UCPluginBase
Imports UCPluginBase.Interfaces

Namespace Conversions
<Serializable> _
Public NotInheritable Class RomanNumerals
    Implements IConversion

    ''' <summary>
    ''' Values of the seven letters FromRoman accepts; FromRoman maps each character to its value by
    ''' parsing the character as a member name, so the names must stay single uppercase letters.
    ''' </summary>
    Private Enum RomanDigit
        I = 1
        V = 5
        X = 10
        L = 50
        C = 100
        D = 500
        M = 1000
    End Enum

    Public ReadOnly Property DisableZeroResultDialogue As Boolean Implements IConversion.DisableZeroResultDialogue
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' hasError is only ever set to True here and in the helpers, never reset, so the caller must
    ''' clear it before each call. A pair of units that matches no branch falls through and returns
    ''' an empty string.
    ''' </summary>
    Public Function Convert(host As IHost, input As Object, convertFrom As Object, convertTo As Object, extraArgs() As Object, ByRef hasError As Boolean) As String Implements IConversion.Convert
        Dim fromUnit As String = String.Empty
        Dim toUnit As String = String.Empty
        Dim inputText As String = String.Empty
        Dim result As String

        ' CStr fails with InvalidCastException for objects that have no string conversion; that
        ' case shows the host's invalid-entry error, while any other exception shows a generic
        ' conversion error dialog.
        Try
            fromUnit = CStr(convertFrom)
            toUnit = CStr(convertTo)
            inputText = CStr(input)
        Catch castEx As InvalidCastException
            host.ShowInvalidEntryError(Me)
            hasError = True
            result = host.InvalidEntryErrorMessage
            Return result
        Catch ex As Exception
            MessageBoxes.ShowConversionError(Me, ex)
            hasError = True
            result = StringTable.ns(-1266328834)
            Return result
        End Try

        'Convts

        Select Case fromUnit
            Case StringTable.ns(-1266307759) 'Roman Numerals
                ' Inside this case fromUnit already equals the Roman unit, so only toUnit decides
                ' the branch; converting a unit to itself returns the text unchanged without any
                ' validation.
                If fromUnit = StringTable.ns(-1266307759) And toUnit = StringTable.ns(-1266307759) Then
                    Return inputText
                ElseIf fromUnit = StringTable.ns(-1266307759) And toUnit = StringTable.ns(-1266307782) Then
                    ' Lowercase input is accepted because the text is uppercased here and again,
                    ' together with trimming, inside FromRoman.
                    Return FromRoman(inputText.ToUpper, hasError, host)
                End If

            Case StringTable.ns(-1266307782) 'Arabic Numbers
                If fromUnit = StringTable.ns(-1266307782) And toUnit = StringTable.ns(-1266307782) Then
                    Return inputText
                ElseIf fromUnit = StringTable.ns(-1266307782) And toUnit = StringTable.ns(-1266307759) Then
                    ' IsNumeric guards CDbl, so text that cannot be read as a number gets the same
                    ' feedback that ToRoman gives for an out-of-range value.
                    If IsNumeric(inputText) Then
                        ' CInt rounds fractional input to the nearest even number on ties, e.g.
                        ' 2.5 becomes 2.
                        ' Values far outside 0 to 3999 are clamped first so that ToRoman rejects them.
                        Return RomanNumerals.ToRoman(CInt(Math.Min(Math.Max(CDbl(inputText), -1.0), 4000.0)), hasError, host)
                    Else
                        host.ShowFeedback(StringTable.ns(-1266307788), StringTable.ns(-1266323030), IHost.FeedbackType.Errors)
                        hasError = True
                        Return host.InvalidEntryErrorMessage
                    End If
                End If
        End Select

        'End of Convts
        Return String.Empty
    End Function


    Public ReadOnly Property Name As String Implements IConversion.Name
        Get
            Return StringTable.ns(-1266307759)
        End Get
    End Property

    Public Function GetConversionInfo() As ConvInfo Implements IConversion.GetConversionInfo
        ' ConvItems lists the same units as GetConvertFromList, and DateAdded is taken from
        ' DateSource each time the info is built.
        Dim info As New ConvInfo, Information As String = StringTable.ns(-1266307837)
        info.Common = True
        info.ConversionName = StringTable.ns(-1266307759)
        info.Information = Information
        info.ConvItems = GetConvertFromList.ToList
        info.DateAdded = DateSource.GetDate()
        Return info
    End Function

    Public Function GetConvertFromList() As String() Implements IConversion.GetConvertFromList
        Dim Lst As New List(Of String)
        Lst.Add(StringTable.ns(-1266307759))
        Lst.Add(StringTable.ns(-1266307782))
        Return Lst.ToArray
    End Function

    ''' <summary>
    ''' Both lists are identical, so either unit can serve as source or target.
    ''' </summary>
    Public Function GetConvertToList() As String() Implements IConversion.GetConvertToList
        Return GetConvertFromList()
    End Function

    Public Sub Initialize(ByRef host As IHost) Implements IConversion.Initialize
        'Nothing to initialize
    End Sub

    Public ReadOnly Property GetExtraInfo As String Implements IConversion.GetExtraInfo
        Get
            Return String.Empty
        End Get
    End Property

    Public ReadOnly Property OverrideDefaultValidation As Boolean Implements IConversion.OverrideDefaultValidation
        Get
            Return False
        End Get
    End Property

    Public Function PerformValidation(host As IHost) As Boolean Implements IConversion.PerformValidation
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

    Public Sub BeforeSave(ByRef data As State, host As IHost) Implements IConversion.BeforeSave

    End Sub

    Public Sub AfterOpen(data As State, host As IHost) Implements IConversion.AfterOpen

    End Sub

    Public ReadOnly Property NeedsInternet As Boolean Implements IConversion.NeedsInternet
        Get
            Return False
        End Get
    End Property

    Public Function DefineOtherArgs() As String() Implements IConversion.DefineOtherArgs
        Return Nothing
    End Function

    ''' <summary>
    ''' Greedy conversion: it walks range from largest to smallest and appends the matching rSym
    ''' entry as often as that value still fits. For 1994 that takes 1000 once (994 left), 900 (94),
    ''' 90 (4) and 4 (0), appending rSym entries 0, 1, 5 and 11.
    ''' </summary>
    Private Shared Function ToRoman(value As Integer, ByRef hasError As Boolean, host As IHost) As String
        'Init check
        If value < 0 OrElse value > 3999 Then
            host.ShowFeedback(StringTable.ns(-1266307788), StringTable.ns(-1266323030), IHost.FeedbackType.Errors)
            hasError = True
            Return host.InvalidEntryErrorMessage 'Number must be between 0 and 3999
        End If

        'Zero check
        If value = 0 Then Return StringTable.ns(-1266327343)

        ' range and rSym are parallel arrays. The subtractive values such as 900 and 4 are listed
        ' as their own entries, so the greedy loop never needs to look ahead; the loop bound of 12
        ' is the last index of both arrays.
        Dim range As Integer() = {1000, 900, 500, 400, 100, 90, 50, 40, 10, 9, 5, 4, 1}
        Dim rSym As String() = {StringTable.ns(-1266306602), StringTable.ns(-1266308304), StringTable.ns(-1266306802), StringTable.ns(-1266308311), StringTable.ns(-1266306794), StringTable.ns(-1266308314), StringTable.ns(-1266306594), StringTable.ns(-1266308321), StringTable.ns(-1266306961), StringTable.ns(-1266308332), StringTable.ns(-1266306945), StringTable.ns(-1266308339), StringTable.ns(-1266308102)}

        Dim sb As New System.Text.StringBuilder

        For i As Integer = 0 To 12
            Do While value >= range(i)
                value -= range(i)
                sb.Append(rSym(i))
            Loop
        Next

        Return sb.ToString

    End Function

    ''' <summary>
    ''' Validates in stages before summing: at most one each of V, L and D, only characters from the
    ''' allowed set, and no run longer than three. It then parses left to right into a list of
    ''' single or subtracted values, which must be non-increasing.
    ''' </summary>
    Private Shared Function FromRoman(value As String, ByRef hasError As Boolean, host As IHost) As String

        'Zero Check
        value = value.ToUpper.Trim
        If value = StringTable.ns(-1266327343) Then Return StringTable.ns(-1266326035)

        'Check for multiple symbols and too large numbers
        If Not (value.Split("V"c).Length <= 2 AndAlso value.Split("L"c).Length <= 2 AndAlso value.Split("D"c).Length <= 2) Then
            Dim test As New ArticleForm(ArticleForm.MessageKind.RepeatedHalfSymbol)
            test.ShowDialog()
            hasError = True
            Return host.InvalidEntryErrorMessage
        End If

        'Check for adjacent symbols
        Dim counter As Integer = 1, currSym As Char = "Z"c
        ' counter holds the length of the current run of identical characters; reaching 4 rejects
        ' the input, so IIII fails while III passes. The allowed-set check runs before the parse
        ' loop, where Enum.Parse would throw for any character that is not a RomanDigit name.
        For Each rdigit As Char In value
            If Not StringTable.ns(-1266308110).IndexOf(rdigit) <> -1 Then
                XtraMessageBox.Show(StringTable.ns(-1266308116), StringTable.ns(-1266295524), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                hasError = True
                Return host.InvalidEntryErrorMessage
            End If
            If rdigit = currSym Then
                counter += 1
                If counter = 4 Then
                    Dim test As New ArticleForm(ArticleForm.MessageKind.TooManyRepeats)
                    test.ShowDialog()
                    hasError = True
                    Return host.InvalidEntryErrorMessage
                End If
            Else
                counter = 1
                currSym = rdigit
            End If
        Next

        Dim i As Integer = 0
        Dim symbolList As New ArrayList
        ' max caps the next symbol's value. It starts at 1000, the largest digit, so it only takes
        ' effect after a subtraction lowers it.
        Dim max As Integer = 1000

        'Loop
        While i < value.Length
            Dim sym1 As Char = value.Chars(i)
            Dim v1 As Integer = CInt([Enum].Parse(GetType(RomanDigit), sym1.ToString))
            If v1 > max Then 'This number is way too big
                Dim test As New ArticleForm(ArticleForm.MessageKind.InvalidSubtraction)
                test.ShowDialog()
                hasError = True
                Return host.InvalidEntryErrorMessage
            End If

            Dim v2 As Integer = 0
            If i < value.Length - 1 Then 'Check for Subtraction
                Dim sym2 As Char = value.Chars(i + 1)
                v2 = CInt([Enum].Parse(GetType(RomanDigit), sym2.ToString))

                If v2 > v1 Then 'Subtract
                    ' A subtraction is allowed only when the smaller symbol is in the string-table
                    ' set and the larger is at most ten times it. The smaller symbol must also
                    ' occur no more than twice in the whole string, which is a Split length of at
                    ' most 3.
                    If StringTable.ns(-1266308139).IndexOf(sym1) <> -1 AndAlso v2 <= v1 * 10 AndAlso value.Split(sym1).Length <= 3 Then 'Valid subtraction
                    Else
                        Dim test As New ArticleForm(ArticleForm.MessageKind.InvalidSubtraction)
                        test.ShowDialog()
                        hasError = True
                        Return host.InvalidEntryErrorMessage
                    End If

                    max = v1 - 1
                    v1 = v2 - v1
                    i += 1
                End If
            End If

            symbolList.Add(CInt(v1))
            i += 1
        End While

        ' Entries must never increase from left to right. VIX yields 5 then 9, which passes the
        ' max check but is rejected here.
        For k As Integer = 0 To symbolList.Count - 2
            If CInt(symbolList(k)) < CInt(symbolList(k + 1)) Then
                Dim test As New ArticleForm(ArticleForm.MessageKind.WrongOrder)
                test.ShowDialog()
                hasError = True
                Return host.InvalidEntryErrorMessage
            End If
        Next

        ' Summing the validated entries gives the result; XIV gives 10 + 4 = 14.
        Dim total As Integer = 0
        For Each num As Integer In symbolList
            total += num
        Next

        Return total.ToString

    End Function

    Public ReadOnly Property DisableInvert As Boolean Implements IConversion.DisableInvert
        Get
            Return False
        End Get
    End Property

    Public Sub DeInitialize(ByRef host As IHost) Implements IConversion.DeInitialize
        'Nothing to de-init
    End Sub

End Class
End Namespace
