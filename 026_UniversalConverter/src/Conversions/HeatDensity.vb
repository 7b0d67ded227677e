' Converts heat-density values among five units through a two-step factor scheme. Convert casts
' the host's value and unit names, picks a factor for the source unit, multiplies by a second
' factor for the target unit and appends a suffix. Each target factor roughly undoes its own
' source factor, so converting a unit to itself gives back about the input. The same five names
' form both the source and target lists, and GetConversionInfo reuses that list.
Imports System.Math
Imports UCPluginBase
Namespace Conversions
<Serializable()> _
    Public NotInheritable Class HeatDensity
        Implements UCPluginBase.Interfaces.IConversion
        Public ReadOnly Property DisableZeroResultDialogue() As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableZeroResultDialogue
            Get
                Return False
            End Get
        End Property
        ''' <summary>
        ''' Failure handling follows the same pattern as FuelConsumption. An InvalidCastException
        ''' goes to the host's invalid-entry error, and any other exception goes to the general
        ''' conversion error with RS1. isError is set only on those two paths.
        ''' </summary>
        Public Function Convert(ByVal ve As UCPluginBase.Interfaces.IHost, ByVal Value As Object, ByVal ConvertFromUnit As Object, ByVal ConvertToUnit As Object, ByVal ExtraOptions() As Object, ByRef isError As Boolean) As String Implements UCPluginBase.Interfaces.IConversion.Convert
            Dim ConvertFrom As String = String.Empty
            Dim ConvertTo As String = String.Empty
            Dim Vallocalincal As Double = 0
            Try
                ConvertFrom = CType(ConvertFromUnit, String)
                ConvertTo = CType(ConvertToUnit, String)

                Vallocalincal = CType(Value, Double)
            Catch ex As System.InvalidCastException
                ve.ShowInvalidEntryError(Me)
                isError = True
                Return ve.InvalidEntryErrorMessage
            Catch EX1 As Exception
                MessageBoxes.ShowConversionError(Me, EX1)

                isError = True
                Return MyRes.RS1
            End Try

            ' Stays 0 when the source unit matches no Case, so an unlisted source gives a 0 result
            ' with the target's suffix rather than an empty string.
            Dim Conversion As Double = 0

            ' The factor takes the value into the scale of BTU_per_degf_cubic_ft, whose source and
            ' target factors are both 1. Btu_cubic_foot_degree_celsius_ and BThU_CF_DegreeCelsius
            ' share 41840 in and 2.3901E-05 out, so they convert to each other unchanged apart
            ' from the suffix.
            Select Case ConvertFrom
                Case ConvList.BTU_per_degf_cubic_ft
                    Conversion = 1
                Case ConvList.Btu_cubic_foot_degree_celsius_
                    Conversion = 41840.0
                Case ConvList.BThU_CF_DegreeCelsius
                    Conversion = 41840.0
                Case ConvList.joules_per_centimeter_cubed_kelvin
                    Conversion = 11356.526682227
                Case ConvList.MJ_per_centimeter_cubed_kelvin
                    Conversion = 11348.931794793
            End Select

            ' Round trips come out near, but not exactly at, 1 times the input because the factor
            ' pairs are rounded. For example, 41840 * 2.3901E-05 is about 1.00002, 11356.526682227
            ' * 8.8055E-05 is about 0.999998, and 11348.931794793 * 8.8114E-05 is about 1.0000. As
            ' a cross example, 2 of BTU_per_degf_cubic_ft to the joules unit gives 2 * 1 *
            ' 8.8055E-05 = 0.00017611.
            Select Case ConvertTo
                Case ConvList.BTU_per_degf_cubic_ft
                    Return (Vallocalincal * Conversion) & MyRes.BTU
                Case ConvList.Btu_cubic_foot_degree_celsius_
                    Return (Vallocalincal * Conversion * 2.3901E-05) & MyRes.RS4 & ConvertTo.ToLower

                Case ConvList.BThU_CF_DegreeCelsius
                    Return (Vallocalincal * Conversion * 2.3901E-05) & MyRes.RS4 & ConvertTo.ToLower

                Case ConvList.joules_per_centimeter_cubed_kelvin
                    Return (Vallocalincal * Conversion * 8.8055E-05) & MyRes.RS5

                ' This suffix is the ConvList name itself, neither lowercased nor taken from MyRes
                ' as in the cases above.
                Case ConvList.MJ_per_centimeter_cubed_kelvin
                    Return (Vallocalincal * Conversion * 8.8114E-05) & ConvList.MJ_per_centimeter_cubed_kelvin
            End Select

            ' Reached only when the target is outside the five listed names.
            Return String.Empty
        End Function

        Public ReadOnly Property Name() As String Implements UCPluginBase.Interfaces.IConversion.Name
            Get
                Return MyRes.RS6

            End Get
        End Property

        ''' <summary>
        ''' Common is False here, and DateAdded is a fixed literal, whereas FuelConsumption calls
        ''' DateSource.
        ''' </summary>
        Public Function GetConversionInfo() As UCPluginBase.ConvInfo Implements UCPluginBase.Interfaces.IConversion.GetConversionInfo
            Dim r As New ConvInfo

            Dim Info As String = MyRes.RS7

            r.Common = False
            r.ConversionName = MyRes.RS6
            r.Information = Info

            r.ConvItems = GetConvertFromList.ToList
            r.DateAdded = New Date(2010, 09, 26)
            Return r
        End Function

        Public Function GetConvertFromList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertFromList
            Dim TR As New List(Of String)
            TR.Add(ConvList.BTU_per_degf_cubic_ft)

            TR.Add(ConvList.Btu_cubic_foot_degree_celsius_)
            TR.Add(ConvList.BThU_CF_DegreeCelsius)
            TR.Add(ConvList.joules_per_centimeter_cubed_kelvin)
            TR.Add(ConvList.MJ_per_centimeter_cubed_kelvin)

            Return TR.ToArray
        End Function

        ''' <summary>
        ''' Returning the source list lets the host offer all 25 pairs, and the two Select blocks
        ''' handle each of them.
        ''' </summary>
        Public Function GetConvertToList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertToList
            Return GetConvertFromList()
        End Function

        ''' <summary>
        ''' Initialize, DeInitialize, BeforeSave and AfterOpen have empty bodies because the class
        ''' keeps no state to set up, tear down, save or restore.
        ''' </summary>
        Public Sub Initialize(ByRef host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.Initialize

        End Sub

        Public ReadOnly Property GetExtraInfo() As String Implements UCPluginBase.Interfaces.IConversion.GetExtraInfo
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
        ''' No statement sets the result, so this returns the Boolean default, False.
        ''' </summary>
        Public Function PerformValidation(ByVal e As UCPluginBase.Interfaces.IHost) As Boolean Implements UCPluginBase.Interfaces.IConversion.PerformValidation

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
        Public Sub BeforeSave(ByRef Saveobject As UCPluginBase.State, ByVal ve As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.BeforeSave
        End Sub

        Public Sub AfterOpen(ByVal Restoreobject As UCPluginBase.State, ByVal ve As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.AfterOpen
        End Sub
        Public ReadOnly Property NeedsInternet() As Boolean Implements UCPluginBase.Interfaces.IConversion.NeedsInternet
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Returning Nothing defines no extra arguments, and Convert never reads ExtraOptions.
        ''' </summary>
        Public Function DefineOtherArgs() As String() Implements UCPluginBase.Interfaces.IConversion.DefineOtherArgs
            Return Nothing
        End Function

        Public ReadOnly Property DisableInvert() As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableInvert
            Get
                Return False
            End Get
        End Property

        Public Sub DeInitialize(ByRef host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.DeInitialize

        End Sub

    End Class
End Namespace
