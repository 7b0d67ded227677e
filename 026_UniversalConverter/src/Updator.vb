Imports System.IO
Imports System.Net
Imports System.Threading

Public Class frmUpdator

    ''' <summary>
    ''' Temp folder that the setup file is saved into. It stays empty until btnDownload_Click sets
    ''' it, and btnInstall_Click launches the file from this same folder.
    ''' </summary>
    Dim strLocalhost As String = String.Empty
    Dim thrProcess As Thread = Nothing
    Private Delegate Sub DelegateQuery(ByVal p As Integer)
    ''' <summary>
    ''' Parameterless delegate that the update handlers use to re-invoke themselves on the form's
    ''' thread.
    ''' </summary>
    Private Delegate Sub DelegateReset()
    ''' <summary>
    ''' These events are raised from the check thread, from the download callbacks and from button
    ''' clicks, and the form handles them itself to switch panels.
    ''' </summary>
    Public Event UpdateAvailable()
    Public Event SetupDownloaded()
    Public Event NoUpdates()
    Public Event ErrorUpdating()
    ''' <summary>
    ''' The version check starts on Shown only when this is True.
    ''' </summary>
    Public InProgram As Boolean = False

    ' The names the update check (Utils.CheckForUpdates) uses for the update-available panel and its text.
    Friend ReadOnly Property pnlUpdate As DevExpress.XtraEditors.GroupControl
        Get
            Return pnlSuccess
        End Get
    End Property

    Friend ReadOnly Property lblUpdateInfo As Label
        Get
            Return Label4
        End Get
    End Property
    ''' <summary>
    ''' Created anew for each download and Nothing until one starts. The close handler checks for
    ''' Nothing, and the cancel handler catches the failure when it is Nothing.
    ''' </summary>
    Dim wcDownload As WebClient

    ''' <summary>
    ''' Shows the checking panel and runs GetNewVersion on a separate thread so the form stays
    ''' responsive. With no network it raises ErrorUpdating and starts no thread.
    ''' </summary>
    Private Sub DisplayError()
        pnlChecking.BringToFront()
        If My.Computer.Network.IsAvailable = False Then
            RaiseEvent ErrorUpdating()
            Exit Sub
        End If
        Try
            thrProcess = New Thread(AddressOf GetNewVersion)
            thrProcess.Start()
        Catch ex As Exception
            RaiseEvent ErrorUpdating()
        End Try
    End Sub

    Private Sub DownloadSetup()
        wcDownload = New WebClient
        ' A proxy is set only when a proxy server is configured. Otherwise the WebClient keeps its
        ' default.
        If ProxySettings.GetProxyServer() <> String.Empty Then
            wcDownload.Proxy = New WebProxy(ProxySettings.GetProxyServer(), ProxySettings.GetProxyPort())
        End If
        ' The handlers are attached before the async start so that no progress or completion
        ' report can be missed.
        AddHandler wcDownload.DownloadProgressChanged, AddressOf DownloadProgress
        AddHandler wcDownload.DownloadFileCompleted, AddressOf DownloadCompleted
        Try
            ' DownloadFileAsync returns at once. Errors during the transfer arrive in
            ' DownloadCompleted through e.Error, while this Catch only sees failures at the start,
            ' such as an invalid URL.
            wcDownload.DownloadFileAsync(New Uri(My.Settings.UpdateSetupUrl), strLocalhost & "\UniversalConvertSetup.exe")

        Catch ex As Exception
            RaiseEvent ErrorUpdating()
        End Try
    End Sub


    Private Sub DownloadProgress(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        Dim lngFileSize As Long = e.TotalBytesToReceive
        Dim bytesCurrent As Long = e.BytesReceived
        Dim intPer1 As Integer = e.ProgressPercentage
        ' Only the percentage is passed on to the progress bar and title.
        SetProgress(intPer1)
    End Sub

    ''' <summary>
    ''' A cancelled download shows the no-updates panel, a failed one the error panel, and only a
    ''' clean finish enables Install.
    ''' </summary>
    Private Sub DownloadCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        If e.Cancelled Then
            RaiseEvent NoUpdates()
            Exit Sub
        End If
        If Not e.Error Is Nothing Then
            RaiseEvent ErrorUpdating()
            Exit Sub
        End If
        RaiseEvent SetupDownloaded()
    End Sub

    Private Sub btnDownload_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDownload.Click
        Me.Text = "Universal Converter - Downloading Updates"
        pnlDownloading.BringToFront()
        ' GetTempFileName creates an empty temp file and returns its path, and the parent folder
        ' of that path is kept.
        strLocalhost = Directory.GetParent(My.Computer.FileSystem.GetTempFileName()).FullName
        Try
            Me.TopMost = False
            Me.BringToFront()
            ' Started from this thread, so the download's progress and completion come back here in
            ' the order they happen, and a late progress report cannot overwrite the finished state.
            DownloadSetup()
        Catch ex As Exception
            RaiseEvent ErrorUpdating()
        End Try
    End Sub

    Private Sub btnInstall_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInstall.Click
        ' After starting the setup, End stops the whole application at once, without the usual
        ' form closing.
        Process.Start(strLocalhost & "\UniversalConvertSetup.exe")
        End
    End Sub

    ''' <summary>
    ''' Handlers are removed before CancelAsync so that the cancelled completion does not raise
    ''' NoUpdates on a form that is closing.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click, btnExit2.Click, btnClose3.Click, btnClose4.Click
        If Not wcDownload Is Nothing Then
            RemoveHandler wcDownload.DownloadProgressChanged, AddressOf DownloadProgress
            RemoveHandler wcDownload.DownloadFileCompleted, AddressOf DownloadCompleted
            wcDownload.CancelAsync()
        End If
        Me.Close()
    End Sub

    Private Sub Updator_SetupDownloaded() Handles Me.SetupDownloaded
        UI.SetProperty(btnInstall, "Enabled", True)
        UI.SetProperty(Me, "Text", "Universal Converter - Setup Downloaded")
        UI.SetProperty(lblDownload, "Text", "The setup file has been successfully downloaded to your system. You can run the setup file now by clicking the button below.")
        UI.SetProperty(btnCancel, "Enabled", False)
    End Sub

    ''' <summary>
    ''' When raised from the check thread, the handler calls itself again on the form's thread
    ''' before it stops the marquee and shows the update panel.
    ''' </summary>
    Private Sub Updator_UpdateAvailable() Handles Me.UpdateAvailable
        If Me.InvokeRequired Then
            Me.Invoke(New DelegateReset(AddressOf Updator_UpdateAvailable))
        Else
            Me.Text = "Universal Converter - Updates Available"
            Me.MarqueeProgressBarControl1.Properties.Stopped = True
            Me.pnlSuccess.BringToFront()
        End If
    End Sub

    Private Sub Updator_NoUpdates() Handles Me.NoUpdates
        If Me.InvokeRequired Then
            Me.Invoke(New DelegateReset(AddressOf Updator_NoUpdates))
        Else
            Me.MarqueeProgressBarControl1.Properties.Stopped = True
            Me.pnlNoUpdates.BringToFront()
        End If
    End Sub

    Private Sub Updator_ErrorUpdating() Handles Me.ErrorUpdating
        UI.CallMethod(pnlError, "BringToFront")
        UI.SetProperty(Me, "Text", "Universal Converter - Error checking for update")


    End Sub

    ''' <summary>
    ''' e is a percent; for example, 42 gives the title "Universal Converter - Downloading Updates
    ''' (42%)".
    ''' </summary>
    Private Sub SetProgress(ByVal e As Integer)
        UI.SetProperty(progressMain, "EditValue", e)
        UI.SetProperty(Me, "Text", "Universal Converter - Downloading Updates (" + e.ToString + "%)")
    End Sub

    ''' <summary>
    ''' Runs on the check thread. It compares the running version with the version text at
    ''' UpdateVersionUrl and raises exactly one of the outcome events.
    ''' </summary>
    Private Sub GetNewVersion()
        Dim downloadedVersion As System.Version = Nothing
        Try
            downloadedVersion = AppUtilities.GetAppVersion()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("A version error has been detected. Setup is unable to evaluate which version number is large, so the updating will be cancelled.")
            RaiseEvent NoUpdates()
            Exit Sub
        End Try
        Dim wClient As New WebClient
        Dim newVersion As System.Version
        Try
            Using reader As New StreamReader(wClient.OpenRead(My.Settings.UpdateVersionUrl))
                ' The whole response must parse as a System.Version. Text that does not parse
                ' lands in the Catch and raises ErrorUpdating.
                newVersion = New System.Version(reader.ReadToEnd())
            End Using
        Catch ex As Exception
            RaiseEvent ErrorUpdating()
            Exit Sub
        End Try

        ' Versions compare part by part, so a remote 2.1 beats a local 2.0.5 because 1 > 0 in the
        ' minor part. An equal or lower remote version gives NoUpdates.
        If newVersion > downloadedVersion Then
            RaiseEvent UpdateAvailable()
        ElseIf newVersion = downloadedVersion Then
            RaiseEvent NoUpdates()
        ElseIf newVersion < downloadedVersion Then
            RaiseEvent NoUpdates()
        End If


    End Sub


    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            ' If no download was started, wcDownload is Nothing, and the resulting exception is
            ' caught and still raises NoUpdates. The handlers stay attached, so DownloadCompleted
            ' later reports Cancelled and raises NoUpdates again.
            wcDownload.CancelAsync()
            SetProgress(0)
            RaiseEvent NoUpdates()
        Catch ex As Exception
            RaiseEvent NoUpdates()
        End Try
    End Sub

    Private Sub Updator_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Application.EnableVisualStyles()
        Me.Activate()

    End Sub
    ''' <summary>
    ''' The check waits until the form is visible, so the checking panel is on screen while it runs.
    ''' </summary>
    Private Sub Updator_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If InProgram Then
            DisplayError()
        End If
    End Sub

End Class
