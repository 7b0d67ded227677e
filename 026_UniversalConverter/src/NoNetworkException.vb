''' <summary>
''' Exception raised when no network connection is available for downloading.
''' </summary>
Public NotInheritable Class NoNetworkException
    Inherits Exception

    Public Sub New()
    End Sub
End Class
