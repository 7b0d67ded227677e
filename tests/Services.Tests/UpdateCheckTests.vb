Imports System.Windows.Forms
Imports Universal_Converter

Public Class UpdateCheckTests

    ''' <summary>
    ''' The update check, opened as Help > Check for updates opens it, reads the newest version from
    ''' the address its setting holds: the stand-in serves a version above the program's from its
    ''' data file, and the update-available panel shows. Start Download then fetches the setup from the
    ''' address its setting holds into the temp folder, and Start Setup is enabled.
    ''' </summary>
    <Fact>
    Public Sub HigherServedVersionShowsUpdateAvailableAndDownloadsTheSetup()
        Dim current As Version = AppUtilities.GetAppVersion()
        Dim data As String = Path.Combine(Path.GetTempPath(), "ucservices-update.json")
        File.WriteAllText(data, "{""versions"": {""universalconvert.txt"": """ & New Version(current.Major + 1, 0).ToString() & """}, ""downloads"": {""UniversalConvertSetup.exe"": ""served setup bytes""}}")
        Dim setup As String = Path.Combine(Path.GetTempPath(), "UniversalConvertSetup.exe")
        File.Delete(setup)
        Dim url As String = Nothing
        Using server As Process = CurrencyRateTests.StartServer(data, url)
            Dim updater As New frmUpdator With {.InProgram = True}
            Try
                Global.Universal_Converter.My.MySettings.Default("UpdateVersionUrl") = url & "updates/version/universalconvert.txt"
                Global.Universal_Converter.My.MySettings.Default("UpdateSetupUrl") = url & "updates/download/UniversalConvertSetup.exe"
                updater.Show()
                WaitForTitle(updater, "Universal Converter - Updates Available")
                updater.btnDownload.PerformClick()
                WaitForTitle(updater, "Universal Converter - Setup Downloaded")
                Assert.True(updater.btnInstall.Enabled)
                Assert.Equal("served setup bytes", File.ReadAllText(setup))
            Finally
                updater.Close()
                server.Kill()
            End Try
        End Using
    End Sub

    Private Shared Sub WaitForTitle(ByVal updater As frmUpdator, ByVal title As String)
        Dim until As Date = Date.Now.AddSeconds(20)
        Do While updater.Text <> title AndAlso Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.Equal(title, updater.Text)
    End Sub
End Class
