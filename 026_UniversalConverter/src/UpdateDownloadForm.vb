Imports System.Threading
Imports System.Net
Imports System.ComponentModel
Imports System.IO

Public NotInheritable Class UpdateDownloadForm

    ''' <summary>
    ''' Set on the worker thread once the file name is taken from the URL; handed to Downloaded
    ''' subscribers when Install is clicked.
    ''' </summary>
    Private m_sInstallerPath As String = String.Empty
    ''' <summary>
    ''' Only creates the WebClient and starts the asynchronous transfer, so it ends soon while the
    ''' download keeps running.
    ''' </summary>
    Private m_tWorker As Thread = Nothing
    Private m_tDownload As WebClient
    ''' <summary>
    ''' Last error reported through ExceptionOccured, sent with the error report from
    ''' btnSupport_Click.
    ''' </summary>
    Private m_exError As Exception = Nothing
    ''' <summary>
    ''' Fallback URL used when StartDownload receives the placeholder "\Download\".
    ''' </summary>
    Private m_sDownloadPath As String = String.Empty

#Region "Constructors"
    Public Sub New(sDownloadPath As String)
        Me.InitializeComponent()

        pnlDownloading.BringToFront()

        Me.m_sDownloadPath = sDownloadPath
    End Sub
#End Region


#Region "Events"
    Public Event CompleteDownload As CompletedHandler

    Public Event Downloaded As DownloadedHandler

    Public Event ExceptionOccured As FailureHandler

    Public Event CancelDownload As CancelHandler

    Public Delegate Sub FailureHandler(ByVal exArguments As Exception)

    Private Delegate Sub ProgressHandler(perc As Integer)

    Private Delegate Sub CompletionHandler()

    Public Delegate Sub DownloadedHandler(ByVal fPath As String)

    Private Delegate Sub VersionHandler(ver As Version)

    Public Delegate Sub CancelHandler(sender As UpdateDownloadForm)

    Public Delegate Sub CompletedHandler()

#End Region


#Region "Public Methods"
    ''' <summary>
    ''' Resolves the URL, checks the network, then runs AsyncDownload on a new thread with the URL
    ''' as its argument. With "\Download\" and an empty m_sDownloadPath, the form closes and no
    ''' event is raised.
    ''' </summary>
    Public Sub StartDownload(ByVal DownloadURL As String)
        pnlDownloading.BringToFront()

        If DownloadURL = "\Download\" Then DownloadURL = Me.m_sDownloadPath
        If DownloadURL = String.Empty Then Me.Close() : Return
        Dim exError As Exception = Nothing

        ' Raising ExceptionOccured here switches the form to the error panel through
        ' lblError_Delegate.
        If My.Computer.Network.IsAvailable = False Then
            RaiseEvent ExceptionOccured(New NoNetworkException)
            Return
        Else
            Try
                Me.m_tWorker = New Thread(New ParameterizedThreadStart(AddressOf AsyncDownload))
                Me.m_tWorker.Start(DownloadURL)
            Catch ex As Exception
                exError = ex
                RaiseEvent ExceptionOccured(exError)
            End Try
        End If
    End Sub


    Private Sub AsyncDownload(ByVal Parameters As String)
        Me.m_tDownload = New WebClient()

        AddHandler Me.m_tDownload.DownloadProgressChanged, New DownloadProgressChangedEventHandler(AddressOf DownloadProgressed)
        AddHandler Me.m_tDownload.DownloadFileCompleted, New System.ComponentModel.AsyncCompletedEventHandler(AddressOf DownloadCompleted)

        Try
            Me.m_sInstallerPath = Path.Combine(Path.GetTempPath(), Parameters.Split("/"c)(Parameters.Split("/"c).Length - 1))

            Dim fInstaller As New FileInfo(Me.m_sInstallerPath)

            ' An existing file of that name has its attributes cleared so it can be deleted before
            ' the download writes it again.
            If fInstaller.Exists = True Then
                AppUtilities.ClearFileAttributes(fInstaller.FullName)

                fInstaller.Delete()
            End If

            Me.m_tDownload.DownloadFileAsync(New Uri(Parameters), Me.m_sInstallerPath)
        Catch ex As Exception
            RaiseEvent ExceptionOccured(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only the percentage is passed on, to the progress bar and the title.
    ''' </summary>
    Private Sub DownloadProgressed(sender As Object, e As DownloadProgressChangedEventArgs)
        Dim totalBytes As Long = e.TotalBytesToReceive
        Dim recvBytes As Long = e.BytesReceived
        Dim percentage As Integer = e.ProgressPercentage

        ProgressMain_Delegate(percentage)
    End Sub

    ''' <summary>
    ''' An error takes precedence. A cancelled download raises nothing, so Install stays disabled
    ''' after a cancel.
    ''' </summary>
    Private Sub DownloadCompleted(sender As Object, e As AsyncCompletedEventArgs)
        If Not e.Error Is Nothing Then
            RaiseEvent ExceptionOccured(e.Error)
        Else
            If Not e.Cancelled Then
                RaiseEvent CompleteDownload()
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Install is enabled only after CompleteDownload, so the path refers to a finished file when
    ''' it is handed on.
    ''' </summary>
    Private Sub BtnInstall_Click(sender As System.Object, e As System.EventArgs) Handles btnInstall.Click
        RaiseEvent Downloaded(Me.m_sInstallerPath)

        Me.Close()
    End Sub

    ''' <summary>
    ''' Detaching the handlers before CancelAsync keeps the completion and progress callbacks from
    ''' updating the form after it closes.
    ''' </summary>
    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        If Not Me.m_tWorker Is Nothing Then
            If Me.m_tWorker.IsAlive = True Then
                Me.m_tWorker.Abort()
            End If
        End If

        If Not Me.m_tDownload Is Nothing Then
            RemoveHandler Me.m_tDownload.DownloadProgressChanged, AddressOf DownloadProgressed
            RemoveHandler Me.m_tDownload.DownloadFileCompleted, AddressOf DownloadCompleted
            Me.m_tDownload.CancelAsync()
        End If

        Me.Close()
    End Sub

#Region "Delegates"
    ''' <summary>
    ''' Handles the form's own CompleteDownload. Like the other handlers here, it goes through UI,
    ''' since it can run off the UI thread.
    ''' </summary>
    Private Sub LblDownload_Delegate() Handles Me.CompleteDownload
        UI.SetProperty(btnInstall, "Enabled", True)
        UI.SetProperty(Me, "Text", "Download complete")
        UI.SetProperty(lblDownload, "Text", "Download complete.")
        UI.SetProperty(btnCancel, "Enabled", False)
    End Sub

    ''' <summary>
    ''' Keeps the exception so btnSupport_Click can include it in the report.
    ''' </summary>
    Private Sub lblError_Delegate(ByVal ex As Exception) Handles Me.ExceptionOccured
        UI.CallMethod(pnlError, "BringToFront")
        UI.SetProperty(Me, "Text", "Hmmm...")

        Me.m_exError = ex
    End Sub

    ''' <summary>
    ''' perc comes from ProgressPercentage (0 to 100), so 42 sets the bar to 42 and the title to
    ''' "Downloading (42%)...".
    ''' </summary>
    Private Sub ProgressMain_Delegate(perc As Integer)
        UI.SetProperty(progressMain, "Position", perc)

        UI.SetProperty(Me, "Text", "Downloading (" + perc.ToString + "%)...")
    End Sub

#End Region

    ''' <summary>
    ''' Before any download has started, m_tDownload is Nothing. The call then throws and the catch
    ''' closes the form instead.
    ''' </summary>
    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Try
            Me.m_tDownload.CancelAsync()

            ProgressMain_Delegate(0)

            RaiseEvent CancelDownload(Me)
        Catch ex As Exception
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Brings the form forward and lets it paint before the download work begins.
    ''' </summary>
    Private Sub UpdateDownloadForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Activate()

        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Cancelling the details dialog closes the form without a report. Otherwise the stored
    ''' exception and both entered values go to frmErrorReport.
    ''' </summary>
    Private Sub btnSupport_Click(sender As System.Object, e As System.EventArgs) Handles btnSupport.Click
        Dim frStep2 As New frmEnterDetails

        If frStep2.ShowDialog() = DialogResult.Cancel Then
            Me.Close()
            Exit Sub
        End If

        Dim er As New frmErrorReport(Me.m_exError, "Auto Update failure.", frStep2.txtAddress.Text.Trim, frStep2.ctlAddress.Text.Trim)
        er.ShowDialog()

        Me.Close()
    End Sub

End Class
