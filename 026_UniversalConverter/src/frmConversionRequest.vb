''' <summary>
''' Sends a conversion request (name, details and e-mail) through the requests service;
''' frmFeatureRequest sends a feature request the same way.
''' </summary>
Public Class frmConversionRequest
    Inherits Form

    ''' <summary>
    ''' WithEvents is what lets req_PerformRequestCompleted attach to this client's completion
    ''' event.
    ''' </summary>
    Private WithEvents req As New UCRequests.Requests()
    ''' <summary>
    ''' Protected so that frmFeatureRequest can set it to Feature in its own constructor, which runs
    ''' after this one and before any click can send.
    ''' </summary>
    Protected RequestType As UCRequests.RequestType = UCRequests.RequestType.Conversion
    Friend txtName As New TextBox With {.Dock = DockStyle.Top}
    Friend txtDetails As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True}
    Friend txtEmail As New TextBox With {.Dock = DockStyle.Top}
    Friend WithEvents btnSend As New Button With {.Dock = DockStyle.Bottom, .Text = "Send"}

    Sub New()
        Me.Text = "Conversion Request"
        ' The resulting layout from the top is Name, E-mail, then Details filling the rest, with
        ' Send at the bottom.
        Me.Controls.AddRange(New Control() {txtDetails, New Label With {.Dock = DockStyle.Top, .Text = "Details:"}, txtEmail, New Label With {.Dock = DockStyle.Top, .Text = "E-mail:"}, txtName, New Label With {.Dock = DockStyle.Top, .Text = "Name:"}, btnSend})
    End Sub

    Private Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.Click
        ' This stops a duplicate request while the call is pending; the form closes afterwards, so
        ' the button stays disabled.
        btnSend.Enabled = False
        ' RequestType is read at click time, so a derived form sends its own type.
        req.PerformRequestAsync("Universal Converter", RequestType, txtName.Text, txtDetails.Text, txtEmail.Text)
    End Sub

    Private Sub req_PerformRequestCompleted(ByVal sender As Object, ByVal e As UCRequests.PerformRequestCompletedEventArgs) Handles req.PerformRequestCompleted
        ' The result is read only when there is no error, and an error and a False result fail
        ' alike.
        If e.Error IsNot Nothing OrElse e.Result = False Then
            DevExpress.XtraEditors.XtraMessageBox.Show("An error occured when sending the request.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' Using Me.Text as the caption titles the message after the form, which is "Conversion
            ' Request" here and "Feature Request" in the derived form.
            DevExpress.XtraEditors.XtraMessageBox.Show("Request sent successfully!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        Me.Close()
    End Sub
End Class
