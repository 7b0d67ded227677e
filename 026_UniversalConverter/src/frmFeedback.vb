''' <summary>
''' Sends the user's feedback (name, e-mail, comments, best features, improvements and a rating)
''' through the feedback service.
''' </summary>
Public Class frmFeedback
    Inherits Form

    ''' <summary>
    ''' WithEvents is what lets fb_SendFeedbackCompleted handle this client's completion event.
    ''' </summary>
    Private WithEvents fb As New UCFeedback.Feedback()
    Friend txtName As New TextBox With {.Dock = DockStyle.Top}
    Friend txtEmail As New TextBox With {.Dock = DockStyle.Top}
    ''' <summary>
    ''' These boxes are docked Top, so their height stays as set rather than stretching; without a
    ''' Height of 60 each multiline box would keep a single-line height.
    ''' </summary>
    Friend txtComments As New TextBox With {.Dock = DockStyle.Top, .Multiline = True, .Height = 60}
    Friend txtBestFeatures As New TextBox With {.Dock = DockStyle.Top, .Multiline = True, .Height = 60}
    Friend txtImprovements As New TextBox With {.Dock = DockStyle.Top, .Multiline = True, .Height = 60}
    Friend cboRating As New ComboBox With {.Dock = DockStyle.Top, .DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents btnSend As New Button With {.Dock = DockStyle.Bottom, .Text = "Send"}

    Sub New()
        Me.Text = "Feedback"
        ' The fixed height of 480 leaves room for six stacked labels and boxes plus the button.
        Me.Height = 480
        ' Binding the Rating values to a DropDownList selects the first value at once, so
        ' SelectedItem is a Rating even if the user never opens the list.
        cboRating.DataSource = [Enum].GetValues(GetType(UCFeedback.Rating))
        ' Docked controls stack from the last added, so the list runs bottom to top.
        Me.Controls.AddRange(New Control() {cboRating, New Label With {.Dock = DockStyle.Top, .Text = "Rating:"}, txtImprovements, New Label With {.Dock = DockStyle.Top, .Text = "Improvements:"}, txtBestFeatures, New Label With {.Dock = DockStyle.Top, .Text = "Best features:"}, txtComments, New Label With {.Dock = DockStyle.Top, .Text = "Comments:"}, txtEmail, New Label With {.Dock = DockStyle.Top, .Text = "E-mail:"}, txtName, New Label With {.Dock = DockStyle.Top, .Text = "Name:"}, btnSend})
    End Sub

    Private Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.Click
        ' The button is disabled so feedback cannot be sent twice while the call is pending;
        ' closing the form ends its use.
        btnSend.Enabled = False
        ' The rating travels as the enum value itself, cast back from the boxed list item.
        fb.SendFeedbackAsync("Universal Converter", txtName.Text, txtEmail.Text, txtComments.Text, txtBestFeatures.Text, txtImprovements.Text, CType(cboRating.SelectedItem, UCFeedback.Rating))
    End Sub

    Private Sub fb_SendFeedbackCompleted(ByVal sender As Object, ByVal e As UCFeedback.SendFeedbackCompletedEventArgs) Handles fb.SendFeedbackCompleted
        ' Any error, or a False result, shows the failure message; thanks to OrElse, Result is
        ' read only when there was no error.
        If e.Error IsNot Nothing OrElse e.Result = False Then
            DevExpress.XtraEditors.XtraMessageBox.Show("An error occured when sending the feedback.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Feedback sent successfully!", "Feedback", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        ' The form closes after either outcome, so a failed send means opening the form again.
        Me.Close()
    End Sub
End Class
