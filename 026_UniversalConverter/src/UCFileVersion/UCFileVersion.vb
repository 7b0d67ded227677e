Imports System.Web.Services
Imports System.Web.Services.Protocols

Namespace UCFileVersion
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub ReturnVersionCompletedEventHandler(ByVal sender As Object, ByVal e As ReturnVersionCompletedEventArgs)
    
End Namespace
