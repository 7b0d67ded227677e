' Converts a number between the seventeen units listed by GetConvertFromList in two steps. The
' source unit picks a factor that scales the amount into the base unit, which is the first entry,
' with factor 1.0. The target unit then picks a multiplier that scales it out of the base unit,
' and the target unit's label is appended to the text result. The same StringTable keys name the
' units in the list and in both Select Case blocks of Convert, so all three must be kept in step.
' The other members return fixed values or do nothing.
Namespace Conversions
''' <summary>
''' The class is sealed and holds no fields, so each Convert call depends only on its arguments.
''' </summary>
<Serializable()> Public NotInheritable Class Torque
    Implements UCPluginBase.Interfaces.IConversion


    ''' <summary>
    ''' Returns the converted value as text with the target unit's label, or an error message with
    ''' failed set to True. failed is only ever set to True here and never reset, so the caller must
    ''' start it at False.
    ''' </summary>
    Public Function Convert(ByVal host As UCPluginBase.Interfaces.IHost, ByVal input As Object, ByVal fromValue As Object, ByVal toValue As Object, ByVal extraArgs As Object(), ByRef failed As Boolean) As String Implements UCPluginBase.Interfaces.IConversion.Convert
        Dim fromUnit As String = String.Empty
        Dim toUnit As String = String.Empty
        Dim amount As Double = 0.0


        Try
            ' CType on an Object does a runtime conversion, so a value that cannot become String
            ' or Double raises InvalidCastException, which the first Catch handles.
            fromUnit = CType(fromValue, String)
            toUnit = CType(toValue, String)
            amount = CType(input, Double)
        Catch castEx As InvalidCastException
            ' The host shows its own invalid-entry error and also supplies the message text
            ' returned in place of a result.
            host.ShowInvalidEntryError(Me)
            failed = True
            Return host.InvalidEntryErrorMessage
        Catch ex As Exception
            ' Any other exception from the casts is reported with the exception object, and a
            ' fixed StringTable message is returned instead of a number.
            MessageBoxes.ShowConversionError(Me, ex)

            failed = True
            Return StringTable.ns(-1266328834)
        End Try

        'This is the part of the code that will have to be entirely modified for every single conversion.
        Dim factor As Double = 0.0
        'For reference:
        'input = user inputed double
        'fromUnit = converted from
        'toUnit = converted TO!
        'amount, factor = the only two numbers u need! the RESULT!
        Select Case fromUnit
            ' The factor converts amount into the base unit. A fromUnit that matches no case
            ' leaves factor at 0.0, so every matched target then returns 0 with its label.
            Case StringTable.ns(-1266387998)
                factor = 1.0
            Case StringTable.ns(-1266388015)
                factor = 0.01
            Case StringTable.ns(-1266388039)
                factor = 0.001
            Case StringTable.ns(-1266388063)
                factor = 1000.0
            Case StringTable.ns(-1266388088)
                factor = 0.00001
            Case StringTable.ns(-1266388359)
                factor = 0.0000001
            Case StringTable.ns(-1266388381)
                factor = 0.00000001
            Case StringTable.ns(-1266388395)
                factor = 9.80665
            Case StringTable.ns(-1266388432)
                factor = 0.0980665
            Case StringTable.ns(-1266388464)
                factor = 0.00980665
            Case StringTable.ns(-1266388240)
                factor = 0.00980665
            Case StringTable.ns(-1266388261)
                factor = 0.000098066
            Case StringTable.ns(-1266388281)
                factor = 0.000009807

            Case StringTable.ns(-1266388317)
                factor = 0.084738624
            Case StringTable.ns(-1266388342)
                factor = 0.007061552
            Case StringTable.ns(-1266388611)
                factor = 1.355818
            Case StringTable.ns(-1266388636)
                factor = 0.112984833
        End Select
        ' Each multiplier converts from the base unit to the target and is close to the reciprocal
        ' of that unit's own factor, for example 0.01 × 100 = 1. Worked case: amount 5 from the
        ' second unit (factor 0.01) to the third (multiplier 1000) gives 5 × 0.01 × 1000 = 50.
        Select Case toUnit
            Case StringTable.ns(-1266387998)
                ' The base unit as target needs no multiplier. CStr formats the Double using the
                ' current culture.
                Return CStr(amount * factor) & StringTable.ns(-1266311117)
            Case StringTable.ns(-1266388015)
                Return CStr(amount * factor * 100) & StringTable.ns(-1266388657)
            Case StringTable.ns(-1266388039)
                Return CStr(amount * factor * 1000) & StringTable.ns(-1266388677)
            Case StringTable.ns(-1266388063)
                Return CStr(amount * factor * 0.001) & StringTable.ns(-1266388681)
            Case StringTable.ns(-1266388088)
                Return CStr(amount * factor * 100000) & StringTable.ns(-1266388701)
            Case StringTable.ns(-1266388359)
                Return CStr(amount * factor * 10000000) & StringTable.ns(-1266388708)
            Case StringTable.ns(-1266388381)
                Return CStr(amount * factor * 100000000) & StringTable.ns(-1266388722)

            Case StringTable.ns(-1266388395)
                Return CStr(amount * factor * 0.101971621) & StringTable.ns(-1266388488)
            Case StringTable.ns(-1266388432)
                Return CStr(amount * factor * 10.19716213) & StringTable.ns(-1266388491)
            Case StringTable.ns(-1266388464)
                Return CStr(amount * factor * 101.971621298) & StringTable.ns(-1266388505)
            Case StringTable.ns(-1266388240)
                Return CStr(amount * factor * 101.971621298) & StringTable.ns(-1266388527)
            Case StringTable.ns(-1266388261)
                Return CStr(amount * factor * 10197.162129779) & StringTable.ns(-1266388531)
            Case StringTable.ns(-1266388281)
                Return CStr(amount * factor * 101971.62129779) & StringTable.ns(-1266388546)

            Case StringTable.ns(-1266388317)
                Return CStr(amount * factor * 11.800994078) & StringTable.ns(-1266388565)
            Case StringTable.ns(-1266388342)
                Return CStr(amount * factor * 141.611928936) & StringTable.ns(-1266388571)
            Case StringTable.ns(-1266388611)
                Return CStr(amount * factor * 0.737562121) & StringTable.ns(-1266388585)
            Case StringTable.ns(-1266388636)
                Return CStr(amount * factor * 8.850745454) & StringTable.ns(-1266388607)
        End Select
        ' This is reached only when toUnit matches no case, so an empty string is returned and
        ' failed is left unchanged.
        Return String.Empty
    End Function


    Public ReadOnly Property Name() As String Implements UCPluginBase.Interfaces.IConversion.Name
        Get
            ' This uses the same key as ConversionName in GetConversionInfo, so the property name
            ' and the info name always match.
            Return StringTable.ns(-1266388877)
        End Get
    End Property


    ''' <summary>
    ''' Builds the descriptor the host reads. It is marked Common, and its items come from the
    ''' source unit list.
    ''' </summary>
    Public Function GetConversionInfo() As UCPluginBase.ConvInfo Implements UCPluginBase.Interfaces.IConversion.GetConversionInfo
        Dim info As New UCPluginBase.ConvInfo

        Dim information As String = StringTable.ns(-1266388884)

        info.Common = True
        info.ConversionName = StringTable.ns(-1266388877)
        info.Information = information
        ' Copies the array into a new list. GetConvertFromList builds a fresh array on each call,
        ' so the list shares nothing with later calls.
        info.ConvItems = GetConvertFromList.ToList
        info.DateAdded = New Date(2010, 9, 26)

        Return info
    End Function
    ''' <summary>
    ''' Each entry must also appear as a Case in both Select blocks of Convert. Otherwise choosing
    ''' it as the source yields 0, and choosing it as the target yields an empty string.
    ''' </summary>
    Public Function GetConvertFromList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertFromList
        Dim units As New List(Of String)


        units.Add(StringTable.ns(-1266387998))
        units.Add(StringTable.ns(-1266388015))
        units.Add(StringTable.ns(-1266388039))
        units.Add(StringTable.ns(-1266388063))
        units.Add(StringTable.ns(-1266388088))
        units.Add(StringTable.ns(-1266388359))
        units.Add(StringTable.ns(-1266388381))
        units.Add(StringTable.ns(-1266388395))
        units.Add(StringTable.ns(-1266388432))
        units.Add(StringTable.ns(-1266388464))
        units.Add(StringTable.ns(-1266388240))
        units.Add(StringTable.ns(-1266388261))
        units.Add(StringTable.ns(-1266388281))

        units.Add(StringTable.ns(-1266388317))
        units.Add(StringTable.ns(-1266388342))
        units.Add(StringTable.ns(-1266388611))
        units.Add(StringTable.ns(-1266388636))

        Return units.ToArray
    End Function
    Public Function GetConvertToList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertToList
        ' Reuses the source list, so any pair of units is allowed, including a unit to itself. In
        ' that case the result is amount × factor × multiplier, which is close to the amount.
        Return Me.GetConvertFromList
    End Function


    ''' <summary>
    ''' No setup is needed because the class keeps no state between calls.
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

    Public Function PerformValidation(ByVal host As UCPluginBase.Interfaces.IHost) As Boolean Implements UCPluginBase.Interfaces.IConversion.PerformValidation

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
    ''' Nothing is added to the State before saving, and AfterOpen reads nothing back, so this
    ''' conversion stores no data of its own.
    ''' </summary>
    Public Sub BeforeSave(ByRef state As UCPluginBase.State, ByVal host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.BeforeSave

    End Sub

    Public Sub AfterOpen(ByVal state As UCPluginBase.State, ByVal host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.AfterOpen

    End Sub

    ''' <summary>
    ''' Every result comes from local arithmetic on constants, so no network access is used.
    ''' </summary>
    Public ReadOnly Property NeedsInternet() As Boolean Implements UCPluginBase.Interfaces.IConversion.NeedsInternet
        Get
            Return False
        End Get
    End Property

    Public Function DefineOtherArgs() As String() Implements UCPluginBase.Interfaces.IConversion.DefineOtherArgs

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

    ''' <summary>
    ''' There is nothing to release, matching the empty Initialize.
    ''' </summary>
    Public Sub DeInitialize(ByRef host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.DeInitialize

    End Sub
End Class
End Namespace
