' Defines a WCF client for a currency-conversion SOAP service. Each constructor passes its
' endpoint configuration name, address or binding straight to ClientBase, which builds the
' channel. ConversionRate forwards the two currencies over that channel and returns the rate the
' service sends back.
Imports System.Security.Cryptography
Imports System.Web.HttpUtility
Imports UCPluginBase
Imports UCPluginBase.Interfaces
Imports System.Web
Imports System.Windows.Forms
#Region "Link Classes"
Namespace CurrencyConvertor
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), System.Diagnostics.DebuggerStepThroughAttribute()>
    Public Class CurrencyConvertorSoapClient
        Inherits System.ServiceModel.ClientBase(Of Universal_Converter.CurrencyConvertor.CurrencyConvertorSoap)
        Implements Universal_Converter.CurrencyConvertor.CurrencyConvertorSoap
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        ''' <summary>
        ''' Each call is a synchronous remote request through MyBase.Channel, so communication or
        ''' service faults reach the caller as exceptions thrown by the channel.
        ''' </summary>
        Public Function ConversionRate(ByVal FromCurrency As Universal_Converter.CurrencyConvertor.Currency, ByVal ToCurrency As Universal_Converter.CurrencyConvertor.Currency) As Double Implements Universal_Converter.CurrencyConvertor.CurrencyConvertorSoap.ConversionRate
            Return MyBase.Channel.ConversionRate(FromCurrency, ToCurrency)
        End Function
    End Class
End Namespace
#End Region
