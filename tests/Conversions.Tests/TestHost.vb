Imports UCPluginBase.Interfaces

''' <summary>A host for the tests (the program's host is its main screen): it records what a conversion reports.</summary>
Public Class TestHost
    Implements IHost

    Public ReadOnly Feedback As New List(Of IHost.FeedbackType)

    Public Sub ShowFeedback(message As String, title As String, type As IHost.FeedbackType) Implements IHost.ShowFeedback
        Feedback.Add(type)
    End Sub

    Public Sub ShowInvalidEntryError(conversion As IConversion) Implements IHost.ShowInvalidEntryError
        Feedback.Add(IHost.FeedbackType.InvalidEntry)
    End Sub

    Public ReadOnly Property InvalidEntryErrorMessage As String Implements IHost.InvalidEntryErrorMessage
        Get
            Return "Invalid entry"
        End Get
    End Property

    Public ReadOnly Property TryAgainLaterMessage As String Implements IHost.TryAgainLaterMessage
        Get
            Return "Try again later"
        End Get
    End Property
End Class
