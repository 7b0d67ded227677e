''' <summary>
''' Values the dialogs hand back to their callers.
''' </summary>
Public Module Globals
    ''' <summary>The name entered in the DocumentName dialog.</summary>
    Public documentName As String
End Module
