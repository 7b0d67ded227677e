' Sends user feedback to a SOAP service, made up of a name, an email, three free-text fields and a
' Rating value, and receives a Boolean reply. A call either blocks in Invoke or starts through
' InvokeAsync, whose reused completion callback raises SendFeedbackCompleted with args that expose
' the reply as Result. A private flag shared by the constructor and the shadowed Url and
' UseDefaultCredentials properties keeps automatically enabled default credentials only while the
' endpoint passes the host-and-port check.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace UCFeedback
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="FeedbackSoap", [Namespace]:="http://www.api.calcworks.example/")>  _
    Public Class Feedback
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        Private SendFeedbackOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Stays False only when the constructor turned credentials on itself; any later
        ''' UseDefaultCredentials assignment sets it to True and freezes the setting against Url
        ''' changes.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.Universal_Converter_UCFeedback_Feedback
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' The setter call just above has already set the flag to True, so this reset must
                ' follow it.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' For example, if the constructor enabled credentials for the matching host on
                ' port 5000 and the Url is then set to a URL that fails the check, credentials
                ' turn off; if a caller had assigned UseDefaultCredentials in between, they stay
                ' as set.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event SendFeedbackCompleted As SendFeedbackCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.api.calcworks.example/SendFeedback", RequestNamespace:="http://www.api.calcworks.example/", ResponseNamespace:="http://www.api.calcworks.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendFeedback(ByVal securityCode As String, ByVal name As String, ByVal email As String, ByVal comments As String, ByVal bestfeatures As String, ByVal improvements As String, ByVal rating As Universal_Converter.UCFeedback.Rating) As Boolean
            ' The seven values must stay in the declared parameter order, because Invoke maps them
            ' to the request message by position; element 0 of the reply is the Boolean result.
            Dim results() As Object = Me.Invoke(StringTable.ns(-1266377551), New Object() {securityCode, name, email, comments, bestfeatures, improvements, rating})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub SendFeedbackAsync(ByVal securityCode As String, ByVal name As String, ByVal email As String, ByVal comments As String, ByVal bestfeatures As String, ByVal improvements As String, ByVal rating As Universal_Converter.UCFeedback.Rating)
            Me.SendFeedbackAsync(securityCode, name, email, comments, bestfeatures, improvements, rating, Nothing)
        End Sub
        
        Public Overloads Sub SendFeedbackAsync(ByVal securityCode As String, ByVal name As String, ByVal email As String, ByVal comments As String, ByVal bestfeatures As String, ByVal improvements As String, ByVal rating As Universal_Converter.UCFeedback.Rating, ByVal userState As Object)
            ' The delegate is built once per client and shared by every later asynchronous
            ' feedback call.
            If (Me.SendFeedbackOperationCompleted Is Nothing) Then
                Me.SendFeedbackOperationCompleted = AddressOf Me.OnSendFeedbackOperationCompleted
            End If
            Me.InvokeAsync(StringTable.ns(-1266377551), New Object() {securityCode, name, email, comments, bestfeatures, improvements, rating}, Me.SendFeedbackOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendFeedbackOperationCompleted(ByVal arg As Object)
            ' Without subscribers the event's backing field is Nothing and the completion is
            ' ignored.
            If (Not (Me.SendFeedbackCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendFeedbackCompleted(Me, New SendFeedbackCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            ' The port test uses the effective port, so an https URL with no explicit port counts
            ' as 443 and fails, whatever its host.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, StringTable.ns(-1266370672), System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class SendFeedbackCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' After a failure or cancellation this throws rather than reading the results
                ' array.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
End Namespace
