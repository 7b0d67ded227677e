' Supplies two plug-in conversions for the IConversion interface. Volume's members give its name,
' description and a unit list that it offers on both sides. Weight converts among seven mass units
' with a fixed factor for each ordered pair of units. In Weight, Convert compares FromConversion
' and ToConversion against the same literals that GetConvertFromList returns, and it appends those
' literals to its result, so renaming a unit in one place needs the same change in the other.
' Neither class keeps fields, and their Initialize, DeInitialize, BeforeSave and AfterOpen bodies
' are empty, so the order in which those hooks are called does not change any result.
Imports System.Linq
Imports System.Security.Cryptography
Imports System.Web.HttpUtility
Imports UCPluginBase
Imports UCPluginBase.Interfaces
Imports System.Web
Imports System.Windows.Forms
Namespace Conversions
#Region "Transital"
    Partial Public NotInheritable Class Volume
        Implements IConversion
        Public ReadOnly Property Name As String Implements IConversion.Name
            Get
                Return "Volume"
            End Get
        End Property
        ''' <summary>
        ''' Builds a fresh ConvInfo on every call. ConvItems is filled from GetConvertFromList, so
        ''' the described items always match the from-list. DateAdded is read from
        ''' DateSource.GetDate() on each call rather than stored.
        ''' </summary>
        Public Function GetConversionInfo() As UCPluginBase.ConvInfo Implements IConversion.GetConversionInfo
            Dim i As New ConvInfo
            Dim des As String = "Converts between volume."
            i.Common = True
            i.ConversionName = "Volume"
            i.Information = des
            i.ConvItems = GetConvertFromList.ToList
            i.DateAdded = DateSource.GetDate()
            Return i
        End Function
        Public Function GetConvertFromList() As String() Implements IConversion.GetConvertFromList
            ' The order of the Add calls fixes the order of the returned array. A new list and
            ' array are built on each call, so a caller that changes the array does not affect
            ' later calls.
            Dim _toreturn As New List(Of String)
            _toreturn.Add("Liters")
            _toreturn.Add("Milliliters")
            _toreturn.Add("Fluid Ounces")
            _toreturn.Add("Cups")
            _toreturn.Add("Pints")
            _toreturn.Add("Quarts")
            _toreturn.Add("Gallons")
            _toreturn.Add("Cubic Meters")
            _toreturn.Add("Kiloliters")
            _toreturn.Add("Cubic Millimeters")
            _toreturn.Add("Cubic Centimeters")
            _toreturn.Add("Cubic Decimeters")
            _toreturn.Add("Cubic Kilometers")
            _toreturn.Add("Acre-Inches")
            _toreturn.Add("Cubic Feet")
            _toreturn.Add("Cubic Yards")
            _toreturn.Add("Cubic Miles")
            _toreturn.Add("Grains")
            _toreturn.Add("Minims")
            _toreturn.Add("Drams")
            _toreturn.Add("Meneam")
            _toreturn.Add("Ounces")
            _toreturn.Add("Olocks")
            _toreturn.Add("Kilocks")
            _toreturn.Add("Megalocks")
            _toreturn.Add("Barrels")
            _toreturn.Add("Gill")
            _toreturn.Add(StringTable.ns(-1266385848))
            _toreturn.Add(StringTable.ns(-1266385860))
            Return _toreturn.ToArray
        End Function
        ''' <summary>
        ''' Returns the same content as GetConvertFromList, as a new array each time, so the from
        ''' and to choices are identical.
        ''' </summary>
        Public Function GetConvertToList() As String() Implements IConversion.GetConvertToList
            Return GetConvertFromList()
        End Function
        Public Sub Initialize(ByRef Host As UCPluginBase.Interfaces.IHost) Implements IConversion.Initialize

        End Sub
        ReadOnly Property GetExtraInfo As String Implements IConversion.GetExtraInfo
            Get
                Return String.Empty
            End Get
        End Property
        ReadOnly Property OverrideDefaultValidation As Boolean Implements IConversion.OverrideDefaultValidation
            Get
                Return False
            End Get
        End Property
        Public Function PerformValidation(Host As IHost) As Boolean Implements IConversion.PerformValidation

        End Function
        ReadOnly Property AllowsSave As Boolean Implements IConversion.AllowsSave
            Get
                Return True
            End Get
        End Property
        ReadOnly Property OverrideDefaultOpen As Boolean Implements IConversion.OverrideDefaultOpen
            Get
                Return False
            End Get
        End Property
        ReadOnly Property OverrideDefaultSave As Boolean Implements IConversion.OverrideDefaultSave
            Get
                Return False
            End Get
        End Property
        Public Sub BeforeSave(ByRef State As UCPluginBase.State, Host As IHost) Implements IConversion.BeforeSave
        End Sub
        Public Sub AfterOpen(State As State, Host As IHost) Implements IConversion.AfterOpen
        End Sub
        ReadOnly Property NeedsInternet As Boolean Implements IConversion.NeedsInternet
            Get
                Return False
            End Get
        End Property
        ''' <summary>
        ''' Returns Nothing rather than an empty array.
        ''' </summary>
        Public Function DefineOtherArgs() As String() Implements IConversion.DefineOtherArgs
            Return Nothing
        End Function
        ReadOnly Property DisableInvert As Boolean Implements IConversion.DisableInvert
            Get
                Return False
            End Get
        End Property
        Public Sub DeInitialize(ByRef Host As IHost) Implements IConversion.DeInitialize

        End Sub
    End Class
    ''' <summary>
    ''' Marked Serializable, unlike Volume. It converts among seven mass units, which gives 49
    ''' ordered pairs, seven of them identities.
    ''' </summary>
    <Serializable()> Public NotInheritable Class Weight
        Implements IConversion
        ReadOnly Property DisableZeroResultDialogue As Boolean Implements IConversion.DisableZeroResultDialogue
            Get
                Return False
            End Get
        End Property
        ''' <summary>
        ''' Reads the inputs into two strings and a Double, uses the Select to jump to the block for
        ''' the source unit, and returns the scaled value joined to the target unit's name. For
        ''' example, 2 Kilograms to Pounds gives 2 * 2.2046226218 = 4.4092452436 and the text
        ''' "4.4092452436 Pounds". The Double is turned into text by the &amp; operator using the
        ''' current culture's formatting.
        ''' </summary>
        Public Function Convert(ByVal Host As UCPluginBase.Interfaces.IHost, ByVal InValue As Object, ByVal FromConversion As Object, ByVal ToConversion As Object, ByVal OtherArgs() As Object, ByRef DisplayInvalidInputMessage As Boolean) As String Implements IConversion.Convert
            Dim FromConv As String = String.Empty
            Dim ToConv As String = String.Empty
            Dim Val As Double = 0
            ' These assignments use late-bound conversion from Object. A value that cannot become
            ' a String or Double, such as InValue "abc", raises InvalidCastException, while a
            ' Nothing InValue becomes 0 rather than an error.
            Try
                FromConv = FromConversion
                ToConv = ToConversion
                Val = InValue
            Catch ex As InvalidCastException
                Host.ShowInvalidEntryError(Me)
                DisplayInvalidInputMessage = True
                Return Host.InvalidEntryErrorMessage
            Catch ex As Exception
                MessageBoxes.ShowConversionError(Me, ex)
                DisplayInvalidInputMessage = True
                Return "Error. see data log"
            End Try
            ' There is no Case Else, so an unmatched FromConv falls straight into the kg label.
            ' From there it passes through every later block, each of which tests FromConv again,
            ' and ends at Return String.Empty.
            Select Case FromConv
                Case "Kilograms"
                    GoTo kg
                Case "Grams"
                    GoTo g
                Case "Pounds"
                    GoTo lb
                Case "Ounces"
                    GoTo oz
                Case "Milligrams"
                    GoTo mg
                Case "Stone"
                    GoTo st
                Case "Tons"
                    GoTo t
            End Select
' Each labelled block handles one source unit. When ToConv is not one of the seven names, the
' block's If chain matches nothing and control drops into the next label, whose tests fail on
' FromConv.
kg:
            ' And evaluates both comparisons without short-circuiting, which is harmless here
            ' because both are plain string comparisons.
            If FromConv = "Kilograms" And ToConv = "Kilograms" Then
                Return Val & " Kilograms"
            ElseIf FromConv = "Kilograms" And ToConv = "Grams" Then
                Val = Val * 1000
                Return Val & " Grams"
            ElseIf FromConv = "Kilograms" And ToConv = "Pounds" Then
                ' Factors across blocks are linked. Under g and mg the same target's factor is
                ' this one scaled by 0.001 and 0.000001, so 2.2046226218 here becomes
                ' 0.0022046226218 under g.
                Val = Val * 2.2046226218
                Return Val & " Pounds"
            ElseIf FromConv = "Kilograms" And ToConv = "Ounces" Then
                Val = Val * 35.27396195
                Return Val & " Ounces"
            ElseIf FromConv = "Kilograms" And ToConv = "Milligrams" Then
                Val = Val * 1000000
                Return Val & " Milligrams"
            ElseIf FromConv = "Kilograms" And ToConv = "Stone" Then
                Val = Val * 0.157473044
                Return Val & " Stone"
            ElseIf FromConv = "Kilograms" And ToConv = "Tons" Then
                ' Tons is treated as 1000 kilograms, matching the t block, where Tons to Kilograms
                ' multiplies by 1000.
                Val = Val * 0.001
                Return Val & " Tons"
            End If
g:
            If FromConv = "Grams" And ToConv = "Grams" Then
                Return Val & " Grams"
            ElseIf FromConv = "Grams" And ToConv = "Kilograms" Then
                Val = Val * 0.001
                Return Val & " Kilograms"
            ElseIf FromConv = "Grams" And ToConv = "Pounds" Then
                Val = Val * 0.0022046226218
                Return Val & " Pounds"
            ElseIf FromConv = "Grams" And ToConv = "Ounces" Then
                Val = Val * 0.03527396195
                Return Val & " Ounces"
            ElseIf FromConv = "Grams" And ToConv = "Milligrams" Then
                Val = Val * 1000
                Return Val & " Milligrams"
            ElseIf FromConv = "Grams" And ToConv = "Stone" Then
                Val = Val * 0.000157473044
                Return Val & " Stone"
            ElseIf FromConv = "Grams" And ToConv = "Tons" Then
                Val = Val * 0.000001
                Return Val & " Tons"
            End If
lb:
            If FromConv = "Pounds" And ToConv = "Pounds" Then
                Return Val & " Pounds"
            ElseIf FromConv = "Pounds" And ToConv = "Kilograms" Then
                ' Pound factors come from 0.45359237 kg per pound. Ounces use 16 per pound, and
                ' stone uses a rounded 1/14.
                Val = Val * 0.45359237
                Return Val & " Kilograms"
            ElseIf FromConv = "Pounds" And ToConv = "Grams" Then
                Val = Val * 453.59237
                Return Val & " Grams"
            ElseIf FromConv = "Pounds" And ToConv = "Ounces" Then
                Val = Val * 16
                Return Val & " Ounces"
            ElseIf FromConv = "Pounds" And ToConv = "Milligrams" Then
                Val = Val * 453592.37
                Return Val & " Milligrams"
            ElseIf FromConv = "Pounds" And ToConv = "Stone" Then
                ' Because of that rounding, 14 Pounds gives 14 * 0.0714285714 = 0.9999999996
                ' Stone.
                Val = Val * 0.0714285714
                Return Val & " Stone"
            ElseIf FromConv = "Pounds" And ToConv = "Tons" Then
                Val = Val * 0.00045359237
                Return Val & " Tons"
            End If
oz:
            If FromConv = "Ounces" And ToConv = "Ounces" Then
                Return Val & " Ounces"
            ElseIf FromConv = "Ounces" And ToConv = "Kilograms" Then
                ' Ounce factors are the pound factors divided by 16, for example 0.45359237 / 16 =
                ' 0.028349523125 kg.
                Val = Val * 0.028349523125
                Return Val & " Kilograms"
            ElseIf FromConv = "Ounces" And ToConv = "Grams" Then
                Val = Val * 28.349523125
                Return Val & " Grams"
            ElseIf FromConv = "Ounces" And ToConv = "Pounds" Then
                Val = Val * 0.0625
                Return Val & " Pounds"
            ElseIf FromConv = "Ounces" And ToConv = "Milligrams" Then
                Val = Val * 28349.523125
                Return Val & " Milligrams"
            ElseIf FromConv = "Ounces" And ToConv = "Stone" Then
                Val = Val * 0.00446428571
                Return Val & " Stone"
            ElseIf FromConv = "Ounces" And ToConv = "Tons" Then
                Val = Val * 0.000028349523125
                Return Val & " Tons"
            End If
mg:
            ' Milligram factors are the kilogram factors divided by 1,000,000, for example
            ' 0.0000022046226218 pounds per milligram.
            If FromConv = "Milligrams" And ToConv = "Milligrams" Then
                Return Val & " Milligrams"
            ElseIf FromConv = "Milligrams" And ToConv = "Kilograms" Then
                Val = Val * 0.000001
                Return Val & " Kilograms"
            ElseIf FromConv = "Milligrams" And ToConv = "Grams" Then
                Val = Val * 0.001
                Return Val & " Grams"
            ElseIf FromConv = "Milligrams" And ToConv = "Pounds" Then
                Val = Val * 0.0000022046226218
                Return Val & " Pounds"
            ElseIf FromConv = "Milligrams" And ToConv = "Ounces" Then
                Val = Val * 0.00003527396195
                Return Val & " Ounces"
            ElseIf FromConv = "Milligrams" And ToConv = "Stone" Then
                Val = Val * 0.000000157473044
                Return Val & " Stone"
            ElseIf FromConv = "Milligrams" And ToConv = "Tons" Then
                Val = Val * 0.000000001
                Return Val & " Tons"
            End If
st:
            If FromConv = "Stone" And ToConv = "Stone" Then
                Return Val & " Stone"
            ElseIf FromConv = "Stone" And ToConv = "Kilograms" Then
                ' Stone factors are 14 times the pound factors: 14 * 0.45359237 = 6.35029318 kg,
                ' and 14 * 16 = 224 ounces.
                Val = Val * 6.35029318
                Return Val & " Kilograms"
            ElseIf FromConv = "Stone" And ToConv = "Grams" Then
                Val = Val * 6350.29318
                Return Val & " Grams"
            ElseIf FromConv = "Stone" And ToConv = "Pounds" Then
                Val = Val * 14
                Return Val & " Pounds"
            ElseIf FromConv = "Stone" And ToConv = "Ounces" Then
                Val = Val * 224
                Return Val & " Ounces"
            ElseIf FromConv = "Stone" And ToConv = "Milligrams" Then
                Val = Val * 6350293.18
                Return Val & " Milligrams"
            ElseIf FromConv = "Stone" And ToConv = "Tons" Then
                Val = Val * 0.00635029318
                Return Val & " Tons"
            End If
t:
            If FromConv = "Tons" And ToConv = "Tons" Then
                Return Val & " Tons"
            ElseIf FromConv = "Tons" And ToConv = "Kilograms" Then
                ' Ton factors are the kilogram factors times 1000, for example 2204.6226218 pounds
                ' and 157.473044 stone.
                Val = Val * 1000
                Return Val & " Kilograms"
            ElseIf FromConv = "Tons" And ToConv = "Grams" Then
                Val = Val * 1000000
                Return Val & " Grams"
            ElseIf FromConv = "Tons" And ToConv = "Pounds" Then
                Val = Val * 2204.6226218
                Return Val & " Pounds"
            ElseIf FromConv = "Tons" And ToConv = "Ounces" Then
                Val = Val * 35273.96195
                Return Val & " Ounces"
            ElseIf FromConv = "Tons" And ToConv = "Milligrams" Then
                Val = Val * 1000000000
                Return Val & " Milligrams"
            ElseIf FromConv = "Tons" And ToConv = "Stone" Then
                Val = Val * 157.473044
                Return Val & " Stone"
            End If
            ' Reached only when no block returned, that is when FromConv or ToConv is not one of
            ' the seven unit names or is Nothing. The empty result is returned without setting
            ' DisplayInvalidInputMessage.
            Return String.Empty
        End Function
        ''' <summary>
        ''' Uses the same StringTable.ns argument as ConversionName in GetConversionInfo, so a
        ''' change to one needs the same change to the other.
        ''' </summary>
        Public ReadOnly Property Name As String Implements IConversion.Name
            Get
                Return StringTable.ns(-1266324988)
            End Get
        End Property
        Public Function GetConversionInfo() As UCPluginBase.ConvInfo Implements IConversion.GetConversionInfo
            Dim i As New ConvInfo
            Dim des As String = StringTable.ns(-1266386892)
            i.Common = True
            i.ConversionName = StringTable.ns(-1266324988)
            i.Information = des
            i.ConvItems = GetConvertFromList.ToList
            i.DateAdded = DateSource.GetDate()
            Return i
        End Function
        ''' <summary>
        ''' These seven names are the exact strings that Convert's Select and If tests compare and
        ''' that it appends to its results. A name added here without a matching block makes Convert
        ''' return String.Empty.
        ''' </summary>
        Public Function GetConvertFromList() As String() Implements IConversion.GetConvertFromList
            Dim _toreturn As New List(Of String)
            _toreturn.Add("Kilograms")
            _toreturn.Add("Grams")
            _toreturn.Add("Pounds")
            _toreturn.Add("Ounces")
            _toreturn.Add("Milligrams")
            _toreturn.Add("Stone")
            _toreturn.Add("Tons")
            Return _toreturn.ToArray
        End Function
        Public Function GetConvertToList() As String() Implements IConversion.GetConvertToList
            Return GetConvertFromList()
        End Function
        Public Sub Initialize(ByRef Host As UCPluginBase.Interfaces.IHost) Implements IConversion.Initialize

        End Sub
        ReadOnly Property GetExtraInfo As String Implements IConversion.GetExtraInfo
            Get
                Return String.Empty
            End Get
        End Property
        ReadOnly Property OverrideDefaultValidation As Boolean Implements IConversion.OverrideDefaultValidation
            Get
                Return False
            End Get
        End Property
        Public Function PerformValidation(Host As IHost) As Boolean Implements IConversion.PerformValidation

        End Function
        ReadOnly Property AllowsSave As Boolean Implements IConversion.AllowsSave
            Get
                Return True
            End Get
        End Property
        ReadOnly Property OverrideDefaultOpen As Boolean Implements IConversion.OverrideDefaultOpen
            Get
                Return False
            End Get
        End Property
        ReadOnly Property OverrideDefaultSave As Boolean Implements IConversion.OverrideDefaultSave
            Get
                Return False
            End Get
        End Property
        Public Sub BeforeSave(ByRef State As UCPluginBase.State, Host As IHost) Implements IConversion.BeforeSave
        End Sub
        Public Sub AfterOpen(State As State, Host As IHost) Implements IConversion.AfterOpen
        End Sub
        ReadOnly Property NeedsInternet As Boolean Implements IConversion.NeedsInternet
            Get
                Return False
            End Get
        End Property
        ''' <summary>
        ''' Returns Nothing, and Weight's Convert never reads its OtherArgs parameter.
        ''' </summary>
        Public Function DefineOtherArgs() As String() Implements IConversion.DefineOtherArgs
            Return Nothing
        End Function
        ReadOnly Property DisableInvert As Boolean Implements IConversion.DisableInvert
            Get
                Return False
            End Get
        End Property
        Public Sub DeInitialize(ByRef Host As IHost) Implements IConversion.DeInitialize

        End Sub
    End Class
#End Region
End Namespace
