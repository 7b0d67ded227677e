''' <summary>
''' Handles the form's Load event with an empty handler, so loading runs no extra code.
''' </summary>
Public Class PresetName

    Private Sub PresetName_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub
End Class
