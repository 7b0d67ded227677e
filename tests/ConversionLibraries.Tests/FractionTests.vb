Imports UCMaths.Common
Imports FractionDecimalCPL

''' <summary>
''' The Fractions helpers give "" for any input they reject, while FractionDecimal.Convert gives a
''' message instead, worded differently in each direction.
''' </summary>
Public Class FractionTests
    ' 2 1/3 = (2*3+1)/3 = 7/3; a fraction part that is not proper, a wrong count of parts or a non-number gives "".
    <Theory>
    <InlineData("2/1/3", True, "7/3")>
    <InlineData("2/1/3", False, "7 / 3")>
    <InlineData("1/3/3", True, "")>
    <InlineData("1/2", True, "")>
    <InlineData("a/1/3", True, "")>
    Public Sub MixedToImproper(frac As String, styling As Boolean, expected As String)
        ' The input is whole, numerator and denominator joined by "/"; styling only picks between
        ' "7/3" and "7 / 3".
        Assert.Equal(expected, Fractions.MixedToImproper(frac, styling))
    End Sub

    ' 7/3 = 2 remainder 1; a proper fraction, a zero denominator or a non-number gives "".
    <Theory>
    <InlineData("7/3", "2 1/3")>
    <InlineData("3/7", "")>
    <InlineData("5/0", "")>
    <InlineData("x/3", "")>
    Public Sub ImproperToMixed(frac As String, expected As String)
        ' A zero denominator gives "" rather than a division error.
        Assert.Equal(expected, Fractions.ImproperToMixed(frac))
    End Sub

    ' 5 2/4 = 22/4 = 5.5; 1/4 = 0.25; 0.75 = 3/4; 1.25 = 5/4 = 1 1/4 in mixed form.
    <Theory>
    <InlineData("5 2/4", "Fraction", "Decimal", False, "{0} 5.5")>
    <InlineData("1/4", "Fraction", "Decimal", False, "{0} 0.25")>
    <InlineData("0.75", "Decimal", "Fraction", False, "Conversion Result: " & vbCrLf & vbCrLf & "3/4")>
    <InlineData("1.25", "Decimal", "Fraction", True, "Conversion Result: " & vbCrLf & vbCrLf & "1 1/4")>
    <InlineData("0.30000000000000004", "Decimal", "Fraction", False, "Conversion Result: " & vbCrLf & vbCrLf & "3/10")>
    <InlineData("abc", "Decimal", "Fraction", False, "Invalid entry")>
    <InlineData("1/0", "Fraction", "Decimal", False, "Invalid Entry")>
    Public Sub FractionDecimalConvert(amount As String, fromUnit As String, toUnit As String, mixed As Boolean, expected As String)
        ' Fraction-to-decimal results go through FormatOutput, so these shared settings fix "{0}
        ' 5.5" and "{0} 0.25".
        UseFormat(False, False, 10)
        ' MixedFrac is static: when it is True, 1.25 becomes "1 1/4" rather than "5/4".
        FractionDecimal.MixedFrac = mixed
        Try
            Assert.Equal(expected, FractionDecimal.Convert(amount, fromUnit, toUnit))
        Finally
            ' This is reset even when the assertion fails, so later tests sharing the flag start
            ' with improper fractions.
            FractionDecimal.MixedFrac = False
        End Try
    End Sub
End Class
