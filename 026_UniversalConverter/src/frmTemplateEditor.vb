''' <summary>
''' The report template editor: lists the templates in the template folder, opens, edits, saves,
''' deletes and previews them through TemplateManager, and adds new ones through frmAddTemplate.
''' </summary>
Public Class frmTemplateEditor
    Inherits Form

    ''' <summary>
    ''' An opened template is also written here; it is the file ReadTemplateFile reads when no
    ''' template is named.
    ''' </summary>
    Public templateFile As String = IO.Path.Combine(IO.Directory.GetParent(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData).FullName, ARCHIVO_INICIAL)

    Friend rtxTemplateEdit As New RichTextBox With {.Dock = DockStyle.Fill}
    Friend cboTemplates As New DevExpress.XtraEditors.ComboBoxEdit With {.Dock = DockStyle.Left, .Width = 200}
    Friend WithEvents btnOpenSelectedTemplate As New Button With {.Dock = DockStyle.Left, .Text = "Open"}
    Friend WithEvents btnDeleteSelectedTemplate As New Button With {.Dock = DockStyle.Left, .Text = "Delete"}
    Friend WithEvents btnAddNewTemplate As New Button With {.Dock = DockStyle.Left, .Text = "Add..."}
    Friend WithEvents btnSaveTemplate As New Button With {.Dock = DockStyle.Left, .Text = "Save"}
    Friend WithEvents btnSaveAs As New Button With {.Dock = DockStyle.Left, .Text = "Save As..."}
    Friend WithEvents btnPreviewTemplate As New Button With {.Dock = DockStyle.Left, .Text = "Preview"}
    ' The add-template popup: the name the new template is saved under.
    Friend pnlAddTemplate As New Panel With {.Dock = DockStyle.Bottom, .Height = 28}
    Friend txtNewTemplateName As New TextBox With {.Dock = DockStyle.Fill}
    Friend WithEvents btnSaveNewTemplate As New Button With {.Dock = DockStyle.Right, .Text = "Save"}

    Sub New()
        Me.Text = "Template Editor"
        Me.Size = New Size(640, 480)
        Dim topBar As New Panel With {.Dock = DockStyle.Top, .Height = 26}
        Dim bottomBar As New Panel With {.Dock = DockStyle.Bottom, .Height = 26}
        topBar.Controls.AddRange(New Control() {btnAddNewTemplate, btnDeleteSelectedTemplate, btnOpenSelectedTemplate, cboTemplates})
        bottomBar.Controls.AddRange(New Control() {btnPreviewTemplate, btnSaveAs, btnSaveTemplate})
        pnlAddTemplate.Controls.AddRange(New Control() {txtNewTemplateName, btnSaveNewTemplate, New Label With {.Dock = DockStyle.Left, .Text = "New template name:"}})
        Me.Controls.AddRange(New Control() {rtxTemplateEdit, pnlAddTemplate, topBar, bottomBar})
        HideTemplatePopup()
    End Sub

    Public Sub HideTemplatePopup()
        pnlAddTemplate.Visible = False
    End Sub

    Public Sub ShowAddTemplatePopup()
        txtNewTemplateName.Clear()
        pnlAddTemplate.Visible = True
        txtNewTemplateName.Focus()
    End Sub

    Private Sub frmTemplateEditor_Load(sender As Object, e As EventArgs) Handles Me.Load
        TemplateManager.RefreshTemplateList(cboTemplates)
    End Sub

    Private Sub btnOpenSelectedTemplate_Click(sender As Object, e As EventArgs) Handles btnOpenSelectedTemplate.Click
        If cboTemplates.SelectedIndex >= 0 Then TemplateManager.LoadTemplate(Me, cboTemplates.SelectedItem.ToString & ".rtf")
    End Sub

    Private Sub btnDeleteSelectedTemplate_Click(sender As Object, e As EventArgs) Handles btnDeleteSelectedTemplate.Click
        If cboTemplates.SelectedIndex >= 0 Then TemplateManager.DeleteTemplate(Me, cboTemplates.SelectedItem.ToString & ".rtf")
    End Sub

    Private Sub btnSaveTemplate_Click(sender As Object, e As EventArgs) Handles btnSaveTemplate.Click
        If cboTemplates.SelectedIndex >= 0 Then
            TemplateManager.SaveTemplate(Me, cboTemplates.SelectedItem.ToString)
        Else
            TemplateManager.RunTemplateCommand(Me, Nothing, TemplateCommand.SaveAs)
        End If
    End Sub

    Private Sub btnSaveAs_Click(sender As Object, e As EventArgs) Handles btnSaveAs.Click
        TemplateManager.RunTemplateCommand(Me, Nothing, TemplateCommand.SaveAs)
    End Sub

    Private Sub btnPreviewTemplate_Click(sender As Object, e As EventArgs) Handles btnPreviewTemplate.Click
        TemplateManager.PreviewTemplate(Me)
    End Sub

    Private Sub btnAddNewTemplate_Click(sender As Object, e As EventArgs) Handles btnAddNewTemplate.Click
        Dim add As New frmAddTemplate
        add.ModifierWin = Me
        add.ShowDialog()
    End Sub

    Private Sub btnSaveNewTemplate_Click(sender As Object, e As EventArgs) Handles btnSaveNewTemplate.Click
        TemplateManager.SaveTemplate(Me, txtNewTemplateName.Text.Trim)
    End Sub
End Class
