' Converts among eleven illuminance and luminance unit names using the same two-step factor scheme
' as HeatDensity. Convert casts the host's inputs, multiplies the value by a factor for the source
' unit and then by one for the target unit. It then appends a suffix built from MyRes or from the
' lowercased unit name. For every unit the two factors multiply to about 1, so a unit converted to
' itself returns roughly its input. The source list also serves as the target list and as the item
' list in GetConversionInfo.
Imports System.Math
Imports UCPluginBase
Namespace Conversions
<Serializable()> _
Public NotInheritable Class Illuminance
    Implements UCPluginBase.Interfaces.IConversion
    Public ReadOnly Property DisableZeroResultDialogue() As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableZeroResultDialogue
        Get
            Return False
        End Get
    End Property
    ''' <summary>
    ''' The host parameter is named e here. Failure handling matches the other conversions, setting
    ''' isError only when a cast or other exception is caught.
    ''' </summary>
    Public Function Convert(ByVal e As UCPluginBase.Interfaces.IHost, ByVal Value As Object, ByVal ConvertFromUnit As Object, ByVal ConvertToUnit As Object, ByVal ExtraOptions() As Object, ByRef isError As Boolean) As String Implements UCPluginBase.Interfaces.IConversion.Convert
        Dim ConvertFrom As String = String.Empty
        Dim ConvertTo As String = String.Empty
        Dim Vallocalincal As Double = 0
        Try
            ConvertFrom = CType(ConvertFromUnit, String)
            ConvertTo = CType(ConvertToUnit, String)

            Vallocalincal = CType(Value, Double)
        Catch ex As System.InvalidCastException
            e.ShowInvalidEntryError(Me)
            isError = True
            Return e.InvalidEntryErrorMessage
        Catch EX1 As Exception
            MessageBoxes.ShowConversionError(Me, EX1)

            isError = True
            Return MyRes.RS1
        End Try

        ' Left at 0 for a source unit with no Case, which makes any result 0 with the target's
        ' suffix.
        Dim Conversion As Double = 0

        ' The factor takes the value into the scale of ApostilbL, lambertL and nitL, whose factors
        ' are 1 both ways, so those three convert among themselves unchanged apart from the
        ' suffix. FtcandleL and footLambert share 10.7639104 in and 0.092903040144 out.
        ' millicandelaL and PPB share 10000 in and 0.0001 out.
        Select Case ConvertFrom
            Case ConvList.FtcandleL
                Conversion = 10.7639104
            Case ConvList.L_1_4PI
                Conversion = 1000
            Case ConvList.millicandelaL
                Conversion = 10000

            Case ConvList.footLambert
                Conversion = 10.7639104
            Case ConvList.milliLambert
                Conversion = 1550.0030976
            Case ConvList.ApostilbL, ConvList.lambertL, ConvList.nitL
                Conversion = 1

            Case ConvList.asbL
                Conversion = 10

            Case ConvList.HL
                Conversion = 0.001
            Case ConvList.PPB
                Conversion = 10000

        End Select

        ' For example, 1 FtcandleL to asbL gives 1 * 10.7639104 * 0.1 = 1.07639104, and 2
        ' millicandelaL to HL gives 2 * 10000 * 1000 = 20000000. Same-unit pairs come out near 1
        ' times the input; milliLambert, for instance, gives 1550.0030976 * 0.000645160001, about
        ' 1.0000.
        Select Case ConvertTo
            Case ConvList.FtcandleL
                Return (Vallocalincal * Conversion * 0.092903040144) & MyRes.RS4 & ConvertTo.ToLower
            Case ConvList.L_1_4PI
                Return (Vallocalincal * Conversion * 0.001) & MyRes.RS4 & ConvertTo.ToLower
            Case ConvList.millicandelaL
                Return (Vallocalincal * Conversion * 0.0001) & MyRes.RS8
            Case ConvList.footLambert
                Return (Vallocalincal * Conversion * 0.092903040144) & MyRes.RS17
            Case ConvList.milliLambert
                Return (Vallocalincal * Conversion * 0.000645160001) & MyRes.RS18
            ' ApostilbL takes the RS19 suffix, while lambertL and nitL below build theirs from the
            ' lowercased name, although all three share factor 1.
            Case ConvList.ApostilbL
                Return (Vallocalincal * Conversion) & MyRes.RS19
            Case ConvList.lambertL, ConvList.nitL
                Return (Vallocalincal * Conversion) & MyRes.RS4 & ConvertTo.ToLower
            Case ConvList.asbL
                Return (Vallocalincal * Conversion * 0.1) & MyRes.RS4 & ConvertTo.ToLower
            Case ConvList.HL
                Return (Vallocalincal * Conversion * 1000) & MyRes.RS4 & ConvertTo.ToLower
            Case ConvList.PPB
                Return (Vallocalincal * Conversion * 0.0001) & MyRes.RS4 & ConvertTo.ToLower

        End Select
        ' Reached only when the target is outside the eleven listed names.
        Return String.Empty
    End Function

    Public ReadOnly Property Name() As String Implements UCPluginBase.Interfaces.IConversion.Name
        Get
            Return MyRes.RS10

        End Get
    End Property

    ''' <summary>
    ''' Common is True, and DateAdded is a fixed literal rather than a DateSource call.
    ''' </summary>
    Public Function GetConversionInfo() As UCPluginBase.ConvInfo Implements UCPluginBase.Interfaces.IConversion.GetConversionInfo
        Dim r As New ConvInfo

        Dim Info As String = MyRes.RS9

        r.Common = True
        r.ConversionName = MyRes.RS10
        r.Information = Info

        r.ConvItems = GetConvertFromList.ToList
        r.DateAdded = New Date(2010, 08, 29)
        Return r
    End Function

    Public Function GetConvertFromList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertFromList
        Dim TR As New List(Of String)
        TR.Add(ConvList.FtcandleL)
        TR.Add(ConvList.L_1_4PI)
        TR.Add(ConvList.millicandelaL)

        TR.Add(ConvList.footLambert)
        TR.Add(ConvList.milliLambert)
        TR.Add(ConvList.ApostilbL)
        TR.Add(ConvList.lambertL)

        TR.Add(ConvList.nitL)
        TR.Add(ConvList.asbL)

        TR.Add(ConvList.HL)
        TR.Add(ConvList.PPB)
        Return TR.ToArray
    End Function

    ''' <summary>
    ''' Returning the source list lets the host pair any two of the eleven names, including a name
    ''' with itself.
    ''' </summary>
    Public Function GetConvertToList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertToList
        Return GetConvertFromList()
    End Function

    ''' <summary>
    ''' No state is held, so Initialize, DeInitialize, BeforeSave and AfterOpen have nothing to do.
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
    ''' With no assignment in the body, the function returns False, the Boolean default.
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
    Public Sub BeforeSave(ByRef Saveobject As UCPluginBase.State, ByVal e As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.BeforeSave
    End Sub

    Public Sub AfterOpen(ByVal Restoreobject As UCPluginBase.State, ByVal e As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.AfterOpen
    End Sub

    Public ReadOnly Property NeedsInternet() As Boolean Implements UCPluginBase.Interfaces.IConversion.NeedsInternet
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' No extra arguments are defined, and Convert ignores ExtraOptions.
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
