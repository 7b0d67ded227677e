' Asks a SOAP service for the version string of a named file, either by blocking in Invoke or by
' InvokeAsync with a ReturnVersionCompleted event. The client's endpoint comes from application
' settings, and a flag shared by the constructor, Url and UseDefaultCredentials lets default
' credentials that the constructor enabled be removed when the URL moves to a host or port that
' fails the local check.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace UCFileVersion
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="FileVersionSoap", [Namespace]:="http://api.calcworks.example/")>  _
    Public Class FileVersion
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        Private ReturnVersionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True means credentials are the caller's choice, and Url changes then leave them alone.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.Universal_Converter_UCFileVersion_FileVersion
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Reset after the UseDefaultCredentials assignment above, which has just set it to
                ' True; otherwise the automatic credentials could never be reverted.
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
                ' The old URL is tested before the assignment below overwrites it; a new URL with
                ' a port under 1024 or a different host counts as leaving the local endpoint.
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
        
        Public Event ReturnVersionCompleted As ReturnVersionCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.calcworks.example/ReturnVersion", RequestNamespace:="http://api.calcworks.example/", ResponseNamespace:="http://api.calcworks.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReturnVersion(ByVal file As String) As String
            ' The reply's first element is the version string; if that slot is Nothing, CType
            ' returns Nothing rather than throwing.
            Dim results() As Object = Me.Invoke(StringTable.ns(-1266377564), New Object() {file})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ReturnVersionAsync(ByVal file As String)
            Me.ReturnVersionAsync(file, Nothing)
        End Sub
        
        Public Overloads Sub ReturnVersionAsync(ByVal file As String, ByVal userState As Object)
            If (Me.ReturnVersionOperationCompleted Is Nothing) Then
                Me.ReturnVersionOperationCompleted = AddressOf Me.OnReturnVersionOperationCompleted
            End If
            ' The file name is the only request value; the completion callback gets it back only
            ' through userState, if the caller supplies it there.
            Me.InvokeAsync(StringTable.ns(-1266377564), New Object() {file}, Me.ReturnVersionOperationCompleted, userState)
        End Sub
        
        Private Sub OnReturnVersionOperationCompleted(ByVal arg As Object)
            ' No handler attached means no event args are built.
            If (Not (Me.ReturnVersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReturnVersionCompleted(Me, New ReturnVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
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
            ' Throws UriFormatException if the URL is not absolute, before any port or host test.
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
    Public Class ReturnVersionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws for a failed or cancelled call, so Nothing here means the service replied
                ' with no value, not an error.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
End Namespace
