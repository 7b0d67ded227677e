Public Class NoteName

    ''' <summary>
    ''' The dialog closes through btnOK's DialogResult of OK, not this handler.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

    End Sub
End Class
