Imports UCPluginBase.Interfaces
Imports UCPluginBase.Classes

Namespace Conversions

<Serializable()> Partial Public NotInheritable Class ElectricCurrent : Implements IConversion

#Region " Properties "

    Public ReadOnly Property DisableZeroResultDialogue As Boolean Implements IConversion.DisableZeroResultDialogue
        Get
            ' Always False, so the zero-result dialogue stays enabled for electric current.
            Return False
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Converts through the ampere-second (coulomb): the value times the from-unit's size, divided by
    ''' the to-unit's size, followed by a space and the to-unit's name. The units come in the order of
    ''' GetConvertFromList, which is that of the ElectricCurrentCPL part's lists (ampere bit, hour,
    ''' minute, second, year, electrostatic unit, electromagnetic unit, elementary charge per second,
    ''' then the mega, micro and milli forms). The ampere bit has no size given anywhere, so it gets
    ''' no result.
    ''' </summary>
    Public Function Convert(ByVal Host As IHost, ByVal FromValue As Object, ByVal ConvertFrom As Object, ByVal ConvertTo As Object, ByVal OtherArguments() As Object, ByRef HasError As Boolean) As String Implements IConversion.Convert
        Dim value As Double
        Try
            value = FromValue
        Catch ex As InvalidCastException
            Host.ShowInvalidEntryError(Me)
            HasError = True
            Return Host.InvalidEntryErrorMessage
        End Try
        Dim units As String() = GetConvertFromList()
        Dim sizes As Double() = {0, 3600, 60, 1, 31557600, 3.335640952E-10, 10, 1.602176634E-19,
                                 0, 3600000000.0, 60000000, 1000000, 0.0003335640952, 10000000,
                                 0, 0.0036, 0.00006, 0.000001, 31.5576, 3.335640952E-16, 0.00001,
                                 0, 3.6, 0.06, 0.001, 31557.6, 3.335640952E-13, 0.01}
        Dim fromIndex As Integer = Array.IndexOf(units, CStr(ConvertFrom))
        Dim toIndex As Integer = Array.IndexOf(units, CStr(ConvertTo))
        If fromIndex < 0 OrElse toIndex < 0 OrElse sizes(fromIndex) = 0 OrElse sizes(toIndex) = 0 Then Return String.Empty
        Return value * sizes(fromIndex) / sizes(toIndex) & " " & units(toIndex)
    End Function


End Class

End Namespace
