' Holds one converted result as text, split into a leading number and the unit text after it, and
' renders that number rounded, in scientific notation or with digit grouping. Each Format method
' first calls ApplyRounding, which stores the rounded number in _scientifical. BuildScientificText
' and BuildGroupedText then read that field, falling back to the raw number, and store their own
' text, so rounding must come before building. These methods change fields, so each result depends
' on earlier calls on the same instance, and changes made on a copy of the structure stay on that
' copy.
Imports System.Globalization

Public Structure FormattedNumber

    Private _scientifical As String
    Private _scientific_Text As String
    Private _big_Seperated As String
    Private _display As String
    Private _decimals As Integer
    Private _cut_Value As String
    Private _original_Value As String
    Private _unit As ConversionRequest
    Private _flag As Boolean
#Region "Constructor"

    ''' <summary>
    ''' Everything before the first space becomes the numeric part, and the remaining
    ''' space-separated tokens are rejoined with single spaces as the display text. For example,
    ''' "12.5 km per h" gives "12.5" and "km per h". With no space, the display text is empty.
    ''' </summary>
    Sub New(ByVal value As String, ByVal un As ConversionRequest, ByVal flag As Boolean)
        _original_Value = value

        Dim p() As String = value.Split(" "c)
        If p.Count > 1 Then
            _cut_Value = p(0)
            _display = String.Empty
            For i As Integer = 0 To p.Count - 1
                If i = 1 Then
                    _display = p(i)
                ElseIf i <> 0 Then
                    _display += " " & p(i)
                End If
            Next
        Else
            _cut_Value = p(0)
            _display = String.Empty
        End If
        _unit = un
        _flag = flag
    End Sub
#End Region

    Public Function GetOriginalText() As String
        Return _original_Value
    End Function

    Private Function getCut_Value() As String
        Return _cut_Value
    End Function

#Region "Return full Values"
    Public Function FormatRounded(ByVal decimals As Integer) As String
        ApplyRounding(decimals)
        ' _scientifical is still Nothing only when no parse has succeeded, so the unchanged input
        ' text is returned.
        If _scientifical IsNot Nothing Then
            Return _scientifical & " " & _display
        End If
        Return _original_Value

    End Function

    Public Function FormatPlain(ByVal decimals As Integer) As String
        Return FormatRounded(decimals)
    End Function

    Public Function FormatScientific(ByVal decimals As Integer) As String
        ApplyRounding(decimals)
        BuildScientificText()
        If _scientific_Text IsNot Nothing Then
            Return _scientific_Text & " " & _display
        End If
        ' Passing -1 makes ApplyRounding use DateSource.Decimals instead of the caller's count.
        Return FormatRounded(-1)
    End Function

    Public Function FormatGrouped(ByVal decimals As Integer) As String
        ApplyRounding(decimals)
        BuildGroupedText()
        If _big_Seperated IsNot Nothing Then
            Return _big_Seperated & " " & _display
        End If
        Return FormatRounded(-1)
    End Function
#End Region

    Public Function GetUnit() As ConversionRequest
        Return _unit
    End Function

    Public ReadOnly Property Conversion As ConversionRequest
        Get
            Return GetUnit()
        End Get
    End Property

#Region "Zero-Checking"
    Public Function IsZero() As Boolean
        Dim d As Double
        ' Text that does not parse as a number counts as non-zero.
        If Double.TryParse(getCut_Value(), d) Then
            If d = 0 Then
                Return True
            End If
        End If
        Return False
    End Function
#End Region

    Public Function IsFlagSet() As Boolean
        Return _flag
    End Function

#Region "generate Exact Value"
    Public Sub ApplyRounding(ByVal decimals As Integer)
        Dim d_number As Double = 0.0
        ' Unparsable text leaves every field as it was, including results from earlier calls.
        If Not Double.TryParse(getCut_Value(), d_number) Then
            Return
        End If
        If decimals = -1 Then
            decimals = DateSource.Decimals
        End If
        _decimals = decimals
        Dim scientific_d() As String = CStr(d_number).Split("E"c)
        ' CStr switches to E notation for very large or very small magnitudes, and in that case
        ' only the mantissa is rounded. For example, "1.23456E+20" with 2 decimals loses its plus
        ' sign and splits into "1.23456" and "20". The mantissa rounds to 1.23, and the result is
        ' 1.23 followed by the settings' notation symbol and 20. A negative exponent keeps its
        ' minus sign.
        If CStr(d_number).Contains("E") Then

            _scientifical = CStr(d_number).Replace("E", "[E]").Replace("+", "")
            Dim parts() As String = _scientifical.Split(New String() {"[E]"}, StringSplitOptions.None)

            If parts.Length = 2 Then

                _scientifical = CStr(Math.Round(CDec(parts(0)), decimals, MidpointRounding.AwayFromZero)).Replace(StringTable.ns(-1266326513), CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                Dim fuellteilchen() As String = _scientifical.Split(CChar(CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator))
                ' A fraction that is all zeros is dropped, so a rounded 4.00 becomes 4.
                If fuellteilchen.Length = 2 AndAlso CDec(fuellteilchen(1)) = 0 Then
                    _scientifical = fuellteilchen(0)
                End If
                _scientifical = _scientifical & DateSource.GetSettings().GetScientificNotationSymbol() & parts(1)
            End If
        Else
            ' Rounding is half away from zero, so 2.5 with 0 decimals gives 3 rather than 2.
            _scientifical = CStr(Math.Round(d_number, decimals, MidpointRounding.AwayFromZero)).Replace(StringTable.ns(-1266326513), CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
            Dim umrechnungsteilchen() As String = _scientifical.Split(CChar(CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator))
            If umrechnungsteilchen.Length = 2 AndAlso CDec(umrechnungsteilchen(1)) = 0 Then
                _scientifical = umrechnungsteilchen(0)
            End If
        End If
    End Sub
#End Region

#Region "generate Scientific Value"
    Public Sub BuildScientificText()
        Dim parts() As String
        Dim mantissa, exponent As String
        ' The format is built from two fixed table strings with the stored decimal count between
        ' them, so the precision follows the last successful ApplyRounding call, or zero if none
        ' has run.
        Dim format As String = StringTable.ns(-1266326521) & _decimals.ToString() & StringTable.ns(-1266326286)

        If String.IsNullOrWhiteSpace(_scientifical) Then
            _scientifical = _cut_Value
        End If

        ' Val recognises only a period as decimal separator, so the culture's separator is swapped
        ' back before the value is read.
        format = String.Format(format, Val(_scientifical.Replace(CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator, ".")))
        ' The formatted text must contain an E, and its two sides become the mantissa and the
        ' exponent.
        parts = format.Split("E"c)
        mantissa = parts(0)
        exponent = parts(1)
        ' Trailing zeros and a trailing period are trimmed from the mantissa. If nothing remains,
        ' a fixed table string takes its place.
        mantissa = mantissa.TrimEnd("0"c, "."c)
        If mantissa = String.Empty Then
            mantissa = StringTable.ns(-1266326035)
        End If
        _scientific_Text = mantissa & DateSource.GetSettings().GetScientificNotationSymbol() & exponent
    End Sub
#End Region

#Region "generate Big Value"
    Public Sub BuildGroupedText()
        Dim p() As String
        Dim nnn As String
        Dim noNK As String = String.Empty
        nnn = String.Empty
        Dim dkp As Integer
        Dim xnk As String
        Dim part As String

        Dim dk As String = CStr(Math.Ceiling(nnn.Length / 3.0))

        ' Without a prior successful rounding, the raw numeric text is grouped instead.
        If (String.IsNullOrWhiteSpace(_scientifical)) Then
            _scientifical = _cut_Value
        End If

        If _scientifical Is Nothing Then
            Return
        End If

        If Not _scientifical.Contains(StringTable.ns(-1266326513)) Then
            noNK = StringTable.ns(-1266326286)
        End If

        part = String.Empty

        xnk = String.Empty

        Dim i As Integer

        ' Only the first character of the culture's decimal separator is used for the split. The
        ' integer digits go to nnn and any fraction to noNK.
        p = _scientifical.Split(CChar(CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator))

        If p.Count = 2 Then
            nnn = p(0)
            noNK = p(1)
        Else
            nnn = p(0)
        End If

        dkp = noNK.Length
        ' Fewer than three integer digits need no grouping, so the rounded text is used as is.
        If Math.Floor(nnn.Length / 3) = 0 Then
            _big_Seperated = _scientifical
            Return
        End If
        ' Each pass moves the last three digits of nnn into xnk, with a group separator between
        ' blocks after the first pass. For example, 1234567.5 in an en-US culture gives xnk 567
        ' and nnn 1234 after pass 1, then xnk 234,567 and nnn 1 after pass 2.
        For i = 1 To Math.Floor(nnn.Length / 3)
            If Not i = 1 Then
                If Not i = CDbl(dk) Then
                    part = nnn.Substring(nnn.Length - 3, 3)
                    xnk = part & CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator & xnk
                    nnn = nnn.Substring(0, nnn.Length - 3)
                Else
                    part = nnn
                    xnk = part & CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator & xnk
                End If

            Else
                If nnn.Length >= 3 Then
                    part = nnn.Substring(nnn.Length - 3, 3)
                    xnk = part
                    nnn = nnn.Substring(0, nnn.Length - 3)
                End If
            End If

        Next

        xnk = xnk & CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator & noNK
        ' The leftover digits are joined in front with a group separator, and the stray ends are
        ' then trimmed. For 123456 with an empty fraction, the empty leftover leaves a leading
        ' group separator and a trailing decimal separator, and removing both gives 123,456. For
        ' -123456 the leftover is the minus sign, and collapsing "-," gives -123,456.
        _big_Seperated = (nnn & CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator & xnk).Trim(CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator.ToCharArray()).Trim("}"c).Trim(CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator.ToCharArray()).Replace("{" & CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator, "{").Replace(CultureInfo.CurrentCulture.NumberFormat.NegativeSign & CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator, CultureInfo.CurrentCulture.NumberFormat.NegativeSign)

    End Sub
#End Region

End Structure
