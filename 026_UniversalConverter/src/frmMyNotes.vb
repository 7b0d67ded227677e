' Keeps plain-text notes as .txt files in a UC-Notes folder under the user's Documents, lists them
' by file name without the extension, and edits the chosen one in a single text box. The field
' currentNoteName and the editor's modified flag are the shared state: an empty name means the
' text belongs to no file yet, and the flag decides when the user is asked to save. Saving,
' renaming and deleting write to disk and then rebuild the list. Choosing a list entry is what
' loads a file, so most actions end by changing the list selection and letting its handler refresh
' the editor and toolbar.
Imports System.IO

Public Class frmMyNotes

    ''' <summary>
    ''' Name of the note loaded in the editor, without folder or extension. It is empty while the
    ''' text belongs to no saved file, which makes the next save ask for a name.
    ''' </summary>
    Dim currentNoteName As String = String.Empty

    ''' <summary>
    ''' Save button handler, also reached through PerformClick when other actions offer to save
    ''' first. After a successful save it rebuilds the list and reselects the note, so a newly named
    ''' note appears and is loaded back from disk.
    ''' </summary>
    Private Sub SaveNote() Handles tsbSave.Click
        If String.IsNullOrEmpty(currentNoteName) Then 'There is no current selected note, ask them if they want to save as new. 
            Dim sname As New frmNoteName
            If sname.ShowDialog = Windows.Forms.DialogResult.OK Then
                SaveCurrent(sname.tbNoteName.Text.Trim)
            End If
        Else 'There is a selected note, save over it. 
            SaveCurrent(currentNoteName)
        End If
        ' SaveCurrent clears the modified flag only when the note was written.
        If tbNotes.IsModified Then Exit Sub
        ' Reloading the list leaves no note selected, and the selection handler can then clear
        ' currentNoteName, so the name is kept here to reselect it afterward.
        Dim tmp As String = currentNoteName
        LoadSavedNotes()
        lstNotes.SelectedItem = tmp
    End Sub
 

    ''' <summary>
    ''' Writes the editor text to &lt;name&gt;.txt in the notes folder, replacing any file of that
    ''' name because append is False. Only on success are currentNoteName and the modified flag
    ''' updated, and callers read the flag to tell whether the write happened.
    ''' </summary>
    Private Sub SaveCurrent(ByVal namee As String)
        If Not IO.Directory.Exists(Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "UC-Notes\")) Then
            My.Computer.FileSystem.CreateDirectory(Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "UC-Notes\"))
        End If
        Try
            My.Computer.FileSystem.WriteAllText(Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "UC-Notes\" & namee & ".txt"), tbNotes.Text, False)
            DevExpress.XtraEditors.XtraMessageBox.Show("Note saved!", "My Notes", MessageBoxButtons.OK, MessageBoxIcon.Information)
            currentNoteName = namee
            tbNotes.IsModified = False
        Catch ex As Exception
            ' Any failure, such as characters not allowed in a file name, lands here and leaves
            ' the name and modified flag untouched.
            DevExpress.XtraEditors.XtraMessageBox.Show("Couldn't save note!" & ControlChars.NewLine & ControlChars.NewLine &
                                                        "Make sure you have a valid name and there isn't another note with the same name.", "My Notes", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Empties the editor for a new note, first offering to save unsaved edits: Yes saves through
    ''' the Save button, No drops the edits, and Cancel keeps everything as it is.
    ''' </summary>
    Private Sub ClearCurrent()
        If tbNotes.IsModified Then
            Dim result = DevExpress.XtraEditors.XtraMessageBox.Show("Do you want to save changes to this note?", "My Notes", MessageBoxButtons.YesNoCancel)
            Select Case result
                Case Windows.Forms.DialogResult.Yes : tsbSave.PerformClick() 'lets save our data.
                Case Windows.Forms.DialogResult.Cancel : Exit Sub 'Cancel clicked, exit sub. 
            End Select
        End If
        ' Deselecting lets the selection handler reset the name, the modified flag and the Delete
        ' and Rename buttons. The text is cleared again here because no handler runs when nothing
        ' was selected to begin with.
        lstNotes.SelectedIndex = -1
        tbNotes.Text = String.Empty
    End Sub

    Private Sub newNote() Handles tsbNew.Click
        ClearCurrent()
    End Sub

    ''' <summary>
    ''' Loads the chosen note into the editor, or resets the editor when the selection is cleared.
    ''' The save below re-enters this handler by reselecting notes, so the order of the checks
    ''' matters.
    ''' </summary>
    Private Sub lstNotes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstNotes.SelectedIndexChanged
        If lstNotes.SelectedIndex = -1 Then
            currentNoteName = String.Empty
            tbNotes.Text = String.Empty
            ' Text the form puts in is no edit, so choosing a note next does not ask to save it.
            tbNotes.IsModified = False
            tsbDelete.Enabled = False
            tsbRename.Enabled = False
        ElseIf tbNotes.IsModified AndAlso lstNotes.SelectedItem.ToString <> currentNoteName AndAlso DevExpress.XtraEditors.XtraMessageBox.Show("Do you want to save changes to this note?", "My Notes", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            ' Another note was chosen over unsaved edits. They are saved first (a new note asks for
            ' its name), which reselects this note, and then the chosen one is opened. If the save
            ' does not happen, the edits stay in the editor.
            Dim chosen As String = lstNotes.SelectedItem.ToString
            ' Saving reselects the saved note and re-enters this handler. The flag is clear by
            ' then, so that nested call just loads the saved note from disk.
            tsbSave.PerformClick()
            If Not tbNotes.IsModified Then lstNotes.SelectedItem = chosen
        Else
            'lets make sure this item still exists.
            Dim filePath As String = Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "UC-Notes\" & lstNotes.SelectedItem.ToString & ".txt")
            ' This branch also runs when the user answered No above, so unsaved edits are replaced
            ' by the chosen file. A file removed outside the program is caught here, and the list
            ' is rebuilt so its stale entry disappears.
            Dim fi As New IO.FileInfo(filePath)
            If Not fi.Exists Then
                DevExpress.XtraEditors.XtraMessageBox.Show("This file couldn't be found!", "File System Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                LoadSavedNotes()
                Exit Sub
            Else 'get the items text and load it. 
                currentNoteName = lstNotes.SelectedItem.ToString
                tbNotes.Text = My.Computer.FileSystem.ReadAllText(Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "UC-Notes\" & currentNoteName & ".txt"))
                ' Text loaded from disk counts as unchanged, so switching away without typing asks
                ' nothing.
                tbNotes.IsModified = False
                tsbDelete.Enabled = True
                tsbRename.Enabled = True
            End If
        End If
        'After our selection index has changed, set. 
        tsbCut.Enabled = tbNotes.SelectionLength > 0
        tsbCopy.Enabled = tbNotes.SelectionLength > 0
        tsbPaste.Enabled = tbNotes.Focused AndAlso Clipboard.ContainsText
    End Sub

    ''' <summary>
    ''' Rebuilds the list from the *.txt files directly in the notes folder and ends with nothing
    ''' selected, so callers that want a note shown must reselect it.
    ''' </summary>
    Private Sub LoadSavedNotes()
        lstNotes.Items.Clear()
        Dim exists As Boolean = My.Computer.FileSystem.GetDirectoryInfo(Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "UC-Notes\")).Exists
        'If it doesn't exist, then we have no saved notes. 
        If exists = False Then
            Exit Sub
        Else 'Lets load all of the file names. 
            For Each Item In My.Computer.FileSystem.GetFiles(Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "UC-Notes\"), FileIO.SearchOption.SearchTopLevelOnly, "*.txt")
                lstNotes.Items.Add(My.Computer.FileSystem.GetFileInfo(Item).Name.Substring(0, My.Computer.FileSystem.GetFileInfo(Item).Name.Length - 4))
            Next
        End If
        'reset selection index.
        lstNotes.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Makes sure the folder exists, fills the list and shows the first note, or a welcome text
    ''' when there are no notes.
    ''' </summary>
    Private Sub frmMyNotes_Load() Handles MyBase.Load
        If Not IO.Directory.Exists(Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "UC-Notes\")) Then
            My.Computer.FileSystem.CreateDirectory(Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "UC-Notes\"))
        End If
        LoadSavedNotes()
        If lstNotes.Items.Count = 0 Then
            tbNotes.Text = "Welcome to my notes! You can create new files or load older files at anytime. If you create a new note from the right then note that it will show up on the left." &
                ControlChars.NewLine & ControlChars.NewLine & "If you are going to create a new note, press the new note button from the above toolbar."
        Else
            ' Selecting index 0 loads that note through the selection handler.
            lstNotes.SelectedIndex = 0 'select the first item.
        End If
        tbNotes.DeselectAll()
        ' Clearing the flag keeps the welcome text from counting as an edit, so no save is offered
        ' for it.
        tbNotes.IsModified = False
        tsbCut.Enabled = tbNotes.SelectionLength > 0
        tsbCopy.Enabled = tbNotes.SelectionLength > 0
        tsbPaste.Enabled = My.Computer.Clipboard.ContainsText
    End Sub

    ''' <summary>
    ''' Offers to save edits while the form closes. The close is never cancelled here, so answering
    ''' No, or cancelling the name dialog of a new note, discards the edits.
    ''' </summary>
    Private Sub frmMyNotes_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If tbNotes.IsModified Then
            Dim res = DevExpress.XtraEditors.XtraMessageBox.Show("Do you want to save changes to this note?", "My Notes", MessageBoxButtons.YesNo)
            If res = Windows.Forms.DialogResult.Yes Then
                tsbSave.PerformClick() 'lets save our data.
                lstNotes.SelectedIndex = -1
                tbNotes.Text = String.Empty
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected note's file after confirmation, then rebuilds the list with nothing
    ''' selected.
    ''' </summary>
    Private Sub deleteCurrent() Handles tsbDelete.Click
        If lstNotes.SelectedIndex = -1 Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Please select a note to delete!", "Selection Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        Else
            Dim confirm = DevExpress.XtraEditors.XtraMessageBox.Show("Are you sure you want to delete '" & lstNotes.SelectedItem.ToString & "' ?", "My Notes", MessageBoxButtons.YesNo)
            If confirm = Windows.Forms.DialogResult.Yes Then
                Try
                    My.Computer.FileSystem.DeleteFile(Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "UC-Notes\" & lstNotes.SelectedItem.ToString & ".txt"))
                    DevExpress.XtraEditors.XtraMessageBox.Show("Successfully deleted mentioned note. Please note that it cannot be retrieved again.", "My Notes", 
                                                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                Catch ex As IO.FileNotFoundException
                    ' Only a missing file is handled here, and the list is rebuilt so its entry
                    ' goes away.
                    DevExpress.XtraEditors.XtraMessageBox.Show("This file couldn't be found!", "File System Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    LoadSavedNotes()
                    Exit Sub
                End Try
                LoadSavedNotes()
                lstNotes.SelectedIndex = -1
                ' With the name cleared, a later save of the editor text asks for a new name
                ' instead of recreating the deleted file.
                currentNoteName = String.Empty
            End If
        End If
    End Sub

    ''' <summary>
    ''' Renames the selected note's file to a name typed in the note-name dialog, which starts
    ''' filled with the current name.
    ''' </summary>
    Private Sub renameNote() Handles tsbRename.Click
        If lstNotes.SelectedIndex = -1 Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Please select a note to delete!", "Selection Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        Else
            Dim sname As New frmNoteName
            Dim tmp As String = lstNotes.SelectedItem.ToString
            sname.tbNoteName.Text = tmp
            ' The file is checked before the dialog opens, so a note removed outside the program
            ' is dropped from the list instead of being offered for renaming.
            Dim exists As Boolean = My.Computer.FileSystem.GetFileInfo(Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "UC-Notes\" & lstNotes.SelectedItem.ToString & ".txt")).Exists
            If Not exists Then
                DevExpress.XtraEditors.XtraMessageBox.Show("This file couldn't be found!", "File System Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                LoadSavedNotes()
                Exit Sub
            Else
                If sname.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Try
                        Dim newName As String = sname.tbNoteName.Text.Trim
                        ' An unchanged name, after trimming, ends here without touching the file.
                        If newName = lstNotes.SelectedItem.ToString Then
                            Exit Sub
                        End If
                        My.Computer.FileSystem.RenameFile(Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "UC-Notes\" & lstNotes.SelectedItem.ToString & ".txt"), newName & ".txt")
                        LoadSavedNotes()
                        ' Reselecting by the new name loads it through the selection handler,
                        ' which also sets currentNoteName to it.
                        lstNotes.SelectedItem = sname.tbNoteName.Text.Trim
                        DevExpress.XtraEditors.XtraMessageBox.Show("Successfully renamed note.", "My Notes", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Catch ex As Exception
                        ' Any error, such as a name already in use or not valid for a file, ends
                        ' here, and the list stays as it was before the rename.
                        DevExpress.XtraEditors.XtraMessageBox.Show("Failed to rename note. Please make sure the chosen name is not used!", "My Notes", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End Try
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A mouse selection changes no text, so the Cut and Copy buttons are refreshed here as well as
    ''' on TextChanged.
    ''' </summary>
    Private Sub tbNotes_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbNotes.MouseUp
        tsbCut.Enabled = tbNotes.SelectionLength > 0
        tsbCopy.Enabled = tbNotes.SelectionLength > 0
        tsbPaste.Enabled = Clipboard.ContainsText
    End Sub

    Private Sub CutText() Handles tsbCut.Click
        Try
            ' Cut and Copy do nothing without a selection, even if the button is still enabled
            ' from an older state.
            If tbNotes.SelectionLength > 0 Then tbNotes.Cut()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Failed to cut text to clipboard!", "File System Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub tsbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopy.Click
        Try
            If tbNotes.SelectionLength > 0 Then tbNotes.Copy()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Failed to copy text to clipboard!", "File System Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub PasteText() Handles tsbPaste.Click
        Try
            ' Clipboard errors land in the handler below instead of reaching the form.
            tbNotes.Paste()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Failed to paste text from clipboard!", "File System Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    ''' <summary>
    ''' Recomputes the Cut, Copy and Paste buttons after every text change, including text set by
    ''' loading or clearing a note.
    ''' </summary>
    Private Sub tbNotes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbNotes.TextChanged
        tsbCut.Enabled = tbNotes.SelectionLength > 0
        tsbCopy.Enabled = tbNotes.SelectionLength > 0
        tsbPaste.Enabled = My.Computer.Clipboard.ContainsText
    End Sub

    ''' <summary>
    ''' Picks up notes added or removed outside the program and leaves nothing selected.
    ''' </summary>
    Private Sub tsbRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefresh.Click
        LoadSavedNotes()
    End Sub
End Class
