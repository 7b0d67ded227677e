Namespace UCPluginBase.Interfaces

    ''' <summary>The program that loads the conversions (the main screen).</summary>
    Public Interface IHost
        Enum FeedbackType
            [Error]
            Errors
            Warning
            Information
            AnErrorOccured
            InvalidEntry
            ConversionPerformed
        End Enum
        ''' <summary>
        ''' This lets a conversion report a message back through the host, with the kind of message
        ''' chosen from FeedbackType.
        ''' </summary>
        Sub ShowFeedback(ByVal message As String, ByVal title As String, ByVal type As FeedbackType)
        Sub ShowInvalidEntryError(ByVal conversion As IConversion)
        ReadOnly Property InvalidEntryErrorMessage As String
        ReadOnly Property TryAgainLaterMessage As String
    End Interface

    Public Interface IPlugInBase
        ''' <summary>
        ''' The host is passed ByRef, so an implementation can replace the caller's host variable
        ''' itself, not just use it.
        ''' </summary>
        Sub Initialize(ByRef host As IHost)
        Sub DeInitialize(ByRef host As IHost)
    End Interface

    Public Interface IPlugin
        Inherits IPlugInBase
    End Interface

    Public Interface IDisplayableItem
        ReadOnly Property Name As String
    End Interface

    Public Interface IConversionInfo
        Function GetConversionInfo() As ConvInfo
    End Interface

    Public Interface ISerializeable
        ReadOnly Property AllowsSave As Boolean
        ReadOnly Property OverrideDefaultOpen As Boolean
        ReadOnly Property OverrideDefaultSave As Boolean
        ''' <summary>
        ''' State is a Structure, so BeforeSave receives it ByRef to let a plug-in change what gets
        ''' saved, while AfterOpen gets its own copy, and changes made there do not reach the
        ''' caller.
        ''' </summary>
        Sub BeforeSave(ByRef state As State, ByVal host As IHost)
        Sub AfterOpen(ByVal state As State, ByVal host As IHost)
    End Interface

    Public Interface IBase
        Inherits IPlugin, ISerializeable, IConversionInfo, IDisplayableItem
        ReadOnly Property GetExtraInfo As String
        ReadOnly Property OverrideDefaultValidation As Boolean
        ''' <summary>
        ''' PerformValidation receives the host so that a conversion can do its own check of the
        ''' screen in place of ValidationHelper's value-and-units check.
        ''' </summary>
        Function PerformValidation(ByVal host As IHost) As Boolean
        ReadOnly Property NeedsInternet As Boolean
        Function DefineOtherArgs() As String()
        ReadOnly Property DisableInvert As Boolean
        ReadOnly Property DisableZeroResultDialogue As Boolean
    End Interface

    ''' <summary>A conversion: its units, and Convert from one to the other.</summary>
    Public Interface IConversion
        Inherits IBase
        ''' <summary>
        ''' The result comes back as text, and failure is signalled separately through the ByRef
        ''' hasError flag. The parameters match the fields of State (input, units and other
        ''' arguments), so a saved State supplies everything needed to call this again.
        ''' </summary>
        Function Convert(ByVal host As IHost, ByVal input As Object, ByVal convertFrom As Object, ByVal convertTo As Object, ByVal otherArgs As Object(), ByRef hasError As Boolean) As String
        ''' <summary>
        ''' The unit lists are plain strings, while Convert takes the chosen units as Object.
        ''' </summary>
        Function GetConvertFromList() As String()
        Function GetConvertToList() As String()
    End Interface

End Namespace
