Public Class CodeFinderPopup
    Private Sub CodeFinderPopup_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Bring the popup to the front and give it focus once loaded.
        Me.Activate()
    End Sub
End Class
