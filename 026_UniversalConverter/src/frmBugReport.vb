''' <summary>
''' Sends a bug report (its type, a description and an e-mail address) through the error-reporting
''' service.
''' </summary>
Public Class frmBugReport
    Inherits Form

    ''' <summary>
    ''' WithEvents is what lets er_SendBugReportCompleted below attach to this client's completion
    ''' event through its Handles clause.
    ''' </summary>
    Private WithEvents er As New UCErrorReporting.ErrorReporting()
    Friend cboBugType As New ComboBox With {.Dock = DockStyle.Top, .DropDownStyle = ComboBoxStyle.DropDownList}
    Friend txtDescription As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True}
    Friend txtEmail As New TextBox With {.Dock = DockStyle.Top}
    Friend WithEvents btnSend As New Button With {.Dock = DockStyle.Bottom, .Text = "Send"}

    Sub New()
        Me.Text = "Report a Bug"
        ' Binding to every BugTypes value makes each list item a boxed BugTypes, so btnSend_Click
        ' can cast SelectedItem straight back with CType.
        cboBugType.DataSource = [Enum].GetValues(GetType(UCErrorReporting.BugTypes))
        ' Docking follows this order: txtDescription is first and Fill, so it takes whatever space
        ' is left once the Top labels and boxes and the Bottom button are placed.
        Me.Controls.AddRange(New Control() {txtDescription, New Label With {.Dock = DockStyle.Top, .Text = "Description:"}, txtEmail, New Label With {.Dock = DockStyle.Top, .Text = "E-mail:"}, cboBugType, btnSend})
    End Sub

    Private Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.Click
        ' The button is disabled so a second report cannot start while one is pending; it is never
        ' turned back on, because the completion handler closes the form.
        btnSend.Enabled = False
        er.SendBugReportAsync("Universal Converter", CType(cboBugType.SelectedItem, UCErrorReporting.BugTypes), txtDescription.Text, txtEmail.Text)
    End Sub

    Private Sub er_SendBugReportCompleted(ByVal sender As Object, ByVal e As UCErrorReporting.SendBugReportCompletedEventArgs) Handles er.SendBugReportCompleted
        ' OrElse means Result is read only when no error came back; a transport error and a False
        ' result get the same message.
        If e.Error IsNot Nothing OrElse e.Result = False Then
            DevExpress.XtraEditors.XtraMessageBox.Show("An error occured when sending the bug report.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Bug report sent successfully!", "Report a Bug", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        ' The form closes on success and on failure alike, so each opening sends at most one
        ' report.
        Me.Close()
    End Sub
End Class
