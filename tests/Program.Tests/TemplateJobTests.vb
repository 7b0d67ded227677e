Imports System.Windows.Forms
Imports Universal_Converter

''' <summary>
''' The template job as the main screen opens it: its template menu item shows the template editor,
''' where a new template is named in the add popup, saved, opened again from the list and deleted,
''' all through TemplateManager.
''' </summary>
<Collection("Main screen")>
Public Class TemplateJobTests

    <Fact>
    Public Sub TemplateEditorSavesOpensAndDeletesATemplate()
        BusinessLevel.UCSettings.ApplyTheme()
        DateSource.SetToCurrent(New BinaryFileStore(Of BusinessLevel.UCSettings)().Load(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(TemplateJobTests).Assembly.Location), "DefaultSettings.uct")))
        Dim main As frmMainScreen = AppInstances.GetFormInstances().GetMainScreenForm()
        Dim name As String = "Test " & Guid.NewGuid().ToString("N")
        Dim reopened As String = Nothing
        ' One timer closes the messages; the other, once the editor is open, does the job in it.
        Dim closer As New Timer With {.Interval = 300}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        If f IsNot main AndAlso TypeOf f IsNot TemplateModifier Then f.Close()
                                    Next
                                End Sub
        Dim job As New Timer With {.Interval = 500}
        AddHandler job.Tick, Sub()
                                 Dim editor As TemplateModifier = Application.OpenForms.OfType(Of TemplateModifier)().FirstOrDefault()
                                 If editor Is Nothing Then Return
                                 job.Stop()
                                 ' The working copy an opened template is also written to.
                                 editor.templateFile = IO.Path.GetTempFileName()
                                 TemplateManager.RunTemplateCommand(editor, Nothing, TemplateCommand.SaveAsUserTemplate)
                                 editor.rtxTemplateEdit.Text = "[CONVERSION] report"
                                 editor.txtNewTemplateName.Text = name
                                 editor.btnSaveNewTemplate.PerformClick()
                                 editor.rtxTemplateEdit.Clear()
                                 editor.cboTemplates.SelectedItem = name
                                 editor.btnOpenSelectedTemplate.PerformClick()
                                 reopened = editor.rtxTemplateEdit.Text
                                 editor.btnDeleteSelectedTemplate.PerformClick()
                                 editor.Close()
                             End Sub
        Try
            closer.Start()
            main.Show()
            job.Start()
            main.MenuItem10.PerformClick()
            closer.Stop()
            Assert.Equal("[CONVERSION] report", reopened.TrimEnd())
            Assert.False(IO.File.Exists(IO.Path.Combine(DateSource.GetWorkingDirectoryLocation, name & ".rtf")))
        Finally
            AppInstances.GetFormInstances().SetMainScreenForm(Nothing)
        End Try
    End Sub

End Class
