''' <summary>
''' Asks for the name and e-mail address sent with an error report.
''' </summary>
Public Class frmEnterDetails
    Inherits Form

    Friend txtAddress As New TextBox With {.Dock = DockStyle.Top}
    Friend ctlAddress As New TextBox With {.Dock = DockStyle.Top}
    Friend btnOK As New Button With {.Dock = DockStyle.Bottom, .Text = "OK", .DialogResult = DialogResult.OK}

    Sub New()
        Me.Text = "Your Details"
        Me.Height = 160
        Me.AcceptButton = btnOK
        Me.Controls.AddRange(New Control() {ctlAddress, New Label With {.Dock = DockStyle.Top, .Text = "E-mail:"}, txtAddress, New Label With {.Dock = DockStyle.Top, .Text = "Name:"}, btnOK})
    End Sub
End Class
