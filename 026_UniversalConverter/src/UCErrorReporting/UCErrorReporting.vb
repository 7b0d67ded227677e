Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace UCErrorReporting
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.api.unitlab.example/")>  _
    Public Enum BugTypes
        
        '''<remarks/>
        ApplicationCrash
        
        '''<remarks/>
        Wrong_DataOrResults
        
        '''<remarks/>
        Typo
        
        '''<remarks/>
        LayoutError
        
        '''<remarks/>
        ApplicationFreeze
        
        '''<remarks/>
        IncorrectBehaviour
        
        '''<remarks/>
        OtherProblem
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SendBugReportCompletedEventHandler(ByVal sender As Object, ByVal e As SendBugReportCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SendErrorReportCompletedEventHandler(ByVal sender As Object, ByVal e As SendErrorReportCompletedEventArgs)
    
End Namespace
