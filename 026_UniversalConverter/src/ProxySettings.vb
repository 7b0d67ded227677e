''' <summary>
''' The proxy that downloads go through: the one the settings hold (UCSettings.ProxyAddress and
''' ProxyPort); none is set, so downloads go direct.
''' </summary>
Public Module ProxySettings

    Public Function GetProxyServer() As String
        Return BusinessLevel.UCSettings.ProxyAddress
    End Function

    Public Function GetProxyPort() As Integer
        Return BusinessLevel.UCSettings.ProxyPort
    End Function

End Module
