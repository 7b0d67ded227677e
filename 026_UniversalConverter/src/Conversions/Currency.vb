' Converts an amount of money between two currencies by asking a SOAP currency web service for a
' live rate, as one conversion plugin behind the IConversion interface. The host gets the
' selectable currencies from GetConvertFromList and GetConvertToList, which turn each member of
' the service's currency enum into a display name through GetCurrencyName. Convert receives two of
' those display names back and maps them to codes with GetCurrencyCode before parsing them into
' enum values for the service call, so the two lookup tables must stay exact mirrors of each
' other. Failures are reported through the IHost and flagged through the ByRef hasError argument.
' The other members return fixed answers to the interface, and no state is kept between calls.
Imports System.InvalidCastException
Imports UCPluginBase
Imports UCPluginBase.Interfaces

Namespace Conversions
''' <summary>
''' The class declares no instance fields, so a serialized instance carries no data, and every call
''' works only from its arguments.
''' </summary>
<Serializable()> _
Public NotInheritable Class Currency
    Implements IConversion

#Region "Convert"

    ''' <summary>
    ''' input is the amount, convertFrom is the source currency's display name, and convertTo is the target's
    ''' display name. The returned string is either the result or a message, and hasError says which.
    ''' </summary>
    Public Function Convert(e As IHost, input As Object, convertFrom As Object, convertTo As Object, ex() As Object, ByRef hasError As Boolean) As String Implements IConversion.Convert

        ' These locals are declared outside the Try so the zero check and the service call after
        ' it can read them. On a cast failure the method returns before they are used.
        Dim fromCurrency As String = String.Empty
        Dim toCurrency As String = String.Empty
        Dim amount As Double = 0
        Try

            fromCurrency = convertFrom
            toCurrency = convertTo
            ' The Object-to-String and Object-to-Double assignments use late-bound conversion. A
            ' numeric string such as "12.5" is parsed with the current culture, while text such as
            ' "abc" raises InvalidCastException, which the first Catch treats as an invalid entry.
            amount = input

        Catch ex1 As InvalidCastException
            ' The host shows its own invalid-entry feedback, and its message text becomes the
            ' return value, so the caller gets the text and the flag together.
            e.ShowInvalidEntryError(Me)
            ' hasError is ByRef and set on every failure path, so the host can tell an error message
            ' from a result.
            hasError = True
            Return e.InvalidEntryErrorMessage

        Catch ex2 As Exception
            ' Any other failure while reading the arguments is shown through MessageBoxes with the
            ' exception itself, and a fixed text is returned.
            MessageBoxes.ShowConversionError(Me, ex2)
            hasError = True
            Return "An error has occured."
        End Try
        ' A zero amount returns at once without creating the client, so it works offline and costs
        ' no service call. For amount 0 and a target of "Euro" the result is "0 Euro", the display
        ' name, whereas the success path appends the code. hasError is left as the caller set it,
        ' both here and on success, so the caller must start it at False.
        If amount = 0 Then
            Return 0 & " " & toCurrency
        End If
        ' The client is declared before the Try and set to Nothing so the Catch can tell whether
        ' construction got far enough to need Abort.
        Dim serviceAgentProxy As CurrencyConvertor.CurrencyConvertorSoapClient = Nothing
        Try
            ' A new client is built for every conversion. Its parameterless constructor takes the
            ' endpoint from the application's configuration.
            serviceAgentProxy = New CurrencyConvertor.CurrencyConvertorSoapClient()
            ' This instance is only used for its Type, which Enum.Parse needs to know which enum
            ' to parse into.
            Dim x = New CurrencyConvertor.Currency
            ' GetCurrencyCode turns each display name back into a code, and Enum.Parse needs that
            ' code to match an enum member name exactly. A name GetCurrencyCode does not know gives
            ' an empty code, Enum.Parse throws, and the catch below reports it as the service being
            ' unreachable.
            Dim factor As Double = serviceAgentProxy.ConversionRate(CType(System.Enum.Parse(x.GetType, GetCurrencyCode(fromCurrency)), CurrencyConvertor.Currency), CType(System.Enum.Parse(x.GetType, GetCurrencyCode(toCurrency)), CurrencyConvertor.Currency))

            ' The rate multiplies the amount, and the text is built with CStr, so the decimal
            ' separator follows the current culture. For example, amount 4 with factor 0.5 gives
            ' "2 EUR" when the target is "Euro". The suffix is the code, not the display name.
            Dim result As String = CStr(amount * factor) & " " & GetCurrencyCode(toCurrency)
            ' Close sits inside the Try, so an error while closing also reaches the Catch, which
            ' then aborts the client.
            serviceAgentProxy.Close()
            Return result

        Catch ex3 As System.Exception
            ' Abort is used instead of Close because a faulted channel cannot be closed
            ' gracefully. The null check covers a failure inside the constructor itself, where
            ' there is nothing to abort.
            If serviceAgentProxy IsNot Nothing Then serviceAgentProxy.Abort()
            ' Every exception in the block reaches this Catch, not only network errors: an
            ' unparsable currency, a service fault and a failed Close all show the same
            ' connectivity message.
            e.ShowFeedback("Error", "Currency conversions are not working at the moment. Check that you are connected to the internet, and make sure the web service is not down.", IHost.FeedbackType.[Error])
            hasError = True
            ' The host supplies the returned text, and hasError marks it as a message rather than
            ' a converted amount.
            Return e.TryAgainLaterMessage
        End Try

    End Function
