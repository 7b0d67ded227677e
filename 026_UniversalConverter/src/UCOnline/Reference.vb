' Holds the results of SOAP web-service calls and provides a client for a request-submission
' operation. Each *CompletedEventArgs class keeps the object array returned by an asynchronous
' call. Its Result property first rethrows any stored error or cancellation, then returns element
' 0 cast to the expected type. ThemeSearchResult is a plain XML-serializable record of strings.
' Requests reads its endpoint from application settings and calls PerformRequest either blocking
' or asynchronously. It also tracks whether UseDefaultCredentials was chosen by the caller, so
' that moving the Url away from a local-style endpoint can switch default credentials off again.
Option Strict On
Option Explicit On


Namespace UCOnline
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class SearchPluginsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw return values of the invocation; only element 0 is ever read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The error, cancel flag and caller state go to the base class, where
        ''' RaiseExceptionIfNecessary checks them before any result is exposed.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PluginSearchResult()
            Get
                ' Per AsyncCompletedEventArgs, this throws InvalidOperationException if the call
                ' was cancelled, or TargetInvocationException wrapping Error if it failed, so a
                ' failed call never reaches the cast below.
                Me.RaiseExceptionIfNecessary
                ' A Nothing element yields Nothing; an element of another type throws
                ' InvalidCastException.
                Return CType(Me.results(0),PluginSearchResult())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class SearchReportTemplatesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ReportTemplateSearchResult()
            Get
                ' Same guard-then-cast order as the plugin search result: a failed or cancelled
                ' call throws here instead of returning data.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ReportTemplateSearchResult())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class SearchThemesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ThemeSearchResult()
            Get
                ' Same guard-then-cast order as the other search results.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ThemeSearchResult())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://online.toolsuite.example/")>  _
    Public Class ThemeSearchResult
        
        ''' <summary>
        ''' Every field is a string, FileSize included, so no number parsing takes place during XML
        ''' deserialization; any unit must be handled by the reader.
        ''' </summary>
        Private nameField As String
        
        Private pathField As String
        
        Private descriptionField As String
        
        Private displayPicField As String
        
        Private fileSizeField As String
        
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        Public Property Path() As String
            Get
                Return Me.pathField
            End Get
            Set
                Me.pathField = value
            End Set
        End Property
        
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        Public Property DisplayPic() As String
            Get
                Return Me.displayPicField
            End Get
            Set
                Me.displayPicField = value
            End Set
        End Property
        
        Public Property FileSize() As String
            Get
                Return Me.fileSizeField
            End Get
            Set
                Me.fileSizeField = value
            End Set
        End Property
    End Class
End Namespace

Namespace UCRequests
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Class PerformRequestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Kept as given; the caller supplies the Results array of the completed invocation.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Converting a Nothing element to Boolean in VB yields False, so a missing value
                ' reads as a failed request.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="RequestsSoap", [Namespace]:="http://www.api.toolsuite.example/")>  _
    Public Class Requests
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Created on first asynchronous call and reused, so later calls share one delegate
        ''' instance.
        ''' </summary>
        Private PerformRequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the caller has chosen the credential mode, which stops the Url setter from
        ''' overriding that choice.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            Me.Url = Global.Universal_Converter.My.MySettings.Default.Universal_Converter_UCRequests_Requests
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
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
                ' Default credentials are turned off only when all three hold: the old Url was
                ' local-style, the caller never set the mode, and the new Url is not local-style.
                ' For example, moving from a matching host on port 8080 to port 80 turns them off.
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
                ' Any assignment, even to the current value, counts as an explicit choice from
                ' then on.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event PerformRequestCompleted As PerformRequestCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.api.toolsuite.example/PerformRequest", RequestNamespace:="http://www.api.toolsuite.example/", ResponseNamespace:="http://www.api.toolsuite.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PerformRequest(ByVal securityCode As String, ByVal requestType As RequestType, ByVal name As String, ByVal details As String, ByVal email As String) As Boolean
            ' The operation name comes from StringTable.ns; the argument order must match the
            ' service's parameter order.
            Dim results() As Object = Me.Invoke(StringTable.ns(-1266377982), New Object() {securityCode, requestType, name, details, email})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub PerformRequestAsync(ByVal securityCode As String, ByVal requestType As RequestType, ByVal name As String, ByVal details As String, ByVal email As String)
            Me.PerformRequestAsync(securityCode, requestType, name, details, email, Nothing)
        End Sub
        
        Public Overloads Sub PerformRequestAsync(ByVal securityCode As String, ByVal requestType As RequestType, ByVal name As String, ByVal details As String, ByVal email As String, ByVal userState As Object)
            ' Lazy creation keeps the callback bound to this instance for every asynchronous call.
            If (Me.PerformRequestOperationCompleted Is Nothing) Then
                Me.PerformRequestOperationCompleted = AddressOf Me.OnPerformRequestOperationCompleted
            End If
            ' Returns at once; OnPerformRequestOperationCompleted runs when the call finishes,
            ' receiving userState back.
            Me.InvokeAsync(StringTable.ns(-1266377982), New Object() {securityCode, requestType, name, details, email}, Me.PerformRequestOperationCompleted, userState)
        End Sub
        
        Private Sub OnPerformRequestOperationCompleted(ByVal arg As Object)
            ' PerformRequestCompletedEvent is the backing delegate VB creates for the event; with
            ' no handlers attached, the results are dropped without building event args.
            If (Not (Me.PerformRequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read Result, which rethrows any failure stored in invokeArgs.Error.
                RaiseEvent PerformRequestCompleted(Me, New PerformRequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending asynchronous call that was started with the same userState
            ' object.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing Url is treated as not local, so the credential logic above simply skips
            ' it.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed Url throws UriFormatException here, and that exception
            ' propagates out of the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both conditions are needed: a matching host on port 80 returns False, and so does
            ' any other host on port 8080.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, StringTable.ns(-1266370672), System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
