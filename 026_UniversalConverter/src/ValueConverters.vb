''' <summary>
''' Holds stateless helpers that turn text into numbers and back: decimal parsing, mixed fractions
''' to decimals, decimals to fractions, reshaping between mixed-number and improper-fraction
''' strings, Base64 to image, and rounding to significant digits. Most of them report bad input
''' through a return value instead of throwing. The values used are 0, the string "-999999999" or an
''' empty string, depending on the function. DecimalToFraction calls FractionToMixedNumber for mixed
''' output. An empty result from that call means the fraction was proper, and DecimalToFraction then
''' falls back to the plain n/d form.
''' </summary>
Module ValueConverters
    ''' <summary>
    ''' Goes through Double and the "F" format, so the result is cut to the culture's default number
    ''' of decimal digits. With two digits, "3.14159" gives 3.14. Any text that cannot be parsed
    ''' gives 0, which cannot be told apart from a real zero.
    ''' </summary>
    Public Function ParseDecimal(ByVal Value As String) As Decimal
        Try
            Return CDec(CDbl(Value).ToString("F"))
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Accepts "whole num/den" or "num/den". For example, "2 1/2" gives Scalar 2 and the remainder
    ''' " 1/2", so the result is "2.5". Input with no '/' returns "-999999999".
    ''' </summary>
    Public Function MixedFractionToDecimal(ByVal Value As String) As String
        Try
            Dim result As String = "-999999999"
            Dim numerator As Decimal = 0
            Dim denominator As Decimal = 0
            Dim Scalar As Decimal = 0
            If Value.IndexOf("/") <> -1 Then
                If Value.IndexOf(" ") <> -1 Then
                    Scalar = CDec(Value.Substring(0, Value.IndexOf(" ")))
                    Value = Value.Substring(Value.IndexOf(" "))
                End If
                numerator = CDec(Value.Substring(0, Value.IndexOf("/")))
                denominator = CDec(Value.Substring(Value.IndexOf("/") + 1))
                ' For a negative whole part the fraction is subtracted, so "-2 1/2" gives -2.5 and
                ' not -1.5. A zero denominator throws, and the Catch returns the sentinel.
                result = (Scalar + If(Scalar < 0, -(numerator / denominator), numerator / denominator)).ToString()
            End If
            Return result
        Catch ex As Exception
            Return "-999999999"
        End Try
    End Function

    ''' <summary>
    ''' Raises the numerator while the quotient is below val, otherwise tries the next denominator.
    ''' The loop ends when n/d is within 1E-09 of val. Example: 0.75 gives 3/4.
    ''' </summary>
    Public Function DecimalToFraction(ByVal val As Double, ByVal asMixedNumber As Boolean) As String
        Try
            ' The search starts at 1/1. For 0.75 it steps through 1/1, 2/2, 2/3, 3/3 and ends at
            ' 3/4.
            Dim numerator As Long = 1
            Dim denominator As Long = 1
            Dim quotient As Double = CDbl(numerator) / CDbl(denominator)
            While Math.Abs(quotient - val) > 0.000000001
                If quotient < val Then
                    numerator += 1
                Else
                    denominator += 1
                    ' When the denominator grows, the numerator jumps straight to the rounded
                    ' val*denominator instead of counting up from 1. For 0.75 and d=3, CLng(2.25)
                    ' gives 2.
                    numerator = CLng(val * denominator)
                End If
                quotient = CDbl(numerator) / CDbl(denominator)
            End While
            If asMixedNumber = False Then
                Return numerator & "/" & denominator
            Else
                ' FractionToMixedNumber returns an empty string when the numerator is not larger
                ' than the denominator, so proper fractions such as 3/4 come back unchanged.
                Dim mixed As String = FractionToMixedNumber(numerator & "/" & denominator, True)
                If mixed = String.Empty Then
                    Return numerator & "/" & denominator
                Else
                    Return mixed
                End If
            End If
        Catch ex As Exception
            ' Reached, for example, when CLng overflows on a very large val*denominator.
            Return "-999999999"
        End Try
    End Function

    ''' <summary>
    ''' Takes "whole/num/den". For example, "2/1/3" gives 2*3+1 = 7, which becomes "7/3", or "7 3"
    ''' when useSlash is False. The result is empty if there are not exactly three parts, a part is
    ''' not an integer, or the numerator is not smaller than the denominator.
    ''' </summary>
    Public Function MixedNumberToFraction(ByVal input As String, ByVal useSlash As Boolean) As String
        Dim dF As String = String.Empty
        Dim value As String() = New String(2) {}
        Dim valueyolo As Integer() = New Integer(2) {}
        Dim SInt As Integer = 0
        value = input.Split("/"c)
        If value.Length <> 3 Then
            Return String.Empty
        End If
        For i As Integer = 0 To 2 Step 1
            Try
                valueyolo(i) = CInt(value(i))
            Catch ex As Exception
                Return String.Empty
            End Try
        Next
        If valueyolo(1) >= valueyolo(2) Then
            Return String.Empty
        End If
        SInt = valueyolo(0) * valueyolo(2) + valueyolo(1)
        If useSlash = True Then
            dF = SInt.ToString() & "/" & valueyolo(2).ToString()
        Else
            dF = SInt.ToString() & " " & valueyolo(2).ToString()
        End If
        Return dF
    End Function

    ''' <summary>
    ''' Takes "num/den" and returns an empty string unless the numerator is larger than the
    ''' denominator. For example, "7/3" gives Int(2.33) = 2 and remainder 7 - 3*2 = 1, which becomes
    ''' "2 1/3", or "2 1 3" when useSlash is False.
    ''' </summary>
    Public Function FractionToMixedNumber(ByVal input As String, ByVal useSlash As Boolean) As String
        Dim dF As String = String.Empty
        Dim value As String() = New String(1) {}
        Dim valueyolo As Integer() = New Integer(1) {}
        Dim FInt As Integer = 0
        Dim SInt As Integer = 0
        value = input.Split("/"c)
        If value.Length <> 2 Then
            Return String.Empty
        End If
        For i As Integer = 0 To 1 Step 1
            Try
                valueyolo(i) = CInt(value(i))
            Catch ex As Exception
                Return String.Empty
            End Try
        Next
        If valueyolo(0) <= valueyolo(1) Then
            Return String.Empty
        End If
        FInt = CInt(Int(valueyolo(0) / valueyolo(1)))
        SInt = valueyolo(0) - valueyolo(1) * FInt
        If useSlash = False Then
            dF = FInt.ToString() & " " & SInt.ToString() & " " & valueyolo(1).ToString()
        Else
            dF = FInt.ToString() & " " & SInt.ToString() & "/" & valueyolo(1).ToString()
        End If
        Return dF
    End Function

    Public Function Base64ToImage(ByVal xmlObj As String) As Image
        ' Malformed Base64 throws a FormatException here, and bytes that are not an image make
        ' Image.FromStream throw. Neither is caught.
        Dim _byte As Byte() = Convert.FromBase64String(xmlObj)
        Dim stream As New IO.MemoryStream(_byte, 0, _byte.Length)
        stream.Write(_byte, 0, _byte.Length)
        ' The stream is left open because an Image built from a stream needs that stream for the
        ' image's whole lifetime.
        Dim img As Image = Image.FromStream(stream, True)
        Return img
    End Function

    Public Function RoundToSignificantDigits(ByVal value As Double, ByVal digits As Integer) As Double
        ' Zero returns at once, because Log10(0) is negative infinity and the scale would be
        ' meaningless.
        If value = 0 Then Return value

        Dim sign As Boolean = value < 0
        If sign Then value = -value

        Dim magnitude As Double = Math.Log10(value)
        ' Takes the power of ten of the last kept digit. For example, 12345 with 3 digits gives
        ' Floor(4.09) - 3 + 1 = 2, so the scale is 100.
        Dim scale As Double = Math.Pow(10, Math.Floor(magnitude) - digits + 1)
        ' Math.Round rounds halves to even here, so 123.45 becomes 123 and the result is 12300.
        ' For 0.0012345 with 2 digits the scale is 1E-04 and the result is 0.0012.
        value = Math.Round(value / scale) * scale

        If sign Then value = -value

        Return value
    End Function

End Module
