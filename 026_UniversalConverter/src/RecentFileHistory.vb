Imports DevExpress.XtraEditors

''' <summary>
''' Keeps the list of recently used files and shows it in a menu item
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class RecentFileHistory

#Region "Properties"

    ''' <summary>
    ''' Maximum number of recent files kept and shown
    ''' </summary>
    ''' <remarks></remarks>
    Private maxEntries As Integer = 6

    ''' <summary>
    ''' Menu Item to put all recent items in
    ''' </summary>
    ''' <remarks></remarks>
    Private historyMenu As ToolStripMenuItem

    ''' <summary>
    ''' Handler invoked when a recent item is clicked
    ''' </summary>
    ''' <remarks></remarks>
    Private itemClickHandler As EventHandler

    ''' <summary>
    ''' Invoking handler for deleting recent file history
    ''' </summary>
    Private ReadOnly deleteLastUsedAllInvokee As New EventHandler(AddressOf deleteLastUsedAllInvoked)

    ''' <summary>
    ''' Holds the recent files read from the history file
    ''' </summary>
    ''' <remarks></remarks>
    Private indexDelete As New Queue(Of String)

    Private indexAdd As New Queue(Of String)

    ''' <summary>
    ''' Holds file path of recent files
    ''' </summary>
    ''' <remarks></remarks>
    Private historyFilePath As String = String.Empty

#End Region

    ''' <summary>
    ''' Creates the recent file history with a maximum number of entries
    ''' </summary>
    ''' <param name="maxItems"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal maxItems As Integer)
        ' No range check. AddRecentFile trims the queue to this count, so 0 keeps no files, and
        ' RebuildMenu stops at this count.
        SetMaxEntries(maxItems)
    End Sub

#Region "Accessors"

    Public Function GetMaxEntries() As Integer
        Return maxEntries
    End Function

    Public Sub SetMaxEntries(ByVal value As Integer)
        maxEntries = value
    End Sub

    Public Sub SetMaxCount(ByVal value As Integer)
        SetMaxEntries(value)
    End Sub

    Public Function GetItemClickHandler() As EventHandler
        Return itemClickHandler
    End Function

    Public Sub SetItemClickHandler(ByVal value As EventHandler)
        itemClickHandler = value
    End Sub

    Public Function GetHistoryMenu() As ToolStripMenuItem
        Return historyMenu
    End Function

    Public Sub SetHistoryMenu(ByVal value As ToolStripMenuItem)
        historyMenu = value
    End Sub

    Public Function GetHistoryFilePath() As String
        Return historyFilePath
    End Function

    Public Sub SetHistoryFilePath(ByVal value As String)
        historyFilePath = value
    End Sub

#End Region

#Region "Methods - Recent Files"

    Public Sub Refresh()
        RebuildMenu()
    End Sub

    Public Sub AddFile(ByVal file As String, ByVal filePath As String)
        AddRecentFile(file, filePath)
    End Sub

    ''' <summary>
    ''' AddRecentFile has written the file already; this shows it in the menu, newest first.
    ''' </summary>
    Public Sub SaveFileHistory()
        RebuildMenu()
    End Sub

    ''' <summary>
    ''' Sets all recent files in menu item
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RebuildMenu()

        ' Call to read from file again
        LoadHistory()

        'Clear and add after if there are any in list
        If indexDelete.Count <> 0 Then

            GetHistoryMenu().DropDownItems.Clear()

            ' Total items to add
            Dim items As Integer = 0
            ' The queue holds the file's order, oldest first, so reversing lists the newest file
            ' at the top of the menu.
            For Each Item As String In indexDelete.Reverse()
                ' Limit to number of max recent files, otherwise crowds
                If items = GetMaxEntries() Then
                    ' Only the newest entries are shown. With 10 lines in the file and a maximum
                    ' of 6, the 6 newest appear.
                    Exit For
                End If

                Dim lastUsedSubMenuItem As New ToolStripMenuItem(String.Empty, Nothing, GetItemClickHandler())
                ' The text is shortened to fit a 200-pixel label. The Tag keeps the full path, so
                ' the click handler and the tooltip must read Tag, not Text.
                lastUsedSubMenuItem.Text = TextUtilities.TruncateText(Item, New Label With {.Width = 200}, TruncateMode.FilePath)
                lastUsedSubMenuItem.Tag = Item
                lastUsedSubMenuItem.ToolTipText = lastUsedSubMenuItem.Tag
                If GetHistoryMenu().DropDownItems.Contains(lastUsedSubMenuItem) = False Then
                    GetHistoryMenu().DropDownItems.Add(lastUsedSubMenuItem)
                End If

                items += 1
            Next

            ' Menu strip items
            Dim deleteAllRecent As New ToolStripMenuItem(StringTable.ns(-1266372762), Nothing, deleteLastUsedAllInvokee)
            deleteAllRecent.ToolTipText = StringTable.ns(-1266372792)
            Dim toolStripSep As New ToolStripSeparator

            ' Menu strip items
            GetHistoryMenu().DropDownItems.Add(toolStripSep)
            ' The separator and the delete-all item are always added after the file entries, so
            ' they stay at the bottom.
            GetHistoryMenu().DropDownItems.Add(deleteAllRecent)

            ' Enable menu item
            If GetHistoryMenu().HasDropDownItems = False Then
                GetHistoryMenu().Enabled = False
            Else
                GetHistoryMenu().Enabled = True
            End If
        Else
            ' Invalidate ddbutton
            GetHistoryMenu().DropDownItems.Clear()
            ' An empty history leaves the menu empty and disabled.
            GetHistoryMenu().Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Add "recent" item to file and menu
    ''' </summary>
    ''' <param name="file">File name (including filepath + extension)</param>
    ''' <param name="filePath">File path that is not written back to the history file</param>
    ''' <remarks></remarks>
    Public Sub AddRecentFile(ByVal file As String, ByVal filePath As String)

        ' The menu is rebuilt from scratch on every call, so items from earlier calls are not
        ' duplicated.
        GetHistoryMenu().DropDownItems.Clear()
        ' The history is reloaded from disk first, so entries already in the file are kept along
        ' with the new one.
        LoadHistory()

        ' An empty name adds nothing, but the list is still trimmed, shown and rewritten.
        If file = String.Empty Then
            ' Nothing to add
        Else
            ' A file that is already listed keeps its old position and is not moved to the newest
            ' end.
            If indexDelete.Contains(file) = False Then
                indexDelete.Enqueue(file)
            End If
        End If

        ' The oldest entries are dropped first. With 7 entries and a maximum of 6, the first line
        ' read from the file is removed.
        Do Until indexDelete.Count <= maxEntries
            indexDelete.Dequeue()
        Loop

        ' Unlike RebuildMenu, items here are in file order (oldest first), show the full path as
        ' text and also keep it in Tag.
        For Each item As String In indexDelete
            ' Multicheck again
            If GetItemClickHandler() IsNot Nothing Then
                Dim lastUsedSubMenuItem As New ToolStripMenuItem(item, Nothing, GetItemClickHandler())
                lastUsedSubMenuItem.Tag = item
                If GetHistoryMenu().DropDownItems.Contains(lastUsedSubMenuItem) = False Then
                    GetHistoryMenu().DropDownItems.Add(lastUsedSubMenuItem)
                End If
            Else
                ' By this point the menu has already been cleared, so it stays empty and the file
                ' is not rewritten.
                Throw New NullReferenceException(StringTable.ns(-1266372809))
            End If
        Next

        ' Add single classes
        Dim deleteAllRecent As New ToolStripMenuItem(StringTable.ns(-1266372762), Nothing, deleteLastUsedAllInvokee)
        deleteAllRecent.ToolTipText = StringTable.ns(-1266372792)
        Dim toolStripSep As New ToolStripSeparator
        ' Add crucial items (and put separator first)
        GetHistoryMenu().DropDownItems.Add(toolStripSep)
        GetHistoryMenu().DropDownItems.Add(deleteAllRecent)
        GetHistoryMenu().Enabled = True

        ' The file name is built the same way in LoadHistory and deleteLastUsedAll, so all three
        ' must stay in step. The writer replaces the whole file.
        Using sw As New IO.StreamWriter(GetHistoryFilePath() + StringTable.ns(-1266372612))

            For Each item As String In indexDelete
                ' Skip the given file path
                If item <> filePath Then
                    sw.WriteLine(item)
                End If
            Next

        End Using

    End Sub

    ''' <summary>
    ''' Read all recent files from file
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub LoadHistory()

        ' Get recent file list
        indexDelete.Clear()

        ' The queue was cleared first, so a missing or unreadable file leaves an empty history.
        Try
            ' Exit early if file doesn't exist
            Dim verFile As New IO.FileInfo(GetHistoryFilePath() + StringTable.ns(-1266372612))
            If verFile.Exists = False Then
                Exit Sub
            End If

            ' Get recent files
            Using sr As New IO.StreamReader(GetHistoryFilePath() + StringTable.ns(-1266372612))
                Dim totalItem As String = String.Empty

                ' put assigns the line and returns it, so one expression both stores the line and
                ' tests for Nothing at end of file. Blank lines are kept as empty entries.
                Do While put(Of String)(totalItem, sr.ReadLine) IsNot Nothing
                    indexDelete.Enqueue(totalItem)
                Loop
            End Using
        Catch ex As IO.IOException
            ' Errors are shown and not rethrown. Lines read before the failure stay in the queue.
            XtraMessageBox.Show(StringTable.ns(-1266372638), StringTable.ns(-1266321633), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Catch ex As Exception
            XtraMessageBox.Show(StringTable.ns(-1266372679), StringTable.ns(-1266321633), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Assigns a value to a variable and returns the value
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared Function put(Of T)(ByRef var As T, value As T) As T

        ' VB has no assignment expression, so this lets a loop condition assign and test in one
        ' step.
        var = value
        Return value
    End Function

    ''' <summary>
    ''' Delete all history in last used
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub deleteLastUsedAll()

        ' Button2 is No, so pressing Enter does not delete the history.
        If XtraMessageBox.Show(StringTable.ns(-1266372716), StringTable.ns(-1266373008), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

            Try
                ' Delete the history file
                AppInstances.GetZInstance().FileSystem.DeleteFile(GetHistoryFilePath() + StringTable.ns(-1266372612))

                ' Clear everything
                GetHistoryMenu().DropDownItems.Clear()
                GetHistoryMenu().Enabled = False

                ' Show user info everything has been deleted
                XtraMessageBox.Show(StringTable.ns(-1266373029), StringTable.ns(-1266373008), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As IO.IOException
                XtraMessageBox.Show(StringTable.ns(-1266373041), StringTable.ns(-1266373008), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Delete all files in last used block (just a callback)
    ''' </summary>
    Private Sub deleteLastUsedAllInvoked(ByVal sender As Object, ByVal e As EventArgs)
        ' This adapts deleteLastUsedAll to the EventHandler signature used by the delete-all menu
        ' item.
        deleteLastUsedAll()
    End Sub

#End Region

End Class
