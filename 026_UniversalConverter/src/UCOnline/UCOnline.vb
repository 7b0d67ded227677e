Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace UCOnline
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetAllPluginsCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllPluginsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetAllReportTemplatesCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllReportTemplatesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetAllThemesCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllThemesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://online.unitlab.example/")>  _
    Public Enum PluginType
        
        '''<remarks/>
        Conversion
        
        '''<remarks/>
        Combination
        
        '''<remarks/>
        All
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SearchPluginsCompletedEventHandler(ByVal sender As Object, ByVal e As SearchPluginsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SearchReportTemplatesCompletedEventHandler(ByVal sender As Object, ByVal e As SearchReportTemplatesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SearchThemesCompletedEventHandler(ByVal sender As Object, ByVal e As SearchThemesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://online.unitlab.example/")>  _
    Public Enum SortStyle
        
        '''<remarks/>
        NameDescending
        
        '''<remarks/>
        NameAscending
        
        '''<remarks/>
        DescriptionDescending
        
        '''<remarks/>
        DescriptionAscending
        
        '''<remarks/>
        DateDescending
        
        '''<remarks/>
        DateAscending
        
        '''<remarks/>
        TypeDescending
        
        '''<remarks/>
        TypeAscending
    End Enum
    
End Namespace
