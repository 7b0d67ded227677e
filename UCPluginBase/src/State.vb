Namespace UCPluginBase

    ''' <summary>
    ''' What the main screen shows for a conversion (input, the two units and the conversion itself):
    ''' kept for undo, handed to a plug-in before a save and after an open, and saved with the document.
    ''' </summary>
    <Serializable()> Public Structure State
        Public Sub New(ByVal data As Object, ByVal convertFrom As Object, ByVal convertTo As Object, ByVal conversion As Interfaces.IConversion, ByVal otherArgs As Object())
            Me.Data = data : Me.ConvertFrom = convertFrom : Me.ConvertTo = convertTo : Me.Conversion = conversion : Me.OtherArgs = otherArgs
        End Sub

        Public Property Data As Object
        Public Property ConvertFrom As Object
        Public Property ConvertTo As Object
        Public Property Conversion As Interfaces.IConversion
        Public Property OtherArgs As Object()

        Public Shared Operator =(ByVal left As State, ByVal right As State) As Boolean
            Return Object.Equals(left.Data, right.Data) AndAlso Object.Equals(left.ConvertFrom, right.ConvertFrom) AndAlso Object.Equals(left.ConvertTo, right.ConvertTo) AndAlso Object.ReferenceEquals(left.Conversion, right.Conversion)
        End Operator

        Public Shared Operator <>(ByVal left As State, ByVal right As State) As Boolean
            Return Not left = right
        End Operator
    End Structure

    ''' <summary>What a conversion tells about itself in the conversion information dialog.</summary>
    <Serializable()> Public Class ConvInfo
        Public Property ConversionName As String
        Public Property DateAdded As Date
        Public Property Common As Boolean
        Public Property Information As String
        Public Property ConvItems As List(Of String)
    End Class

End Namespace
