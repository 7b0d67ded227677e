''' <summary>
''' Asks for the name a template is saved under.
''' </summary>
Public Class frmTemplateName
    Inherits Form

    Friend txtName As New TextBox With {.Dock = DockStyle.Top}
    Friend btnOK As New Button With {.Dock = DockStyle.Bottom, .Text = "OK", .DialogResult = DialogResult.OK}

    Sub New()
        Me.Text = "Template Name"
        Me.Height = 120
        Me.AcceptButton = btnOK
        Me.Controls.AddRange(New Control() {txtName, New Label With {.Dock = DockStyle.Top, .Text = "Name:"}, btnOK})
    End Sub
End Class
