' Converts a pressure amount between named units in two steps: Convert first maps the source unit
' name to a factor giving how many base units one source unit equals, then scales by the inverse
' of the target unit and appends a unit label. GetConvertFromList supplies the unit names the host
' offers, and GetConvertToList returns that same list, so every listed name must also appear as a
' Case label in both Select blocks of Convert. GetConversionInfo packages the name, description
' and that list for the host. The other interface members are fixed flags or empty hooks, and the
' class keeps no fields, so no state carries between calls.
Namespace Conversions
<Serializable()> _
Public NotInheritable Class Pressure
    Implements UCPluginBase.Interfaces.IConversion

    ''' <summary>
    ''' Returns the converted value as text with a unit label, or an error message with failed set
    ''' to True. failed is only ever set to True here and never cleared, so the caller should start
    ''' it at False. otherArgs is not read anywhere in the method.
    ''' </summary>
    Public Function Convert(host As UCPluginBase.Interfaces.IHost, _
                            input As Object, _
                            fromUnitArg As Object, _
                            toUnitArg As Object, _
                            otherArgs() As Object, _
                            ByRef failed As Boolean) As String Implements UCPluginBase.Interfaces.IConversion.Convert
        Dim fromUnit As String = String.Empty
        Dim toUnit As String = String.Empty
        Dim amount As Double = 0
        ' These assignments convert the Object arguments by implicit conversion. A non-numeric
        ' input such as a word makes the Double assignment throw InvalidCastException, which leads
        ' to the host's invalid-entry message rather than the generic one below.
        Try
            fromUnit = fromUnitArg
            toUnit = toUnitArg
            amount = input
        Catch invalidCastEx As InvalidCastException
            host.ShowInvalidEntryError(Me)
            failed = True
            Return host.InvalidEntryErrorMessage
        Catch ex As Exception
            MessageBoxes.ShowConversionError(Me, ex)
            failed = True
            Return "Something went wrong! Turn on Debug Mode in the settings to catch the error!"
        End Try
        ' factor stays 0 when fromUnit matches no Case, so an unknown source unit with a known
        ' target yields a result of 0 rather than an error.
        Dim factor As Double = 0
        ' Select Case takes the first label that matches. If two labels resolved to the same text,
        ' only the first factor would ever be used.
        Select Case fromUnit
            ' One atmosphere is 101325 base units. The Atmospheres target below divides by the
            ' same number, so converting Atmospheres to Atmospheres gives back the amount, apart
            ' from rounding.
            Case "Atmospheres"
                factor = 101325.0
            Case "Exapascals"
                factor = 10 ^ 18 / 1
            Case "Petapascals"
                factor = 10 ^ 15 '10 ^ 15 Pa
            Case "Terapascals"
                factor = 10 ^ 12 '10 ^ 12 Pa
            Case "Gigapascals"
                factor = 10 ^ 9 '10 ^ 9 Pa
            Case "Megapascals"
                factor = 10 ^ 6 '10 ^ 6 Pa
            Case "Kilopascals"
                factor = 1000.0 '1000 Pa
            Case "Hectopascals"
                factor = 100 '100 Pa
            Case "Decapascals"
                factor = 10.0 '10 Pa
            Case "Centipascals"
                factor = 10 ^ -2.0
            Case "Millipascals"
                factor = 10 ^ -3.0
            Case "Micropascals"
                factor = 10 ^ -6.0
            Case "Nanopascals"
                factor = 10 ^ -9.0
            Case "Picopascals"
                factor = 10 ^ -12.0
            Case "Femtopascals"
                factor = 10 ^ -15.0
            Case "Attopascals"
                factor = 10 ^ -18.0
            Case "Zeptopascals"
                factor = 10 ^ -21.0
            ' This entry has factor 1.0, so it is the base unit itself. Every other factor here,
            ' and every target multiplier below, is expressed relative to it.
            Case StringTable.ns(-1266309913)
                factor = 1.0
            Case "Newtons per square centimeter"
                factor = 10000.0 'N/m^2
            Case "Newtons per square millimeter"
                factor = 10 ^ 6 'N/m^2
            Case StringTable.ns(-1266310001)
                factor = 1000.0
            Case StringTable.ns(-1266310295)
                factor = 100000.0
            Case StringTable.ns(-1266310297)
                factor = 100.0
            Case StringTable.ns(-1266310314)
                factor = 0.1
            Case StringTable.ns(-1266310335)
                factor = 0.1
            Case "Kilogram-force per square meter"
                factor = 9.80665
            Case "Kilogram-force per square centimeter"
                factor = 98066.5
            Case "Kilogram-force per square millimeter"
                factor = 9806650.0
            Case "Grams-force per square centimeter"
                factor = 98.0665
            Case "Tons-force (short) per square foot"
                factor = 95760.517960678 'N/m^2
            Case "Tons-force (short) per square inch"
                factor = 13789514.5863379 'N/m^2
            Case "Pounds per square foot"
                factor = 47.88025898 'N/m^2
            Case "Poundals per square foot"
                factor = 1.488163944
            ' This entry and the next share one factor, so they read input identically. On output
            ' they differ only in the label appended.
            Case StringTable.ns(-1266310653)
                factor = 6894757.2931783
            Case StringTable.ns(-1266310417)
                factor = 6894757.2931783
            Case "Pounds-force per square foot"
                factor = 47.88025898 'N/m^2
            Case StringTable.ns(-1266310457)
                factor = 6894.757293178
            Case StringTable.ns(-1266310495)
                factor = 6894.757293178
            Case StringTable.ns(-1266310497)
                factor = 1.488163944
            Case StringTable.ns(-1266310523)
                factor = 133.322368421
            Case StringTable.ns(-1266310800)
                factor = 1333.22
            Case StringTable.ns(-1266310829)
                factor = 133.322
            Case StringTable.ns(-1266310862)
                factor = 3386.38
            Case StringTable.ns(-1266310888)
                factor = 3376.85
            Case StringTable.ns(-1266310906)
                factor = 98.0638
            Case StringTable.ns(-1266310685)
                factor = 9.80638
            Case StringTable.ns(-1266310708)
                factor = 249.082
            Case StringTable.ns(-1266310729)
                factor = 2988.98
            Case StringTable.ns(-1266310754)
                factor = 248.843
            Case StringTable.ns(-1266310778)
                factor = 2986.116
            Case StringTable.ns(-1266311058)
                factor = 98066.500000003
            Case StringTable.ns(-1266311083)
                factor = 101325.0

        End Select
        ' Each target case multiplies amount by factor and by the reciprocal of the target's own
        ' factor. For example, 2 Atmospheres to Kilopascals gives 2 × 101325 × 10^-3 = 202.65,
        ' returned as "202.65 kPa". The other way, 1 Kilopascals to Atmospheres gives 1 × 1000 ×
        ' (1/101325) ≈ 0.009869. CStr formats the number with the current culture.
        Select Case toUnit
            Case "Atmospheres"
                Return CStr(amount * (factor) * (1 / 101325.0)) & " atm"
            Case "Exapascals"
                Return CStr(amount * (factor) * (10 ^ -18)) & " EPa"
            Case "Petapascals"
                Return CStr(amount * (factor) * (10 ^ -15)) & " PPa"
            Case "Terapascals"
                Return CStr(amount * (factor) * (10 ^ -12)) & " TPa"
            Case "Gigapascals"
                Return CStr(amount * (factor) * (10 ^ -9)) & " GPa"
            Case "Megapascals"
                Return CStr(amount * (factor) * (10 ^ -6)) & " MPa"
            Case "Kilopascals"
                Return CStr(amount * (factor) * (10 ^ -3)) & " kPa"
            Case "Hectopascals"
                Return CStr(amount * (factor) * (10 ^ -2)) & " hPa"
            Case "Decapascals"
                Return CStr(amount * (factor) * (10 ^ -1)) & " dPa"
            Case "Centipascals"
                Return CStr(amount * (factor) * (10 ^ 2)) & " cPa"
            Case "Millipascals"
                Return CStr(amount * (factor) * (10 ^ 3)) & " mPa"
            Case "Micropascals"
                Return CStr(amount * (factor) * (10 ^ 6)) & " µPa"
            Case "Nanopascals"
                Return CStr(amount * (factor) * (10 ^ 9)) & " nPa"
            Case "Picopascals"
                Return CStr(amount * (factor) * (10 ^ 12)) & " pPa"
            Case "Femtopascals"
                Return CStr(amount * (factor) * (10 ^ 15)) & " fPa"
            Case "Attopascals"
                Return CStr(amount * (factor) * (10 ^ 18)) & " aPa"
            Case "Zeptopascals"
                Return CStr(amount * (factor) * (10 ^ 21)) & " zPa"
            ' For the base unit no multiplier is applied, because its factor is 1.
            Case StringTable.ns(-1266309913)
                Return CStr(amount * (factor)) & StringTable.ns(-1266307202)
            Case "Newtons per square centimeter"
                Return CStr(amount * (factor) * (10 ^ -4)) & " N/cm²"
            Case "Newtons per square millimeter"
                Return CStr(amount * (factor) * (10 ^ -6)) & " N/mm²"
            Case StringTable.ns(-1266310001)
                Return CStr(amount * (factor) * (10 ^ -3)) & StringTable.ns(-1266307248)
            Case StringTable.ns(-1266310295)
                Return CStr(amount * (factor) * (10 ^ -5)) & StringTable.ns(-1266307251)
            Case StringTable.ns(-1266310297)
                Return CStr(amount * (factor) * (10 ^ -2)) & StringTable.ns(-1266307272)
            Case StringTable.ns(-1266310314)
                Return CStr(amount * (factor) * (10)) & StringTable.ns(-1266307276)
            Case StringTable.ns(-1266310335)
                Return CStr(amount * (factor) * (10)) & StringTable.ns(-1266307296)
            Case "Kilogram-force per square meter"
                ' For the force-based targets, the multiplier is a rounded reciprocal written as a
                ' mantissa times a power of ten. As a result, 1 Kilogram-force per square meter to
                ' itself is 9.80665 × 0.101971621 ≈ 0.99999999, so round trips can differ in the
                ' last digits.
                Return CStr(amount * (factor) * (1.01971621 * (10 ^ -1))) & " kgf/m²"
            Case "Kilogram-force per square centimeter"
                Return CStr(amount * (factor) * (1.0197 * (10 ^ -5))) & " kgf/cm²"
            Case "Kilogram-force per square millimeter"
                Return CStr(amount * (factor) * (1.019716213 * (10 ^ -7))) & " kgf/mm²"
            Case "Grams-force per square centimeter"
                Return CStr(amount * (factor) * (1.0197162 * (10 ^ -2))) & " gf/cm²"
            Case "Tons-force (short) per square foot"
                ' This target and the next three build their label from a table string followed by
                ' the target unit name in lower case, not from a fixed symbol.
                Return CStr(amount * (factor) * (1.0443 * (10 ^ -5))) & StringTable.ns(-1266325861) & toUnit.ToLower()
            Case "Tons-force (short) per square inch"
                Return CStr(amount * (factor) * (7.2518868865 * (10 ^ -8))) & StringTable.ns(-1266325861) & toUnit.ToLower()
            Case "Pounds per square foot"
                Return CStr(amount * (factor) * (2.0885434233 * (10 ^ -2))) & StringTable.ns(-1266325861) & toUnit.ToLower()
            Case "Poundals per square foot"
                Return CStr(amount * (factor) * (6.71968975 * (10 ^ -1))) & StringTable.ns(-1266325861) & toUnit.ToLower()
            Case StringTable.ns(-1266310653)
                ' This target and the next use the same multiplier and differ only in the label
                ' that follows the number.
                Return CStr(amount * (factor) * (1.4503773773 * (10 ^ -7))) & StringTable.ns(-1266307111)
            Case StringTable.ns(-1266310417)
                Return CStr(amount * (factor) * (1.4503773773 * (10 ^ -7))) & StringTable.ns(-1266325861) & toUnit.ToLower()
            Case "Pounds-force per square foot"
                Return CStr(amount * (factor) * (2.0885434 * (10 ^ -2))) & " lbf/ft²"
            Case StringTable.ns(-1266310457)
                ' This target and the next also share a multiplier, one that differs from the pair
                ' above. The unit label is the only other difference between them.
                Return CStr(amount * (factor) * (1.45038 * (10 ^ -4))) & StringTable.ns(-1266307144)
            Case StringTable.ns(-1266310495)
                Return CStr(amount * (factor) * (1.45038 * (10 ^ -4))) & StringTable.ns(-1266325861) & toUnit.ToLower()
            Case StringTable.ns(-1266310497)
                Return CStr(amount * (factor) * (6.71968975 * (10 ^ -1))) & StringTable.ns(-1266307157)
            Case StringTable.ns(-1266310523)
                Return CStr(amount * (factor) * (7.500617 * (10 ^ -3))) & StringTable.ns(-1266307174)
            Case StringTable.ns(-1266310800)
                Return CStr(amount * (factor) * (7.50064 * (10 ^ -4))) & StringTable.ns(-1266307178)
            Case StringTable.ns(-1266310829)
                Return CStr(amount * (factor) * (7.500638 * (10 ^ -3))) & StringTable.ns(-1266307198)
            Case StringTable.ns(-1266310862)
                ' These two targets append the same table label but use different multipliers, so
                ' the same label can carry different values.
                Return CStr(amount * (factor) * (2.95301 * (10 ^ -4))) & StringTable.ns(-1266307458)
            Case StringTable.ns(-1266310888)
                Return CStr(amount * (factor) * (2.96134 * (10 ^ -4))) & StringTable.ns(-1266307458)
            Case StringTable.ns(-1266310906)
                Return CStr(amount * (factor) * (1.0197443 * (10 ^ -2))) & StringTable.ns(-1266307478)
            Case StringTable.ns(-1266310685)
                Return CStr(amount * (factor) * (1.01974429 * (10 ^ -1))) & StringTable.ns(-1266307482)
            Case StringTable.ns(-1266310708)
                Return CStr(amount * (factor) * (4.014742 * (10 ^ -3))) & StringTable.ns(-1266307502)
            Case StringTable.ns(-1266310729)
                Return CStr(amount * (factor) * (3.34562 * (10 ^ -4))) & StringTable.ns(-1266307506)
            Case StringTable.ns(-1266310754)
                Return CStr(amount * (factor) * (4.018598 * (10 ^ -3))) & StringTable.ns(-1266307502)
            Case StringTable.ns(-1266310778)
                Return CStr(amount * (factor) * (3.34883 * (10 ^ -4))) & StringTable.ns(-1266307506)
            Case StringTable.ns(-1266311058)
                Return CStr(amount * (factor) * (1.0197 * (10 ^ -5))) & StringTable.ns(-1266307526)
            Case StringTable.ns(-1266311083)
                Return CStr(amount * (factor) * (9.869 * (10 ^ -6))) & StringTable.ns(-1266307536)

        End Select
        ' This line is reached only when toUnit matches no Case. The host then receives an empty
        ' string, and failed is left unchanged.
        Return String.Empty
    End Function

    ''' <summary>
    ''' Builds a new ConvInfo on each call. ConvItems gets its own list created from
    ''' GetConvertFromList, so changing it does not affect later calls.
    ''' </summary>
    Public Function GetConversionInfo() As UCPluginBase.ConvInfo Implements UCPluginBase.Interfaces.IConversion.GetConversionInfo
        Dim nfo As New UCPluginBase.ConvInfo
        ' This text is what the host shows as the conversion's description. Its stated unit count
        ' is a literal and is not derived from the list below.
        Dim info As String = "Calculates the Pressure using a specified Pressure and a unit. The calculator can convert between 55 units." & vbCrLf & "This calculator is generally used in physics and engineering."
        nfo.Common = True
        nfo.ConversionName = "Pressure"
        nfo.Information = info
        ' ConvItems is filled from the same method that feeds Convert's choices. This keeps the
        ' advertised units and the accepted units in step.
        nfo.ConvItems = GetConvertFromList.ToList
        nfo.DateAdded = New Date(2010, 9, 26)
        Return nfo
    End Function

    ''' <summary>
    ''' Builds a new array on each call, in the order the host receives. Each name must match a Case
    ''' label in Convert exactly; otherwise that unit converts to 0 as a source, or to an empty
    ''' string as a target.
    ''' </summary>
    Public Function GetConvertFromList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertFromList
        Dim list As New List(Of String)
        'metric
        list.Add("Atmospheres")
        list.Add("Exapascals") '1 EPa = 1 * 10^18 Pa
        list.Add("Petapascals") '1 PPa = 1 * 10^15 Pa
        list.Add("Terapascals") '1 TPa = 1 * 10^12 Pa
        list.Add("Gigapascals") '1 GPa = 1 * 10^9 Pa
        list.Add("Megapascals") '1 MPa = 1 * 10^6 Pa
        list.Add("Kilopascals") '1 kPa = 1000 Pa
        list.Add("Hectopascals") '1 hPa = 100 Pa
        list.Add("Decapascals") '1 dPa = 10 Pa
        list.Add("Centipascals")
        list.Add("Millipascals")
        list.Add("Micropascals")
        list.Add("Nanopascals")
        list.Add("Picopascals")
        list.Add("Femtopascals")
        list.Add("Attopascals")
        list.Add("Zeptopascals")
        ' Table entries are added using the same keys as the Case labels in Convert. Both
        ' therefore resolve to the same name through StringTable.ns.
        list.Add(StringTable.ns(-1266309913))
        list.Add("Newtons per square centimeter")
        list.Add("Newtons per square millimeter")
        list.Add(StringTable.ns(-1266310001))
        list.Add(StringTable.ns(-1266310295))
        list.Add(StringTable.ns(-1266310297))
        list.Add(StringTable.ns(-1266310314))
        list.Add(StringTable.ns(-1266310335))
        list.Add("Kilogram-force per square meter")
        list.Add("Kilogram-force per square centimeter")
        list.Add("Kilogram-force per square millimeter")
        list.Add("Grams-force per square centimeter")
        list.Add("Tons-force (short) per square foot")
        list.Add("Tons-force (short) per square inch")
        list.Add("Pounds per square foot")
        list.Add("Poundals per square foot")
        list.Add(StringTable.ns(-1266310653))
        list.Add(StringTable.ns(-1266310417))
        list.Add("Pounds-force per square foot")
        list.Add(StringTable.ns(-1266310457))
        list.Add(StringTable.ns(-1266310495))
        list.Add(StringTable.ns(-1266310497))
        list.Add(StringTable.ns(-1266310523))
        list.Add(StringTable.ns(-1266310800))
        list.Add(StringTable.ns(-1266310829))
        list.Add(StringTable.ns(-1266310862))
        list.Add(StringTable.ns(-1266310888))
        list.Add(StringTable.ns(-1266310906))
        list.Add(StringTable.ns(-1266310685))
        list.Add(StringTable.ns(-1266310708))
        list.Add(StringTable.ns(-1266310729))
        list.Add(StringTable.ns(-1266310754))
        list.Add(StringTable.ns(-1266310778))
        list.Add(StringTable.ns(-1266311058))
        list.Add(StringTable.ns(-1266311083))
        Return list.ToArray
    End Function

    ''' <summary>
    ''' Returns the same names as the source list, so source and target choices form one set and any
    ''' unit can be converted to any other.
    ''' </summary>
    Public Function GetConvertToList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertToList
        Return Me.GetConvertFromList
    End Function

    ''' <summary>
    ''' Nothing needs preparing, because Convert relies only on its arguments and literals.
    ''' </summary>
    Public Sub Initialize(ByRef host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.Initialize

    End Sub

    Public ReadOnly Property GetExtraInfo() As String Implements UCPluginBase.Interfaces.IConversion.GetExtraInfo
        Get
            Return String.Empty
        End Get
    End Property

    Public ReadOnly Property OverrideDefaultValidation() As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultValidation
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' The empty body returns the Boolean default, False.
    ''' </summary>
    Public Function PerformValidation(host As UCPluginBase.Interfaces.IHost) As Boolean Implements UCPluginBase.Interfaces.IConversion.PerformValidation

    End Function

    ''' <summary>
    ''' Saving is allowed. The two override flags below return False, and the save hooks are empty,
    ''' so the class adds nothing of its own to a saved state.
    ''' </summary>
    Public ReadOnly Property AllowsSave As Boolean Implements UCPluginBase.Interfaces.ISerializeable.AllowsSave
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property OverrideDefaultOpen As Boolean Implements UCPluginBase.Interfaces.ISerializeable.OverrideDefaultOpen
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property OverrideDefaultSave As Boolean Implements UCPluginBase.Interfaces.ISerializeable.OverrideDefaultSave
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' The class holds no fields, so there is nothing to write into state before saving.
    ''' </summary>
    Public Sub BeforeSave(ByRef state As UCPluginBase.State, host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.ISerializeable.BeforeSave

    End Sub

    ''' <summary>
    ''' The class has no fields for opened state to restore into, so nothing is read back.
    ''' </summary>
    Public Sub AfterOpen(state As UCPluginBase.State, host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.ISerializeable.AfterOpen

    End Sub

    Public ReadOnly Property NeedsInternet As Boolean Implements UCPluginBase.Interfaces.IConversion.NeedsInternet
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Returning Nothing declares no extra arguments, which matches Convert never reading
    ''' otherArgs.
    ''' </summary>
    Public Function DefineOtherArgs() As String() Implements UCPluginBase.Interfaces.IConversion.DefineOtherArgs
        Return Nothing
    End Function

    Public ReadOnly Property DisableInvert As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableInvert
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Nothing is released here, because Initialize acquires nothing.
    ''' </summary>
    Public Sub DeInitialize(ByRef host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.DeInitialize

    End Sub

    Public ReadOnly Property DisableZeroResultDialogue As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableZeroResultDialogue
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' This returns the same text that GetConversionInfo places in ConversionName.
    ''' </summary>
    Public ReadOnly Property Name As String Implements UCPluginBase.Interfaces.IConversion.Name
        Get
            Return "Pressure"
        End Get
    End Property
End Class
End Namespace
