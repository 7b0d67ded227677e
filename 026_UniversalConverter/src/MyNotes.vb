' Keeps plain-text notes as .txt files in a "My Notes" folder under the user's Documents, lists
' them by file name without the extension, and opens the chosen one in the editor. lastSelected
' holds the name of the note being edited and is read or reset by Save, list selection, Delete and
' Rename. The editor's IsModified flag drives the "save changes?" prompts in New, Refresh, list
' selection and closing. Each of those calls tsbSave.PerformClick and then checks IsModified
' again, because Save clears the flag only after a successful write.
Imports DevExpress.XtraEditors

Public Class MyNotes

    ''' <summary>
    ''' Note name without folder or ".txt"; empty means the editor text has no file yet, so Save
    ''' asks for a name.
    ''' </summary>
    Private lastSelected As String = String.Empty
    Sub New()
        InitializeComponent()
    End Sub

    Private Sub tsbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSave.Click
        ' A new note is named through the NoteName dialog, and the trimmed text becomes the file
        ' name, e.g. " Shopping " gives My Notes\Shopping.txt; WriteAllText with append False
        ' overwrites any file already using that name.
        If lastSelected = String.Empty Then
            Using frm As New NoteName()
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The folder is created again here in case it was removed after the form loaded.
                If IO.Directory.Exists(IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "My Notes")) = False Then
                    My.Computer.FileSystem.CreateDirectory(IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "My Notes"))
                End If
                Try
                    My.Computer.FileSystem.WriteAllText(IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, String.Concat("My Notes\", frm.txtFile.Text.Trim, ".txt")), Me.tbNotes.Text, False)
                    XtraMessageBox.Show("The note has been saved.", "My Notes", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Set only after the write succeeds, so a failed save leaves the note unnamed
                    ' and the next Save asks again.
                    lastSelected = frm.txtFile.Text.Trim
                Catch ex As Exception
                    XtraMessageBox.Show("The note could not be saved.", "My Notes", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' Leaving before IsModified is cleared is how the prompting callers learn the
                    ' save did not happen.
                    Exit Sub
                End Try
            Else
                ' A cancelled name dialog likewise keeps IsModified set, so the caller keeps the
                ' edits.
                Exit Sub
            End If
            End Using
        Else
            If IO.Directory.Exists(IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "My Notes")) = False Then
                My.Computer.FileSystem.CreateDirectory(IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "My Notes"))
            End If
            Try
                My.Computer.FileSystem.WriteAllText(IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, String.Concat("My Notes\", lastSelected, ".txt")), Me.tbNotes.Text, False)
                XtraMessageBox.Show("The note has been saved.", "My Notes", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                XtraMessageBox.Show("The note could not be saved.", "My Notes", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End Try
        End If
        Me.tbNotes.IsModified = False
        ' Rebuilding the list can run the selection handler with index -1, which empties
        ' lastSelected and the editor; the name is captured first so reselecting it reloads the
        ' saved note from disk.
        Dim currentselected As String = lastSelected
        LoadSavedNotes()
        lstNotes.SelectedItem = currentselected
    End Sub

    Private Sub tsbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNew.Click
        ' Clearing the selection runs the handler's -1 branch, which also empties lastSelected, so
        ' the next Save asks for a new name.
        If Me.tbNotes.IsModified Then
            Select Case XtraMessageBox.Show("Do you want to save the changes to this note?", "My Notes", MessageBoxButtons.YesNoCancel)
                Case Windows.Forms.DialogResult.Yes
                    tsbSave.PerformClick()
                    ' Save failed or its name dialog was cancelled, so the edits stay and no new
                    ' note is started.
                    If Me.tbNotes.IsModified Then Exit Sub
                    Me.lstNotes.SelectedIndex = -1
                    Me.tbNotes.Text = String.Empty
                Case Windows.Forms.DialogResult.No
                    Me.lstNotes.SelectedIndex = -1
                    Me.tbNotes.Text = String.Empty
                Case Windows.Forms.DialogResult.Cancel
                    Exit Sub
            End Select
        Else
            Me.lstNotes.SelectedIndex = -1
            Me.tbNotes.Text = String.Empty
        End If
    End Sub

    Private Sub lstNotes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstNotes.SelectedIndexChanged
        If lstNotes.SelectedIndex = -1 Then
            lastSelected = String.Empty
            Me.tbNotes.Text = String.Empty
            ' Text the form puts in is no edit, so choosing a note next does not ask to save it.
            Me.tbNotes.IsModified = False
            Me.tsbDelete.Enabled = False
            Me.tsbRename.Enabled = False
        ElseIf Me.tbNotes.IsModified AndAlso lstNotes.SelectedItem.ToString <> lastSelected AndAlso XtraMessageBox.Show("Do you want to save the changes to this note?", "My Notes", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            ' Another note was chosen over unsaved edits. They are saved first (a new note asks for
            ' its name), which reselects this note, and then the chosen one is opened. If the save
            ' does not happen, the edits stay in the editor.
            Dim chosen As String = lstNotes.SelectedItem.ToString
            tsbSave.PerformClick()
            If Not Me.tbNotes.IsModified Then lstNotes.SelectedItem = chosen
        Else
            ' Reached when the editor is unmodified, when the reselected item is already the open
            ' note, or when the user declined to save; in the last case the chosen file's text
            ' replaces the unsaved edits.
            Dim fileName As String = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, String.Concat("My Notes\", lstNotes.SelectedItem.ToString, ".txt"))
            Dim swFile As New IO.FileInfo(fileName)
            ' A file deleted outside the form is dropped by rebuilding the list from disk.
            If swFile.Exists = False Then
                XtraMessageBox.Show("The selected note no longer exists.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                LoadSavedNotes()
                Exit Sub
            End If
            lastSelected = lstNotes.SelectedItem.ToString
            Me.tbNotes.Text = My.Computer.FileSystem.ReadAllText(IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, String.Concat("My Notes\", lastSelected, ".txt")))
            Me.tbNotes.IsModified = False
            Me.tsbDelete.Enabled = True
            Me.tsbRename.Enabled = True
        End If
        ' Paste is offered only while the editor has focus and the clipboard holds text.
        Me.tsbCut.Enabled = Me.tbNotes.SelectionLength > 0
        Me.tsbCopy.Enabled = Me.tbNotes.SelectionLength > 0
        Me.tsbPaste.Enabled = If(Me.tbNotes.Focused AndAlso Clipboard.ContainsText(), True, False)
    End Sub

    ''' <summary>
    ''' Fills the list from the top-level *.txt files of the notes folder and cuts the last four
    ''' characters, e.g. "Ideas.txt" (9 characters) becomes Substring(0, 5) = "Ideas". A missing
    ''' folder leaves the list empty.
    ''' </summary>
    Private Sub LoadSavedNotes()
        lstNotes.Items.Clear()

        Dim myDocuments As IO.DirectoryInfo = My.Computer.FileSystem.GetDirectoryInfo(IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "My Notes"))
        Dim folderExists As Boolean = myDocuments.Exists

        If folderExists = False Then
            Exit Sub
        End If

        For Each File As String In My.Computer.FileSystem.GetFiles(IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "My Notes"), FileIO.SearchOption.SearchTopLevelOnly, "*.txt")
            lstNotes.Items.Add(My.Computer.FileSystem.GetFileInfo(File).Name.Substring(0, My.Computer.FileSystem.GetFileInfo(File).Name.Length - 4))
        Next
        lstNotes.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Selecting the first note loads it through the selection handler; with no notes a hint text
    ''' is shown instead. IsModified is cleared afterwards so neither counts as an edit.
    ''' </summary>
    Private Sub MyNotes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If IO.Directory.Exists(IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "My Notes")) = False Then
            My.Computer.FileSystem.CreateDirectory(IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "My Notes"))
        End If
        LoadSavedNotes()
        If lstNotes.Items.Count = 0 Then
            Me.tbNotes.Text = "Type or paste text here, then click Save to create a new note."
        Else
            lstNotes.SelectedIndex = 0
        End If
        Me.tbNotes.DeselectAll()
        Me.tbNotes.IsModified = False
        Me.tsbCut.Enabled = Me.tbNotes.SelectionLength > 0
        Me.tsbCopy.Enabled = Me.tbNotes.SelectionLength > 0
        Me.tsbPaste.Enabled = My.Computer.Clipboard.ContainsText
    End Sub

    ''' <summary>
    ''' Cancel keeps the form open, No closes and drops the edits, and Yes closes only if the save
    ''' actually cleared IsModified.
    ''' </summary>
    Private Sub MyNotes_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.tbNotes.IsModified Then
            Dim result As DialogResult = XtraMessageBox.Show("Do you want to save the changes to this note?", "My Notes", MessageBoxButtons.YesNoCancel)

            Select Case result
                Case Windows.Forms.DialogResult.Cancel
                    e.Cancel = True
                    Exit Sub
                Case Windows.Forms.DialogResult.No
                Case Windows.Forms.DialogResult.Yes
                    tsbSave.PerformClick()
                    If Me.tbNotes.IsModified Then
                        e.Cancel = True
                        Exit Sub
                    End If
                    Me.lstNotes.SelectedIndex = -1
                    Me.tbNotes.Text = String.Empty
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The file is found from the selected list item, not from lastSelected.
    ''' </summary>
    Private Sub tsbDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDelete.Click
        If lstNotes.SelectedIndex = -1 Then
            XtraMessageBox.Show("Please select a note first.", "No Note Selected", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If XtraMessageBox.Show(String.Concat("Are you sure you want to delete the note '", lstNotes.SelectedItem.ToString, "'?"), "My Notes", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            ' Only a missing file is handled here; any other error from DeleteFile is not caught
            ' in this method.
            Try
                My.Computer.FileSystem.DeleteFile(IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, String.Concat("My Notes\", lstNotes.SelectedItem.ToString, ".txt")))
                XtraMessageBox.Show("The note has been deleted.", "My Notes", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As IO.FileNotFoundException
                XtraMessageBox.Show("The selected note no longer exists.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                LoadSavedNotes()
                Exit Sub
            End Try

            ' Clearing the selection and lastSelected makes any text left in the editor count as a
            ' new, unnamed note.
            LoadSavedNotes()
            lstNotes.SelectedIndex = -1
            lastSelected = String.Empty
        End If
    End Sub

    Private Sub tsbRename_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbRename.Click
        If lstNotes.SelectedIndex = -1 Then
            XtraMessageBox.Show("Please select a note first.", "No Note Selected", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Using frm As New NoteName()
        ' The dialog starts with the current name so the user edits it rather than retyping it.
        Dim accnt As String = lstNotes.SelectedItem.ToString
        frm.txtFile.Text = accnt
        ' The file is checked before the dialog opens, so a note removed outside the form is not
        ' offered for renaming.
        Dim exists As Boolean = My.Computer.FileSystem.GetFileInfo(IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, String.Concat("My Notes\", lstNotes.SelectedItem.ToString, ".txt"))).Exists
        If exists = False Then
            XtraMessageBox.Show("The selected note no longer exists.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            LoadSavedNotes()
            Exit Sub
        End If
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                Dim newName As String = frm.txtFile.Text.Trim
                ' A name unchanged after trimming skips the rename entirely.
                If newName = lstNotes.SelectedItem.ToString Then
                    Exit Sub
                End If
                ' RenameFile takes only the new file name, so the note stays in the My Notes
                ' folder.
                My.Computer.FileSystem.RenameFile(IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, String.Concat("My Notes\", lstNotes.SelectedItem.ToString, ".txt")), String.Concat(newName, ".txt"))
                LoadSavedNotes()
                ' Selecting the new name opens the renamed note through the selection handler.
                lstNotes.SelectedItem = frm.txtFile.Text.Trim
                XtraMessageBox.Show("The note has been renamed.", "My Notes", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                XtraMessageBox.Show("The note could not be renamed.", "My Notes", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End Try
        End If
        End Using
    End Sub

    ''' <summary>
    ''' Wired to TextChanged despite its name; cut and copy follow the current selection length.
    ''' </summary>
    Private Sub tbNotes_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbNotes.TextChanged
        Me.tsbCut.Enabled = Me.tbNotes.SelectionLength > 0
        Me.tsbCopy.Enabled = Me.tbNotes.SelectionLength > 0
        Me.tsbPaste.Enabled = My.Computer.Clipboard.ContainsText
    End Sub

    Private Sub tsbCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCut.Click
        ' Cut and Copy act only on a non-empty selection, and clipboard errors are ignored.
        Try
            If Me.tbNotes.SelectionLength > 0 Then
                Me.tbNotes.Cut()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tsbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopy.Click
        Try
            If Me.tbNotes.SelectionLength > 0 Then
                Me.tbNotes.Copy()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tsbPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPaste.Click
        ' Clipboard errors during paste are ignored and the editor is left as it was.
        Try
            Me.tbNotes.Paste()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Selecting with the mouse raises no TextChanged, so the cut, copy and paste buttons are
    ''' refreshed here as well.
    ''' </summary>
    Private Sub tbNotes_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbNotes.MouseUp
        Me.tsbCut.Enabled = Me.tbNotes.SelectionLength > 0
        Me.tsbCopy.Enabled = Me.tbNotes.SelectionLength > 0
        Me.tsbPaste.Enabled = Clipboard.ContainsText
    End Sub

    Private Sub tsbRefresh_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefresh.Click
        ' No falls through to the reload without saving; Yes reloads only if the save cleared
        ' IsModified; Cancel does nothing.
        If Me.tbNotes.IsModified Then
            Select Case XtraMessageBox.Show("Do you want to save the changes to this note?", "My Notes", MessageBoxButtons.YesNoCancel)
                Case Windows.Forms.DialogResult.Yes
                    tsbSave.PerformClick()
                    If Me.tbNotes.IsModified Then Exit Sub
                Case Windows.Forms.DialogResult.Cancel
                    Exit Sub
            End Select
        End If
        LoadSavedNotes()
    End Sub
End Class
