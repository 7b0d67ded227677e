''' <summary>
''' Name prompt that stores the entered text in Globals.documentName when OK is clicked, then hides
''' rather than closes, and refills the "Document6" default each time it is shown.
''' </summary>
Public Class DocumentName
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Globals.documentName = tbDocName.Text
        Me.Hide()
    End Sub
    Private Sub DocumentName_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        tbDocName.Focus()
    End Sub
    Private Sub DocumentName_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        tbDocName.Text = "Document6"
        tbDocName.Focus()
    End Sub
End Class
