' Converts a numeric amount between time units by going through seconds as the common base: the
' source unit picks a seconds-per-unit factor, and the target unit multiplies by a rounded
' reciprocal and appends a unit label. The host calls Convert with the amount and the unit names,
' GetConversionInfo to describe the plugin, and the list methods to offer unit choices. Those list
' strings must match the Case labels in Convert exactly, because unmatched names fall through
' silently. The class keeps no state between calls, so its lifecycle and save/open members have
' nothing to set up, tear down or persist.
Imports UCPluginBase
Imports UCPluginBase.Interfaces


Namespace Conversions

''' <summary>
''' Marked serializable with no fields, so a serialized instance carries only its type.
''' </summary>
<Serializable()> _
Public NotInheritable Class Time

    Implements IConversion


    ''' <summary>
    ''' Returns the converted value as text followed by a unit label, and sets hasError only when
    ''' the inputs cannot be read. Neither convertFrom nor convertTo is checked against the unit
    ''' lists before the Select Case blocks run.
    ''' </summary>
    Public Function Convert(host As IHost, input As Object, convertFrom As Object, convertTo As Object, otherArgs() As Object, ByRef hasError As Boolean) As String Implements IConversion.Convert

        Dim fromUnit As String = String.Empty, toUnit As String = String.Empty
        Dim amount As Double

        ' All three conversions sit in one Try, so a bad unit object or a non-numeric amount stops
        ' the call before any arithmetic.
        Try
            fromUnit = CStr(convertFrom)
            toUnit = CStr(convertTo)
            amount = CDbl(input)
        Catch ex2 As InvalidCastException
            ' A failed cast, such as CDbl on text that is not a number, goes through the host's
            ' invalid-entry path and returns the host's own message. This Catch must stay ahead of
            ' the general Exception Catch, or it would never be reached.
            host.ShowInvalidEntryError(Me)
            hasError = True
            Return host.InvalidEntryErrorMessage
        Catch ex1 As Exception
            ' Any other failure, such as an overflow in CDbl, is shown through MessageBoxes and
            ' returns a fixed error string.
            MessageBoxes.ShowConversionError(Me, ex1)
            hasError = True
            Return "Error: Exception occurred."
        End Try

        'Start conversions

        Dim factor As Double = 0

        ' Sets factor to the number of seconds in one source unit. A name matching no Case leaves
        ' factor at 0, so every result then comes out as 0.
        Select Case fromUnit

            Case "s"
                factor = 1
            Case "ms"
                factor = 0.001
            Case "µs"
                factor = 0.000001
            Case "ns"
                factor = 0.000000001
            Case "ps"
                factor = 0.000000000001
            Case "fs"
                factor = 0.000000000000001
            Case "as"
                factor = 0.000000000000000001
            Case "pf"
                factor = 0.00000001
            Case "min"
                factor = 60
            Case "h"
                factor = 3600
            Case "d"
                factor = 86400
            Case "week"
                factor = 604800
            Case "month"
                ' The plain month is a twelfth of the 365-day year: 31536000 / 12 = 2628000.
                factor = 2628000
            Case "gregorian month"
                ' A twelfth of the gregorian year: 31556952 / 12 = 2629746.
                factor = 2629746
            Case "year"
                ' The plain year is 365 days of 86400 s. Leap year uses 366 days, giving 31622400.
                factor = 31536000
            Case "gregorian year"
                ' 365.2425 days × 86400 = 31556952. Julian year below uses 365.25 days, giving
                ' 31557600.
                factor = 31556952
            Case "leap year"
                factor = 31622400
            Case "Julian year"
                factor = 31557600
            Case "tropical year"
                factor = 31556925.19
            Case "sidereal day"
                factor = 86164.09
            Case "sidereal h"
                factor = 3590.170416667
            Case "sidereal min"
                factor = 59.836173611
            Case "sidereal s"
                factor = 0.99726956
            Case "synodic month"
                factor = 2551442.877
            Case "Planck time"
                factor = 5.39116E-44
            Case "decade"
                ' Decade, century, millenium, lustrum, indiction, generation and olympiad are
                ' whole multiples of the 365-day year. Saecular carries the same factor as
                ' century.
                factor = 315360000
            Case "century"
                factor = 3153600000
            Case "millenium"
                factor = 31536000000
            Case "lustrum"
                factor = 157680000
            Case "indiction"
                factor = 473040000
            Case "saecular"
                factor = 3153600000
            Case "generation"
                factor = 788400000
            Case "olympiad"
                factor = 126144000

        End Select

        ' Multiplies seconds by the reciprocal of the target's seconds-per-unit, written out to
        ' about ten significant digits, so round trips are not exact. Example: 2 h to min gives 2
        ' × 3600 = 7200 s, and 7200 × 0.016666667 = 120.0000024.
        Select Case toUnit
            Case "s"
                Return CStr(amount * factor) & " s"
            Case "ms"
                Return CStr(amount * factor * 1000) & " ms"
            Case "µs"
                Return CStr(amount * factor * 1000000) & " µs"
            Case "ns"
                Return CStr(amount * factor * 1000000000) & " ns"
            Case "ps"
                Return CStr(amount * factor * 1000000000000) & " ps"
            Case "fs"
                Return CStr(amount * factor * 1000000000000000) & " fs"
            Case "as"
                Return CStr(amount * factor * 1000000000000000000) & " as"
            Case "pf"
                ' Some cases append a fixed abbreviation and others append the lower-cased unit
                ' name. For example, "Julian year" is labelled "julian year" and "Planck time" is
                ' labelled "planck time".
                Return CStr(amount * factor * 100000000) & " " & toUnit.ToLower
            Case "min"
                Return CStr(amount * factor * 0.016666667) & " min"
            Case "h"
                Return CStr(amount * factor * 0.000277778) & " h"
            Case "d"
                ' 0.000011574 is slightly below 1/86400, so 1 d to d gives 86400 × 0.000011574 =
                ' 0.9999936 rather than 1.
                Return CStr(amount * factor * 0.000011574) & " d"
            Case "week"
                Return CStr(amount * factor * 1.653439153E-06) & " " & toUnit.ToLower
            Case "month"
                Return CStr(amount * factor * 3.805175038E-07) & " " & toUnit.ToLower
            Case "gregorian month"
                Return CStr(amount * factor * 3.802648621E-07) & " " & toUnit.ToLower
            Case "year"
                Return CStr(amount * factor * 3.170979198E-08) & " " & toUnit.ToLower
            Case "gregorian year"
                ' Unlike the other year units, this one is labelled with the fixed suffix " a"
                ' instead of its own name.
                Return CStr(amount * factor * 3.168873851E-08) & " a"
            Case "leap year"
                Return CStr(amount * factor * 3.162315321E-08) & " " & toUnit.ToLower
            Case "Julian year"
                Return CStr(amount * factor * 3.168808781E-08) & " " & toUnit.ToLower
            Case "tropical year"
                Return CStr(amount * factor * 3.168876543E-08) & " " & toUnit.ToLower
            Case "sidereal day"
                Return CStr(amount * factor * 0.000011606) & " " & toUnit.ToLower
            Case "sidereal h"
                Return CStr(amount * factor * 0.000278538) & " " & toUnit.ToLower
            Case "sidereal min"
                Return CStr(amount * factor * 0.016712299) & " " & toUnit.ToLower
            Case "sidereal s"
                Return CStr(amount * factor * 1.002737916) & " " & toUnit.ToLower
            Case "synodic month"
                Return CStr(amount * factor * 3.919350925E-07) & " " & toUnit.ToLower
            Case "Planck time"
                Return CStr(amount * factor * 1.854888373E+43) & " " & toUnit.ToLower
            Case "decade"
                Return CStr(amount * factor * 3.170979198E-09) & " " & toUnit.ToLower
            Case "century"
                Return CStr(amount * factor * 3.170979198E-10) & " " & toUnit.ToLower
            Case "millenium"
                Return CStr(amount * factor * 3.170979198E-11) & " " & toUnit.ToLower
            Case "lustrum"
                Return CStr(amount * factor * 6.341958397E-09) & " " & toUnit.ToLower
            Case "indiction"
                Return CStr(amount * factor * 2.113986132E-09) & " " & toUnit.ToLower
            Case "saecular"
                Return CStr(amount * factor * 3.170979198E-10) & " " & toUnit.ToLower
            Case "generation"
                Return CStr(amount * factor * 1.268391679E-09) & " " & toUnit.ToLower
            Case "olympiad"
                ' Olympiad appends toUnit as passed, without lower-casing.
                Return CStr(amount * factor * 7.927447996E-09) & " " & toUnit
        End Select
        ' Reached only when toUnit matches no Case above, and yields an empty result without
        ' setting hasError.
        Return String.Empty
    End Function

    Public ReadOnly Property Name As String Implements UCPluginBase.Interfaces.IConversion.Name
        Get
            Return "Time"
        End Get
    End Property


    ''' <summary>
    ''' Builds the descriptor the host reads for this conversion. Its items come from
    ''' GetConvertFromList, so that list and the Convert cases must stay in step.
    ''' </summary>
    Public Function GetConversionInfo() As UCPluginBase.ConvInfo Implements UCPluginBase.Interfaces.IConversion.GetConversionInfo
        Dim ci As New ConvInfo
        Dim information As String = "The time, or a duration of time, can be measured according to a number of millenia; they were usually proportional to certain astronomical events. Since the Egyptians began to observe the stars our measurement of years became so. The Egyptians used to divide the day in 24 hours, which became later also conventional."
        ci.Common = True

        ci.ConversionName = Me.Name
        ci.Information = information
        ci.ConvItems = GetConvertFromList.ToList
        ci.DateAdded = New Date(2010, 11, 30)

        Return ci
    End Function

    ''' <summary>
    ''' The order here is the order in which units are offered. Each string has to equal a Case
    ''' label in both Select Case blocks of Convert, including capitals and the µ character.
    ''' </summary>
    Public Function GetConvertFromList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertFromList

        Dim tmp As New List(Of String)

        tmp.Add("s")
        tmp.Add("ms")
        tmp.Add("µs")
        tmp.Add("ns")
        tmp.Add("ps")
        tmp.Add("fs")
        tmp.Add("as")
        tmp.Add("pf")
        tmp.Add("min")
        tmp.Add("h")
        tmp.Add("d")
        tmp.Add("week")
        tmp.Add("month")
        tmp.Add("gregorian month")
        tmp.Add("year")
        tmp.Add("gregorian year")
        tmp.Add("leap year")
        tmp.Add("Julian year")
        tmp.Add("tropical year")
        tmp.Add("sidereal day")
        tmp.Add("sidereal h")
        tmp.Add("sidereal min")
        tmp.Add("sidereal s")
        tmp.Add("synodic month")
        tmp.Add("Planck time")
        tmp.Add("decade")
        tmp.Add("century")
        tmp.Add("millenium")
        tmp.Add("lustrum")
        tmp.Add("indiction")
        tmp.Add("saecular")
        tmp.Add("generation")
        tmp.Add("olympiad")
        Return tmp.ToArray
    End Function

    ''' <summary>
    ''' Any source unit can be paired with any target unit because both lists are the same.
    ''' </summary>
    Public Function GetConvertToList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertToList
        Return Me.GetConvertFromList
    End Function

    ''' <summary>
    ''' Nothing to prepare, since Convert needs only its arguments and the host passed to it.
    ''' </summary>
    Sub Initialize(ByRef h As IHost) Implements UCPluginBase.Interfaces.IConversion.Initialize

    End Sub

    Public ReadOnly Property GetExtraInfo As String Implements UCPluginBase.Interfaces.IConversion.GetExtraInfo
        Get
            Return String.Empty
        End Get
    End Property

    Public ReadOnly Property OverrideDefaultValidation As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultValidation
        Get

            Return False

        End Get
    End Property

    ''' <summary>
    ''' With an empty body this returns the Boolean default, False. OverrideDefaultValidation also
    ''' reports False.
    ''' </summary>
    Public Function PerformValidation(e As UCPluginBase.Interfaces.IHost) As Boolean Implements UCPluginBase.Interfaces.IConversion.PerformValidation

    End Function

    Public ReadOnly Property AllowsSave As Boolean Implements UCPluginBase.Interfaces.IConversion.AllowsSave
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property OverrideDefaultOpen As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultOpen
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property OverrideDefaultSave As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultSave
        Get
            Return False
        End Get
    End Property

    Public Sub BeforeSave(ByRef e As UCPluginBase.State, o As IHost) Implements UCPluginBase.Interfaces.IConversion.BeforeSave

    End Sub

    Public Sub AfterOpen(e As UCPluginBase.State, oo As IHost) Implements UCPluginBase.Interfaces.IConversion.AfterOpen

    End Sub

    Public ReadOnly Property NeedsInternet As Boolean Implements UCPluginBase.Interfaces.IConversion.NeedsInternet
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' No extra arguments are defined, and Convert reads nothing from otherArgs.
    ''' </summary>
    Public Function DefineOtherArgs() As String() Implements UCPluginBase.Interfaces.IConversion.DefineOtherArgs
        Return Nothing
    End Function

    Public ReadOnly Property DisableInvert As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableInvert
        Get
            Return False
        End Get
    End Property

    Public Sub DeInitialize(ByRef e As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.DeInitialize

    End Sub

    ''' <summary>
    ''' Reports False, leaving the zero-result dialogue enabled; an unrecognised source unit
    ''' produces exactly such a zero.
    ''' </summary>
    Public ReadOnly Property DisableZeroResultDialogue As Boolean Implements Interfaces.IConversion.DisableZeroResultDialogue
        Get
            Return False
        End Get
    End Property
End Class

End Namespace
