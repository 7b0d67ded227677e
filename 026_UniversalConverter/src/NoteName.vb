Public Class NoteName

    ' The older notes form (MyNotes) reads the name box under this name.
    Friend ReadOnly Property txtFile As DevExpress.XtraEditors.TextEdit
        Get
            Return tbNoteName
        End Get
    End Property

    ''' <summary>
    ''' The dialog closes through btnOK's DialogResult of OK, not this handler.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

    End Sub
End Class
