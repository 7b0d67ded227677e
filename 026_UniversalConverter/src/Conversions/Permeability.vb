' Converts magnetic permeability among five units in two steps. The source unit picks a factor
' that brings the value into the HEnRm unit, and the target unit picks a second factor that takes
' it out again. The casts store the from-item's text in the local named convertto and the
' to-item's text in convertfrom. As a result, the first If chain is driven by the source unit and
' the second by the target unit. Results in any unit other than HEnRm carry a suffix made of a
' message plus the lowercased target name.
Imports UCPluginBase
Imports UCPluginBase.Interfaces

Namespace Conversions
    <Serializable()>
    Public NotInheritable Class Permeability
        Implements IConversion

        ''' <summary>
        ''' Cast failures are handled as in the oven conversion, returning the invalid-entry message
        ''' with encounterederror set. The options argument is never read.
        ''' </summary>
        Public Function Convert(ByVal host As UCPluginBase.Interfaces.IHost, ByVal value As Object, ByVal convertfromitem As Object, ByVal converttoitem As Object, ByVal options As Object(), ByRef encounterederror As Boolean) As String Implements UCPluginBase.Interfaces.IConversion.Convert
            Dim result As String
            Dim convertto As String = String.Empty
            Dim convertfrom As String = String.Empty

            Dim input As Double = 0
            Dim invex As InvalidCastException
            Dim ex As Exception

            Try
                ' The from-item's text lands in convertto and the to-item's text in convertfrom.
                ' The rest of the method relies on this crossing, because hp is first set from
                ' convertto to pick the source factor.
                convertto = CType(convertfromitem, String)
                convertfrom = CType(converttoitem, String)
                input = CType(value, Double)
            Catch invex
                host.ShowInvalidEntryError(Me)
                encounterederror = True
                result = host.InvalidEntryErrorMessage
                Return result
            Catch ex
                MessageBoxes.ShowConversionError(Me, ex)
                encounterederror = True
                result = Messages.UnexpectedErrorMessage
                Return result
            End Try

            'Do Conversion
            Dim multi As Double = 0
            ' multi starts at 0, so a source name matching none of the five units leaves it at 0,
            ' and any recognised target then yields zero followed by its suffix.
            Dim hp As String = convertto
            If hp = Messages("HEnRm") Then
                ' HEnRm is the common unit that every conversion passes through, so its factor is
                ' 1.
                multi = 1
            ElseIf hp = Messages("HEnMm") Then
                multi = 0.0000000000572135

            ElseIf hp = Messages("HEnInm") Then
                multi = 0.0000000000574525

            ElseIf hp = Messages("GEnRmInMa") Then
                multi = 0.00000000000145322

            ElseIf hp = Messages("GEnRmInMae") Then
                multi = 0.00000000000145929
            End If
            hp = convertfrom
            ' Example: 2 in HEnRm to HEnMm gives 2 × 1 × 17478392340.0 = 34956784680, then the
            ' suffix. Going back, 2 in HEnMm to HEnRm gives 2 × 0.0000000000572135 = 1.14427E-10.
            ' Each target factor is close to the reciprocal of the matching source factor;
            ' 0.0000000000572135 × 17478392340.0 is about 1.
            If hp = Messages("HEnRm") Then
                ' A result in HEnRm gets only the relative suffix, with no unit name appended.
                Return (input * multi) & Messages("PermeabilityRelative")
            ElseIf hp = Messages("HEnMm") Then
                ' Here convertfrom holds the target name, so its lowercased text names the unit at
                ' the end of the result.
                Return (input * multi * 17478392340.0) & Messages("PermeabilityAbsolute") & convertfrom.ToLower()
            ElseIf hp = Messages("HEnInm") Then
                Return (input * multi * 17405682960.0) & Messages("PermeabilityAbsolute") & convertfrom.ToLower()
            ElseIf hp = Messages("GEnRmInMa") Then
                Return (input * multi * 688127055800.0) & Messages("PermeabilityAbsolute") & convertfrom.ToLower()
            ElseIf hp = Messages("GEnRmInMae") Then
                Return (input * multi * 685264752000.0) & Messages("PermeabilityAbsolute") & convertfrom.ToLower()
            End If

            ' Reached when the target name matches none of the five units. The caller gets an
            ' empty string and encounterederror is not set.
            Return [String].Empty
        End Function

        Public ReadOnly Property Name() As String Implements UCPluginBase.Interfaces.IConversion.Name
            Get
                Return Messages("Permeability")
            End Get
        End Property

        ''' <summary>
        ''' Unlike the oven conversion, Common is False here. ConvItems again mirrors
        ''' GetConvertFromList.
        ''' </summary>
        Public Function GetConversionInfo() As ConvInfo Implements IConversion.GetConversionInfo
            Dim ci As New ConvInfo()

            Dim blurb As String = Messages("PermeabilityBlurb")

            ci.Common = False
            ci.ConversionName = Messages("Permeability")
            ci.Information = blurb
            ci.ConvItems = GetConvertFromList().ToList()
            ci.DateAdded = New Date(2010, 8, 29)

            Return ci
        End Function

        ''' <summary>
        ''' These five names must match both If chains in Convert: the first picks the source factor
        ''' and the second picks the target factor.
        ''' </summary>
        Public Function GetConvertFromList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertFromList
            Dim list As New List(Of String)

            list.Add(Messages("HEnRm"))
            list.Add(Messages("HEnMm"))
            list.Add(Messages("HEnInm"))
            list.Add(Messages("GEnRmInMa"))
            list.Add(Messages("GEnRmInMae"))

            Return list.ToArray()
        End Function

        Public Function GetConvertToList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertToList
            ' Using the same list both ways allows all 25 pairings, including a unit with itself.
            ' Such a pairing returns nearly the input, because its two factors almost cancel.
            Return GetConvertFromList()
        End Function

        ''' <summary>
        ''' The class holds no fields, so there is nothing to set up here or to release in
        ''' DeInitialize.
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

        Public Sub BeforeSave(ByRef state As UCPluginBase.State, ByVal host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.BeforeSave

        End Sub

        Public Sub AfterOpen(ByVal state As UCPluginBase.State, ByVal host As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.AfterOpen

        End Sub

        Public ReadOnly Property NeedsInternet() As Boolean Implements UCPluginBase.Interfaces.IConversion.NeedsInternet
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Convert never reads its options argument, so no extra arguments are declared.
        ''' </summary>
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

        Public Sub DeInitialize(ByRef e As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.DeInitialize

        End Sub

    End Class
End Namespace
