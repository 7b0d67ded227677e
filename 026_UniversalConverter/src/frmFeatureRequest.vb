''' <summary>
''' Sends a feature request (name, details and e-mail) through the requests service.
''' </summary>
Public Class frmFeatureRequest
    Inherits frmConversionRequest

    Sub New()
        Me.Text = "Feature Request"
        RequestType = UCRequests.RequestType.Feature
    End Sub
End Class
