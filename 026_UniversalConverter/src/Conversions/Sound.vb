' Converts a numeric value between three units of one quantity and returns the result as text with
' a unit suffix, as a plugin for the host's IConversion interface. The host first calls
' GetConversionInfo and the unit-list methods to fill its choices, then calls Convert with the
' entry and the two picked unit names. Convert scales the value to a common base with one factor
' and then rescales it for the target unit. The class keeps no state between calls, and its
' remaining members return fixed answers or do nothing.
Imports UCPluginBase
Imports UCPluginBase.Interfaces
Namespace Conversions
<Serializable()> _
Public NotInheritable Class Sound
    Implements IConversion

    ''' <summary>
    ''' The caller passes in hasError, and it is set to True only on the two failure paths. Each
    ''' success path leaves it as the caller set it.
    ''' </summary>
    Public Function Convert(e As Interfaces.IHost, input As Object, convertFrom As Object, convertTo As Object, ex() As Object, ByRef hasError As Boolean) As String Implements Interfaces.IConversion.Convert
        Dim fromUnit As String = String.Empty
        Dim toUnit As String = String.Empty
        Dim value As Double = 0
        Try
            ' These assignments convert implicitly from Object, so an entry that cannot become a
            ' Double or String throws here before any arithmetic runs.
            fromUnit = convertFrom
            toUnit = convertTo
            value = input
        Catch castError As InvalidCastException
            ' A cast failure goes to the host's own invalid-entry dialog and message. Any other
            ' exception gets the generic conversion-error box.
            e.ShowInvalidEntryError(Me)
            hasError = True
            Return e.InvalidEntryErrorMessage
        Catch otherError As Exception
            MessageBoxes.ShowConversionError(Me, otherError)
            hasError = True
            Return StringTable.ns(-1266328834)
        End Try

        ' Factor stays 0 if fromUnit matches no listed unit, so such input always yields a zero
        ' result rather than an error.
        Dim factor As Double = 0
        ' The factor maps the source unit onto the second unit's scale, which has factor 1 and
        ' acts as the base.
        Select Case fromUnit
            Case StringTable.ns(-1266312788)
                factor = 10
            Case StringTable.ns(-1266312802)
                factor = 1
            Case StringTable.ns(-1266312819)
                factor = 8.686000004
        End Select

        ' Each target multiplies by the inverse of its own source factor. For example, 3 in the
        ' first unit gives 3 × 10 = 30 in the second unit and 3 × 10 × 0.1 = 3 back in the first.
        Select Case toUnit
            Case StringTable.ns(-1266312788)
                Return (value * factor * 0.1) & StringTable.ns(-1266313102)
            Case StringTable.ns(-1266312802)
                Return (value * factor) & StringTable.ns(-1266313109)
            Case StringTable.ns(-1266312819)
                ' Going from the third unit to itself gives 8.686000004 × 0.115127792, which is
                ' about 1.000000001. Round trips through this unit therefore return the input only
                ' approximately.
                Return (value * factor * 0.115127792) & StringTable.ns(-1266313119)
        End Select

        ' This is reached only when toUnit matches none of the three listed units.
        Return String.Empty
    End Function

    Public ReadOnly Property Name As String Implements Interfaces.IConversion.Name
        Get
            Return StringTable.ns(-1266313121)
        End Get
    End Property

    Public Function GetConversionInfo() As UCPluginBase.ConvInfo _
                          Implements Interfaces.IConversion.GetConversionInfo
        ' Common and ConvItems describe this conversion to the host. ConvItems reuses the same
        ' unit list that Convert matches on.
        Dim cnvinfo As New UCPluginBase.ConvInfo
        Dim information As String = _
            StringTable.ns(-1266313141)
        With cnvinfo
            .Common = True
            .ConversionName = Name
            .Information = information
            .ConvItems = GetConvertFromList.ToList
            .DateAdded = New Date(2010, 8, 29)
        End With
        Return cnvinfo
    End Function

    ''' <summary>
    ''' The order of these entries sets the order the host shows them in. They must stay identical
    ''' to the Case labels in Convert, or a selected unit will fall through unmatched.
    ''' </summary>
    Public Function GetConvertFromList() As String() Implements Interfaces.IConversion.GetConvertFromList
        Dim x As New List(Of String)
        x.Add(StringTable.ns(-1266312788))
        x.Add(StringTable.ns(-1266312802))
        x.Add(StringTable.ns(-1266312819))
        Return x.ToArray
    End Function

    Public Function GetConvertToList() As String() Implements Interfaces.IConversion.GetConvertToList
        ' Every unit can be both source and target, including converting a unit to itself.
        Return GetConvertFromList()
    End Function

    Public Sub Initialize(ByRef e As Interfaces.IHost) _
                            Implements Interfaces.IConversion.Initialize
    End Sub

    Public ReadOnly Property GetExtraInfo As String _
                               Implements Interfaces.IConversion.GetExtraInfo
        Get
            Return String.Empty
        End Get
    End Property

    Public ReadOnly Property OverrideDefaultValidation As Boolean _
                                Implements Interfaces.IConversion.OverrideDefaultValidation
        Get
            Return False
        End Get
    End Property

    Public Function PerformValidation(e As Interfaces.IHost) As Boolean _
                            Implements Interfaces.IConversion.PerformValidation
    End Function

    Public ReadOnly Property AllowsSave As Boolean _
                             Implements Interfaces.IConversion.AllowsSave
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property OverrideDefaultOpen As Boolean _
                                Implements Interfaces.IConversion.OverrideDefaultOpen
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property OverrideDefaultSave As Boolean _
                                Implements Interfaces.IConversion.OverrideDefaultSave
        Get
            Return False
        End Get
    End Property

    Public Sub BeforeSave(ByRef e As State, input As Interfaces.IHost) _
                             Implements Interfaces.IConversion.BeforeSave
    End Sub

    Public Sub AfterOpen(e As State, input As Interfaces.IHost) _
                            Implements Interfaces.IConversion.AfterOpen
    End Sub

    Public ReadOnly Property NeedsInternet As Boolean _
                                Implements Interfaces.IConversion.NeedsInternet
        Get
            Return False
        End Get
    End Property


    Public Function DefineOtherArgs() As String() _
                            Implements Interfaces.IConversion.DefineOtherArgs
        ' No extra arguments are defined, so Convert does not read its ex parameter.
        Return Nothing
    End Function

    Public ReadOnly Property DisableInvert As Boolean _
                             Implements Interfaces.IConversion.DisableInvert
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property DisableZeroResultDialogue As Boolean _
                             Implements Interfaces.IConversion.DisableZeroResultDialogue
        Get
            Return False
        End Get
    End Property

    Public Sub DeInitialize(ByRef e As Interfaces.IHost) _
                                Implements Interfaces.IConversion.DeInitialize

    End Sub
End Class
End Namespace
