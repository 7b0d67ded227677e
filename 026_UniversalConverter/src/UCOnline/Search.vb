Option Strict On
Option Explicit On

Namespace UCOnline
    
    ''' <summary>
    ''' SOAP client for the online search of themes, report templates and plugins. Each search
    ''' runs asynchronously and raises its own Completed event with the results.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="SearchSoap", [Namespace]:="http://online.toolsuite.example/")>  _
    Public Class Search
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' There is one callback per operation, holding the method that turns the finished call
        ''' into that operation's Completed event. Each is created on the first asynchronous call
        ''' and reused by every later one on this client.
        ''' </summary>
        Private SearchThemesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SearchReportTemplatesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SearchPluginsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAllThemesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAllReportTemplatesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAllPluginsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The service address is read from the application settings when the client is built.
        ''' Changing the setting later does not move an existing client, though its Url can still be
        ''' set directly.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = Global.Universal_Converter.My.MySettings.Default.Universal_Converter_UCOnline_Search
        End Sub
        
        ''' <summary>
        ''' Raised when a SearchThemesAsync call finishes, whether it succeeded, failed or was
        ''' cancelled.
        ''' </summary>
        Public Event SearchThemesCompleted As SearchThemesCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal, wrapped: the request is one SearchThemes element in the service
        ''' namespace, with appID, searchTerm and sortStyle as child elements named after the
        ''' parameters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.toolsuite.example/SearchThemes", RequestNamespace:="http://online.toolsuite.example/", ResponseNamespace:="http://online.toolsuite.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SearchThemes(ByVal appID As String, ByVal searchTerm As String, ByVal sortStyle As SortStyle) As ThemeSearchResult()
            ' Invoke blocks until the reply arrives. The object array must list the arguments in
            ' the order of the method's parameters, because it is matched to them for
            ' serialisation, and a SOAP fault surfaces as an exception.
            Dim results() As Object = Me.Invoke("SearchThemes", New Object() {appID, searchTerm, sortStyle})
            ' Element 0 of the wrapped reply is the method's return value, cast back to the theme
            ' result array.
            Return CType(results(0),ThemeSearchResult())
        End Function
        
        Public Sub SearchThemesAsync(ByVal appID As String, ByVal searchTerm As String, ByVal sortStyle As SortStyle)
            ' The callback is created only once, so every call on this client shares the same
            ' delegate.
            If (Me.SearchThemesOperationCompleted Is Nothing) Then
                Me.SearchThemesOperationCompleted = AddressOf Me.OnSearchThemesOperationCompleted
            End If
            ' InvokeAsync returns at once. The user state is Nothing, so handlers cannot tell two
            ' overlapping theme searches apart by UserState.
            Me.InvokeAsync("SearchThemes", New Object() {appID, searchTerm, sortStyle}, Me.SearchThemesOperationCompleted, Nothing)
        End Sub
        
        ''' <summary>
        ''' Runs when the call ends and is posted through the synchronisation context that was
        ''' current at InvokeAsync, so a search started on the UI thread reports back on it.
        ''' </summary>
        Private Sub OnSearchThemesOperationCompleted(ByVal arg As Object)
            ' SearchThemesCompletedEvent is the delegate field behind the event. With no handler
            ' attached, the results and any error are simply dropped.
            If (Not (Me.SearchThemesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The untyped completion arguments are re-wrapped into this operation's own event
                ' arguments, carrying over results, error, cancellation and user state unchanged.
                RaiseEvent SearchThemesCompleted(Me, New SearchThemesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        Public Event SearchReportTemplatesCompleted As SearchReportTemplatesCompletedEventHandler
        
        ''' <summary>
        ''' Same wrapped literal form as the theme search, with the SearchReportTemplates element
        ''' and action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.toolsuite.example/SearchReportTemplates", RequestNamespace:="http://online.toolsuite.example/", ResponseNamespace:="http://online.toolsuite.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SearchReportTemplates(ByVal appID As String, ByVal searchTerm As String, ByVal sortStyle As SortStyle) As ReportTemplateSearchResult()
            ' The arguments follow the method's parameter order, as the serialiser expects.
            Dim results() As Object = Me.Invoke("SearchReportTemplates", New Object() {appID, searchTerm, sortStyle})
            Return CType(results(0),ReportTemplateSearchResult())
        End Function
        
        Public Sub SearchReportTemplatesAsync(ByVal appID As String, ByVal searchTerm As String, ByVal sortStyle As SortStyle)
            If (Me.SearchReportTemplatesOperationCompleted Is Nothing) Then
                Me.SearchReportTemplatesOperationCompleted = AddressOf Me.OnSearchReportTemplatesOperationCompleted
            End If
            ' As with themes, the call returns immediately and reports only through
            ' SearchReportTemplatesCompleted.
            Me.InvokeAsync("SearchReportTemplates", New Object() {appID, searchTerm, sortStyle}, Me.SearchReportTemplatesOperationCompleted, Nothing)
        End Sub
        
        Private Sub OnSearchReportTemplatesOperationCompleted(ByVal arg As Object)
            ' Without a handler, the report template results are discarded.
            If (Not (Me.SearchReportTemplatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SearchReportTemplatesCompleted(Me, New SearchReportTemplatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        Public Event SearchPluginsCompleted As SearchPluginsCompletedEventHandler
        
        ''' <summary>
        ''' The plug-in search takes one argument more than the others: pluginType comes between
        ''' searchTerm and sortStyle.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.toolsuite.example/SearchPlugins", RequestNamespace:="http://online.toolsuite.example/", ResponseNamespace:="http://online.toolsuite.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SearchPlugins(ByVal appID As String, ByVal searchTerm As String, ByVal pluginType As PluginType, ByVal sortStyle As SortStyle) As PluginSearchResult()
            ' The array keeps pluginType third, so its order matches the parameters that the
            ' wrapped request is built from.
            Dim results() As Object = Me.Invoke("SearchPlugins", New Object() {appID, searchTerm, pluginType, sortStyle})
            Return CType(results(0),PluginSearchResult())
        End Function
        
        Public Sub SearchPluginsAsync(ByVal appID As String, ByVal searchTerm As String, ByVal pluginType As PluginType, ByVal sortStyle As SortStyle)
            If (Me.SearchPluginsOperationCompleted Is Nothing) Then
                Me.SearchPluginsOperationCompleted = AddressOf Me.OnSearchPluginsOperationCompleted
            End If
            ' All four arguments travel in the same order as in the blocking call.
            Me.InvokeAsync("SearchPlugins", New Object() {appID, searchTerm, pluginType, sortStyle}, Me.SearchPluginsOperationCompleted, Nothing)
        End Sub
        
        Private Sub OnSearchPluginsOperationCompleted(ByVal arg As Object)
            ' Without a handler, the plug-in results are discarded.
            If (Not (Me.SearchPluginsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SearchPluginsCompleted(Me, New SearchPluginsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised when GetAllThemesAsync finishes.
        ''' </summary>
        Public Event GetAllThemesCompleted As GetAllThemesCompletedEventHandler
        
        ''' <summary>
        ''' GetAllThemes sends no search term, only the application id and the sort order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.toolsuite.example/GetAllThemes", RequestNamespace:="http://online.toolsuite.example/", ResponseNamespace:="http://online.toolsuite.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllThemes(ByVal appID As String, ByVal sortStyle As SortStyle) As ThemeSearchResult()
            Dim results() As Object = Me.Invoke("GetAllThemes", New Object() {appID, sortStyle})
            ' It returns the same result type as SearchThemes, so one handler shape fits both.
            Return CType(results(0),ThemeSearchResult())
        End Function
        
        Public Sub GetAllThemesAsync(ByVal appID As String, ByVal sortStyle As SortStyle)
            If (Me.GetAllThemesOperationCompleted Is Nothing) Then
                Me.GetAllThemesOperationCompleted = AddressOf Me.OnGetAllThemesOperationCompleted
            End If
            ' The two-element array matches GetAllThemes' two parameters.
            Me.InvokeAsync("GetAllThemes", New Object() {appID, sortStyle}, Me.GetAllThemesOperationCompleted, Nothing)
        End Sub
        
        Private Sub OnGetAllThemesOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the full theme list is dropped.
            If (Not (Me.GetAllThemesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAllThemesCompleted(Me, New GetAllThemesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        Public Event GetAllReportTemplatesCompleted As GetAllReportTemplatesCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.toolsuite.example/GetAllReportTemplates", RequestNamespace:="http://online.toolsuite.example/", ResponseNamespace:="http://online.toolsuite.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllReportTemplates(ByVal appID As String, ByVal sortStyle As SortStyle) As ReportTemplateSearchResult()
            ' Only the application id and the sort order are sent; the reply holds every report
            ' template.
            Dim results() As Object = Me.Invoke("GetAllReportTemplates", New Object() {appID, sortStyle})
            Return CType(results(0),ReportTemplateSearchResult())
        End Function
        
        Public Sub GetAllReportTemplatesAsync(ByVal appID As String, ByVal sortStyle As SortStyle)
            If (Me.GetAllReportTemplatesOperationCompleted Is Nothing) Then
                Me.GetAllReportTemplatesOperationCompleted = AddressOf Me.OnGetAllReportTemplatesOperationCompleted
            End If
            ' The call returns at once and reports through GetAllReportTemplatesCompleted.
            Me.InvokeAsync("GetAllReportTemplates", New Object() {appID, sortStyle}, Me.GetAllReportTemplatesOperationCompleted, Nothing)
        End Sub
        
        Private Sub OnGetAllReportTemplatesOperationCompleted(ByVal arg As Object)
            ' Without a handler, the list of all report templates is discarded.
            If (Not (Me.GetAllReportTemplatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAllReportTemplatesCompleted(Me, New GetAllReportTemplatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised when GetAllPluginsAsync finishes.
        ''' </summary>
        Public Event GetAllPluginsCompleted As GetAllPluginsCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.toolsuite.example/GetAllPlugins", RequestNamespace:="http://online.toolsuite.example/", ResponseNamespace:="http://online.toolsuite.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllPlugins(ByVal appID As String, ByVal sortStyle As SortStyle) As PluginSearchResult()
            ' Unlike SearchPlugins, this sends no plug-in type, so the reply is not limited to one
            ' kind of plug-in.
            Dim results() As Object = Me.Invoke("GetAllPlugins", New Object() {appID, sortStyle})
            Return CType(results(0),PluginSearchResult())
        End Function
        
        Public Sub GetAllPluginsAsync(ByVal appID As String, ByVal sortStyle As SortStyle)
            If (Me.GetAllPluginsOperationCompleted Is Nothing) Then
                Me.GetAllPluginsOperationCompleted = AddressOf Me.OnGetAllPluginsOperationCompleted
            End If
            ' The user state is Nothing here too, so overlapping calls cannot be told apart by
            ' UserState.
            Me.InvokeAsync("GetAllPlugins", New Object() {appID, sortStyle}, Me.GetAllPluginsOperationCompleted, Nothing)
        End Sub
        
        Private Sub OnGetAllPluginsOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the full plug-in list is dropped.
            If (Not (Me.GetAllPluginsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments carry the same results, error, cancellation and user state
                ' as the untyped ones.
                RaiseEvent GetAllPluginsCompleted(Me, New GetAllPluginsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
    End Class
End Namespace
