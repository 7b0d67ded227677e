''' <summary>
''' The program's My objects under other names: the computer (My.Computer), the application
''' (My.Application) and the forms (My.Forms).
''' </summary>
Public Module AppInstances

    ''' <summary>
    ''' The forms' default instances.
    ''' </summary>
    Public NotInheritable Class FormInstances
        Public Function GetMainScreenForm() As frmMainScreen
            Return My.Forms.frmMainScreen
        End Function
        Public Sub SetMainScreenForm(ByVal form As frmMainScreen)
            My.Forms.frmMainScreen = form
        End Sub
        Public Function agj() As frmMainScreen
            Return GetMainScreenForm()
        End Function
        Public ReadOnly Property Form1 As frmMainScreen
            Get
                Return GetMainScreenForm()
            End Get
        End Property
    End Class

    Private ReadOnly forms As New FormInstances

    Public Function GetFormInstances() As FormInstances
        Return forms
    End Function

    Public Function GetZInstance() As Microsoft.VisualBasic.Devices.Computer
        Return My.Computer
    End Function

    Public Function GetCoInstance() As Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase
        Return My.Application
    End Function

End Module
