' Wraps two operations of a SOAP web service, sending an error report and sending a bug report, in
' a SoapHttpClientProtocol client whose endpoint comes from application settings. Each operation
' can be called with blocking Invoke, which returns the Boolean in the reply's first slot, or with
' InvokeAsync, where a callback created on first use turns the base class's
' InvokeCompletedEventArgs into a typed completion event. The Url and UseDefaultCredentials
' properties share one flag, so credentials switched on automatically for a matching host on a
' high port are switched off again when the endpoint moves elsewhere, unless a caller set them.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace UCErrorReporting
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ErrorReportingSoap", [Namespace]:="http://www.api.calcworks.example/")>  _
    Public Class ErrorReporting
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Assigned on the first asynchronous error report and reused afterwards, so every later
        ''' call hands InvokeAsync the same delegate.
        ''' </summary>
        Private SendErrorReportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendBugReportOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while UseDefaultCredentials still holds the value the constructor chose for a
        ''' matching endpoint; once True, the Url setter never changes credentials again.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.Universal_Converter_UCErrorReporting_ErrorReporting
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' The shadowed UseDefaultCredentials setter just above sets this flag to True, so
                ' it has to be reset here, after that assignment; swapping the two lines would
                ' leave it True and stop the Url setter from ever undoing the automatic
                ' credentials.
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
                ' Credentials are dropped only when all three hold: the old URL passed the local
                ' check, the constructor rather than a caller chose them, and the new URL fails
                ' the check. For example, moving from the matching host on port 8080 to the same
                ' host on port 80 turns them off, while moving to port 8081 keeps them. The old
                ' URL is read from MyBase before the assignment below replaces it.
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
                ' Any assignment, even of the current value, counts as the caller's choice.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event SendErrorReportCompleted As SendErrorReportCompletedEventHandler
        
        Public Event SendBugReportCompleted As SendBugReportCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.api.calcworks.example/SendErrorReport", RequestNamespace:="http://www.api.calcworks.example/", ResponseNamespace:="http://www.api.calcworks.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendErrorReport(ByVal securityCode As String, ByVal ex As String, ByVal appArea As String, ByVal name As String, ByVal email As String) As Boolean
            ' Invoke sends the five values in the order of the method's parameters and blocks
            ' until the reply arrives; element 0 holds the service's Boolean return value, and a
            ' SOAP fault is thrown as an exception instead of returned.
            Dim results() As Object = Me.Invoke(StringTable.ns(-1266377509), New Object() {securityCode, ex, appArea, name, email})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub SendErrorReportAsync(ByVal securityCode As String, ByVal ex As String, ByVal appArea As String, ByVal name As String, ByVal email As String)
            Me.SendErrorReportAsync(securityCode, ex, appArea, name, email, Nothing)
        End Sub
        
        Public Overloads Sub SendErrorReportAsync(ByVal securityCode As String, ByVal ex As String, ByVal appArea As String, ByVal name As String, ByVal email As String, ByVal userState As Object)
            If (Me.SendErrorReportOperationCompleted Is Nothing) Then
                Me.SendErrorReportOperationCompleted = AddressOf Me.OnSendErrorReportOperationCompleted
            End If
            ' Returns at once; when the reply comes, the base class calls the stored callback with
            ' the results, any error, the cancellation state and this userState, which CancelAsync
            ' can later be given to cancel this call.
            Me.InvokeAsync(StringTable.ns(-1266377509), New Object() {securityCode, ex, appArea, name, email}, Me.SendErrorReportOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendErrorReportOperationCompleted(ByVal arg As Object)
            ' Reads the event's backing field, so with no handler attached the completion is
            ' dropped without building event args.
            If (Not (Me.SendErrorReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendErrorReportCompleted(Me, New SendErrorReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.api.calcworks.example/SendBugReport", RequestNamespace:="http://www.api.calcworks.example/", ResponseNamespace:="http://www.api.calcworks.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendBugReport(ByVal securityCode As String, ByVal bugType As Universal_Converter.UCErrorReporting.BugTypes, ByVal description As String, ByVal email As String) As Boolean
            ' The bug type enum value is passed to Invoke along with the three strings, in
            ' parameter order.
            Dim results() As Object = Me.Invoke(StringTable.ns(-1266377523), New Object() {securityCode, bugType, description, email})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub SendBugReportAsync(ByVal securityCode As String, ByVal bugType As Universal_Converter.UCErrorReporting.BugTypes, ByVal description As String, ByVal email As String)
            Me.SendBugReportAsync(securityCode, bugType, description, email, Nothing)
        End Sub
        
        Public Overloads Sub SendBugReportAsync(ByVal securityCode As String, ByVal bugType As Universal_Converter.UCErrorReporting.BugTypes, ByVal description As String, ByVal email As String, ByVal userState As Object)
            If (Me.SendBugReportOperationCompleted Is Nothing) Then
                Me.SendBugReportOperationCompleted = AddressOf Me.OnSendBugReportOperationCompleted
            End If
            Me.InvokeAsync(StringTable.ns(-1266377523), New Object() {securityCode, bugType, description, email}, Me.SendBugReportOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendBugReportOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendBugReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendBugReportCompleted(Me, New SendBugReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base method, which cancels the pending call started with that userState.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only when the port is 1024 or higher and the host equals
        ''' StringTable.ns(-1266370672), ignoring case. A URL with no port gets the scheme's
        ''' default, so an http URL without a port yields 80 and returns False. A relative or
        ''' malformed string makes New Uri throw UriFormatException, which reaches the constructor
        ''' or the Url setter.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, StringTable.ns(-1266370672), System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class SendBugReportCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws if the call failed or was cancelled, so the cast below runs only for a
                ' completed reply; a failure arrives wrapped in a TargetInvocationException.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class SendErrorReportCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' As with the bug report args, reading Result after a failed or cancelled call
                ' throws instead of returning False.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
End Namespace
