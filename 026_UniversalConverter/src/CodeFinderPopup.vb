Public Class CodeFinderPopup
    Private Sub CodeFinderPopup_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Bring the popup to the front and give it focus once loaded.
        Me.Activate()
    End Sub

    ' The names QuickCodeFinder uses for the popup's two labels: the instruction and the tab count.
    Friend ReadOnly Property lblMain As Label
        Get
            Return Label1
        End Get
    End Property
    Friend ReadOnly Property lblTab As Label
        Get
            Return lblConversionName
        End Get
    End Property
End Class
