' Converts a resolution value between pixels per metre, pixels per kilometre, pixels per inch and
' dots per inch. Convert first scales the input to pixels per metre using the source unit, then
' scales that value to the target unit and appends the unit's suffix. GetConvertFromList supplies
' the four unit names and GetConvertToList returns the same list, so the labels in both Select
' Case blocks must match those strings exactly. The other members return fixed settings for the
' host.
Imports UCPluginBase

Namespace Conversions
    <Serializable()>
    Public NotInheritable Class ImageResolution
        Implements Interfaces.IConversion

        Public ReadOnly Property DisableZeroResultDialogue As Boolean Implements Interfaces.IConversion.DisableZeroResultDialogue
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' By holds the source unit, [Do] the target unit and InputObject the value. Input that
        ''' cannot be cast to Double goes to the host's invalid-entry error.
        ''' </summary>
        Public Function Convert(ByVal e As Interfaces.IHost, ByVal InputObject As Object, ByVal By As Object, ByVal [Do] As Object, ByVal ex() As Object, ByRef WasHandled As Boolean) As String Implements Interfaces.IConversion.Convert
            Dim ConversionMethod As String = String.Empty
            Dim MeasurementMethod As String = String.Empty
            Dim ActualEntryString As Double = 0.0
            Try
                ConversionMethod = CType(By, String)
                MeasurementMethod = CType([Do], String)
                ActualEntryString = CType(InputObject, Double)
            Catch ex1 As InvalidCastException
                e.ShowInvalidEntryError(Me)
                WasHandled = True
                Return e.InvalidEntryErrorMessage
            Catch ex2 As Exception
                MessageBoxes.ShowConversionError(Me, ex2)
                WasHandled = True
                Return "Miscellaneous Error"
            End Try
            ' ModifierValue converts the source to pixels per metre: 1 for Generic, 0.001 for per
            ' kilometre (1 km = 1000 m), and 39.37007874 for both per-inch units (1 m is about
            ' 39.37 in). A source not listed here leaves the modifier at 0, so every result is
            ' then 0.
            Dim ModifierValue As Double = 0.0
            Select Case ConversionMethod
                Case "Generic"
                    ModifierValue = 1
                Case "Pixels Per Kilometre (PPK or PPkm)"
                    ModifierValue = 0.001
                Case "Pixels Per Inch (PPI)"
                    ModifierValue = 39.37007874
                Case "Dots Per Inch (DPI)"
                    ModifierValue = 39.37007874
            End Select
            ' The target factor reverses the metre step: 1000 for per kilometre and 0.0254 (metres
            ' per inch) for PPI and DPI. For example, 300 PPI to PPK gives 300 times 39.37007874
            ' times 1000, about 11811023.6 ppk. Since PPI and DPI share the same factors, 300 PPI
            ' to DPI comes back as about 300 dpi.
            Select Case MeasurementMethod
                Case "Generic"
                    ' CType formats the Double with the current culture, so the decimal separator
                    ' follows the user's locale.
                    Return CType(ActualEntryString * ModifierValue, String) & " px/m"
                Case "Pixels Per Kilometre (PPK or PPkm)"
                    Return CType(ActualEntryString * ModifierValue * 1000, String) & " ppk"
                Case "Pixels Per Inch (PPI)"
                    Return CType(ActualEntryString * ModifierValue * 0.0254, String) & " ppi"
                Case "Dots Per Inch (DPI)"
                    Return CType(ActualEntryString * ModifierValue * 0.0254, String) & " dpi"
                ' An unknown target returns an empty string and leaves WasHandled as the caller
                ' passed it.
                Case Else
                    Return String.Empty
            End Select
        End Function

        Public ReadOnly Property Name As String Implements Interfaces.IConversion.Name
            Get
                Return "Adjust image resolution"
            End Get
        End Property

        Public Function GetConversionInfo() As ConvInfo Implements Interfaces.IConversion.GetConversionInfo
            Dim GCI As New ConvInfo
            Dim Information As String = "Understanding the concept of an image and its measuremnts" & System.Environment.NewLine &
                "can be tricky. This simply converts from the most common lists, into the most used."
            GCI.Common = True
            GCI.ConversionName = "Adjust image resolution"
            GCI.Information = Information
            GCI.ConvItems = GetConvertFromList.ToList
            Dim AddedOn As New DateTime(2010, 8, 29)
            GCI.DateAdded = AddedOn
            Return GCI
        End Function

        ''' <summary>
        ''' These strings are the keys matched in both switches of Convert.
        ''' </summary>
        Public Function GetConvertFromList() As String() Implements Interfaces.IConversion.GetConvertFromList
            Dim Output As New List(Of String)
            Output.Add("Generic")
            Output.Add("Pixels Per Kilometre (PPK or PPkm)")
            Output.Add("Pixels Per Inch (PPI)")
            Output.Add("Dots Per Inch (DPI)")
            Return Output.ToArray
        End Function

        ''' <summary>
        ''' Source and target share one list, because every unit converts to every other unit.
        ''' </summary>
        Public Function GetConvertToList() As String() Implements Interfaces.IConversion.GetConvertToList
            Return GetConvertFromList()
        End Function

        Public Sub Initialize(ByRef e As Interfaces.IHost) Implements Interfaces.IConversion.Initialize

        End Sub

        Public ReadOnly Property GetExtraInfo As String Implements Interfaces.IConversion.GetExtraInfo
            Get
                Return String.Empty
            End Get
        End Property

        Public ReadOnly Property OverrideDefaultValidation As Boolean Implements Interfaces.IConversion.OverrideDefaultValidation
            Get
                Return False
            End Get
        End Property

        Public Function PerformValidation(ByVal e As Interfaces.IHost) As Boolean Implements Interfaces.IConversion.PerformValidation

        End Function

        Public ReadOnly Property AllowsSave As Boolean Implements Interfaces.IConversion.AllowsSave
            Get
                Return True
            End Get
        End Property

        Public ReadOnly Property OverrideDefaultOpen As Boolean Implements Interfaces.IConversion.OverrideDefaultOpen
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property OverrideDefaultSave As Boolean Implements Interfaces.IConversion.OverrideDefaultSave
            Get
                Return False
            End Get
        End Property

        Public Sub BeforeSave(ByRef e As State, ByVal Host As Interfaces.IHost) Implements Interfaces.IConversion.BeforeSave

        End Sub

        Public Sub AfterOpen(ByVal e As State, ByVal Host As Interfaces.IHost) Implements Interfaces.IConversion.AfterOpen

        End Sub

        Public ReadOnly Property NeedsInternet As Boolean Implements Interfaces.IConversion.NeedsInternet
            Get
                Return False
            End Get
        End Property

        Public Function DefineOtherArgs() As String() Implements Interfaces.IConversion.DefineOtherArgs
            Return Nothing
        End Function

        Public ReadOnly Property DisableInvert As Boolean Implements Interfaces.IConversion.DisableInvert
            Get
                Return False
            End Get
        End Property

        Public Sub DeInitialize(ByRef e As Interfaces.IHost) Implements Interfaces.IConversion.DeInitialize

        End Sub

    End Class
End Namespace
