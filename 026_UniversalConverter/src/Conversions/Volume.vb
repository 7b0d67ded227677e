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


    End Class

End Namespace
