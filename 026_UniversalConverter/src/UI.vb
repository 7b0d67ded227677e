''' <summary>
''' Sets properties and calls methods of controls from any thread, on the control's own thread.
''' </summary>
Public Module UI

    Public Sub SetProperty(ByVal target As Control, ByVal name As String, ByVal value As Object)
        If target.InvokeRequired Then
            target.Invoke(New Action(Of Control, String, Object)(AddressOf SetProperty), target, name, value)
            Return
        End If
        Dim prop As Reflection.PropertyInfo = target.GetType().GetProperty(name)
        If prop IsNot Nothing Then prop.SetValue(target, value, Nothing)
    End Sub

    Public Sub CallMethod(ByVal target As Control, ByVal name As String)
        If target.InvokeRequired Then
            target.Invoke(New Action(Of Control, String)(AddressOf CallMethod), target, name)
            Return
        End If
        target.GetType().GetMethod(name, Type.EmptyTypes).Invoke(target, Nothing)
    End Sub

End Module
