Imports System.Windows.Forms
Imports Universal_Converter

Public Class UpdateCheckTests

    ''' <summary>
    ''' The update check, opened as Help > Check for updates opens it, reads the newest version from
    ''' the address its setting holds: the stand-in serves a version above the program's from its
    ''' data file, and the update-available panel shows.
    ''' </summary>
    <Fact>
    Public Sub HigherServedVersionShowsUpdateAvailable()
        Dim current As Version = AppUtilities.GetAppVersion()
        Dim data As String = Path.Combine(Path.GetTempPath(), "ucservices-update.json")
        File.WriteAllText(data, "{""versions"": {""universalconvert.txt"": """ & New Version(current.Major + 1, 0).ToString() & """}}")
        Dim url As String = Nothing
        Using server As Process = CurrencyRateTests.StartServer(data, url)
            Dim updater As New frmUpdator With {.InProgram = True}
            Try
                Global.Universal_Converter.My.MySettings.Default("UpdateVersionUrl") = url & "updates/version/universalconvert.txt"
                Dim checking As String = updater.Text
                updater.Show()
                Dim until As Date = Date.Now.AddSeconds(20)
                Do While updater.Text = checking AndAlso Date.Now < until
                    Application.DoEvents()
                    Threading.Thread.Sleep(20)
                Loop
                Assert.Equal("Universal Converter - Updates Available", updater.Text)
            Finally
                updater.Close()
                server.Kill()
            End Try
        End Using
    End Sub
End Class
