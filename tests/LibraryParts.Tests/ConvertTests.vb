Imports ConversionLibrary
Imports CPLStrucs

''' <summary>The Convert of each conversion library, on unit pairs worked out by hand.</summary>
Public Class ConvertTests
    Public Sub New()
        ' The settings the program starts with: no scientific notation, grouped digits, 0 places.
        Globals.Scientific = False
        Globals.ThousandSeparator = True
        ConversionLib.RoundingNumber = 0
    End Sub

    ' The stand-in rates are per US dollar: EUR 0.8, GBP 0.625. 10 USD * 0.8 = 8 EUR;
    ' 50 GBP * (1 / 0.625) = 50 * 1.6 = 80 USD; a currency into itself skips the rate.
    <Theory>
    <InlineData(10, "USD", "EUR", "{0} 8 EUR")>
    <InlineData(50, "GBP", "USD", "{0} 80 USD")>
    <InlineData(5, "EUR", "EUR", "{0} 5 EUR")>
    Public Sub Currency_converts_at_the_rate(amount As Double, from As String, [to] As String, expected As String)
        Assert.Equal(expected, CurrencyCPL.Currency.Convert(amount, from, [to]))
    End Sub

    <Fact>
    Public Sub Currency_information_counts_the_currencies_from_its_resources()
        Assert.Equal("This conversion contains 7 different currencies.", CurrencyCPL.Currency.ShowInformation().convInformation)
    End Sub

    <Fact>
    Public Sub Currency_unknown_code_warns_and_returns_the_error_status()
        Dim result As String = Nothing
        Dim boxes = Dialogs.Answer(DialogResult.OK, Sub() result = CurrencyCPL.Currency.Convert(1, "USD", "XXX"))
        Assert.Equal("Error", result)
        Assert.Equal({"Error"}, boxes)
    End Sub

    ' LD = Wimbledon; "51": 5 - 5 = 0, so 2001, window 1/9/2001 to 28/2/2002 (2002 Mod 4 <> 0).
    ' MA = Manchester; "02": March plate of 2002, 1/3/2002 to 31/8/2002.
    ' YA = Leeds; "73": 7 - 5 = 2, so 2023, ending 29/2/2024 as 2024 Mod 4 = 0.
    <Theory>
    <InlineData("LD51 OEL", "Wimbledon", "1/9/2001 - 28/2/2002")>
    <InlineData("ma02 abc", "Manchester", "1/3/2002 - 31/8/2002")>
    <InlineData("YA73XYZ", "Leeds", "1/9/2023 - 29/2/2024")>
    Public Sub NumberPlate_gives_office_and_window(plate As String, office As String, window As String)
        Assert.Equal("Conversion Result:" & vbNewLine & vbNewLine & "Vehicle Registered In: " & office & vbNewLine & "Vehicle Registered Between: " & window,
                     NumberPlateCPL.NumberPlates.Convert(plate, "Number Plate", "Information"))
    End Sub

    <Theory>
    <InlineData("AB12", "Error, please try again")>
    <InlineData("LD50 OEL", "Invalid Number Plate")>
    <InlineData("LD2A OEL", "Invalid Number Plate")>
    <InlineData("QA51 OEL", "Invalid Number Plate")>
    Public Sub NumberPlate_rejects_bad_plates(plate As String, expected As String)
        Dim result As String = Nothing
        Dim boxes = Dialogs.Answer(DialogResult.OK, Sub() result = NumberPlateCPL.NumberPlates.Convert(plate, "Number Plate", "Information"))
        Assert.Equal(expected, result)
        Assert.Equal({"Error"}, boxes)
    End Sub

    ' Tokyo keeps UTC+9 all year with no daylight saving: the custom time is read as local time and
    ' comes back as the same instant at +09:00; "Local Time" does the same for the present moment.
    <Theory>
    <InlineData("Custom Date/Time")>
    <InlineData("Local Time")>
    Public Sub WorldTime_converts_to_the_zone(from As String)
        Dim tokyo As String = TimeZoneInfo.FindSystemTimeZoneById("Asia/Tokyo").DisplayName
        Dim custom As New DateTime(2020, 1, 15, 12, 0, 0)
        Dim expected As DateTimeOffset = If(from = "Local Time", DateTimeOffset.Now, New DateTimeOffset(custom))
        Dim lines() As String = WorldTimeCPL.WorldTime.Convert(custom, from, tokyo).Split({vbNewLine}, StringSplitOptions.None)
        Dim converted As DateTimeOffset = DateTimeOffset.Parse(lines(2))
        Assert.Equal(TimeSpan.FromHours(9), converted.Offset)
        Assert.InRange((converted - expected).Duration(), TimeSpan.Zero, TimeSpan.FromMinutes(1))
        Assert.Equal("Daylight Saving: No", lines(3))
    End Sub

    ' "Hello" becomes "Hi" before an English to French request, and hi is "salut" in the word table;
    ' paragraphs split on a blank line are translated one by one and joined again.
    <Theory>
    <InlineData("Hello", "En", "Fr", "Salut")>
    <InlineData("good night" & vbCrLf & vbCrLf & "Yes", "En", "De", "gut nacht" & vbCrLf & vbCrLf & "Ja")>
    Public Sub Language_translates_each_paragraph(text As String, from As String, [to] As String, expected As String)
        Assert.Equal(expected, LanguageCPL.Language.Convert(text, from, [to]))
    End Sub

    <Fact>
    Public Sub Language_service_error_gives_the_error_text()
        Dim result As String = Nothing
        Dim boxes = Dialogs.Answer(DialogResult.OK, Sub() result = LanguageCPL.Language.Convert("hello", "En", "Xx"))
        Assert.StartsWith("Error translating", result)
        Assert.Equal({"Error"}, boxes)
    End Sub

    <Theory>
    <InlineData("le chat est sur la table et je vous vois", "French")>
    <InlineData("der Hund und die Katze sind nicht hier", "German")>
    <InlineData("这是中文", "Simplified Chinese")>
    Public Sub Language_detects_the_language(text As String, expected As String)
        Assert.Equal(expected, LanguageCPL.Language.DetectLanguage(text))
    End Sub

    <Fact>
    Public Sub Language_names_and_codes_match_and_unknown_code_stays()
        Assert.Equal("Fr", LanguageCPL.Language.GetConv("French"))
        Assert.Equal("French", LanguageCPL.Language.ConvertToName("Fr"))
        Assert.Equal("Xx", LanguageCPL.Language.ConvertToName("Xx"))
        Assert.Throws(Of ArgumentOutOfRangeException)(Function() LanguageCPL.Language.GetConv("Klingon"))
    End Sub

    ' Gas mark 4 is 180 C and 350 F.
    <Theory>
    <InlineData(4, "GM", "F", "{0} 350 F")>
    <InlineData(180, "C", "GM", "CONVERSION>> 180 Degrees Celsius =~ Gas Mark 4")>
    <InlineData(350, "F", "C", "{0} 180 C")>
    Public Sub OvenTemp_reads_the_table(amount As Double, from As String, [to] As String, expected As String)
        Assert.Equal(expected, OvenTempCPL.OvenTemp.Convert(amount, OvenTempCPL.OvenTemp.GetConv(from), [to]))
    End Sub

    <Fact>
    Public Sub OvenTemp_value_off_the_table_is_invalid()
        Dim result As String = Nothing
        Dim boxes = Dialogs.Answer(DialogResult.OK, Sub() result = OvenTempCPL.OvenTemp.Convert(145, "GM", "F"))
        Assert.Equal("INVALID INPUT", result)
        Assert.Equal({">>Katachi"}, boxes)
    End Sub

    ' Child UK 1½ is US 2½ (UK + 1) and UK 4 is Continental 37; male UK 8 is US 9 and Japanese 27
    ' (UK + 19); female UK 4 is US 6½ (UK + 2½).
    <Theory>
    <InlineData("Child", " 1.5 ", "UK", "US", "2½")>
    <InlineData("Child", "4", "UK", "Continental", "37")>
    <InlineData("Male", "8", "UK", "US", "9")>
    <InlineData("Male", "8", "UK", "Japanese", "27")>
    <InlineData("FeMale", "4", "UK", "US", "6½")>
    Public Sub ShoeSize_reads_the_table(kind As String, amount As String, from As String, [to] As String, expected As String)
        Assert.Equal("Conversion Result: " & vbCrLf & vbCrLf & expected, ShoeSize(kind, amount, from, [to]))
    End Sub

    <Theory>
    <InlineData("Child")>
    <InlineData("Male")>
    <InlineData("FeMale")>
    Public Sub ShoeSize_unsupported_size_is_an_invalid_entry(kind As String)
        Dim result As String = Nothing
        Dim boxes = Dialogs.Answer(DialogResult.OK, Sub() result = ShoeSize(kind, "99", "UK", "US"))
        Assert.Equal("Invalid entry", result)
        Assert.Equal({"Error"}, boxes)
    End Sub

    Private Shared Function ShoeSize(kind As String, amount As String, from As String, [to] As String) As String
        Select Case kind
            Case "Child" : Return ShoeSizeCPL.ShoeSizeChild.Convert(amount, from, [to])
            Case "Male" : Return ShoeSizeCPL.ShoeSizeMale.Convert(amount, from, [to])
            Case Else : Return ShoeSizeCPL.ShoeSizeFeMale.Convert(amount, from, [to])
        End Select
    End Function
End Class
