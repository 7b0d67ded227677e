Imports ConversionLibrary
Imports System.Net
Partial Public Class Currency
    Inherits ConversionLib

    ''' <summary>
    ''' Starts with no address, so Convert leaves the converter's proxy unset until an address is
    ''' given.
    ''' </summary>
    Private Shared _Proxy As New WebProxy
    Private Shared _Timeout As Integer = 30000

    ''' <summary>
    ''' Gets or sets proxy for this plugin
    ''' </summary>
    ''' <value>Proxy for this plugin</value>
    ''' <returns>A WebProxy class whitch configured proxy settings</returns>
    Public Shared Property Proxy() As WebProxy
        Get
            Return _Proxy
        End Get
        Set(ByVal value As WebProxy)
            ' Must not be set to Nothing, because Convert reads Proxy.Address without a check.
            _Proxy = value
        End Set
    End Property

    Public Shared Property Timeout() As Integer
        Get
            Return _Timeout
        End Get
        Set(ByVal value As Integer)
            _Timeout = value
        End Set
    End Property
End Class
