Imports DevExpress.XtraEditors

''' <summary>
''' The host's own check of the main screen before a conversion runs or is saved: a value is
''' entered and, where the conversion lists units, a unit to convert from and to is chosen.
''' </summary>
Public Module ValidationHelper

    Public Function ValidateHostData(ByVal host As frmMainScreen, ByVal conversion As UCPluginBase.Interfaces.IConversion) As Boolean
        If String.IsNullOrWhiteSpace(host.GetButtonEditor1().Text) Then
            XtraMessageBox.Show("Please enter a value to convert.", conversion.Name, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        If (host.GetChoiceBox2().Properties.Items.Count > 0 AndAlso host.GetChoiceBox2().SelectedItem Is Nothing) OrElse _
           (host.GetChoiceBox1().Properties.Items.Count > 0 AndAlso host.GetChoiceBox1().SelectedItem Is Nothing) Then
            XtraMessageBox.Show("Please choose the units to convert from and to.", conversion.Name, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        Return True
    End Function

    Public Function PerformValidation(ByVal host As frmMainScreen, ByVal conversion As UCPluginBase.Interfaces.IConversion) As Boolean
        Return ValidateHostData(host, conversion)
    End Function

End Module
