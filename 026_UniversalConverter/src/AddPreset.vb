''' <summary>
''' A dialog for choosing how a preset is saved: from the current document, as a new user template,
''' or from an imported file picked with a browse dialog. The radio buttons turn the file box and
''' browse button on only for the import choice. On OK the form closes and passes itself and
''' ModifierWin to TemplateManager.RunTemplateCommand, with a command chosen by the checked option.
''' </summary>
Public Class AddPreset

    ''' <summary>
    ''' Starts as a new TemplateModifier unless a caller replaces it through ModifierWin.
    ''' </summary>
    Private _modifierWin As New TemplateModifier
    ' TemplateManager reads the chosen file under this name.
    Friend txtTemplateFile As ComponentFactory.Krypton.Toolkit.KryptonTextBox


    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        txtTemplateFile = tbFileName



    End Sub

    Public Property ModifierWin() As TemplateModifier
        Get
            Return _modifierWin
        End Get
        Set(ByVal value As TemplateModifier)
            _modifierWin = value
        End Set
    End Property

    Private Sub Button3_Click(sender As Object, e As System.EventArgs) Handles btnBrowse.Click
        ' Resets to the user's Documents folder on every browse, so the last folder used is not
        ' remembered.
        OpenFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        If (OpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            tbFileName.Text = OpenFileDialog.FileName
        End If

    End Sub

    Private Sub updateStates(sender As Object, e As System.EventArgs) Handles radCurrent.CheckedChanged, radNewDoc.CheckedChanged
        If radCurrent.Checked Or radNewDoc.Checked Then
            tbFileName.Enabled = False
            btnBrowse.Enabled = False
        End If
    End Sub

    Private Sub radImport_CheckedChanged(sender As Object, e As System.EventArgs) Handles radImport.CheckedChanged
        If radImport.Checked Then
            tbFileName.Enabled = True
            btnBrowse.Enabled = True
        End If

    End Sub

    Private Sub btnOK_Click(sender As Object, e As System.EventArgs) Handles btnOK.Click

        Me.Close()
        If radCurrent.Checked Then
            TemplateManager.RunTemplateCommand(Me.ModifierWin, Me, TemplateCommand.SaveAs)
        ElseIf radNewDoc.Checked Then
            TemplateManager.RunTemplateCommand(Me.ModifierWin, Me, TemplateCommand.SaveAsUserTemplate)
        Else
            ' Covers the import option and also the case where no option is checked.
            TemplateManager.RunTemplateCommand(Me.ModifierWin, Me, TemplateCommand.SaveDefault)
        End If

    End Sub
End Class
