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

End Class

End Namespace
