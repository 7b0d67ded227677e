''' <summary>
''' Opens and downloads what the online search finds.
''' </summary>
Public Module FileOpener

    Public Sub LaunchURL(ByVal url As String)
        Process.Start(url)
    End Sub

    ''' <summary>
    ''' Copies a file or a web address into the working folder and opens the copy.
    ''' </summary>
    Public Sub DownlaodFileOrUrl(ByVal path As String)
        Process.Start(Download(path, DateSource.GetWorkingDirectoryLocation))
    End Sub

    ''' <summary>
    ''' Puts a plug-in into the Plugins folder beside the program and lists the plug-ins again.
    ''' </summary>
    Public Sub DownloadPlugin(ByVal path As String)
        Download(path, IO.Path.Combine(Application.StartupPath, "Plugins"))
        PluginFactory.ReInitialise(True)
    End Sub

    Private Function Download(ByVal path As String, ByVal folder As String) As String
        Dim address As New Uri(path)
        IO.Directory.CreateDirectory(folder)
        Dim target As String = IO.Path.Combine(folder, IO.Path.GetFileName(address.LocalPath))
        Using client As New Net.WebClient
            If ProxySettings.GetProxyServer() <> String.Empty Then client.Proxy = New Net.WebProxy(ProxySettings.GetProxyServer(), ProxySettings.GetProxyPort())
            client.DownloadFile(address, target)
        End Using
        Return target
    End Function

End Module
