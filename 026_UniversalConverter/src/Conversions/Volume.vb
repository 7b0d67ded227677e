Imports UCPluginBase.Interfaces

Namespace Conversions
    <Serializable()> _
    Partial Public NotInheritable Class Volume
        Implements IConversion

#Region "Interface Properties"
        Public ReadOnly Property DisableZeroResultDialogue As Boolean Implements IConversion.DisableZeroResultDialogue
            Get
                ' False keeps the zero-result dialogue enabled for volume conversions.
                Return False
            End Get
        End Property


#End Region

        ''' <summary>
        ''' Converts through the litre: the value times the from-unit's size in litres, divided by the
        ''' to-unit's size, followed by a space and the to-unit's name. The customary units are the US
        ''' ones (the barrel is the oil barrel of 42 gallons). Units whose size nothing in the program
        ''' gives get no result.
        ''' </summary>
        Public Function Convert(ByVal Host As IHost, ByVal InValue As Object, ByVal FromConversion As Object, ByVal ToConversion As Object, ByVal OtherArgs() As Object, ByRef HasError As Boolean) As String Implements IConversion.Convert
            Dim value As Double
            Try
                value = InValue
            Catch ex As InvalidCastException
                Host.ShowInvalidEntryError(Me)
                HasError = True
                Return Host.InvalidEntryErrorMessage
            End Try
            Dim fromSize As Double = Litres(CStr(FromConversion)), toSize As Double = Litres(CStr(ToConversion))
            If fromSize = 0 OrElse toSize = 0 Then Return String.Empty
            Return value * fromSize / toSize & " " & CStr(ToConversion)
        End Function

        Private Shared Function Litres(ByVal unit As String) As Double
            Select Case unit
                Case "Liters", "Cubic Decimeters" : Return 1
                Case "Milliliters", "Cubic Centimeters" : Return 0.001
                Case "Fluid Ounces" : Return 0.0295735295625
                Case "Cups" : Return 0.2365882365
                Case "Pints" : Return 0.473176473
                Case "Quarts" : Return 0.946352946
                Case "Gallons" : Return 3.785411784
                Case "Cubic Meters", "Kiloliters" : Return 1000
                Case "Cubic Millimeters" : Return 0.000001
                Case "Cubic Kilometers" : Return 1000000000000.0
                Case "Acre-Inches" : Return 102790.15312896
                Case "Cubic Feet" : Return 28.316846592
                Case "Cubic Yards" : Return 764.554857984
                Case "Cubic Miles" : Return 4168181825440.58
                Case "Minims" : Return 0.000061611519921875
                Case "Drams" : Return 0.0036966911953125
                Case "Barrels" : Return 158.987294928
                Case "Gill" : Return 0.11829411825
            End Select
            Return 0
        End Function



    End Class

End Namespace
