' Describes measurement unit sets to the host through IConversion, each as a list of StringTable
' keys that serves as both the source and target choices. GetConversionInfo packs that list with a
' title and description into a ConvInfo. ElectricResistance and FieldStrength define Convert,
' which casts the host's Object arguments, scales the value to a shared base with a factor for the
' source name, then applies the target name's factor and appends that target's suffix text. The
' classes hold no fields, and the other members return fixed flags or do nothing, so calls can
' arrive in any order.
Imports UCPluginBase
Imports UCPluginBase.Interfaces
Namespace Conversions
Partial Public NotInheritable Class ElectricCurrent
    Implements IConversion

    Public ReadOnly Property Name As String Implements IConversion.Name
        Get
            Return StringTable.ns(-1266324801)
        End Get
    End Property

    Public Function GetConversionInfo() As ConvInfo Implements IConversion.GetConversionInfo
        Dim ret As New ConvInfo
        Dim Info As String = StringTable.ns(-1266287313)
        ret.Common = True
        ' Reads the same key as Name directly rather than through the property, so a change to
        ' Name must be repeated here to keep the two equal.
        ret.ConversionName = StringTable.ns(-1266324801)
        ret.Information = Info
        ' ToList builds a new List, so later changes to ConvItems do not reach the array that
        ' GetConvertFromList returned.
        ret.ConvItems = GetConvertFromList().ToList
        ' The added date comes from DateSource at run time, whereas the other two classes write a
        ' fixed Date in code.
        ret.DateAdded = DateSource.GetDate()

        Return ret
    End Function

    'Functions
    Public Function GetConvertFromList() As String() Implements IConversion.GetConvertFromList
        Dim ret As New List(Of String)
        ret.Add(StringTable.ns(-1266290218))
        ret.Add(StringTable.ns(-1266290239))
        ret.Add(StringTable.ns(-1266290254))
        ret.Add(StringTable.ns(-1266324826))
        ret.Add(StringTable.ns(-1266290264))
        ret.Add(StringTable.ns(-1266290274))
        ret.Add(StringTable.ns(-1266290301))
        ret.Add(StringTable.ns(-1266290576))
        ret.Add(StringTable.ns(-1266332125))
        ret.Add(StringTable.ns(-1266332146))
        ret.Add(StringTable.ns(-1266290591))
        ret.Add(StringTable.ns(-1266290613))
        ret.Add(StringTable.ns(-1266290625))
        ret.Add(StringTable.ns(-1266290644))
        ret.Add(StringTable.ns(-1266290658))
        ret.Add(StringTable.ns(-1266290676))
        ret.Add(StringTable.ns(-1266290435))
        ret.Add(StringTable.ns(-1266290462))
        ret.Add(StringTable.ns(-1266290480))
        ret.Add(StringTable.ns(-1266290490))
        ret.Add(StringTable.ns(-1266290511))
        ret.Add(StringTable.ns(-1266290522))
        ret.Add(StringTable.ns(-1266290537))
        ret.Add(StringTable.ns(-1266286726))
        ret.Add(StringTable.ns(-1266286741))
        ret.Add(StringTable.ns(-1266286760))
        ret.Add(StringTable.ns(-1266286773))
        ret.Add(StringTable.ns(-1266286789))
        Return ret.ToArray
    End Function

    ''' <summary>
    ''' Returning the From list makes every pairing reversible within the same set of names.
    ''' </summary>
    Public Function GetConvertToList() As String() Implements IConversion.GetConvertToList
        Return GetConvertFromList()
    End Function

    ''' <summary>
    ''' Nothing is set up here, so DeInitialize has nothing to release, and the ByRef Host is left
    ''' untouched.
    ''' </summary>
    Public Sub Initialize(ByRef Host As UCPluginBase.Interfaces.IHost) Implements IConversion.Initialize

    End Sub

    Public ReadOnly Property GetExtraInfo As String Implements IConversion.GetExtraInfo
        Get
            Return String.Empty
        End Get
    End Property

    Public ReadOnly Property OverrideDefaultValidation As Boolean Implements IConversion.OverrideDefaultValidation
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' The body is empty, so VB returns the Boolean default False.
    ''' </summary>
    Public Function PerformValidation(ByVal Host As IHost) As Boolean Implements IConversion.PerformValidation

    End Function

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

    ''' <summary>
    ''' AllowsSave is True, but the class has no fields, so there is nothing to add before saving or
    ''' restore after opening.
    ''' </summary>
    Public Sub BeforeSave(ByRef State As State, ByVal Host As IHost) Implements IConversion.BeforeSave

    End Sub

    Public Sub AfterOpen(ByVal State As State, ByVal Host As IHost) Implements IConversion.AfterOpen

    End Sub

    Public ReadOnly Property NeedsInternet As Boolean Implements IConversion.NeedsInternet
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Nothing means no extra arguments are requested, and the Convert methods below never read
    ''' OtherArguments.
    ''' </summary>
    Public Function DefineOtherArgs() As String() Implements IConversion.DefineOtherArgs
        Return Nothing
    End Function

    Public ReadOnly Property DisableInvert As Boolean Implements IConversion.DisableInvert
        Get
            Return False
        End Get
    End Property

    Public Sub DeInitialize(ByRef Host As UCPluginBase.Interfaces.IHost) Implements IConversion.DeInitialize

    End Sub
