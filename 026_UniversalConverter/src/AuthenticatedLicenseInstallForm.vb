' Stand-in for the licensing component: no licence server can be reached here, so no key is ever
' validated. The locator finds no valid licence and the install form refuses every key; nothing
' here makes the program licensed.

''' <summary>
''' A licence as the program reads it: only its key is used.
''' </summary>
Public Class LicenseInfo
    Public Property Key As String
End Class

''' <summary>
''' Looks for the product's licence in the given folder. With no licence server to validate a
''' licence file against, none is found valid.
''' </summary>
Public Class LicenseFileLocator
    Public Function Locate(ByVal product As String, ByVal folder As String, ByVal searchSubFolders As Boolean) As LicenseInfo
        Return Nothing
    End Function
End Class

''' <summary>
''' Asks for a licence key. The key would be validated by the licence server, which always
''' refuses, so the dialog returns Nothing.
''' </summary>
Public Class AuthenticatedLicenseInstallForm
    Inherits Form

    Friend txtKey As New TextBox With {.Dock = DockStyle.Top}
    Friend WithEvents btnInstall As New Button With {.Dock = DockStyle.Bottom, .Text = "Install"}

    Sub New()
        Me.Text = "Install Licence"
        Me.Height = 140
        Me.Controls.AddRange(New Control() {txtKey, New Label With {.Dock = DockStyle.Top, .Text = "Licence key:"}, btnInstall})
    End Sub

    Public Overloads Function ShowDialog(ByVal licenseFolder As String, ByVal current As LicenseInfo) As LicenseInfo
        MyBase.ShowDialog()
        Return Nothing
    End Function

    Private Sub btnInstall_Click(sender As Object, e As EventArgs) Handles btnInstall.Click
        DevExpress.XtraEditors.XtraMessageBox.Show("The licence key could not be validated.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Me.Close()
    End Sub
End Class
