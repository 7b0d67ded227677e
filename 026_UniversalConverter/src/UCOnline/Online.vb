' Holds the records and completion arguments for a SOAP catalog of plugins, report templates and
' themes. PluginSearchResult and ReportTemplateSearchResult are plain XML-serializable records of
' string properties in one XML namespace, each backed by a private field. Each completion args
' class keeps the raw results array from an asynchronous call and, through Result, casts element 0
' to an array of the matching record type, but only after checking that the call neither failed
' nor was cancelled.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace UCOnline
    
    ''' <summary>
    ''' Serialized under the XML namespace in XmlTypeAttribute; XmlSerializer fills the public
    ''' read/write properties, so a property without a setter would not be read from the reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://online.calcworks.example/")>  _
    Public Class PluginSearchResult
        
        Private nameField As String
        
        Private pathField As String
        
        Private displayPicField As String
        
        Private descriptionField As String
        
        Private typeField As String
        
        ''' <summary>
        ''' Text, not a number, so any arithmetic or formatting of the size is left to callers.
        ''' </summary>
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
        
        Public Property DisplayPic() As String
            Get
                Return Me.displayPicField
            End Get
            Set
                Me.displayPicField = value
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
        
        ''' <summary>
        ''' A plain string rather than an enum, so any value the service sends is accepted without
        ''' validation.
        ''' </summary>
        Public Property Type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class GetAllPluginsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results array from the call, read only through Result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Global.Universal_Converter.UCOnline.PluginSearchResult()
            Get
                ' Throws a TargetInvocationException wrapping the call's error, or an
                ' InvalidOperationException if it was cancelled, so the cast below runs only for a
                ' successful reply.
                Me.RaiseExceptionIfNecessary
                ' The cast needs element 0 to be a PluginSearchResult array or Nothing; an empty
                ' listing comes back as an empty array or Nothing, and callers should check for
                ' both.
                Return CType(Me.results(0),Global.Universal_Converter.UCOnline.PluginSearchResult())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class GetAllReportTemplatesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Global.Universal_Converter.UCOnline.ReportTemplateSearchResult()
            Get
                ' Same guard as for plugins: failure or cancellation throws here.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Global.Universal_Converter.UCOnline.ReportTemplateSearchResult())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class GetAllThemesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Global.Universal_Converter.UCOnline.ThemeSearchResult()
            Get
                ' Once the guard passes, element 0 is cast to a ThemeSearchResult array.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Global.Universal_Converter.UCOnline.ThemeSearchResult())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as PluginSearchResult without a Type property, and in the same XML namespace, so
    ''' these records carry no category text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://online.calcworks.example/")>  _
    Public Class ReportTemplateSearchResult
        
        Private nameField As String
        
        Private pathField As String
        
        Private descriptionField As String
        
        Private displayPicField As String
        
        ''' <summary>
        ''' The size is kept as text, as in the plugin record.
        ''' </summary>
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
