''' <summary>
''' The proxy that downloads go through; none is set, so downloads go direct.
''' </summary>
Public Module ProxySettings

    Private proxyServer As String = String.Empty
    Private proxyPort As Integer

    Public Function GetProxyServer() As String
        Return proxyServer
    End Function

    Public Function GetProxyPort() As Integer
        Return proxyPort
    End Function

End Module
