' Formats converted numbers as display text and keeps the formatting settings in shared state.
' FormatOutput reads the Scientific and ThousandSeparator flags, ShowAsE and the decimal count
' rnum, and picks one of four layouts. It returns "{0} " followed by the number and the unit text,
' which leaves a {0} placeholder for the caller to fill. As side effects it writes the bare number
' to Result and sets ResultIs0, so a caller reads those fields right after the call. Because all
' of this state is Shared, set RoundingNumber and the flags before calling FormatOutput, and
' expect each call to overwrite the previous Result.
Imports System.Xml.Serialization
Imports System.Math
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports CPLStrucs
Imports CPLStrucs.Globals

''' <summary>
''' MustInherit base whose formatting fields and methods are all Shared, so a setting changed
''' through one derived converter applies to every other; only Conv belongs to an instance.
''' </summary>
Public MustInherit Class ConversionLib
    ''' <summary>
    ''' Decimal places used by FormatOutput; it is written directly or through RoundingNumber. The
    ''' scientific layouts only handle 0 to 15, and Math.Round in the plain layout rejects more than
    ''' 15.
    ''' </summary>
    Public Shared rnum As Integer
    Public Shared WithEvents notMain As New NotifyIcon

    ''' <summary>
    ''' Reads and writes rnum with no range check, so keeping the value within 0 to 15 is left to
    ''' the caller.
    ''' </summary>
    Public Shared Property RoundingNumber() As Integer
        Get
            Return rnum
        End Get
        Set(ByVal value As Integer)
            rnum = value
        End Set
    End Property
    ''' <summary>
    ''' Bare number text from the last FormatOutput call, without the "{0} " prefix or the unit; the
    ''' early return for a fraction that rounds to zero leaves the previous value in place.
    ''' </summary>
    Public Shared Result As String
    ''' <summary>
    ''' ShowAsE picks the capital-E scientific formats. FormatOutput resets ResultIs0 to False on
    ''' entry and sets it only where the number it builds is zero.
    ''' </summary>
    Public Shared ShowAsE, ResultIs0 As Boolean
    ' Scientific formats for 0 to 15 decimal places: E shows a capital exponent mark (ShowAsE), the others a small one.
    ' Each ends in a five-character exponent that FormatOutput splits off before trimming zeros.
    Private Const EFormatString As String = "{0:0E+000}"
    Private Const EFormatString1 As String = "{0:0.0E+000}"
    Private Const EFormatString2 As String = "{0:0.00E+000}"
    Private Const EFormatString3 As String = "{0:0.000E+000}"
    Private Const EFormatString4 As String = "{0:0.0000E+000}"
    Private Const EFormatString5 As String = "{0:0.00000E+000}"
    Private Const EFormatString6 As String = "{0:0.000000E+000}"
    Private Const EFormatString7 As String = "{0:0.0000000E+000}"
    Private Const EFormatString8 As String = "{0:0.00000000E+000}"
    Private Const EFormatString9 As String = "{0:0.000000000E+000}"
    Private Const EFormatString10 As String = "{0:0.0000000000E+000}"
    Private Const EFormatString11 As String = "{0:0.00000000000E+000}"
    Private Const EFormatString12 As String = "{0:0.000000000000E+000}"
    Private Const EFormatString13 As String = "{0:0.0000000000000E+000}"
    Private Const EFormatString14 As String = "{0:0.00000000000000E+000}"
    Private Const EFormatString15 As String = "{0:0.000000000000000E+000}"
    Private Const FormatString As String = "{0:0e+000}"
    Private Const FormatString1 As String = "{0:0.0e+000}"
    Private Const FormatString2 As String = "{0:0.00e+000}"
    Private Const FormatString3 As String = "{0:0.000e+000}"
    Private Const FormatString4 As String = "{0:0.0000e+000}"
    Private Const FormatString5 As String = "{0:0.00000e+000}"
    Private Const FormatString6 As String = "{0:0.000000e+000}"
    Private Const FormatString7 As String = "{0:0.0000000e+000}"
    Private Const FormatString8 As String = "{0:0.00000000e+000}"
    Private Const FormatString9 As String = "{0:0.000000000e+000}"
    Private Const FormatString10 As String = "{0:0.0000000000e+000}"
    Private Const FormatString11 As String = "{0:0.00000000000e+000}"
    Private Const FormatString12 As String = "{0:0.000000000000e+000}"
    Private Const FormatString13 As String = "{0:0.0000000000000e+000}"
    Private Const FormatString14 As String = "{0:0.00000000000000e+000}"
    Private Const FormatString15 As String = "{0:0.000000000000000e+000}"
    ' Number formats: whole numbers with digit grouping, and grouped numbers that always show a fraction.
    Private Const FormatString16 As String = "#,##0"
    ''' <summary>
    ''' The fraction has one required digit and fourteen optional ones, so the text always contains
    ''' a decimal separator and never shows more than 15 decimals; the plain layout relies on this
    ''' when it splits on ".".
    ''' </summary>
    Private Const FormatString17 As String = "#,##0.0##############"
    ''' <summary>
    ''' Each instance gets its own ConvInfo here, and both constructors assign a new one again.
    ''' </summary>
    Private Conv As ConvInfo = New ConvInfo
    ''' <summary>
    ''' Splits on single spaces and joins the pieces, so "1 234  5" becomes "12345"; text with no
    ''' space is returned as it is, and Nothing fails at the Contains call.
    ''' </summary>
    Public Shared Function RemoveSpaces(ByVal s As String) As String
        If Not s.Contains(" ") Then Return s
        Dim sp As String = String.Empty
        For Each i As String In s.Split(" "c)
            sp &= i
        Next
        Return sp
    End Function
    Public Sub New()
        Conv = New ConvInfo
        Dim strNull(-1) As String
    End Sub
    ''' <summary>
    ''' Sets up the same state as the parameterless constructor.
    ''' </summary>
    Public Sub New(ByVal CName As String)
        Conv = New ConvInfo
        Dim strNull(-1) As String
    End Sub


    ''' <summary>
    ''' Returns "{0} " &amp; number &amp; ending, with a space before ending only when Space is
    ''' True. The branch is chosen by Scientific and ThousandSeparator: scientific (with or without
    ''' the separator), grouped with commas, or plain with commas removed. Result and ResultIs0 are
    ''' updated along the way.
    ''' </summary>
    Public Shared Function FormatOutput(ByVal amount As Double, ByVal ending As String, Optional ByVal Space As Boolean = True) As String
        Dim res As String = String.Empty
        ResultIs0 = False
        ' Scientific layout: the format with rnum decimals is applied, then trailing zeros in the
        ' mantissa are trimmed.
        If Scientific = True And ThousandSeparator = False Then
            If ShowAsE Then
                ' Only rnum 0 to 15 match a case; any other value leaves res empty, and the
                ' Substring calls below then have no five characters to take.
                Select Case rnum
                    Case 0
                        res = String.Format(EFormatString, Val(amount))
                    Case 1
                        res = String.Format(EFormatString1, Val(amount))
                    Case 2
                        res = String.Format(EFormatString2, Val(amount))
                    Case 3
                        res = String.Format(EFormatString3, Val(amount))
                    Case 4
                        res = String.Format(EFormatString4, Val(amount))
                    Case 5
                        res = String.Format(EFormatString5, Val(amount))
                    Case 6
                        res = String.Format(EFormatString6, Val(amount))
                    Case 7
                        res = String.Format(EFormatString7, Val(amount))
                    Case 8
                        res = String.Format(EFormatString8, Val(amount))
                    Case 9
                        res = String.Format(EFormatString9, Val(amount))
                    Case 10
                        res = String.Format(EFormatString10, Val(amount))
                    Case 11
                        res = String.Format(EFormatString11, Val(amount))
                    Case 12
                        res = String.Format(EFormatString12, Val(amount))
                    Case 13
                        res = String.Format(EFormatString13, Val(amount))
                    Case 14
                        res = String.Format(EFormatString14, Val(amount))
                    Case 15
                        res = String.Format(EFormatString15, Val(amount))
                End Select
            Else
                Select Case rnum
                    Case 0
                        res = String.Format(FormatString, Val(amount))
                    Case 1
                        res = String.Format(FormatString1, Val(amount))
                    Case 2
                        res = String.Format(FormatString2, Val(amount))
                    Case 3
                        res = String.Format(FormatString3, Val(amount))
                    Case 4
                        res = String.Format(FormatString4, Val(amount))
                    Case 5
                        res = String.Format(FormatString5, Val(amount))
                    Case 6
                        res = String.Format(FormatString6, Val(amount))
                    Case 7
                        res = String.Format(FormatString7, Val(amount))
                    Case 8
                        res = String.Format(FormatString8, Val(amount))
                    Case 9
                        res = String.Format(FormatString9, Val(amount))
                    Case 10
                        res = String.Format(FormatString10, Val(amount))
                    Case 11
                        res = String.Format(FormatString11, Val(amount))
                    Case 12
                        res = String.Format(FormatString12, Val(amount))
                    Case 13
                        res = String.Format(FormatString13, Val(amount))
                    Case 14
                        res = String.Format(FormatString14, Val(amount))
                    Case 15
                        res = String.Format(FormatString15, Val(amount))
                End Select
            End If

            ' The last five characters are split off before trimming, so zeros inside them are
            ' kept. Only the part before them loses trailing zeros. For "1.2300E+003", r1 "1.2300"
            ' becomes "1.23", giving "1.23E+003". A zero amount keeps its single "0" ("0E+000").
            Dim r2 As String = res.Substring(res.Length - 5, 5)
            Dim r1 As String = res.Substring(0, res.Length - 5)
            r1 = If(amount = 0, "0", r1.TrimEnd(New Char() {"0"c, "."c}))
            res = r1 & r2
            res = res.TrimEnd(New Char() {"."c})
            Result = res
            ' With ending "m" and Space True, 1500 at rnum 2 gives "{0} 1.5E+003 m"; with Space
            ' False it gives "{0} 1.5E+003m".
            If Space Then
                res = "{0} " & res & " " & ending
            Else
                res = "{0} " & res & ending
            End If
        ElseIf Scientific = False And ThousandSeparator = True Then
            ' At rnum 2 the pattern is "0.00", so 1234567.456 becomes "1234567.46" and splits into
            ' "1234567" and "46". Splitting on "." expects the current culture to write "." as its
            ' decimal separator.
            Dim s() As String = amount.ToString("0.".PadRight(rnum + 2, "0"c)).Split("."c)
            If s.Length = 2 Then
                ' The string is compared as a number, so "00" counts as zero and goes to the
                ' whole-number formatting in the Else below.
                If s(1) <> 0 Then
                    ' Rounds the fraction on its own, midpoints away from zero; "46" becomes the
                    ' string "0.46". If it comes out as "0", the method returns "{0} " & ending
                    ' with no digits at all.
                    s(1) = Math.Round(Double.Parse("." & s(1)), rnum, MidpointRounding.AwayFromZero)
                    If s(1) = "0" Then
                        res = "{0} " & ending
                        ResultIs0 = True
                        Return res
                    End If
                    ' Re-renders the fraction with rnum decimals, drops the "0." prefix and trims
                    ' trailing zeros: at rnum 2, "0.46" becomes "46" and "0.5" becomes "0.50" and
                    ' then "5".
                    Dim d As Double = Double.Parse(s(1))
                    s(1) = d.ToString("0.".PadRight(2 + rnum, "0"c))
                    s(1) = s(1).Substring(2)
                    s(1) = s(1).TrimEnd(New Char() {"0"c})
                    ' Rebuilds amount from the whole part and the trimmed fraction. A parse
                    ' failure shows a DevExpress message box and fills res from amount as it
                    ' stands, setting ResultIs0 for a zero amount.
                    Try
                        amount = Double.Parse(CStr(s(0)) & "." & CStr(s(1)))
                    Catch ex As Exception
                        XtraMessageBox.Show("Error Occured rounding your number/s", "Rounding Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If amount <> 0 Then
                            If Space Then
                                res = "{0} " & amount & " " & ending
                            Else
                                res = "{0} " & amount & ending
                            End If
                        Else
                            If Space Then
                                res = "{0} " & amount & " " & ending
                            Else
                                res = "{0} " & amount & ending
                            End If
                            ResultIs0 = True
                        End If
                    End Try
                    Dim amountL As Integer = s(1).Length
                    Dim whole As String = s(0)
                    ' The number of three-digit groups, held as a String; the loop compares it
                    ' numerically with i to find the last, leftmost group.
                    Dim LNo As String = Math.Ceiling(whole.Length / 3.0)
                    Dim three, goneThru As String
                    three = String.Empty
                    goneThru = String.Empty
                    ' Builds digit groups of three from the right, joined with ",". For whole
                    ' "1234567", LNo is 3 and the passes give "567", then "234,567", then
                    ' "1,234,567".
                    For i As Integer = 1 To CInt(Math.Ceiling(whole.Length / 3.0))
                        If i <> 1 Then
                            If i <> LNo Then
                                three = whole.Substring(whole.Length - 3, 3)
                                goneThru = three & "," & goneThru
                                whole = whole.Substring(0, whole.Length - 3)
                            Else
                                three = whole
                                goneThru = three & "," & goneThru
                            End If
                        Else
                            ' A whole part shorter than three characters needs no comma, so the
                            ' number is returned straight away as whole "." fraction, for example
                            ' "12.5".
                            If whole.Length >= 3 Then
                                three = whole.Substring(whole.Length - 3, 3)
                                goneThru = three
                                whole = whole.Substring(0, whole.Length - 3)
                            Else
                                Result = s(0) & "." & s(1)
                                ' Both branches build the same text; the only difference is that
                                ' ResultIs0 is set when both the whole part and the fraction are
                                ' "0".
                                If s(0) <> "0" And s(1) <> "0" Then
                                    If Space Then
                                        res = "{0} " & s(0) & "." & s(1) & " " & ending
                                    Else
                                        res = "{0} " & s(0) & "." & s(1) & ending
                                    End If
                                Else
                                    If Space Then
                                        res = "{0} " & s(0) & "." & s(1) & " " & ending
                                    Else
                                        res = "{0} " & s(0) & "." & s(1) & ending
                                    End If
                                    If s(0) = "0" AndAlso s(1) = "0" Then
                                        ResultIs0 = True
                                    End If
                                End If
                                Return res
                            End If
                        End If
                    Next
                    ' Adds the trimmed fraction to the grouped whole part, giving for example
                    ' "1,234,567" & "." & "46".
                    goneThru = goneThru & "." & s(1)
                    Result = goneThru
                    If Result = "0" Then
                        ResultIs0 = True
                    End If
                    If Space Then
                        res = "{0} " & goneThru & " " & ending
                    Else
                        res = "{0} " & goneThru & ending
                    End If
                Else
                    ' The fraction rounded to all zeros, so the amount is shown with "#,##0",
                    ' which rounds it to a whole number: 1234.001 at rnum 2 gives "1234.00" above
                    ' and "1,234" here.
                    Result = amount.ToString(FormatString16)
                    If Result = "0" Then
                        ResultIs0 = True
                    End If
                    If Space Then
                        res = "{0} " & amount.ToString(FormatString16) & " " & ending
                    Else
                        res = "{0} " & amount.ToString(FormatString16) & ending
                    End If
                End If
            Else
                ' Reached when the rounded text contains no ".", so the whole amount is shown
                ' grouped with "#,##0".
                Result = amount.ToString(FormatString16)
                If Result = "0" Then
                    ResultIs0 = True
                End If
                If Space Then
                    res = "{0} " & amount.ToString(FormatString16) & " " & ending
                Else
                    res = "{0} " & amount.ToString(FormatString16) & ending
                End If
            End If
        ElseIf Scientific = False And ThousandSeparator = False Then
            ' Math.Round with no mode rounds midpoints to even and rejects more than 15 digits.
            ' FormatString17 then produces grouped text such as "1,234.5", which splits into
            ' "1,234" and "5".
            Dim s() As String = Math.Round(amount, rnum).ToString(FormatString17).Split("."c)
            If s.Length = 2 Then
                ' An empty fraction only needs the commas removed from the whole part.
                If String.IsNullOrEmpty(s(1)) Then
                    Dim sss() As String = s(0).Split(","c)
                    Dim sss2 As String = String.Empty
                    For Each ss As String In sss
                        sss2 &= ss
                    Next
                    sss2 = sss2.TrimEnd(New Char() {"."c})
                    Result = sss2
                    If Result = "0" Then
                        ResultIs0 = True
                    End If
                    If Space Then
                        res = "{0} " & sss2 & " " & ending
                    Else
                        res = "{0} " & sss2 & ending
                    End If
                Else
                    ' Rounds the fraction again and re-renders it through FormatString17: "5"
                    ' becomes 0.5, then "0.5", then "5"; for 1234 the "0" becomes "0.0", then "0",
                    ' and is trimmed to "".
                    s(1) = Math.Round(Double.Parse("." & s(1)), rnum)
                    s(1) = CDbl(s(1)).ToString(FormatString17)
                    s(1) = s(1).ToString.Substring(2)
                    s(1) = s(1).TrimEnd(New Char() {"0"c})
                    ' Parses the grouped whole part and formats it again. Trimming "0" stops at
                    ' the "." that FormatString17 always writes, so "1,230.0" becomes "1,230." and
                    ' then "1,230", keeping the zero in the whole part.
                    s(0) = CDbl(s(0)).ToString(FormatString17)
                    s(0) = s(0).TrimEnd(New Char() {"0"c})
                    s(0) = s(0).TrimEnd(New Char() {"."c})
                    ' Removes the commas, because this layout shows no digit grouping: "1,230"
                    ' becomes "1230".
                    Dim sss() As String = s(0).Split(","c)
                    Dim sss2 As String = String.Empty
                    For Each ss As String In sss
                        sss2 &= ss
                    Next
                    ' When the fraction was trimmed to "", the "1230." built here loses its
                    ' trailing "." and ends up as "1230".
                    sss2 = sss2 & "." & s(1).ToString
                    sss2 = sss2.TrimEnd(New Char() {"."c})
                    Result = sss2
                    If Result = "0" Then
                        ResultIs0 = True
                    End If
                    If Space Then
                        res = "{0} " & sss2 & " " & ending
                    Else
                        res = "{0} " & sss2 & ending
                    End If
                End If
            Else
                ' Reached when splitting on "." does not give exactly two parts; Result is those
                ' parts joined again with ".", without a trailing ".".
                Dim sss() As String = s(0).Split(","c)
                Dim sss2 As String = String.Empty
                For Each ss As String In sss
                    sss2 &= ss
                Next
                sss2 = String.Join(".", s)
                sss2 = sss2.TrimEnd(New Char() {"."c})
                Result = sss2
                If sss2 = "0" Then
                    ResultIs0 = True
                End If
                If Space Then
                    res = "{0} " & sss2 & " " & ending
                Else
                    res = "{0} " & sss2 & ending
                End If
            End If
        ElseIf Scientific = True And ThousandSeparator = True Then
            If ShowAsE Then
                Select Case rnum
                    Case 0
                        res = String.Format(EFormatString, Val(amount))
                    Case 1
                        res = String.Format(EFormatString1, Val(amount))
                    Case 2
                        res = String.Format(EFormatString2, Val(amount))
                    Case 3
                        res = String.Format(EFormatString3, Val(amount))
                    Case 4
                        res = String.Format(EFormatString4, Val(amount))
                    Case 5
                        res = String.Format(EFormatString5, Val(amount))
                    Case 6
                        res = String.Format(EFormatString6, Val(amount))
                    Case 7
                        res = String.Format(EFormatString7, Val(amount))
                    Case 8
                        res = String.Format(EFormatString8, Val(amount))
                    Case 9
                        res = String.Format(EFormatString9, Val(amount))
                    Case 10
                        res = String.Format(EFormatString10, Val(amount))
                    Case 11
                        res = String.Format(EFormatString11, Val(amount))
                    Case 12
                        res = String.Format(EFormatString12, Val(amount))
                    Case 13
                        res = String.Format(EFormatString13, Val(amount))
                    Case 14
                        res = String.Format(EFormatString14, Val(amount))
                    Case 15
                        res = String.Format(EFormatString15, Val(amount))
                End Select
            Else
                Select Case rnum
                    Case 0
                        res = String.Format(FormatString, Val(amount))
                    Case 1
                        res = String.Format(FormatString1, Val(amount))
                    Case 2
                        res = String.Format(FormatString2, Val(amount))
                    Case 3
                        res = String.Format(FormatString3, Val(amount))
                    Case 4
                        res = String.Format(FormatString4, Val(amount))
                    Case 5
                        res = String.Format(FormatString5, Val(amount))
                    Case 6
                        res = String.Format(FormatString6, Val(amount))
                    Case 7
                        res = String.Format(FormatString7, Val(amount))
                    Case 8
                        res = String.Format(FormatString8, Val(amount))
                    Case 9
                        res = String.Format(FormatString9, Val(amount))
                    Case 10
                        res = String.Format(FormatString10, Val(amount))
                    Case 11
                        res = String.Format(FormatString11, Val(amount))
                    Case 12
                        res = String.Format(FormatString12, Val(amount))
                    Case 13
                        res = String.Format(FormatString13, Val(amount))
                    Case 14
                        res = String.Format(FormatString14, Val(amount))
                    Case 15
                        res = String.Format(FormatString15, Val(amount))
                End Select
            End If

            ' Same exponent split and zero trimming as the scientific-only branch, with a zero
            ' amount again kept as "0".
            Dim r2 As String = res.Substring(res.Length - 5, 5)
            Dim r1 As String = res.Substring(0, res.Length - 5)
            r1 = If(amount = 0, "0", r1.TrimEnd(New Char() {"0"c, "."c}))
            res = r1 & r2
            res = res.TrimEnd(New Char() {"."c})
            Result = res
            If Space Then
                res = "{0} " & res & " " & ending
            Else
                res = "{0} " & res & ending
            End If
        End If
        Return res
    End Function

    ''' <summary>
    ''' Shared backing field for AdjustLocalTime, True until it is set otherwise.
    ''' </summary>
    Private Shared adjustTime As Boolean = True

    ''' <summary>
    ''' Reads and writes adjustTime directly; the value is shared by all instances.
    ''' </summary>
    Public Shared Property AdjustLocalTime() As Boolean
        Get
            Return adjustTime
        End Get
        Set(ByVal value As Boolean)
            adjustTime = value
        End Set
    End Property
End Class
