#Region " Option Statements "

Option Explicit On
Option Strict On
Option Infer Off

#End Region

#Region " Imports "

Imports DevExpress.XtraEditors

#End Region

Public Class ImportExport

#Region " Control Events Handles "

    ''' <summary>
    ''' Opens one settings dialog picked by the radio buttons, then closes this form.
    ''' </summary>
    Private Sub btnOkay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOkay.Click
        ' Both options share radio group 0, so anything but Export runs Import.
        If radExport.Checked Then
            DateSource.GetSettings().SaveSettingsDialog()
        Else
            BusinessLevel.UCSettings.OpenSettingsDialog()
        End If
        ' Nothing the dialog call returns is checked, so this form closes once that call finishes.
        Me.Close()
    End Sub

#End Region

End Class
