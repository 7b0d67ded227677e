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
        ''' <summary>
        ''' The forms' default instances under the older name SingletonClass, whose main form is UniversalConverter.
        ''' </summary>
        Public Shared ReadOnly Property getInstance As FormInstances
            Get
                Return forms
            End Get
        End Property
        Public Function GetMainForm() As UniversalConverter
            Return My.Forms.UniversalConverter
        End Function
        ''' <summary>
        ''' The main screen under its older name, whose rndbinary is the mixed-fraction check box.
        ''' </summary>
        Public ReadOnly Property Form1 As FormInstances
            Get
                Return Me
            End Get
        End Property
        Public ReadOnly Property rndbinary As DevExpress.XtraEditors.CheckEdit
            Get
                Return GetMainScreenForm().GetFirstCheckBox()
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
