' Implements the IConversion member saying whether the zero-result dialogue is disabled, for
' capacitance conversions.
Imports UCPluginBase.Interfaces

Namespace Conversions
    <System.Serializable()> Partial Public NotInheritable Class Capacitance
        Implements IConversion

#Region "IConversion implementation"
        ReadOnly Property DisableZeroResultDialogue As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableZeroResultDialogue
            Get
                ' False keeps the zero-result dialogue enabled here.
                Return False
            End Get
        End Property
#End Region

    End Class
End Namespace
