Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace UCRequests
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub PerformRequestCompletedEventHandler(ByVal sender As Object, ByVal e As PerformRequestCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.api.unitlab.example/")>  _
    Public Enum RequestType
        
        '''<remarks/>
        Conversion
        
        '''<remarks/>
        Feature
    End Enum
    
End Namespace
