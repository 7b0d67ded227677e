Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace UCFeedback
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.api.unitlab.example/")>  _
    Public Enum Rating
        
        '''<remarks/>
        NoRating
        
        '''<remarks/>
        One_Star
        
        '''<remarks/>
        Two_Stars
        
        '''<remarks/>
        Three_Stars
        
        '''<remarks/>
        Four_Stars
        
        '''<remarks/>
        Five_Stars
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SendFeedbackCompletedEventHandler(ByVal sender As Object, ByVal e As SendFeedbackCompletedEventArgs)
    
End Namespace
