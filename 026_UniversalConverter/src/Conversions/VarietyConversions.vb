' Three sealed, serializable IConversion plugins convert linear current density, luminance and
' magnetomotive force between named units. Each Convert casts the chosen source name, target name
' and input value to String, String and Double. It multiplies the value by a source factor that
' brings it into one common unit, then by a target multiplier that takes it back out, and appends
' a unit suffix to the text it returns. GetConvertFromList supplies the unit names, and
' GetConvertToList and GetConversionInfo reuse that same list, so every name must be matched in
' both Select blocks of its Convert. Most remaining members return fixed values or have empty
' bodies.
#Region "Imports"
Imports UCPluginBase
Imports UCPluginBase.Interfaces

#End Region

Namespace Conversions

    ''' <summary>
    ''' Converts linear current density through ampere per metre as the common unit (factor 1.0).
    ''' Each source factor is the number of A/m in one source unit, and each target multiplier below
    ''' is its reciprocal, so a same-unit conversion returns the input.
    ''' </summary>
    <Serializable()> _
    Public NotInheritable Class LinearCurrentDensity
        Implements IConversion

        ''' <summary>
        ''' Returns the converted number as text with a unit suffix, or an error message when the
        ''' inputs cannot be cast. Handled is set True only on the two error paths; on success it
        ''' keeps whatever value the caller passed in.
        ''' </summary>
        Public Function Convert(ByVal Host As Interfaces.IHost, ByVal InputValue As Object, ByVal ConvertFrom As Object, ByVal ConvertTo As Object, ByVal [Other] As Object(), ByRef Handled As Boolean) As String Implements UCPluginBase.Interfaces.IConversion.Convert
            Dim StringFrom As String = String.Empty
            Dim StringTo As String = String.Empty
            Dim Value As Double = 0.0#
            Try
                StringFrom = CType(ConvertFrom, String)
                StringTo = CType(ConvertTo, String)
                ' CType on an Object holding a string parses it as a number, so non-numeric text
                ' such as "abc" raises InvalidCastException and takes the first Catch rather than
                ' the general one.
                Value = CType(InputValue, Double)
            Catch ex As InvalidCastException
                ' Invalid entry path: the host reports the bad entry itself, and its
                ' InvalidEntryErrorMessage is returned in place of a number.
                Host.ShowInvalidEntryError(Me)
                Handled = True
                Return Host.InvalidEntryErrorMessage
            Catch ex As Exception
                ' Any other exception raised by the casts is shown through MessageBoxes together
                ' with the exception, and GeneralErrorMessage is returned.
                MessageBoxes.ShowConversionError(Me, ex)
                Handled = True
                Return GeneralErrorMessage
            End Try
            ' Stays 0 when the source name matches no case, so an unlisted source gives 0 in any
            ' listed target rather than raising an error.
            Dim FromValue As Double = 0.0#
            Select Case StringFrom
                Case "Ampere per Meter"
                    FromValue = 1.0#
                Case "Ampere per Centimeter"
                    FromValue = 100.0#
                Case "Ampere per Inch"
                    FromValue = 39.37007874
                Case "Ampere per Millimeter"
                    FromValue = 1000.0#
                Case "Ampere per Kilometer"
                    FromValue = 0.001
                Case "Ampere per Foot (US Survery)"
                    FromValue = 3.2808333333
                ' Both names share one source factor, and their target multipliers below are also
                ' equal, so converting between them returns the input unchanged: 79.57747151 ×
                ' 0.012566371 ≈ 1.
                Case "Ampere per Circular Inch", "Ampere per Mil"
                    FromValue = 79.57747151
            End Select
            ' Each target multiplier is the reciprocal of the matching source factor. Example: 2
            ' A/in to A/cm gives 2 × 39.37007874 × 0.01 = 0.7874015748 A/cm, and 5 A/cm to A/m
            ' gives 5 × 100 = 500 A/m.
            Select Case StringTo
                Case "Ampere per Meter"
                    Return (Value * FromValue) & " A/m"
                Case "Ampere per Centimeter"
                    Return (Value * FromValue * 0.01) & " A/cm"
                Case "Ampere per Inch"
                    Return (Value * FromValue * 0.0254) & " A/in"
                Case "Ampere per Millimeter"
                    Return (Value * FromValue * 0.001) & " A/mm"
                Case "Ampere per Kilometer"
                    Return (Value * FromValue * 1000.0#) & " A/km"
                Case "Ampere per Foot (US Survery)"
                    ' 3.2808333333 × 0.3048006096 ≈ 1, so foot to foot returns the input. Select
                    ' Case matches on the exact string, so this name must stay identical to the
                    ' list entry and the source case.
                    Return (Value * FromValue * 0.3048006096) & " A/ft"
                Case "Ampere per Circular Inch"
                    Return (Value * FromValue * 0.012566371) & " A/circ. in."
                Case "Ampere per Mil"
                    Return (Value * FromValue * 0.012566371) & " A/mil"
            End Select
            ' Reached only when the target name matches no case; the caller then receives an empty
            ' string, and Handled is left as passed.
            Return String.Empty
        End Function

        Public ReadOnly Property Name() As String Implements UCPluginBase.Interfaces.IConversion.Name
            Get
                Return "Linear Current Density"
            End Get
        End Property

        ''' <summary>
        ''' Builds the descriptor for this conversion. Common is False here. ConvItems comes from
        ''' GetConvertFromList, so the descriptor lists exactly the names Convert accepts as
        ''' sources.
        ''' </summary>
        Public Function GetConversionInfo() As UCPluginBase.ConvInfo Implements Interfaces.IConversion.GetConversionInfo
            Dim conv As New ConvInfo
            Dim Information As String = _
                "Linear Current Density (Symbol: A/m) is the current density of a microscopic conductor (per unit area of surface)."
            conv.Common = False
            conv.ConversionName = Name
            conv.Information = Information
            conv.ConvItems = GetConvertFromList.ToList
            conv.DateAdded = New Date(2010, 11, 12)
            Return conv
        End Function

        ''' <summary>
        ''' Each call builds a new list and array, so a caller can change the returned array without
        ''' affecting later calls.
        ''' </summary>
        Public Function GetConvertFromList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertFromList
            Dim ls As New List(Of String)
            ls.Add("Ampere per Meter")
            ls.Add("Ampere per Centimeter")
            ls.Add("Ampere per Inch")
            ls.Add("Ampere per Millimeter")
            ls.Add("Ampere per Kilometer")
            ls.Add("Ampere per Foot (US Survery)")
            ls.Add("Ampere per Circular Inch")
            ls.Add("Ampere per Mil")
            Return ls.ToArray
        End Function

        Public Function GetConvertToList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertToList
            ' Targets reuse the source list, so adding a name here means adding a case to both
            ' Select blocks in Convert.
            Return GetConvertFromList()
        End Function

        Public Sub Initialize(ByRef Host As Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.Initialize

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

        Public Function PerformValidation(ByVal Host As Interfaces.IHost) As Boolean Implements UCPluginBase.Interfaces.IConversion.PerformValidation

        End Function

        ''' <summary>
        ''' Returns True, while the two override flags below return False and BeforeSave and
        ''' AfterOpen are empty, so this class writes nothing of its own into State.
        ''' </summary>
        Public ReadOnly Property AllowsSave() As Boolean Implements UCPluginBase.Interfaces.IConversion.AllowsSave
            Get
                Return True
            End Get
        End Property

        Public ReadOnly Property OverrideDefaultOpen() As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultOpen
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property OverrideDefaultSave() As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultSave
            Get
                Return False
            End Get
        End Property

        Public Sub BeforeSave(ByRef State As UCPluginBase.State, ByVal Host As Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.BeforeSave

        End Sub

        Public Sub AfterOpen(ByVal State As UCPluginBase.State, ByVal Host As Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.AfterOpen

        End Sub

        Public ReadOnly Property NeedsInternet() As Boolean Implements UCPluginBase.Interfaces.IConversion.NeedsInternet
            Get
                Return False
            End Get
        End Property

        Public Function DefineOtherArgs() As String() Implements UCPluginBase.Interfaces.IConversion.DefineOtherArgs
            Return Nothing
        End Function

        Public ReadOnly Property DisableInvert() As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableInvert
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property DisableZeroResultDialogue() As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableZeroResultDialogue
            Get
                Return False
            End Get
        End Property
        Public Sub DeInitialize(ByRef Host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.DeInitialize

        End Sub
    End Class


    ''' <summary>
    ''' Luminance Conversions
    ''' </summary>
    <Serializable()> _
    Public NotInheritable Class Luminance
        Implements IConversion

        ''' <summary>
        ''' Converts through candela per square metre as the common unit (factor 1.0). The source factor converts
        ''' into it and the target multiplier converts out of it, so each listed name needs a case
        ''' in both blocks.
        ''' </summary>
        Public Function Convert(ByVal Host As Interfaces.IHost, ByVal InputValue As Object, ByVal ConvertFrom As Object, ByVal ConvertTo As Object, ByVal [Other] As Object(), ByRef Handled As Boolean) As String Implements UCPluginBase.Interfaces.IConversion.Convert
            Dim sFrom As String = String.Empty
            Dim sTo As String = String.Empty
            Dim dValue As Double = 0.0#
            ' Same cast and error handling as LinearCurrentDensity.Convert: an
            ' InvalidCastException returns the host's invalid-entry message, and any other
            ' exception returns GeneralErrorMessage, with Handled set True in both cases.
            Try
                sFrom = CType(ConvertFrom, String)
                sTo = CType(ConvertTo, String)
                dValue = CType(InputValue, Double)
            Catch ex As InvalidCastException
                Host.ShowInvalidEntryError(Me)
                Handled = True
                Return Host.InvalidEntryErrorMessage
            Catch ex As Exception
                MessageBoxes.ShowConversionError(Me, ex)
                Handled = True
                Return GeneralErrorMessage
            End Try
            ' Left at 0 for an unlisted source name, which makes any listed target print 0.
            Dim iFromValue As Double = 0.0#
            ' Every source factor is the reciprocal of its target multiplier, so a same-unit
            ' conversion returns the input. For foot-Lambert, 3.4262591 × 0.29186350793 ≈ 1, and
            ' for Lambert, 3183.0989 × 0.00031415926159 ≈ 1. Keep any new pair reciprocal.
            Select Case sFrom
                ' The Meter and Metre spellings are separate list entries sharing factor 1.0, as
                ' do Nit and cd/m2, so all four convert into one another unchanged.
                Case "Candela per Square Meter", "Candela per Square Metre"
                    iFromValue = 1.0#
                ' Candela per Square Centimeter, Stilb, sb and cd/cm2 all use 10000 here and
                ' 0.0001 below, so any pair of them converts one to one. Example: 3 Stilb to cd/m2
                ' gives 3 × 10000 = 30000 cd/m2.
                Case "Candela per Square Centimeter"
                    iFromValue = 10000
                Case "Candela per Square Foot"
                    iFromValue = 10.76391 '1 / 0.092903043597
                Case "Candela per Square Inch"
                    iFromValue = 1550.00304 '1 / 0.00064516002498
                Case "Lambert"
                    iFromValue = 3183.0989 '1 / 0.00031415926159
                Case "Apostilb"
                    ' Example: 5 Apostilb to Lambert gives 5 × 0.31830989 × 0.00031415926159 ≈
                    ' 0.0005 L.
                    iFromValue = 0.31830989 '1 / Math.PI
                Case "Stilb"
                    iFromValue = 10000
                Case "sb"
                    iFromValue = 10000
                Case "foot-Lambert"
                    iFromValue = 3.4262591
                Case "fL"
                    iFromValue = 3.4262591
                Case "Nit"
                    iFromValue = 1.0#
                ' The kL factor is 1000 times the Lambert factor, so 1 kL to Lambert gives
                ' 3183098.9 × 0.00031415926159 ≈ 1000 L.
                Case "kL"
                    iFromValue = 3183098.9 '1 / 0.00000031415926159
                Case "cd/m2"
                    iFromValue = 1
                Case "cd/cm2"
                    iFromValue = 10000.0#
            End Select
            ' Suffixes take three forms. Fixed symbols are used for cd/cm2, cd/ft2, cd/in2 and L.
            ' The target name is used as given for Apostilb, sb, foot-Lambert and fL. The
            ' lower-cased name is used for the metre names, Nit, kL and cd/m2, so kL prints as
            ' "kl".
            Select Case sTo
                Case "Candela per Square Meter", "Candela per Square Metre"
                    ' The suffix is the lower-cased target name itself, so 2 Nit to Candela per
                    ' Square Metre prints as "2 candela per square metre".
                    Return (dValue * iFromValue) & " " & sTo.ToLower
                Case "Candela per Square Centimeter"
                    Return (dValue * iFromValue * 0.0001) & " cd/cm2"
                Case "Candela per Square Foot"
                    Return (dValue * iFromValue * 0.092903043597) & " cd/ft2"
                Case "Candela per Square Inch"
                    Return (dValue * iFromValue * 0.00064516002498) & " cd/in2"
                Case "Lambert"
                    Return (dValue * iFromValue * 0.00031415926159) & " L"
                Case "Apostilb"
                    Return (dValue * iFromValue * 3.1415926159) & " " & sTo
                Case "Stilb"
                    ' Stilb shares the cd/cm2 multiplier and prints the cd/cm2 symbol rather than
                    ' its own name.
                    Return (dValue * iFromValue * 0.0001) & " cd/cm2"
                Case "sb"
                    Return (dValue * iFromValue * 0.0001) & " " & sTo
                Case "foot-Lambert"
                    ' Example: 1 Candela per Square Foot to foot-Lambert gives 1 × 10.76391 ×
                    ' 0.29186350793 ≈ 3.1416 fL.
                    Return (dValue * iFromValue * 0.29186350793) & " " & sTo
                Case "fL"
                    Return (dValue * iFromValue * 0.29186350793) & " " & sTo
                Case "Nit"
                    ' Example: 2 foot-Lambert to Nit gives 2 × 3.4262591 × 1 = 6.8525182, printed
                    ' with the suffix "nit".
                    Return (dValue * iFromValue) & " " & sTo.ToLower
                Case "kL"
                    Return (dValue * iFromValue * 0.00000031415926159) & " " & sTo.ToLower
                Case "cd/m2"
                    Return (dValue * iFromValue) & " " & sTo.ToLower
                Case "cd/cm2"
                    Return (dValue * iFromValue * 0.0001) & " " & sTo.ToLower
            End Select
            ' Reached only for a target name with no case above; the result is an empty string,
            ' and Handled is left unchanged.
            Return String.Empty
        End Function

        Public ReadOnly Property Name() As String Implements UCPluginBase.Interfaces.IConversion.Name
            Get
                Return "Luminance"
            End Get
        End Property

        ''' <summary>
        ''' Common is True here and False in both other classes in this file. ConversionName is the
        ''' literal "Luminance", which equals what Name returns.
        ''' </summary>
        Public Function GetConversionInfo() As UCPluginBase.ConvInfo Implements Interfaces.IConversion.GetConversionInfo
            Dim conv As New ConvInfo
            Dim Information As String = _
                "Luminance (also referred to as Luminosity) is the magnitude of the level of light." & vbNewLine & _
                "This is the amount of light that passes through, is emitted, or bounces off (is " & """reflected""" & ") from a surface."
            conv.Common = True
            conv.ConversionName = "Luminance"
            conv.Information = Information
            conv.ConvItems = GetConvertFromList.ToList
            conv.DateAdded = New Date(2010, 8, 29)
            Return conv
        End Function

        ''' <summary>
        ''' Holds fifteen names, several of them aliases that share factors in Convert; each name
        ''' needs a case in both Select blocks, because GetConvertToList returns this same list.
        ''' </summary>
        Public Function GetConvertFromList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertFromList
            Dim ls As New List(Of String)
            ls.Add("Candela per Square Meter")
            ls.Add("Candela per Square Metre")
            ls.Add("Candela per Square Centimeter")
            ls.Add("Candela per Square Foot")
            ls.Add("Candela per Square Inch")
            ls.Add("Lambert")
            ls.Add("Apostilb")
            ls.Add("Stilb")
            ls.Add("sb")
            ls.Add("foot-Lambert")
            ls.Add("fL")
            ls.Add("Nit")
            ls.Add("kL")
            ls.Add("cd/m2")
            ls.Add("cd/cm2")
            Return ls.ToArray
        End Function

        Public Function GetConvertToList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertToList
            ' Targets are the same fifteen names as the sources.
            Return GetConvertFromList()
        End Function

        Public Sub Initialize(ByRef Host As Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.Initialize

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

        Public Function PerformValidation(ByVal Host As Interfaces.IHost) As Boolean Implements UCPluginBase.Interfaces.IConversion.PerformValidation

        End Function

        Public ReadOnly Property AllowsSave() As Boolean Implements UCPluginBase.Interfaces.IConversion.AllowsSave
            Get
                Return True
            End Get
        End Property

        Public ReadOnly Property OverrideDefaultOpen() As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultOpen
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property OverrideDefaultSave() As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultSave
            Get
                Return False
            End Get
        End Property

        Public Sub BeforeSave(ByRef State As UCPluginBase.State, ByVal Host As Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.BeforeSave

        End Sub

        Public Sub AfterOpen(ByVal State As UCPluginBase.State, ByVal Host As Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.AfterOpen

        End Sub

        Public ReadOnly Property NeedsInternet() As Boolean Implements UCPluginBase.Interfaces.IConversion.NeedsInternet
            Get
                Return False
            End Get
        End Property

        Public Function DefineOtherArgs() As String() Implements UCPluginBase.Interfaces.IConversion.DefineOtherArgs
            Return Nothing
        End Function

        Public ReadOnly Property DisableInvert() As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableInvert
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property DisableZeroResultDialogue() As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableZeroResultDialogue
            Get
                Return False
            End Get
        End Property
        Public Sub DeInitialize(ByRef Host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.DeInitialize

        End Sub
    End Class

    ''' <summary>
    ''' Converts magnetomotive force through amp-turns as the common unit (factor 1.0), following
    ''' the same two-step multiply used by the two classes above.
    ''' </summary>
    <Serializable()> _
    Public NotInheritable Class MagnetomotiveForce
        Implements IConversion

        ''' <summary>
        ''' Returns the result text with a unit suffix. A failed cast shows the host's invalid-entry
        ''' error and returns its message, and any other exception returns GeneralErrorMessage;
        ''' Handled is set True only on those paths.
        ''' </summary>
        Public Function Convert(ByVal Host As Interfaces.IHost, ByVal InputValue As Object, ByVal ConvertFrom As Object, ByVal ConvertTo As Object, ByVal [Other] As Object(), ByRef Handled As Boolean) As String Implements UCPluginBase.Interfaces.IConversion.Convert
            Dim sSource As String = String.Empty
            Dim sDest As String = String.Empty
            Dim dValue As Double = 0.0#
            Try
                sSource = CType(ConvertFrom, String)
                sDest = CType(ConvertTo, String)
                dValue = CType(InputValue, Double)
            Catch ex As InvalidCastException
                Host.ShowInvalidEntryError(Me)
                Handled = True
                Return Host.InvalidEntryErrorMessage
            Catch ex As Exception
                MessageBoxes.ShowConversionError(Me, ex)
                Handled = True
                Return GeneralErrorMessage
            End Try
            ' Stays 0 when sSource is not one of the five listed names, so the result prints as 0.
            Dim iFromValue As Double = 0.0#
            ' Every source factor is the reciprocal of its target multiplier, so a same-unit
            ' conversion returns the input. For Gilbert, 0.795774715 × 1.256637062 ≈ 1, and for
            ' Biot, 10 × 0.1 = 1. Example: 2 Gilbert to Biot gives 2 × 0.795774715 × 0.1 =
            ' 0.159154943 Bt.
            Select Case sSource
                ' Amp-Turns and Ampere both use 1.0 here and below, so 7 Amp-Turns to Ampere gives
                ' 7 A.
                Case "Amp-Turns"
                    iFromValue = 1.0#
                Case "Gilbert"
                    iFromValue = 0.795774715
                ' Biot and Henry per Meter share 10 here and 0.1 below, so they convert one to
                ' one, and 3 Biot to Amp-Turns gives 3 × 10 = 30 At.
                Case "Biot"
                    iFromValue = 10.0#
                Case "Henry per Meter"
                    iFromValue = 10.0#
                Case "Ampere"
                    iFromValue = 1.0#
            End Select
            ' Example in the other direction: 1 Amp-Turns to Gilbert gives 1 × 1.0 × 1.256637062 =
            ' 1.256637062 Gb.
            Select Case sDest
                Case "Amp-Turns"
                    Return (dValue * iFromValue) & " At"
                Case "Gilbert"
                    Return (dValue * iFromValue * 1.256637062) & " Gb"
                Case "Biot"
                    Return (dValue * iFromValue * 0.1) & " Bt"
                Case "Henry per Meter"
                    Return (dValue * iFromValue * 0.1) & " H/m"
                Case "Ampere"
                    Return (dValue * iFromValue) & " A"
            End Select
            ' Reached only when sDest matches none of the five cases; the caller gets an empty
            ' string, and Handled is not touched.
            Return String.Empty
        End Function

        Public ReadOnly Property Name() As String Implements UCPluginBase.Interfaces.IConversion.Name
            Get
                Return "Magnetomotive Force"
            End Get
        End Property

        ''' <summary>
        ''' Common is False. ConvItems is drawn from GetConvertFromList, which keeps the descriptor
        ''' in step with the names Convert accepts.
        ''' </summary>
        Public Function GetConversionInfo() As UCPluginBase.ConvInfo Implements Interfaces.IConversion.GetConversionInfo
            Dim conv As New ConvInfo
            Dim Information As String = _
                "Magnetomotive force (Symbol: F) is the total magnetic field produced by a solenoid, in measured in Ampere-turns." & vbNewLine & _
                "Magnetomotive force is somewhat analogous to electromotive force in electric circuits (which take measure in a unit called " & """Volts""" & "), and is often also called magnetic potential."
            conv.Common = False
            conv.ConversionName = Name
            conv.Information = Information
            conv.ConvItems = GetConvertFromList.ToList
            conv.DateAdded = New Date(2010, 11, 25)
            Return conv
        End Function

        ''' <summary>
        ''' Each call returns a new array of these five names in this order.
        ''' </summary>
        Public Function GetConvertFromList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertFromList
            Dim ls As New List(Of String)
            ls.Add("Amp-Turns")
            ls.Add("Gilbert")
            ls.Add("Biot")
            ls.Add("Henry per Meter")
            ls.Add("Ampere")
            Return ls.ToArray
        End Function

        Public Function GetConvertToList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertToList
            ' Targets reuse the source list, so a new unit needs a case in both Select blocks of
            ' Convert.
            Return GetConvertFromList()
        End Function

        Public Sub Initialize(ByRef Host As Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.Initialize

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

        Public Function PerformValidation(ByVal Host As Interfaces.IHost) As Boolean Implements UCPluginBase.Interfaces.IConversion.PerformValidation

        End Function

        Public ReadOnly Property AllowsSave() As Boolean Implements UCPluginBase.Interfaces.IConversion.AllowsSave
            Get
                Return True
            End Get
        End Property

        Public ReadOnly Property OverrideDefaultOpen() As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultOpen
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property OverrideDefaultSave() As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultSave
            Get
                Return False
            End Get
        End Property

        Public Sub BeforeSave(ByRef State As UCPluginBase.State, ByVal Host As Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.BeforeSave

        End Sub

        Public Sub AfterOpen(ByVal State As UCPluginBase.State, ByVal Host As Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.AfterOpen

        End Sub

        Public ReadOnly Property NeedsInternet() As Boolean Implements UCPluginBase.Interfaces.IConversion.NeedsInternet
            Get
                Return False
            End Get
        End Property

        Public Function DefineOtherArgs() As String() Implements UCPluginBase.Interfaces.IConversion.DefineOtherArgs
            Return Nothing
        End Function

        Public ReadOnly Property DisableInvert() As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableInvert
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property DisableZeroResultDialogue() As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableZeroResultDialogue
            Get
                Return False
            End Get
        End Property
        Public Sub DeInitialize(ByRef Host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.DeInitialize

        End Sub
    End Class

End Namespace
