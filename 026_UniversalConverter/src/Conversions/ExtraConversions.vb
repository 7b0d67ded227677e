#Region "Imports"

Imports UCPluginBase
Imports UCPluginBase.Interfaces
Imports System.Windows.Forms
Imports System.Net.Mail
Imports System.Text
Imports System.ServiceModel
#End Region

Namespace Conversions
#Region "Surface Tension"
    ''' <summary>
    ''' Conversion of between Units of Surface Tension
    ''' </summary>
    ''' <remarks>Newton/m and Base-CGS unit of Barye microbarye dyn/cm and Pound-force poundals Dyne/cm mdyn/cm</remarks>
    <Serializable()>
    Public NotInheritable Class SurfaceTension
        Implements IConversion
        ''' <summary>
        ''' False
        ''' </summary>
        Public ReadOnly Property DisableZeroResultDialogue() As Boolean Implements IConversion.DisableZeroResultDialogue
            Get
                Return False
            End Get
        End Property
        Public Function Convert(ByVal frm As IHost, ByVal i As Object, ByVal unit1 As Object, ByVal unit2 As Object, ByVal ex() As Object, ByRef is_err As Boolean) As String Implements IConversion.Convert
            Dim convertfrom As String = String.Empty
            Dim convertto As String = String.Empty
            Dim number As Double = 0
            Try
                convertfrom = CStr(unit1)
                convertto = CStr(unit2)
                number = CDbl(i)
            Catch x As InvalidCastException
                frm.ShowInvalidEntryError(Me)
                is_err = True
                Return frm.InvalidEntryErrorMessage ' Error
            Catch ex1 As Exception
                MessageBoxes.ShowConversionError(Me, ex1)
                is_err = True
                Return UC_STRING_ERROR
            End Try
            '' Convert
            Dim base As Double = 0
            Select Case convertfrom
                Case "Newton/m"
                    base = 1
                Case "Barye"
                    base = 0.001
                Case "Pound-force"
                    base = 0.980665
                Case "microbarye"
                    base = 0.001
                Case "dyn/cm"
                    base = 0.001
                Case "Dyne/cm"
                    base = 0.001
                Case "poundals"
                    base = 5.443108491
                Case "mdyn/cm"
                    base = 175.126836986
            End Select
            Select Case convertto
                Case "Newton/m"
                    Return number * base & " N/m"
                Case "Barye"
                    Return number * base * 1000 & " Ba"
                Case "Pound-force"
                    Return number * base * 1.019716213 & " lbf"
                Case "microbarye"
                    Return number * base * 1000 & " µbarye"
                Case "dyn/cm"
                    Return number * base * 1000 & " dyn/cm"
                Case "Dyne/cm"
                    Return number * base * 1000 & " Dyne/cm"
                Case "poundals"
                    Return number * base * 0.18371855 & " pdl"
                Case "mdyn/cm"
                    Return number * base * 0.005710147 & " mdyn/cm"
            End Select
            Return String.Empty
        End Function

        Public ReadOnly Property Name() As String Implements IConversion.Name
            Get
                Return "Surface Tension"
            End Get
        End Property

        Public Function GetConversionInfo() As ConvInfo Implements IConversion.GetConversionInfo
            Dim inf As New ConvInfo
            '' Fill in
            Dim str As String = "Use this to convert between different units of Surface Newton/m &  Base-CGS unit of Barye microbarye dyn/cm and Pound-force poundals Dyne/cm mdyn/cm."
            '' end
            '' DO NOT EDIT

            inf.Common = True
            inf.ConversionName = Name
            inf.Information = str
            inf.ConvItems = GetConvertFromList.ToList
            inf.DateAdded = New Date(2010, 10, 2)
            Return inf
        End Function

        Public Function GetConvertFromList() As String() Implements IConversion.GetConvertFromList
            Dim a As New List(Of String)

            a.Add("Newton/m")
            a.Add("Barye")
            a.Add("Pound-force")
            a.Add("microbarye")
            a.Add("dyn/cm")
            a.Add("Dyne/cm")
            a.Add("poundals")
            a.Add("mdyn/cm")

            Return a.ToArray

        End Function

        Public Function GetConvertToList() As String() Implements IConversion.GetConvertToList
            Return GetConvertFromList()
        End Function

        Public Sub Initialize(ByRef uc As IHost) Implements IConversion.Initialize
        End Sub

        Public ReadOnly Property GetExtraInfo() As String Implements IConversion.GetExtraInfo
            Get
                Return String.Empty ''NO_NEED
            End Get
        End Property

        Public ReadOnly Property OverrideDefaultValidation() As Boolean Implements IConversion.OverrideDefaultValidation
            Get
                Return False
            End Get
        End Property

        Public Function PerformValidation(ByVal frm As IHost) As Boolean Implements IConversion.PerformValidation
            Return Nothing
        End Function

        Public ReadOnly Property AllowsSave() As Boolean Implements IConversion.AllowsSave
            Get
                Return True
            End Get
        End Property

        Public ReadOnly Property OverrideDefaultOpen() As Boolean Implements IConversion.OverrideDefaultOpen
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property OverrideDefaultSave() As Boolean Implements IConversion.OverrideDefaultSave
            Get
                Return False
            End Get
        End Property

        Public Sub BeforeSave(ByRef state As State, ByVal current_conversion As IHost) Implements IConversion.BeforeSave

        End Sub

        Public Sub AfterOpen(ByVal state As State, ByVal current_conversion As IHost) Implements IConversion.AfterOpen

        End Sub

        Public ReadOnly Property NeedsInternet() As Boolean Implements IConversion.NeedsInternet
            Get

                Return False

            End Get
        End Property

        Public Function DefineOtherArgs() As String() Implements IConversion.DefineOtherArgs
            Return Nothing
        End Function

        Public ReadOnly Property DisableInvert() As Boolean Implements IConversion.DisableInvert
            Get
                Return False
            End Get
        End Property

        Public Sub DeInitialize(ByRef obj As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.DeInitialize

        End Sub
    End Class
#End Region
#Region "Temperature"
    ''' <summary>
    ''' Conversion between Units of Temperature
    ''' </summary>
    ''' <remarks>Kelvin, Celsius, Fahrenheit</remarks>
    <Serializable()>
    Public NotInheritable Class Temperature
        Implements IConversion
        ''' <summary>
        ''' False
        ''' </summary>
        Public ReadOnly Property DisableZeroResultDialogue() As Boolean Implements IConversion.DisableZeroResultDialogue
            Get
                Return False
            End Get
        End Property
        Public Function Convert(ByVal frm As IHost, ByVal i As Object, ByVal unit1 As Object, ByVal unit2 As Object, ByVal ex() As Object, ByRef is_err As Boolean) As String Implements IConversion.Convert
            Dim convertfrom As String = String.Empty
            Dim convertto As String = String.Empty
            Dim number As Double = 0
            Try
                convertfrom = CStr(unit1)
                convertto = CStr(unit2)
                number = CDbl(i)
            Catch x As InvalidCastException
                frm.ShowInvalidEntryError(Me)
                is_err = True
                Return frm.InvalidEntryErrorMessage ' Error
            Catch ex1 As Exception
                MessageBoxes.ShowConversionError(Me, ex1)
                is_err = True
                Return UC_STRING_ERROR
            End Try
            '' Convert            
            Select Case convertfrom
                Case "Celsius"
                    Select Case convertto
                        Case "Celsius"
                            Return number & " °C"
                        Case "Fahrenheit"
                            number = number * 9 / 5 + 32
                            Return number & " °F"
                        Case "Kelvin"
                            number = number + 273
                            Return CStr(number) & " K"
                    End Select
                Case "Fahrenheit"
                    Select Case convertto
                        Case "Celsius"
                            number = (number - 32) * 5 / 9
                            Return number & " °C"
                        Case "Fahrenheit"
                            Return number & " °F"
                        Case "Kelvin"
                            number = (number - 32) * 5 / 9
                            number = number + 273
                            Return number & " K"
                    End Select
                Case "Kelvin"
                    Select Case convertto
                        Case "Celsius"
                            number = number - 273
                            Return number & " °C"
                        Case "Fahrenheit"
                            number = number - 273
                            number = number * 9 / 5 + 32
                            Return number & " °F"
                        Case "Kelvin"
                            Return number & " K"
                    End Select
            End Select
            Return String.Empty
        End Function

        Public ReadOnly Property Name() As String Implements IConversion.Name
            Get
                Return "Temperature"
            End Get
        End Property

        Public Function GetConversionInfo() As ConvInfo Implements IConversion.GetConversionInfo
            Dim inf As New ConvInfo
            '' Fill in
            Dim str As String = "Use this to convert between Celsius, Kelvin and Fahrenheit"
            '' end
            '' DO NOT EDIT
            inf.Common = True
            inf.ConversionName = Name
            inf.Information = str
            inf.ConvItems = GetConvertFromList.ToList
            inf.DateAdded = DateSource.GetDate()
            Return inf
        End Function

        Public Function GetConvertFromList() As String() Implements IConversion.GetConvertFromList
            Dim a As New List(Of String)
            a.Add("Celsius")
            a.Add("Fahrenheit")
            a.Add("Kelvin")

            Return a.ToArray
        End Function

        Public Function GetConvertToList() As String() Implements IConversion.GetConvertToList
            Return GetConvertFromList()
        End Function

        Public Sub Initialize(ByRef uc As IHost) Implements IConversion.Initialize
        End Sub

        Public ReadOnly Property GetExtraInfo() As String Implements IConversion.GetExtraInfo
            Get
                Return String.Empty ''NO_NEED
            End Get
        End Property

        Public ReadOnly Property OverrideDefaultValidation() As Boolean Implements IConversion.OverrideDefaultValidation
            Get
                Return False
            End Get
        End Property

        Public Function PerformValidation(ByVal frm As IHost) As Boolean Implements IConversion.PerformValidation
            Return Nothing
        End Function

        Public ReadOnly Property AllowsSave() As Boolean Implements IConversion.AllowsSave
            Get
                Return True
            End Get
        End Property

        Public ReadOnly Property OverrideDefaultOpen() As Boolean Implements IConversion.OverrideDefaultOpen
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property OverrideDefaultSave() As Boolean Implements IConversion.OverrideDefaultSave
            Get
                Return False
            End Get
        End Property

        Public Sub BeforeSave(ByRef state As State, ByVal current_conversion As IHost) Implements IConversion.BeforeSave

        End Sub

        Public Sub AfterOpen(ByVal state As State, ByVal current_conversion As IHost) Implements IConversion.AfterOpen

        End Sub

        Public ReadOnly Property NeedsInternet() As Boolean Implements IConversion.NeedsInternet
            Get

                Return False

            End Get
        End Property

        Public Function DefineOtherArgs() As String() Implements IConversion.DefineOtherArgs
            Return Nothing
        End Function

        Public ReadOnly Property DisableInvert() As Boolean Implements IConversion.DisableInvert
            Get
                Return False
            End Get
        End Property

        Public Sub DeInitialize(ByRef obj As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.DeInitialize

        End Sub
    End Class
#End Region
#Region "Volume expansion coeff"
    ''' <summary>
    ''' Conversion of between Units of Volume expansion coeff
    ''' </summary>
    ''' <remarks>Cubic kilometer per bar second, Litre per bar second, Watt per meter-kelvin and Btu/hr.ft.F</remarks> 
    <Serializable()>
    Public NotInheritable Class ThermalExpansion
        Implements IConversion
        ''' <summary>
        ''' False
        ''' </summary>
        Public ReadOnly Property DisableZeroResultDialogue() As Boolean Implements IConversion.DisableZeroResultDialogue
            Get
                Return False
            End Get
        End Property

        Public Function Convert(ByVal frm As IHost, ByVal i As Object, ByVal unit1 As Object, ByVal unit2 As Object, ByVal ex() As Object, ByRef is_err As Boolean) As String Implements IConversion.Convert
            Dim convertfrom As String = String.Empty
            Dim convertto As String = String.Empty
            Dim number As Double = 0
            Try
                convertfrom = CStr(unit1)
                convertto = CStr(unit2)
                number = CDbl(i)
            Catch x As InvalidCastException
                frm.ShowInvalidEntryError(Me)
                is_err = True
                Return frm.InvalidEntryErrorMessage ' Error
            Catch ex1 As Exception
                MessageBoxes.ShowConversionError(Me, ex1)
                is_err = True
                Return UC_STRING_ERROR
            End Try
            '' Convert
            Dim base As Double = 0
            Select Case convertfrom
                Case "Cubic kilometer per bar second"
                    base = 1
                Case "Litre per bar second"
                    base = 1
                Case "Watt per meter-kelvin"
                    base = 1.8
                Case "British thermal unit (IT)/hour-foot-°F "
                    base = 1.8
                Case "Btu/hr.ft.F"
                    base = 0.8
            End Select
            '' Now again a select case
            Select Case convertto
                Case "Cubic kilometer per bar second"
                    Return number * base & " km3/(bar*s)"
                Case "Litre per bar second"
                    Return number * base & " dm3/(bar*s)"
                Case "Watt per meter-kelvin"
                    Return number * base * 0.555555556 & " W/(m*K)"
                Case "British thermal unit (IT)/hour-foot-°F "
                    Return number * base * 0.555555556 & " (BTU (IT)*ft)/(h*ft2*°F)"
                Case "Btu/hr.ft.F"
                    Return number * base * 1.25 & " Btu/hr.ft.F"
            End Select
            Return String.Empty
        End Function

        Public ReadOnly Property Name() As String Implements IConversion.Name
            Get
                Return "Volume expansion coeff."
            End Get
        End Property

        Public Function GetConversionInfo() As ConvInfo Implements IConversion.GetConversionInfo
            Dim inf As New ConvInfo
            '' Fill in
            Dim str As String = "Use this to convert between different units of Volume expansion coeff. . e.g Cubic kilometer per bar second and Cubic foot/lb-°F."
            '' end
            '' DO NOT EDIT

            inf.Common = False
            inf.ConversionName = Name
            inf.Information = str
            inf.ConvItems = GetConvertFromList.ToList
            inf.DateAdded = New Date(2010, 9, 26)
            Return inf
        End Function

        Public Function GetConvertFromList() As String() Implements IConversion.GetConvertFromList
            Dim a As New List(Of String)
            a.Add("Cubic kilometer per bar second")
            a.Add("Litre per bar second")
            a.Add("Watt per meter-kelvin")
            a.Add("British thermal unit (IT)/hour-foot-°F ")
            a.Add("Btu/hr.ft.F")
            Return a.ToArray

        End Function

        Public Function GetConvertToList() As String() Implements IConversion.GetConvertToList
            Return GetConvertFromList()
        End Function

        Public Sub Initialize(ByRef uc As IHost) Implements IConversion.Initialize
        End Sub

        Public ReadOnly Property GetExtraInfo() As String Implements IConversion.GetExtraInfo
            Get
                Return String.Empty ''NO_NEED
            End Get
        End Property

        Public ReadOnly Property OverrideDefaultValidation() As Boolean Implements IConversion.OverrideDefaultValidation
            Get
                Return False
            End Get
        End Property

        Public Function PerformValidation(ByVal frm As IHost) As Boolean Implements IConversion.PerformValidation
            Return Nothing
        End Function

        Public ReadOnly Property AllowsSave() As Boolean Implements IConversion.AllowsSave
            Get
                Return True
            End Get
        End Property

        Public ReadOnly Property OverrideDefaultOpen() As Boolean Implements IConversion.OverrideDefaultOpen
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property OverrideDefaultSave() As Boolean Implements IConversion.OverrideDefaultSave
            Get
                Return False
            End Get
        End Property

        Public Sub BeforeSave(ByRef state As State, ByVal current_conversion As IHost) Implements IConversion.BeforeSave

        End Sub

        Public Sub AfterOpen(ByVal state As State, ByVal current_conversion As IHost) Implements IConversion.AfterOpen

        End Sub

        Public ReadOnly Property NeedsInternet() As Boolean Implements IConversion.NeedsInternet
            Get

                Return False

            End Get
        End Property

        Public Function DefineOtherArgs() As String() Implements IConversion.DefineOtherArgs
            Return Nothing
        End Function

        Public ReadOnly Property DisableInvert() As Boolean Implements IConversion.DisableInvert
            Get
                Return False
            End Get
        End Property

        Public Sub DeInitialize(ByRef obj As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.DeInitialize

        End Sub
    End Class
#End Region
#Region "ThermalResistance"
    ''' <summary>
    ''' Conversion from unit of one-kiloJoule-per-square-meter-kelvin over second and Kjm2K‐1s
    ''' </summary>
    ''' <remarks>Square foot degree Fahrenheit second per British thermal unit (IT) and square metre kelvin per watt</remarks>
    <Serializable()>
    Public NotInheritable Class ThermalResistance
        Implements IConversion
        ''' <summary>
        ''' False
        ''' </summary>
        Public ReadOnly Property DisableZeroResultDialogue() As Boolean Implements IConversion.DisableZeroResultDialogue
            Get
                Return False
            End Get
        End Property
        Public Function Convert(ByVal frm As IHost, ByVal i As Object, ByVal unit1 As Object, ByVal unit2 As Object, ByVal ex() As Object, ByRef is_err As Boolean) As String Implements IConversion.Convert
            Dim convertfrom As String = String.Empty
            Dim convertto As String = String.Empty
            Dim number As Double = 0
            Try
                convertfrom = CStr(unit1)
                convertto = CStr(unit2)
                number = CDbl(i)
            Catch x As InvalidCastException
                frm.ShowInvalidEntryError(Me)
                is_err = True
                Return frm.InvalidEntryErrorMessage ' Error
            Catch ex1 As Exception
                MessageBoxes.ShowConversionError(Me, ex1)
                is_err = True
                Return UC_STRING_ERROR
            End Try
            '' Convert
            Dim base As Double = 0
            Select Case convertfrom
                Case "Kjm2K‐1s"
                    base = 1
                Case "Square foot degree Fahrenheit second per British thermal unit (IT)"
                    base = 1.895634241
                Case "Square foot ⋅ degree Fahrenheit second per British thermal unit (IT inch) (Rsi value) "
                    base = 1.89690283
                Case "square metre kelvin per watt (Km2 W−1)"
                    base = 0.000526565
                Case "square metre kelvin per watt (Km2/W)"
                    base = 0.000526917
            End Select
            Select Case convertto
                Case "Kjm2K‐1s"
                    Return number * base & " kJW/(m2K)"
                Case "Square foot degree Fahrenheit second per British thermal unit (IT)"
                    Return number * base * 0.527527926 & " ft2*oF*s/Btu"
                Case "Square foot ⋅ degree Fahrenheit second per British thermal unit (IT inch) (Rsi value) "
                    Return number * base * 0.527175132 & " (ft*F*s)/Btuin"
                Case "square metre kelvin per watt (Km2 W−1)"
                    Return number * base * 1899.100534716 & " (m2K)/W"
                Case "square metre kelvin per watt (Km2/W)"
                    Return number * base * 1897.83047608 & " (K*m2)/W"
            End Select
            Return String.Empty
        End Function

        Public ReadOnly Property Name() As String Implements IConversion.Name
            Get
                Return "Thermal resistance"
            End Get
        End Property

        Public Function GetConversionInfo() As ConvInfo Implements IConversion.GetConversionInfo
            Dim inf As New ConvInfo
            '' Fill in
            Dim str As String = "Use this to convert unit from one-kiloJoule-per-square-meter-kelvin over second to kJW/(m2K) and Kjm2K‐1s."
            '' end
            '' DO NOT EDIT

            inf.Common = False
            inf.ConversionName = Name
            inf.Information = str
            inf.ConvItems = GetConvertFromList.ToList
            inf.DateAdded = New Date(2010, 9, 26)
            Return inf
        End Function

        Public Function GetConvertFromList() As String() Implements IConversion.GetConvertFromList
            Dim a As New List(Of String)
            a.Add("Kjm2K‐1s")
            a.Add("Square foot degree Fahrenheit second per British thermal unit (IT)")
            a.Add("Square foot ⋅ degree Fahrenheit second per British thermal unit (IT inch) (Rsi value) ")
            a.Add("square metre kelvin per watt (Km2 W−1)")
            a.Add("square metre kelvin per watt (Km2/W)")

            Return a.ToArray

        End Function

        Public Function GetConvertToList() As String() Implements IConversion.GetConvertToList
            Return GetConvertFromList()
        End Function

        Public Sub Initialize(ByRef uc As IHost) Implements IConversion.Initialize
        End Sub

        Public ReadOnly Property GetExtraInfo() As String Implements IConversion.GetExtraInfo
            Get
                Return String.Empty ''NO_NEED
            End Get
        End Property

        Public ReadOnly Property OverrideDefaultValidation() As Boolean Implements IConversion.OverrideDefaultValidation
            Get
                Return False
            End Get
        End Property

        Public Function PerformValidation(ByVal frm As IHost) As Boolean Implements IConversion.PerformValidation
            Return Nothing
        End Function

        Public ReadOnly Property AllowsSave() As Boolean Implements IConversion.AllowsSave
            Get
                Return True
            End Get
        End Property

        Public ReadOnly Property OverrideDefaultOpen() As Boolean Implements IConversion.OverrideDefaultOpen
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property OverrideDefaultSave() As Boolean Implements IConversion.OverrideDefaultSave
            Get
                Return False
            End Get
        End Property

        Public Sub BeforeSave(ByRef state As State, ByVal current_conversion As IHost) Implements IConversion.BeforeSave

        End Sub

        Public Sub AfterOpen(ByVal state As State, ByVal current_conversion As IHost) Implements IConversion.AfterOpen

        End Sub

        Public ReadOnly Property NeedsInternet() As Boolean Implements IConversion.NeedsInternet
            Get

                Return False

            End Get
        End Property

        Public Function DefineOtherArgs() As String() Implements IConversion.DefineOtherArgs
            Return Nothing
        End Function

        Public ReadOnly Property DisableInvert() As Boolean Implements IConversion.DisableInvert
            Get
                Return False
            End Get
        End Property

        Public Sub DeInitialize(ByRef obj As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.DeInitialize

        End Sub
    End Class
#End Region
End Namespace
