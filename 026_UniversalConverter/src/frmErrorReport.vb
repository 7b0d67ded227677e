Public Class frmErrorReport
    Private WithEvents er As New UCErrorReporting.ErrorReporting()
    
    Sub New()
        InitializeComponent()
    End Sub

    Sub New(ByVal ex As Exception, ByVal name As String, ByVal email As String)
        InitializeComponent()
        Me.Exception = ex
        Me.UserName = name
        Me.UserEmail = email
        ' This overload always reports the Text area.
        Me.AppArea = "Text"
    End Sub

    Sub New(ByVal ex As Exception, ByVal appArea As String, ByVal name As String, ByVal email As String)
        InitializeComponent()
        Me.Exception = ex
        Me.AppArea = appArea
        Me.UserName = name
        Me.UserEmail = email
    End Sub

    Public Property Exception As Exception
    Public Property AppArea As String
    Public Property UserName As String
    Public Property UserEmail As String

    ''' <summary>
    ''' Send the error report
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SendErrorReport()
        ' Exception must be set before the form loads, because the parameterless constructor
        ' leaves it Nothing and ToString would then throw.
        er.SendErrorReportAsync("Universal Converter", Me.Exception.ToString, Me.AppArea, Me.UserName, Me.UserEmail)
    End Sub

    ''' <summary>
    ''' Showing the form starts the send, so all properties must be assigned before Show.
    ''' </summary>
    Private Sub OnLoad(sender As Object, e As EventArgs) Handles Me.Load
        ' Start the progress bar animation
        Me.Progress.Properties.Stopped = False

        ' Send the bug report. The results will be handled by "er_SendErrorReportCompleted" event handler
        SendErrorReport()
    End Sub

    Private Sub er_SendErrorReportCompleted(ByVal sender As Object, ByVal e As UCErrorReporting.SendErrorReportCompletedEventArgs) Handles er.SendErrorReportCompleted
        ' Error is tested first so that, through OrElse, Result is only read when the send raised
        ' no error. The form closes after either message.
        If e.Error IsNot Nothing OrElse e.Result = False Then
            ' An error ocurred while sending the bug report
            DevExpress.XtraEditors.XtraMessageBox.Show("An error occured when sending the error report.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf e.Result = True Then
            ' Sending bug report succeeded
            DevExpress.XtraEditors.XtraMessageBox.Show("Error report sent successfully!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        ' Close the form
        Me.Close()
    End Sub
End Class
