Imports ConversionLibrary

Public Class FormatOutputTests
    ' Plain mode: the fraction is rounded to RoundingNumber places (midpoints to even, as its comment says) and grouping commas are dropped.
    <Theory>
    <InlineData(1234.5678, 2, "{0} 1234.57 m")>
    <InlineData(2.125, 2, "{0} 2.12 m")>
    <InlineData(5.0, 2, "{0} 5 m")>
    <InlineData(2.996, 2, "{0} 3 m")>
    Public Sub PlainModeRoundsAndDropsGrouping(amount As Double, rounding As Integer, expected As String)
        UseFormat(False, False, rounding)
        Assert.Equal(expected, ConversionLib.FormatOutput(amount, "m"))
    End Sub

    ' Where the culture's decimal mark is not ".", the number is shown as that culture writes it.
    <Fact>
    Public Sub PlainModeKeepsAnotherCulturesDecimalMark()
        UseFormat(False, False, 2)
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Assert.Equal("{0} 5,0 m", ConversionLib.FormatOutput(5.0, "m"))
    End Sub

    <Fact>
    Public Sub NoSpaceJoinsNumberAndEnding()
        UseFormat(False, False, 2)
        Assert.Equal("{0} 1.5m", ConversionLib.FormatOutput(1.5, "m", False))
        Assert.Equal("1.5", ConversionLib.Result)
    End Sub

    ' Separator mode: the whole part is grouped in threes and the fraction keeps RoundingNumber places
    ' (1234567.891 -> 1234568 at 0 places, 1234567.891 -> 1,234,567.89 at 2, 12.5 stays 12.5).
    <Theory>
    <InlineData(1234567.891, 0, "{0} 1,234,568 m")>
    <InlineData(1234567.891, 2, "{0} 1,234,567.89 m")>
    <InlineData(12.5, 2, "{0} 12.5 m")>
    Public Sub ThousandSeparatorGroupsDigits(amount As Double, rounding As Integer, expected As String)
        UseFormat(False, True, rounding)
        Assert.Equal(expected, ConversionLib.FormatOutput(amount, "m"))
        Assert.False(ConversionLib.ResultIs0)
    End Sub

    ' Scientific: 12345 at 2 places is 1.23E+004; zeros before the exponent are trimmed (1.500 -> 1.5, 1.00 -> 1);
    ' ShowAsE picks the capital E; the separator setting makes no difference; zero keeps its 0.
    <Theory>
    <InlineData(12345.0, 2, True, False, "{0} 1.23E+004 m")>
    <InlineData(0.0, 2, True, False, "{0} 0E+000 m")>
    <InlineData(1500.0, 3, False, False, "{0} 1.5e+003 m")>
    <InlineData(1000.0, 2, False, True, "{0} 1e+003 m")>
    <InlineData(0.0, 2, False, True, "{0} 0e+000 m")>
    Public Sub ScientificFormatsAndTrims(amount As Double, rounding As Integer, showAsE As Boolean, thousandSeparator As Boolean, expected As String)
        UseFormat(True, thousandSeparator, rounding, showAsE)
        Assert.Equal(expected, ConversionLib.FormatOutput(amount, "m"))
    End Sub
End Class