End Class

''' <summary>
''' Ten unit names, each converted by scaling into a base unit and back out. The first name is the
''' base, with a factor of 1 in both directions.
''' </summary>
<Serializable()> Public NotInheritable Class ElectricResistance
    Implements IConversion

    Public ReadOnly Property DisableZeroResultDialogue As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableZeroResultDialogue
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' The result is the text of Final × Valued × target factor, followed by the target's suffix.
    ''' For example, FromValue 5 with the source whose Valued is 1000000, converted to the first
    ''' name (no extra factor), gives 5 × 1000000 = 5000000 followed by that name's suffix.
    ''' </summary>
    Public Function Convert(ByVal Host As IHost, ByVal FromValue As Object, ByVal ConvertFrom As Object, ByVal ConvertTo As Object, ByVal OtherArguments() As Object, ByRef HasError As Boolean) As String Implements IConversion.Convert
        Dim FromV, ToV, Value As String
        Dim Final, Valued As Double
        FromV = String.Empty
        ToV = String.Empty
        Value = String.Empty
        Final = 0
        ' These are late-bound Object conversions. ConvertFrom and ConvertTo become Strings and
        ' FromValue becomes a Double, so a non-numeric text such as "abc" fails here with
        ' InvalidCastException.
        Try
            FromV = ConvertFrom
            ToV = ConvertTo
            Final = FromValue
        Catch ex As InvalidCastException
            Host.ShowInvalidEntryError(Me)
            HasError = True
            Return Host.InvalidEntryErrorMessage
        Catch ex As Exception
            MessageBoxes.ShowConversionError(Me, ex)
            HasError = True
            Return StringTable.ns(-1266328834)
        End Try
        ' Valued stays 0 when FromV matches no Case below, so an unknown source name gives a zero
        ' result rather than an error.
        Valued = 0
        ' Each Valued is the multiplier that takes one of the named source unit to the base unit.
        Select Case FromV
            Case StringTable.ns(-1266287479)
                Valued = 1
            Case StringTable.ns(-1266287481)
                Valued = 1000000
            Case StringTable.ns(-1266287760)
                Valued = 0.000001
            ' Two names share one source factor here and in the next two Cases. The target Select
            ' gives each name its own suffix.
            Case StringTable.ns(-1266287774), StringTable.ns(-1266287792)
                Valued = 1
            Case StringTable.ns(-1266287815), StringTable.ns(-1266287819)
                Valued = 0.000000001
            Case StringTable.ns(-1266287843), StringTable.ns(-1266287857)
                Valued = 898755200000.0
            Case StringTable.ns(-1266287625)
                Valued = 25812.8056
        End Select

        ' Each target factor is approximately the reciprocal of that name's Valued, so converting
        ' a unit to itself returns about the input. For example, 898755200000.0 × 1.11265003E-12
        ' is close to 1, but not exactly 1.
        Select Case ToV
            Case StringTable.ns(-1266287479)
                ' & binds after *, so the Double product is converted to text before the suffix is
                ' appended.
                Value = Valued * Final & StringTable.ns(-1266287657)
            Case StringTable.ns(-1266287481)
                Value = Valued * Final * 0.000001 & StringTable.ns(-1266287678)
            Case StringTable.ns(-1266287760)
                Value = Valued * Final * 1000000 & StringTable.ns(-1266287684)
            Case StringTable.ns(-1266287774)
                Value = Valued * Final * 1 & StringTable.ns(-1266287697)
            Case StringTable.ns(-1266287792)
                Value = Valued * Final * 1 & StringTable.ns(-1266287718)
            Case StringTable.ns(-1266287815)
                Value = Valued * Final * 1000000000 & StringTable.ns(-1266287727)
            Case StringTable.ns(-1266287819)
                Value = Valued * Final * 1000000000 & StringTable.ns(-1266287742)
            Case StringTable.ns(-1266287843)
                Value = Valued * Final * 1.11265003E-12 & StringTable.ns(-1266288021)
            Case StringTable.ns(-1266287857)
                Value = Valued * Final * 1.11265003E-12 & StringTable.ns(-1266288038)
            Case StringTable.ns(-1266287625)
                Value = Valued * Final * 0.00003874 & StringTable.ns(-1266288061)
            ' An unknown target name returns an empty string without setting HasError, unlike the
            ' cast failures above.
            Case Else
                Return String.Empty
        End Select
        Return Value
    End Function

    Public ReadOnly Property Name As String Implements IConversion.Name
        Get
            Return StringTable.ns(-1266288096)
        End Get
    End Property

    ''' <summary>
    ''' Uses the Name property, so the title stays in step with it.
    ''' </summary>
    Public Function GetConversionInfo() As ConvInfo Implements IConversion.GetConversionInfo
        Dim ret As New ConvInfo
        Dim Info As String = StringTable.ns(-1266288114)
        ret.Common = True
        ret.ConversionName = Name
        ret.Information = Info
        ret.ConvItems = GetConvertFromList().ToList
        ret.DateAdded = New Date(2010, 11, 25)
        Return ret
    End Function

    'Functions
    Public Function GetConvertFromList() As String() Implements IConversion.GetConvertFromList
        Dim ret As New List(Of String)
        ret.Add(StringTable.ns(-1266287479))
        ret.Add(StringTable.ns(-1266287481))
        ret.Add(StringTable.ns(-1266287760))
        ret.Add(StringTable.ns(-1266287774))
        ret.Add(StringTable.ns(-1266287792))
        ret.Add(StringTable.ns(-1266287815))
        ret.Add(StringTable.ns(-1266287819))
        ret.Add(StringTable.ns(-1266287843))
        ret.Add(StringTable.ns(-1266287857))
        ret.Add(StringTable.ns(-1266287625))
        Return ret.ToArray
    End Function

    ''' <summary>
    ''' The target list is the same array contents as the source list, so both Selects in Convert
    ''' must cover every name.
    ''' </summary>
    Public Function GetConvertToList() As String() Implements IConversion.GetConvertToList
        Return GetConvertFromList()
    End Function

    Public Sub Initialize(ByRef Host As UCPluginBase.Interfaces.IHost) Implements IConversion.Initialize

    End Sub

    Public ReadOnly Property GetExtraInfo As String Implements IConversion.GetExtraInfo
        Get
            Return String.Empty
        End Get
    End Property

    Public ReadOnly Property OverrideDefaultValidation As Boolean Implements IConversion.OverrideDefaultValidation
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' The body is empty, so VB returns the Boolean default False.
    ''' </summary>
    Public Function PerformValidation(ByVal Host As IHost) As Boolean Implements IConversion.PerformValidation

    End Function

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

    Public Sub BeforeSave(ByRef State As UCPluginBase.State, ByVal Host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.BeforeSave

    End Sub

    Public Sub AfterOpen(ByVal State As UCPluginBase.State, ByVal Host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.AfterOpen

    End Sub

    Public ReadOnly Property NeedsInternet As Boolean Implements IConversion.NeedsInternet
        Get
            Return False
        End Get
    End Property

    Public Function DefineOtherArgs() As String() Implements UCPluginBase.Interfaces.IConversion.DefineOtherArgs
        Return Nothing
    End Function

    Public ReadOnly Property DisableInvert As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableInvert
        Get
            Return False
        End Get
    End Property

    Public Sub DeInitialize(ByRef Host As UCPluginBase.Interfaces.IHost) Implements IConversion.DeInitialize

    End Sub
End Class

''' <summary>
''' Thirteen unit names, handled the same way as ElectricResistance. Several names share identical
''' factors in both directions and differ only in their suffix.
''' </summary>
<Serializable()> Public NotInheritable Class FieldStrength
    Implements IConversion

    Public ReadOnly Property DisableZeroResultDialogue As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableZeroResultDialogue
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Same flow as ElectricResistance.Convert. For example, FromValue 2 with the source whose
    ''' Valued is 39.37007874, converted to the first name, gives 2 × 39.37007874 = 78.74015748
    ''' followed by that name's suffix.
    ''' </summary>
    Public Function Convert(ByVal Host As IHost, ByVal FromValue As Object, ByVal ConvertFrom As Object, ByVal ConvertTo As Object, ByVal OtherArguments() As Object, ByRef HasError As Boolean) As String Implements IConversion.Convert
        Dim FromV, ToV, Value As String
        Dim Final, Valued As Double
        FromV = String.Empty
        ToV = String.Empty
        Value = String.Empty
        Final = 0
        Try
            FromV = ConvertFrom
            ToV = ConvertTo
            ' A value that is not numeric raises InvalidCastException, which is routed to the
            ' host's invalid-entry error below.
            Final = FromValue
        Catch ex As InvalidCastException
            Host.ShowInvalidEntryError(Me)
            HasError = True
            Return Host.InvalidEntryErrorMessage
        Catch ex As Exception
            MessageBoxes.ShowConversionError(Me, ex)
            HasError = True
            Return StringTable.ns(-1266328834)
        End Try
        ' Stays 0 for an unmatched source name, so the result is zero rather than an error.
        Valued = 0
        ' Each Valued converts one of the named unit into the base unit, which is the first name.
        Select Case FromV
            Case StringTable.ns(-1266293017)
                Valued = 1
            Case StringTable.ns(-1266293036)
                Valued = 1000
            Case StringTable.ns(-1266293063)
                Valued = 100000
            Case StringTable.ns(-1266293081)
                Valued = 100
            Case StringTable.ns(-1266293111)
                Valued = 0.001
            Case StringTable.ns(-1266293389)
                Valued = 0.000001
            ' Same factor as the entry two Cases below. The target Select also applies 0.0000254
            ' to both, so only the suffix differs.
            Case StringTable.ns(-1266293403)
                Valued = 39370.078740157
            Case StringTable.ns(-1266293431)
                Valued = 39.37007874
            Case StringTable.ns(-1266293447)
                Valued = 39370.078740157
            ' Same source factor as the entry at 0.000001 above, and the target Select pairs each
            ' of them with 1000000.
            Case StringTable.ns(-1266293464)
                Valued = 0.000001
            Case StringTable.ns(-1266293488)
                Valued = 29979.19999934
            Case StringTable.ns(-1266293250)
                Valued = 11802.834645298
            Case StringTable.ns(-1266293278)
                Valued = 1
        End Select
        ' Target factors roughly invert the source factors. For example, 39370.078740157 ×
        ' 0.0000254 is about 1, while 29979.19999934 × 0.000033356 is about 0.99999, so converting
        ' a unit to itself can drift in the last digits.
        Select Case ToV
            Case StringTable.ns(-1266293017)
                Value = Valued * Final & StringTable.ns(-1266293289)
            Case StringTable.ns(-1266293036)
                Value = Valued * Final * 0.001 & StringTable.ns(-1266293310)
            Case StringTable.ns(-1266293063)
                Value = Valued * Final * 0.00001 & StringTable.ns(-1266293314)
            Case StringTable.ns(-1266293081)
                Value = Valued * Final * 0.01 & StringTable.ns(-1266293333)
            Case StringTable.ns(-1266293111)
                Value = Valued * Final * 1000 & StringTable.ns(-1266293337)
            Case StringTable.ns(-1266293389)
                Value = Valued * Final * 1000000 & StringTable.ns(-1266293357)
            Case StringTable.ns(-1266293403)
                Value = Valued * Final * 0.0000254 & StringTable.ns(-1266293362)
            Case StringTable.ns(-1266293431)
                Value = Valued * Final * 0.0254 & StringTable.ns(-1266293637)
            Case StringTable.ns(-1266293447)
                Value = Valued * Final * 0.0000254 & StringTable.ns(-1266293641)
            Case StringTable.ns(-1266293464)
                Value = Valued * Final * 1000000 & StringTable.ns(-1266293664)
            Case StringTable.ns(-1266293488)
                Value = Valued * Final * 0.000033356 & StringTable.ns(-1266293678)
            Case StringTable.ns(-1266293250)
                Value = Valued * Final * 0.000084725 & StringTable.ns(-1266293684)
            ' The last name, like the first, passes through unscaled and differs only by its
            ' suffix.
            Case StringTable.ns(-1266293278)
                Value = Valued * Final & StringTable.ns(-1266293698)
            ' An unknown target returns an empty string and leaves HasError as it was.
            Case Else
                Return String.Empty
        End Select
        Return Value
    End Function

    Public ReadOnly Property Name As String Implements IConversion.Name
        Get
            Return StringTable.ns(-1266293707)
        End Get
    End Property

    ''' <summary>
    ''' Common is False here, while the other two classes set it True.
    ''' </summary>
    Public Function GetConversionInfo() As ConvInfo Implements IConversion.GetConversionInfo
        Dim ret As New ConvInfo
        Dim Info As String = StringTable.ns(-1266293730)
        ret.Common = False
        ret.ConversionName = Name
        ret.Information = Info
        ret.ConvItems = GetConvertFromList().ToList
        ret.DateAdded = New Date(2010, 11, 12)
        Return ret
    End Function

    'Functions
    Public Function GetConvertFromList() As String() Implements IConversion.GetConvertFromList
        Dim ret As New List(Of String)
        ret.Add(StringTable.ns(-1266293017))
        ret.Add(StringTable.ns(-1266293036))
        ret.Add(StringTable.ns(-1266293063))
        ret.Add(StringTable.ns(-1266293081))
        ret.Add(StringTable.ns(-1266293111))
        ret.Add(StringTable.ns(-1266293389))
        ret.Add(StringTable.ns(-1266293403))
        ret.Add(StringTable.ns(-1266293431))
        ret.Add(StringTable.ns(-1266293447))
        ret.Add(StringTable.ns(-1266293464))
        ret.Add(StringTable.ns(-1266293488))
        ret.Add(StringTable.ns(-1266293250))
        ret.Add(StringTable.ns(-1266293278))
        Return ret.ToArray
    End Function

    ''' <summary>
    ''' Sharing the From list keeps the choice of source and target symmetric.
    ''' </summary>
    Public Function GetConvertToList() As String() Implements IConversion.GetConvertToList
        Return GetConvertFromList()
    End Function

    Public Sub Initialize(ByRef Host As UCPluginBase.Interfaces.IHost) Implements IConversion.Initialize

    End Sub

    Public ReadOnly Property GetExtraInfo As String Implements IConversion.GetExtraInfo
        Get
            Return String.Empty
        End Get
    End Property

    Public ReadOnly Property OverrideDefaultValidation As Boolean Implements IConversion.OverrideDefaultValidation
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' The body is empty, so the result is the Boolean default False.
    ''' </summary>
    Public Function PerformValidation(ByVal Host As IHost) As Boolean Implements IConversion.PerformValidation

    End Function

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

    Public Sub BeforeSave(ByRef State As UCPluginBase.State, ByVal Host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.BeforeSave

    End Sub

    Public Sub AfterOpen(ByVal State As UCPluginBase.State, ByVal Host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.AfterOpen

    End Sub

    Public ReadOnly Property NeedsInternet As Boolean Implements IConversion.NeedsInternet
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' No extra arguments are requested, and Convert ignores OtherArguments.
    ''' </summary>
    Public Function DefineOtherArgs() As String() Implements UCPluginBase.Interfaces.IConversion.DefineOtherArgs
        Return Nothing
    End Function

    ''' <summary>
    ''' Returning False permits swapping source and target, which works because every name appears
    ''' in both lists.
    ''' </summary>
    Public ReadOnly Property DisableInvert As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableInvert
        Get
            Return False
        End Get
    End Property

    Public Sub DeInitialize(ByRef Host As UCPluginBase.Interfaces.IHost) Implements IConversion.DeInitialize

    End Sub

End Class
End Namespace