#End Region


    ''' <summary>
    ''' The same text is used as ConversionName in GetConversionInfo.
    ''' </summary>
    Public ReadOnly Property Name As String Implements IConversion.Name
        Get
            Return "Currency"
        End Get
    End Property

    ''' <summary>
    ''' Builds the description the host receives for this conversion. A new ConvInfo is created on
    ''' each call, so callers never share one instance.
    ''' </summary>
    Public Function GetConversionInfo() As ConvInfo Implements IConversion.GetConversionInfo

        Dim info As ConvInfo = New ConvInfo

        Dim information As String = "This converts currency samplees from one to another. The conversion rates used are those updated as of the date of the last release of the application."
        info.Common = True
        info.ConversionName = "Currency"

        info.Information = information
        ' ConvItems gets the same display names the host offers for selection, converted from the
        ' array to a list.
        info.ConvItems = GetConvertFromList.ToList()

        info.DateAdded = DateSource.GetDate()

        Return info

    End Function

    ''' <summary>
    ''' Gets a complete list of currencies avaialable
    ''' </summary>
    ''' <returns>An array containing all available currencies</returns>
    ''' <remarks></remarks>
    Public Function GetConvertFromList() As String() Implements IConversion.GetConvertFromList
        ' This is again only a way to get the enum's Type for Enum.GetValues.
        Dim x = New CurrencyConvertor.Currency
        Dim longList As New List(Of String)

        ' Enum.GetValues returns the members ordered by underlying value, and code.ToString gives
        ' the member name. For example, a member EUR becomes "EUR", which GetCurrencyName turns
        ' into "Euro". The list therefore follows enum order, not alphabetical order.
        Dim list As Array = System.Enum.GetValues(x.GetType())
        For Each code In list
            ' Because GetCurrencyName maps both TWD and NTD to "New Taiwan dollar", that name
            ' appears twice here if the enum has both members.
            longList.Add(GetCurrencyName(code.ToString))
        Next
        ' List.Remove drops only the first match, so the loop repeats until every empty string
        ' from GetCurrencyName is gone. Enum codes GetCurrencyName has no case for (everything
        ' after TJS in the enum) are dropped from the list this way.
        While longList.Contains(String.Empty)
            longList.Remove(String.Empty)
        End While
        ' Only names that GetCurrencyName recognised remain, and each of them maps back to a code
        ' through GetCurrencyCode.
        Return longList.ToArray()

    End Function

    ''' <summary>
    ''' Both sides get the identical list, so the same currency can be picked as source and target.
    ''' Such a pair still goes to the service, since Convert has no shortcut for it.
    ''' </summary>
    Public Function GetConvertToList() As String() Implements IConversion.GetConvertToList
        Return Me.GetConvertFromList()
    End Function


    ''' <summary>
    ''' Does nothing
    ''' </summary>
    ''' <param name="e">Host</param>
    ''' <remarks></remarks>
    Public Sub Initialize(ByRef e As IHost) Implements IConversion.Initialize


    End Sub

    Public ReadOnly Property GetExtraInfo As String Implements IConversion.GetExtraInfo
        Get
            Return "Converts amounts from one currency to the other"
        End Get
    End Property

    ''' <summary>
    ''' This is a fixed answer, with no dependence on the amount or the currencies chosen.
    ''' </summary>
    Public ReadOnly Property DisableZeroResultDialogue As Boolean Implements IConversion.DisableZeroResultDialogue
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property OverrideDefaultValidation As Boolean Implements IConversion.OverrideDefaultValidation
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' The body is empty, so the function returns False, the default value of Boolean.
    ''' </summary>
    Public Function PerformValidation(e As IHost) As Boolean Implements IConversion.PerformValidation

    End Function


    ''' <summary>
    ''' Saving is allowed, while BeforeSave and AfterOpen have empty bodies, so nothing specific to
    ''' this plugin is written to or read from the State.
    ''' </summary>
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

    Public Sub BeforeSave(ByRef e As State, input As UCPluginBase.Interfaces.IHost) Implements IConversion.BeforeSave

    End Sub

    Public Sub AfterOpen(e As UCPluginBase.State, input As UCPluginBase.Interfaces.IHost) Implements IConversion.AfterOpen

    End Sub

    ''' <summary>
    ''' True because every non-zero conversion in Convert calls the web service.
    ''' </summary>
    Public ReadOnly Property NeedsInternet As Boolean Implements IConversion.NeedsInternet
        Get
            Return True
        End Get
    End Property

    Public Function DefineOtherArgs() As String() Implements IConversion.DefineOtherArgs

        ' No extra arguments are defined for this conversion.
        Return Nothing

    End Function

    ''' <summary>
    ''' Inversion stays enabled. Since both lists are the same, either currency can take either
    ''' side.
    ''' </summary>
    Public ReadOnly Property DisableInvert As Boolean Implements IConversion.DisableInvert
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' The code is trimmed and upper-cased before matching, so " eur" and "EUR" both give "Euro".
    ''' This is unlike GetCurrencyCode, which does not fold case. A Nothing argument throws on
    ''' ToUpper.
    ''' </summary>
    Public Function GetCurrencyName(e As String) As String
        Select Case e.ToUpper.Trim
            Case "AFA" : Return "Afghani floating point factor"
            Case "ALL" : Return "Albanian franc"
            Case "DZD" : Return "Algerian dinar"
            Case "ADF" : Return "Andorran franc floating point factor"
            Case "ADP" : Return "Andorran peseta floating point factor"
            Case "AOR" : Return "Angolan readjusted kwanza"
            ' This code gets a name like any other, so it appears in the list whenever the enum
            ' contains it.
            Case "XXX" : Return "Any currency sample with a zero factor"
            Case "XCD" : Return "East Caribbean dollar"
            Case "ARS" : Return "Argentine peso"
            Case "AMD" : Return "Armenian dram"
            Case "AWG" : Return "Aruban florin"
            Case "AUD" : Return "Australian dollar"
            Case "ATS" : Return "Austrian schilling"
            Case "AZN" : Return "AzerBaijani manata"
            Case "BSD" : Return "Bahamian dollar"
            Case "BHD" : Return "Bahraini dinar"
            Case "BDT" : Return "Bangladeshi taka"
            Case "BBD" : Return "Barbados dollar"
            Case "BEF" : Return "Belgian franc"
            Case "BZD" : Return "Belize dollar"
            Case "BMD" : Return "Bermuda dollar"
            Case "BTN" : Return "Bhutan ngultrum (India rupee)"
            Case "BOB" : Return "Boliviano"
            Case "BWP" : Return "Botswana pula"
            Case "BRL" : Return "Brazilian real"
            Case "GBP" : Return "British pound"
            Case "BND" : Return "Brunei dollar (Singapore dollar)"
            Case "BGN" : Return "Bulgarian lev"
            Case "BIF" : Return "Burundi franc"
            Case "KHR" : Return "Cambodian riel"
            Case "CAD" : Return "Canadian dollar"
            Case "CVE" : Return "Cape Verde escudo"
            Case "KYD" : Return "Cayman Islands dollar"
            Case "CLP" : Return "Chilean peso"
            Case "CNY" : Return "Chinese renminbi yuan"
            Case "XOF" : Return "CFA franc-West Africa"
            Case "XAF" : Return "CFA franc-Central Africa"
            Case "XPF" : Return "Comptoirs Francais du Pacifique franc (CFP franc)"
            Case "COP" : Return "Colombian peso"
            Case "KMF" : Return "Comoros franc"
            Case "CDF" : Return "Congolese franc"
            Case "CRC" : Return "Costa Rican colon"
            Case "HRK" : Return "Croatian kuna"
            Case "CYP" : Return "Cyprus pound"
            Case "CZK" : Return "Czech koruna"
            Case "DKK" : Return "Danish krone"
            Case "DJF" : Return "Djibouti franc"
            Case "DOP" : Return "Dominican peso"
            Case "TPE" : Return "East Timor Timor escudo"
            Case "ECS" : Return "Ecuador sucre"
            Case "EGP" : Return "Egyptian pound"
            Case "SVC" : Return "El Salvador colon"
            Case "ERN" : Return "Eritrean nakfa"
            Case "EEK" : Return "Estonian kroon"
            Case "ETB" : Return "Ethiopian birr"
            Case "EUR" : Return "Euro"
            Case "FKP" : Return "Falkland Islands pound"
            Case "FJD" : Return "Fiji dollar"
            Case "FIM" : Return "Finnish markka"
            Case "FRF" : Return "French franc"
            Case "GMD" : Return "Gambian dalasi"
            Case "GEL" : Return "Georgian lari"
            Case "DEM" : Return "German Deutsche mark"
            Case "GHC" : Return "Ghana cedi"
            Case "GIP" : Return "Gibraltar pound"
            Case "XAU" : Return "Gold (oz)"
            Case "GRD" : Return "Greek drachma"
            Case "GTQ" : Return "Guatemalan quetzal"
            Case "GNF" : Return "Guinea franc"
            Case "GWP" : Return "Guinea-Bissau Guinea-Bissau peso"
            Case "GYD" : Return "Guyana dollar"
            Case "HTG" : Return "Haitian gourde"
            Case "HNL" : Return "Honduran lempira"
            Case "HKD" : Return "Hong Kong dollar"
            Case "HUF" : Return "Hungarian forint"
            Case "ISK" : Return "Icelandic krona"
            Case "INR" : Return "Indian rupee"
            Case "IDR" : Return "Indonesian rupiah"
            Case "IEP" : Return "Irish pound"
            Case "ILS" : Return "Israeli shekel"
            Case "ITL" : Return "Italian lira"
            Case "JMD" : Return "Jamaican dollar"
            Case "JPY" : Return "Japanese yen"
            Case "JOD" : Return "Jordanian dinar"
            Case "KZT" : Return "Kazakh tenge"
            Case "KES" : Return "Kenyan shilling"
            Case "KPW" : Return "Korean North Korean won"
            Case "KRW" : Return "Korean South Korean won"
            Case "KWD" : Return "Kuwaiti dinar"
            Case "KGS" : Return "Kyrgyz Republic som"
            Case "LAK" : Return "Lao kip"
            Case "LVL" : Return "Latvian lat"
            Case "LBP" : Return "Lebanese pound"
            Case "LSL" : Return "Lesotho loti"
            Case "LTL" : Return "Lithuanian litas"
            Case "LUF" : Return "Luxembourg franc"
            Case "MOP" : Return "Macau pataca"
            Case "MKD" : Return "Macedonian denar"
            Case "MGF" : Return "Malagasy franc"
            Case "MWK" : Return "Malawi kwacha"
            Case "MYR" : Return "Malaysian ringgit"
            Case "MVR" : Return "Maldives rufiyaa"
            Case "MTL" : Return "Maltese lira"
            Case "MRO" : Return "Mauritania ouguiya"
            Case "MUR" : Return "Mauritius rupee"
            Case "MXN" : Return "Mexican peso"
            Case "MDL" : Return "Moldovan leu"
            Case "MNT" : Return "Mongolian togrog"
            Case "MZM" : Return "Mozambique metical"
            Case "MMK" : Return "Myanmar kyat"
            Case "NAD" : Return "Namibian dollar"
            Case "NPR" : Return "Nepalese rupee"
            Case "ANG" : Return "Netherlands Antilles guilder"
            Case "NLG" : Return "Dutch guilder"
            ' Both TWD and NTD get the same name. GetCurrencyCode maps that name back to TWD,
            ' because Select Case takes the first matching Case.
            Case "TWD" : Return "New Taiwan dollar"
            Case "NTD" : Return "New Taiwan dollar"
            Case "NOK" : Return "Norwegian krone"
            Case "NIO" : Return "Nicaraguan new cordoba"
            Case "NGN" : Return "Nigerian naira"
            Case "PKR" : Return "Pakistani rupee"
            Case "PAB" : Return "Panamanian balboa"
            Case "PGK" : Return "Papua New Guinea kina"
            Case "PYG" : Return "Paraguayan guarani"
            Case "PEN" : Return "Peruvian nuevo sol"
            Case "PHP" : Return "Philippine peso"
            Case "PLN" : Return "Polish zloty"
            Case "PTE" : Return "Portuguese escudo"
            Case "QAR" : Return "Qatari rial"
            Case "ROL" : Return "Romanian leu"
            Case "RUB" : Return "Russian ruble"
            Case "WST" : Return "Samoan tala"
            Case "STD" : Return "Sao Tome and Principe dobra"
            Case "SAR" : Return "Saudi Arabian riyal"
            Case "SCR" : Return "Seychelles rupee"
            Case "SLL" : Return "Sierra Leone leone"
            Case "SGD" : Return "Singapore dollar"
            Case "SKK" : Return "Slovak koruna"
            Case "SIT" : Return "Slovenian tolar"
            Case "SOS" : Return "Somali shilling"
            Case "ZAR" : Return "South African rand"
            ' The name has two spaces between its words. GetCurrencyCode holds the same text, and
            ' both must change together or this currency can no longer be converted.
            Case "ESP" : Return "Spanish  peseta"
            Case "LKR" : Return "Sri Lanka rupee"
            Case "SHP" : Return "St. Helena pound"
            Case "SDG" : Return "Sudanese dinar"
            Case "SRD" : Return "Suriname guilder"
            Case "SZL" : Return "Swaziland lilangeni"
            Case "SEK" : Return "Swedish krona"
            Case "CHF" : Return "Swiss franc"
            Case "SYP" : Return "Syrian pound"
            Case "TJS" : Return "Tajik somoni"
            ' An empty result marks a code without a name, and GetConvertFromList removes those
            ' entries before the host sees the list.
            Case Else : Return String.Empty
        End Select

    End Function

    ''' <summary>
    ''' Inverse of GetCurrencyName. The match is exact and case-sensitive after trimming, so every
    ''' name GetCurrencyName returns must appear here spelled the same way, or picking that
    ''' currency fails in Convert.
    ''' </summary>
    Public Function GetCurrencyCode(e As String) As String

        ' Only Trim is applied, so a name in a different letter case falls to Case Else. A Nothing
        ' argument throws on Trim, and in Convert that exception reaches the Catch around the
        ' service call.
        Select Case e.Trim
            Case "Afghani floating point factor" : Return "AFA"
            Case "Albanian franc" : Return "ALL"
            Case "Algerian dinar" : Return "DZD"
            Case "Andorran franc floating point factor" : Return "ADF"
            Case "Andorran peseta floating point factor" : Return "ADP"
            Case "Angolan readjusted kwanza" : Return "AOR"
            Case "Any currency sample with a zero factor" : Return "XXX"
            Case "East Caribbean dollar" : Return "XCD"
            Case "Argentine peso" : Return "ARS"
            Case "Armenian dram" : Return "AMD"
            Case "Aruban florin" : Return "AWG"
            Case "Australian dollar" : Return "AUD"
            Case "Austrian schilling" : Return "ATS"
            Case "AzerBaijani manata" : Return "AZN"
            Case "Bahamian dollar" : Return "BSD"
            Case "Bahraini dinar" : Return "BHD"
            Case "Bangladeshi taka" : Return "BDT"
            Case "Barbados dollar" : Return "BBD"
            Case "Belgian franc" : Return "BEF"
            Case "Belize dollar" : Return "BZD"
            Case "Bermuda dollar" : Return "BMD"
            Case "Bhutan ngultrum (India rupee)" : Return "BTN"
            Case "Boliviano" : Return "BOB"
            Case "Botswana pula" : Return "BWP"
            Case "Brazilian real" : Return "BRL"
            Case "British pound" : Return "GBP"
            Case "Brunei dollar (Singapore dollar)" : Return "BND"
            Case "Bulgarian lev" : Return "BGN"
            Case "Burundi franc" : Return "BIF"
            Case "Cambodian riel" : Return "KHR"
            Case "Canadian dollar" : Return "CAD"
            Case "Cape Verde escudo" : Return "CVE"
            Case "Cayman Islands dollar" : Return "KYD"
            Case "Chilean peso" : Return "CLP"
            Case "Chinese renminbi yuan" : Return "CNY"
            Case "CFA franc-West Africa" : Return "XOF"
            Case "CFA franc-Central Africa" : Return "XAF"
            Case "Comptoirs Francais du Pacifique franc (CFP franc)" : Return "XPF"
            Case "Colombian peso" : Return "COP"
            Case "Comoros franc" : Return "KMF"
            Case "Congolese franc" : Return "CDF"
            Case "Costa Rican colon" : Return "CRC"
            Case "Croatian kuna" : Return "HRK"
            Case "Cyprus pound" : Return "CYP"
            Case "Czech koruna" : Return "CZK"
            Case "Danish krone" : Return "DKK"
            Case "Djibouti franc" : Return "DJF"
            Case "Dominican peso" : Return "DOP"
            Case "East Timor Timor escudo" : Return "TPE"
            Case "Ecuador sucre" : Return "ECS"
            Case "Egyptian pound" : Return "EGP"
            Case "El Salvador colon" : Return "SVC"
            Case "Eritrean nakfa" : Return "ERN"
            Case "Estonian kroon" : Return "EEK"
            Case "Ethiopian birr" : Return "ETB"
            Case "Euro" : Return "EUR"
            Case "Falkland Islands pound" : Return "FKP"
            Case "Fiji dollar" : Return "FJD"
            Case "Finnish markka" : Return "FIM"
            Case "French franc" : Return "FRF"
            Case "Gambian dalasi" : Return "GMD"
            Case "Georgian lari" : Return "GEL"
            Case "German Deutsche mark" : Return "DEM"
            Case "Ghana cedi" : Return "GHC"
            Case "Gibraltar pound" : Return "GIP"
            Case "Gold (oz)" : Return "XAU"
            Case "Greek drachma" : Return "GRD"
            Case "Guatemalan quetzal" : Return "GTQ"
            Case "Guinea franc" : Return "GNF"
            Case "Guinea-Bissau Guinea-Bissau peso" : Return "GWP"
            Case "Guyana dollar" : Return "GYD"
            Case "Haitian gourde" : Return "HTG"
            Case "Honduran lempira" : Return "HNL"
            Case "Hong Kong dollar" : Return "HKD"
            Case "Hungarian forint" : Return "HUF"
            Case "Icelandic krona" : Return "ISK"
            Case "Indian rupee" : Return "INR"
            Case "Indonesian rupiah" : Return "IDR"
            Case "Irish pound" : Return "IEP"
            Case "Israeli shekel" : Return "ILS"
            Case "Italian lira" : Return "ITL"
            Case "Jamaican dollar" : Return "JMD"
            Case "Japanese yen" : Return "JPY"
            Case "Jordanian dinar" : Return "JOD"
            Case "Kazakh tenge" : Return "KZT"
            Case "Kenyan shilling" : Return "KES"
            Case "Korean North Korean won" : Return "KPW"
            Case "Korean South Korean won" : Return "KRW"
            Case "Kuwaiti dinar" : Return "KWD"
            Case "Kyrgyz Republic som" : Return "KGS"
            Case "Lao kip" : Return "LAK"
            Case "Latvian lat" : Return "LVL"
            Case "Lebanese pound" : Return "LBP"
            Case "Lesotho loti" : Return "LSL"
            Case "Lithuanian litas" : Return "LTL"
            Case "Luxembourg franc" : Return "LUF"
            Case "Macau pataca" : Return "MOP"
            Case "Macedonian denar" : Return "MKD"
            Case "Malagasy franc" : Return "MGF"
            Case "Malawi kwacha" : Return "MWK"
            Case "Malaysian ringgit" : Return "MYR"
            Case "Maldives rufiyaa" : Return "MVR"
            Case "Maltese lira" : Return "MTL"
            Case "Mauritania ouguiya" : Return "MRO"
            Case "Mauritius rupee" : Return "MUR"
            Case "Mexican peso" : Return "MXN"
            Case "Moldovan leu" : Return "MDL"
            Case "Mongolian togrog" : Return "MNT"
            Case "Mozambique metical" : Return "MZM"
            Case "Myanmar kyat" : Return "MMK"
            Case "Namibian dollar" : Return "NAD"
            Case "Nepalese rupee" : Return "NPR"
            Case "Netherlands Antilles guilder" : Return "ANG"
            Case "Dutch guilder" : Return "NLG"
            ' This name is also on the next Case, but Select Case stops at the first match, so
            ' "New Taiwan dollar" always yields TWD.
            Case "New Taiwan dollar" : Return "TWD"
            Case "New Taiwan dollar" : Return "NTD"
            Case "Norwegian krone" : Return "NOK"
            Case "Nicaraguan new cordoba" : Return "NIO"
            Case "Nigerian naira" : Return "NGN"
            Case "Pakistani rupee" : Return "PKR"
            Case "Panamanian balboa" : Return "PAB"
            Case "Papua New Guinea kina" : Return "PGK"
            Case "Paraguayan guarani" : Return "PYG"
            Case "Peruvian nuevo sol" : Return "PEN"
            Case "Philippine peso" : Return "PHP"
            Case "Polish zloty" : Return "PLN"
            Case "Portuguese escudo" : Return "PTE"
            Case "Qatari rial" : Return "QAR"
            Case "Romanian leu" : Return "ROL"
            Case "Russian ruble" : Return "RUB"
            Case "Samoan tala" : Return "WST"
            Case "Sao Tome and Principe dobra" : Return "STD"
            Case "Saudi Arabian riyal" : Return "SAR"
            Case "Seychelles rupee" : Return "SCR"
            Case "Sierra Leone leone" : Return "SLL"
            Case "Singapore dollar" : Return "SGD"
            Case "Slovak koruna" : Return "SKK"
            Case "Slovenian tolar" : Return "SIT"
            Case "Somali shilling" : Return "SOS"
            Case "South African rand" : Return "ZAR"
            Case "Spanish  peseta" : Return "ESP"
            Case "Sri Lanka rupee" : Return "LKR"
            Case "St. Helena pound" : Return "SHP"
            Case "Sudanese dinar" : Return "SDG"
            Case "Suriname guilder" : Return "SRD"
            Case "Swaziland lilangeni" : Return "SZL"
            Case "Swedish krona" : Return "SEK"
            Case "Swiss franc" : Return "CHF"
            Case "Syrian pound" : Return "SYP"
            Case "Tajik somoni" : Return "TJS"

            ' The empty code reaches Enum.Parse in Convert, which throws for an empty string.
            Case Else : Return String.Empty

        End Select

    End Function

    ''' <summary>
    ''' Does nothing
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub DeInitialize(ByRef e As IHost) Implements IConversion.DeInitialize
    End Sub

End Class
End Namespace
