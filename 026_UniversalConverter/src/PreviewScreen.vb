''' <summary>
''' The print preview window of the editors: the preview dialog with the print dialog to use.
''' </summary>
Public Class PreviewScreen
    Inherits PrintPreviewDialog

    Public Property PrintDialog As PrintDialog

    Public ReadOnly Property PreviewControl As PrintPreviewControl
        Get
            Return PrintPreviewControl
        End Get
    End Property
End Class
