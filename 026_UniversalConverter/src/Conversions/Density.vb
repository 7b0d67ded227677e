' Converts a density value between a fixed set of named units for a plug-in host, through the
' IConversion interface. Convert reads the input, picks a factor from the source unit name,
' multiplies by a second constant chosen by the target unit name, and appends a unit suffix.
' GetConvertFromList supplies the unit names, and GetConvertToList and GetConversionInfo reuse
' them, so the same strings must appear in that list and in both Select Case blocks of Convert.
' The other members return fixed flags or have empty bodies, and the class keeps no state between
' calls.
Imports UCPluginBase

Namespace Conversions
''' <summary>
''' Sealed and marked Serializable, but it declares no instance fields, so a serialized instance
''' carries no data.
''' </summary>
<Serializable()> Public NotInheritable Class Density
    Implements Interfaces.IConversion

    ''' <summary>
    ''' Fixed at False. An unmatched source unit name in Convert yields a zero result rather than an
    ''' error.
    ''' </summary>
    Public ReadOnly Property DisableZeroResultDialogue As Boolean Implements Interfaces.IConversion.DisableZeroResultDialogue
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Returns the converted number as text with a unit suffix, or an error message when the input
    ''' cannot be read. event_handled is set to True only on the two error paths and is otherwise
    ''' left as it was passed in.
    ''' </summary>
    Function Convert(ByVal host As Interfaces.IHost, ByVal value As Object, ByVal fromUnit As Object, ByVal toUnit As Object, _
                    ByVal otherArgs As Object(), ByRef event_handled As Boolean) As String Implements Interfaces.IConversion.Convert
        Dim newvalue As String = String.Empty
        Dim oldvalue As String = String.Empty
        Dim oldval As Double = 0
        Dim factor As Double
        ' All three casts share one Try, so a failure in any of them exits before any factor is
        ' chosen. CDbl on non-numeric text raises InvalidCastException, which takes the
        ' invalid-entry path. Any other exception, such as an overflow from an out-of-range
        ' number, goes to the generic handler.
        Try
            oldvalue = CStr(fromUnit)
            newvalue = CStr(toUnit)
            oldval = CDbl(value)
        Catch ex As InvalidCastException
            ' The host both reports the problem and supplies the message text that is returned in
            ' place of a result.
            host.ShowInvalidEntryError(Me)
            event_handled = True
            Return (host.InvalidEntryErrorMessage)
        Catch ex As Exception
            ' Any other failure is shown through MessageBoxes together with the exception, and a
            ' fixed text is returned instead of a number.
            MessageBoxes.ShowConversionError(Me, ex)
            event_handled = True
            Return ("There was an error.")
        End Try
        ' factor starts at 0, so a source name that matches no Case below multiplies the value by
        ' zero instead of raising an exception.
        factor = 0
        ' Each Case label compares the whole string, so it must match the corresponding
        ' GetConvertFromList entry exactly. For example, a source of "Gram per Litre" sets factor
        ' to 1000.
        Select Case oldvalue
            Case "Milligram per Litre"
                factor = 1
            Case "Microgram per Litre"
                factor = 1000000
            Case "Microgram per Millilitre"
                factor = 0.001
            Case "Gram per Litre"
                factor = 1000
            Case "Gram per Millilitre"
                factor = 1000000
            Case "Microgram per Cubic metre"
                factor = 0.000001
            Case "Milligram per Cubic metre"
                factor = 1
            Case "Gram per Cubic kilometre"
                factor = 1000
            Case "Milligram per Cubic kilometre"
                factor = 1.0E+18
            Case "Microgram per Cubic kilometre"
                factor = 1.0E+15
            Case "Nanogram per Cubic kilometre"
                factor = 1.0E+12
            Case "Microgram per Cubic foot"
                factor = 1000000000
            Case "Milligram per Cubic foot"
                factor = 1000000
            Case "Gram per Cubic foot"
                factor = 1000
            Case "Kilogram per Cubic foot"
                factor = 100
            Case "Milligram per Cubic centimetre"
                factor = 10
            Case "Microgram per Cubic centimetre"
                factor = 1
            Case "Gram per Cubic metre"
                factor = 0.1
            Case "Gram per Cubic centimetre"
                factor = 0.01
            Case "Milligram per Cubic millimetre"
                factor = 0.001
            Case "Microgram per Cubic millimetre"
                factor = 0.000001
            Case "Kilogram per Cubic centimetre"
                factor = 0.000000001
            Case "Gram per Cubic millimetre"
                factor = 1.0E-12
            Case "Kilogram per Litre"
                factor = 1.0E-15
            Case "Kilogram per Cubic millimetre"
                factor = 1.0E-18
            Case "Pound per Cubic inch"
                factor = 27679.904710191
            Case "Pound per Cubic foot"
                factor = 16.018463374
            Case "Pound per Gallon (Imperial)"
                factor = 0.593276421
            Case "Pound per Gallon (US Dry)"
                factor = 119.826427317
            Case "Pound per Gallon (US liquid)"
                factor = 99.776372663
            Case "Ounce per Cubic inch"
                factor = 1729.994044387
            Case "Ounce per Cubic foot"
                factor = 1.001153961
            Case "Ounce per Gallon (US Dry)"
                factor = 7.489151707
            Case "Ounce per Gallon (US liquid)"
                factor = 6.236023291
            Case "Ounce per Gallon (Imperial)"
                factor = 0.017118061
            Case "Gram per 100 Cubic centimetres"
                factor = 0.014253768
            Case "Milligram per Millilitre"
                factor = 0.002288352
            Case "Ounce per US Pint"
                factor = 1186.552842515
            Case "Pound per US Pint"
                factor = 1328.939183617
            Case "Grain per US Gallon"
                factor = 515.378818393
            Case "Pound per US Gallon"
                factor = 2.306658726
            Case "Pound per Cubic yard"
                factor = 5518
        End Select
        ' The result is value times the source factor times a constant chosen by the target name.
        ' For example, 2 from Gram per Litre (factor 1000) to Milligram per Litre (constant 1)
        ' yields "2000 mg/l". In the other direction, 2 from Milligram per Litre (factor 1) to
        ' Gram per Litre (constant 0.001) yields "0.002 g/l". CStr formats the Double with the
        ' current culture, so the decimal separator in the text depends on the locale.
        Select Case newvalue
            Case "Milligram per Litre"
                Return CStr(oldval * factor) & " mg/l"
            Case "Microgram per Litre"
                Return CStr(oldval * factor * 0.000001) & " µg/l"
            Case "Microgram per Millilitre"
                Return CStr(oldval * factor * 1000) & " µg/ml"
            Case "Gram per Litre"
                Return CStr(oldval * factor * 0.001) & " g/l"
            Case "Gram per Millilitre"
                Return CStr(oldval * factor * 0.000001) & " g/ml"
            Case "Microgram per Cubic metre"
                Return CStr(oldval * factor * 1000000) & " µg/m³"
            Case "Milligram per Cubic metre"
                Return CStr(oldval * factor) & " mg/m³"
            Case "Gram per Cubic kilometre"
                Return CStr(oldval * factor * 0.001) & " g/km³"
            Case "Milligram per Cubic kilometre"
                Return CStr(oldval * factor * 1.0E-18) & " mg/km³"
            Case "Microgram per Cubic kilometre"
                Return CStr(oldval * factor * 1.0E-15) & " µg/km³"
            Case "Nanogram per Cubic kilometre"
                Return CStr(oldval * factor * 1.0E-12) & " ng/km³"
            Case "Microgram per Cubic foot"
                Return CStr(oldval * factor * 0.000000001) & " µg/ft³"
            Case "Milligram per Cubic foot"
                Return CStr(oldval * factor * 0.000001) & " mg/ft³"
            Case "Gram per Cubic foot"
                Return CStr(oldval * factor * 0.001) & " g/ft³"
            Case "Kilogram per Cubic foot"
                Return CStr(oldval * factor * 0.01) & " kg/ft³"
            Case "Milligram per Cubic centimetre"
                Return CStr(oldval * factor * 0.1) & " mg/cm³"
            Case "Microgram per Cubic centimetre"
                Return CStr(oldval * factor) & " µg/cm³"
            Case "Gram per Cubic metre"
                Return CStr(oldval * factor * 10) & " g/m³"
            Case "Gram per Cubic centimetre"
                Return CStr(oldval * factor * 100) & " g/cm³"
            Case "Milligram per Cubic millimetre"
                Return CStr(oldval * factor * 1000) & " mg/mm³"
            Case "Microgram per Cubic millimetre"
                Return CStr(oldval * factor * 1000000) & " µg/mm³"
            Case "Kilogram per Cubic centimetre"
                Return CStr(oldval * factor * 1000000000) & " kg/cm³"
            Case "Gram per Cubic millimetre"
                Return CStr(oldval * factor * 1.0E+12) & " g/mm³"
            Case "Kilogram per Litre"
                Return CStr(oldval * factor * 1.0E+15) & " kg/l"
            Case "Kilogram per Cubic millimetre"
                Return CStr(oldval * factor * 1.0E+18) & " kg/mm³"
            Case "Pound per Cubic inch"
                Return CStr(oldval * factor * 0.000036127) & " lb/in³"
            Case "Pound per Cubic foot"
                Return CStr(oldval * factor * 0.062427961) & " lb/ft³"
            Case "Pound per Gallon (Imperial)"
                Return CStr(oldval * factor * 1.685554936) & " lb/gal (Imp.)"
            Case "Pound per Gallon (US Dry)"
                Return CStr(oldval * factor * 0.008345404) & " lb/gal (US dry)"
            Case "Pound per Gallon (US liquid)"
                Return CStr(oldval * factor * 0.010022413) & " lb/gal (US liquid)"
            Case "Ounce per Cubic inch"
                Return CStr(oldval * factor * 0.000578037) & " oz/in³"
            Case "Ounce per Cubic foot"
                Return CStr(oldval * factor * 0.998847369) & " oz/ft³"
            Case "Ounce per Gallon (US Dry)"
                Return CStr(oldval * factor * 0.133526471) & " oz/gal (US dry)"
            Case "Ounce per Gallon (US liquid)"
                Return CStr(oldval * factor * 0.160358606) & " oz/gal (US liquid)"
            Case "Ounce per Gallon (Imperial)"
                Return CStr(oldval * factor * 58.417831164) & " oz/gal (Imp.)"
            Case "Gram per 100 Cubic centimetres"
                Return CStr(oldval * factor * 70.156889985) & " g/100cc"
            Case "Milligram per Millilitre"
                Return CStr(oldval * factor * 436.995724033) & " mg/ml"
            Case "Ounce per US Pint"
                ' Here, and in the other branches that append newvalue, the suffix is the fixed
                ' prefix "gr/" followed by the target name itself. Every such branch lower-cases
                ' that name except the Pound per Cubic yard branch, which appends it unchanged.
                Return CStr(oldval * factor * 0.000842777) & " gr/" & newvalue.ToLower
            Case "Pound per US Pint"
                Return CStr(oldval * factor * 0.00075248) & " gr/" & newvalue.ToLower
            Case "Grain per US Gallon"
                Return CStr(oldval * factor * 0.00194032) & " gr/US gal"
            Case "Pound per US Gallon"
                Return CStr(oldval * factor * 0.433527504) & " gr/" & newvalue.ToLower
            Case "Pound per Cubic yard"
                Return CStr(oldval * factor * 0.000181225) & " gr/" & newvalue
            ' A target name not listed above returns an empty string and leaves event_handled as
            ' it was passed in.
            Case Else
                Return (String.Empty)
        End Select
    End Function

    ''' <summary>
    ''' Builds the descriptor for this conversion. ConvItems is taken from GetConvertFromList, so
    ''' the items it offers come from the same list that supplies both directions.
    ''' </summary>
    Function GetConversionInfo() As ConvInfo Implements Interfaces.IConversion.GetConversionInfo
        Dim nInfo As ConvInfo = Nothing
        Dim strInfoString As String = "Density"
        nInfo.Common = True
        nInfo.ConversionName = "Density"
        nInfo.Information = strInfoString
        nInfo.ConvItems = GetConvertFromList().ToList
        Dim dtDateAdded As New Date(2010, 9, 30)
        nInfo.DateAdded = dtDateAdded
        Return (nInfo)
    End Function

    ''' <summary>
    ''' Builds a new array on every call, in the order written here. Each string also serves as a
    ''' key in both Select Case blocks of Convert, so renaming or adding a unit needs the same
    ''' change in both places.
    ''' </summary>
    Function GetConvertFromList() As String() Implements Interfaces.IConversion.GetConvertFromList
        Dim cList As New List(Of String)
        cList.Add("Milligram per Litre")
        cList.Add("Microgram per Litre")
        cList.Add("Microgram per Millilitre")
        cList.Add("Gram per Litre")
        cList.Add("Gram per Millilitre")
        cList.Add("Microgram per Cubic metre")
        cList.Add("Milligram per Cubic metre")
        cList.Add("Gram per Cubic kilometre")
        cList.Add("Milligram per Cubic kilometre")
        cList.Add("Microgram per Cubic kilometre")
        cList.Add("Nanogram per Cubic kilometre")
        cList.Add("Microgram per Cubic foot")
        cList.Add("Milligram per Cubic foot")
        cList.Add("Gram per Cubic foot")
        cList.Add("Kilogram per Cubic foot")
        cList.Add("Milligram per Cubic centimetre")
        cList.Add("Microgram per Cubic centimetre")
        cList.Add("Gram per Cubic metre")
        cList.Add("Gram per Cubic centimetre")
        cList.Add("Milligram per Cubic millimetre")
        cList.Add("Microgram per Cubic millimetre")
        cList.Add("Kilogram per Cubic centimetre")
        cList.Add("Gram per Cubic millimetre")
        cList.Add("Kilogram per Litre")
        cList.Add("Kilogram per Cubic millimetre")
        cList.Add("Pound per Cubic inch")
        cList.Add("Pound per Cubic foot")
        cList.Add("Pound per Gallon (Imperial)")
        cList.Add("Pound per Gallon (US Dry)")
        cList.Add("Pound per Gallon (US liquid)")
        cList.Add("Ounce per Cubic inch")
        cList.Add("Ounce per Cubic foot")
        cList.Add("Ounce per Gallon (US Dry)")
        cList.Add("Ounce per Gallon (US liquid)")
        cList.Add("Ounce per Gallon (Imperial)")
        cList.Add("Gram per 100 Cubic centimetres")
        cList.Add("Milligram per Millilitre")
        cList.Add("Ounce per US Pint")
        cList.Add("Pound per US Pint")
        cList.Add("Grain per US Gallon")
        cList.Add("Pound per US Gallon")
        cList.Add("Pound per Cubic yard")
        Return (cList.ToArray)
    End Function

    ''' <summary>
    ''' Returns the source list unchanged, so every unit can be both source and target, including
    ''' converting a unit to itself.
    ''' </summary>
    Function GetConvertToList() As String() Implements Interfaces.IConversion.GetConvertToList
        Return (GetConvertFromList())
    End Function

    ''' <summary>
    ''' Empty. Convert reads everything it needs from its own arguments, so there is nothing to set
    ''' up here.
    ''' </summary>
    Sub Initialize(ByRef host As Interfaces.IHost) Implements Interfaces.IConversion.Initialize

    End Sub

    ReadOnly Property GetExtraInfo As String Implements Interfaces.IConversion.GetExtraInfo
        Get
            Return (String.Empty)
        End Get
    End Property

    ReadOnly Property Name As String Implements Interfaces.IConversion.Name
        Get
            Return ("Density")
        End Get
    End Property

    ''' <summary>
    ''' Fixed at False. PerformValidation below is never given a body.
    ''' </summary>
    ReadOnly Property OverrideDefaultValidation As Boolean Implements Interfaces.IConversion.OverrideDefaultValidation
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' The body is empty, so Visual Basic returns the default value False for this Boolean
    ''' function.
    ''' </summary>
    Function PerformValidation(ByVal host As Interfaces.IHost) As Boolean Implements Interfaces.IConversion.PerformValidation

    End Function

    ''' <summary>
    ''' Saving is allowed, yet BeforeSave and AfterOpen add nothing to the State, because the class
    ''' holds no fields.
    ''' </summary>
    ReadOnly Property AllowsSave As Boolean Implements Interfaces.IConversion.AllowsSave
        Get
            Return True
        End Get
    End Property

    ReadOnly Property OverrideDefaultOpen As Boolean Implements Interfaces.IConversion.OverrideDefaultOpen
        Get
            Return False
        End Get
    End Property

    ReadOnly Property OverrideDefaultSave As Boolean Implements Interfaces.IConversion.OverrideDefaultSave
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Left empty: Convert keeps nothing between calls, so there is no state of its own to write
    ''' into savedState.
    ''' </summary>
    Sub BeforeSave(ByRef savedState As State, ByVal Host As Interfaces.IHost) Implements Interfaces.IConversion.BeforeSave

    End Sub

    ''' <summary>
    ''' Empty to match BeforeSave. Nothing was stored, so nothing needs to be restored from
    ''' savedState.
    ''' </summary>
    Sub AfterOpen(ByVal savedState As State, ByVal Host As Interfaces.IHost) Implements Interfaces.IConversion.AfterOpen

    End Sub

    ''' <summary>
    ''' Fixed at False. Every conversion uses only the constants in Convert.
    ''' </summary>
    ReadOnly Property NeedsInternet As Boolean Implements Interfaces.IConversion.NeedsInternet
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' No extra arguments are defined. The empty body returns Nothing, and Convert never reads
    ''' otherArgs.
    ''' </summary>
    Function DefineOtherArgs() As String() Implements Interfaces.IConversion.DefineOtherArgs

    End Function

    ''' <summary>
    ''' Inversion stays enabled. Because the source and target lists are identical, swapping a
    ''' chosen pair still gives a pair that Convert handles.
    ''' </summary>
    ReadOnly Property DisableInvert As Boolean Implements Interfaces.IConversion.DisableInvert
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Empty, like Initialize. Nothing is acquired that would need to be released.
    ''' </summary>
    Sub DeInitialize(ByRef host As Interfaces.IHost) Implements Interfaces.IConversion.DeInitialize

    End Sub

End Class
End Namespace
