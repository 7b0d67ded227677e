' Converts a fuel figure between three units: UK miles per gallon, litres per 100 km and US miles
' per gallon. It does this as a plugin implementing IConversion. The host passes the value and
' unit names to Convert as Objects, and Convert casts them, jumps to the block for the source unit
' and returns the result as text with a unit suffix. GetConvertFromList supplies the unit names
' for both source and target, and GetConversionInfo reuses that list to describe the conversion.
' The class has no fields, so each call works only on its arguments.
Imports System.Math
Imports UCPluginBase
Namespace Conversions
<Serializable()> _
    Public NotInheritable Class FuelConsumption
        Implements UCPluginBase.Interfaces.IConversion

        Public ReadOnly Property DisableZeroResultDialogue() As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableZeroResultDialogue
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' ExtraOptions is never read. isError is only ever set to True, on a failed cast or other
        ''' exception, so on success the caller's prior value stands.
        ''' </summary>
        Public Function Convert(ByVal ve As UCPluginBase.Interfaces.IHost, ByVal Value As Object, ByVal ConvertFromUnit As Object, ByVal ConvertToUnit As Object, ByVal ExtraOptions() As Object, ByRef isError As Boolean) As String Implements UCPluginBase.Interfaces.IConversion.Convert
            Dim ConvertFrom As String = String.Empty
            Dim ConvertTo As String = String.Empty
            Dim Vallocal As Double = 0
            ' All three casts sit in one Try, so a bad unit or value stops before any arithmetic.
            ' An InvalidCastException, such as from a non-numeric value, goes to the host's
            ' invalid-entry path. Any other exception goes to the general conversion error box and
            ' returns the RS1 resource text.
            Try
                ConvertFrom = CType(ConvertFromUnit, String)
                ConvertTo = CType(ConvertToUnit, String)
                Vallocal = CType(Value, Double)
            Catch ex As System.InvalidCastException
                ve.ShowInvalidEntryError(Me)
                isError = True
                Return ve.InvalidEntryErrorMessage
            Catch EX1 As Exception
                MessageBoxes.ShowConversionError(Me, EX1)

                isError = True
                Return MyRes.RS1
            End Try
            ' MPG_UK has an empty Case and simply drops out of the Select into the MPG_UK blocks
            ' below. The other two units jump past the blocks that cannot match them. An unlisted
            ' source matches no If and reaches the empty-string return.
            Select Case ConvertFrom
                Case ConvList.MPG_UK
                Case ConvList.L_100KM
                    GoTo L100KM
                Case ConvList.MPG_US
                    GoTo MPGUS
            End Select

            If ConvertFrom = ConvList.MPG_UK And ConvertTo = ConvList.MPG_UK Then
                Return Vallocal & "l"
            End If
            If ConvertFrom = ConvList.MPG_UK And ConvertTo = ConvList.L_100KM Then
                ' Economy and consumption are reciprocal, so the same constant divides in both
                ' directions. For example, 30 gives 282.4809363 / 30 = about 9.42 l/100km, and
                ' 9.42 gives back about 30. A zero input gives Infinity from Double division
                ' instead of an exception.
                Vallocal = 282.4809363 / Vallocal
                Return Vallocal & " l/100km"
            End If
            ' For example, 30 UK MPG gives 30 * 0.8326742 = about 24.98 US MPG. The US-to-UK
            ' factor 1.2009499 further down is its reciprocal.
            If ConvertFrom = ConvList.MPG_UK And ConvertTo = ConvList.MPG_US Then
                Vallocal *= 0.8326742
                Return Vallocal & " MPG"
            End If

' A pair starting from L_100KM with no matching target falls through into the MPGUS checks. Those
' all fail on ConvertFrom, so the pair ends at the empty-string return.
L100KM:
            If ConvertFrom = ConvList.L_100KM And ConvertTo = ConvList.L_100KM Then
                Return Vallocal & " l/100km"
            End If
            If ConvertFrom = ConvList.L_100KM And ConvertTo = ConvList.MPG_UK Then
                Vallocal = 282.4809363 / Vallocal
                Return Vallocal & "l"
            End If
            ' For example, 10 l/100km gives 235.2145833 / 10 = about 23.52 US MPG, and 23.52 US
            ' MPG gives back about 10 through the same constant. An input of 0 gives Infinity, as
            ' with the UK constant.
            If ConvertFrom = ConvList.L_100KM And ConvertTo = ConvList.MPG_US Then
                Vallocal = 235.2145833 / Vallocal
                Return Vallocal & " MPG"
            End If
MPGUS:
            If ConvertFrom = ConvList.MPG_US And ConvertTo = ConvList.MPG_US Then
                Return Vallocal & " MPG"
            End If
            If ConvertFrom = ConvList.MPG_US And ConvertTo = ConvList.MPG_UK Then
                Vallocal *= 1.2009499
                Return Vallocal & "l"
            End If
            If ConvertFrom = ConvList.MPG_US And ConvertTo = ConvList.L_100KM Then
                Vallocal = 235.2145833 / Vallocal
                Return Vallocal & " l/100km"

            End If
            ' Reached only for a unit name outside the three in GetConvertFromList; each of the
            ' nine pairs of those units returns above.
            Return String.Empty
        End Function

        Public ReadOnly Property Name() As String Implements UCPluginBase.Interfaces.IConversion.Name
            Get
                Return MyRes.RS2
            End Get
        End Property

        ''' <summary>
        ''' ConvItems is the same three-unit list the host offers for picking units, so the
        ''' description and the pickers stay in step.
        ''' </summary>
        Public Function GetConversionInfo() As ConvInfo Implements UCPluginBase.Interfaces.IConversion.GetConversionInfo
            Dim r As New ConvInfo

            Dim Info As String = MyRes.RS3

            r.Common = True
            r.ConversionName = MyRes.RS2
            r.Information = Info

            r.ConvItems = GetConvertFromList.ToList
            r.DateAdded = DateSource.GetDate()
            Return r
        End Function

        Public Function GetConvertFromList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertFromList
            Dim TR As New List(Of String)
            TR.Add(ConvList.MPG_UK)
            TR.Add(ConvList.L_100KM)
            TR.Add(ConvList.MPG_US)
            Return TR.ToArray
        End Function

        ''' <summary>
        ''' The target list is the source list, which gives the three-by-three pairs that Convert
        ''' handles.
        ''' </summary>
        Public Function GetConvertToList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertToList
            Return GetConvertFromList()

        End Function

        ''' <summary>
        ''' Initialize and DeInitialize do nothing, since the class holds no host reference or other
        ''' state between calls.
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
        ''' The body sets no result, so this returns False, the Boolean default.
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
        ''' <summary>
        ''' BeforeSave and AfterOpen add nothing to the State and read nothing from it, so this
        ''' plugin puts no data of its own into a save.
        ''' </summary>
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
        ''' Returning Nothing defines no extra arguments, which fits Convert never reading
        ''' ExtraOptions.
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
