''' <summary>
''' The conversion selector's and the network's settings.
''' </summary>
Public Module UcSettings

    Public CurrentFormSelectionMode As SelectionMode = SelectionMode.AZView
    Public UseUserAgent As Boolean
    Public ProxyAddress As String = String.Empty
    Public ProxyPort As Integer
    Public TimeOut As Integer = 100000

    ''' <summary>The user's setting that hides the conversions needing the internet.</summary>
    Public ReadOnly Property DisableOnlineConversions As Boolean
        Get
            Return DateSource.GetSettings().GetHideInternetConvs()
        End Get
    End Property

End Module

''' <summary>
''' The proxy that downloads go through; none unless the settings use one.
''' </summary>
Public Module ProxySettings

    Public Function GetProxyServer() As String
        Return If(UcSettings.UseUserAgent, UcSettings.ProxyAddress, String.Empty)
    End Function

    Public Function GetProxyPort() As Integer
        Return UcSettings.ProxyPort
    End Function

End Module
