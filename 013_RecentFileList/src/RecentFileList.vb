' Keeps a most-recently-used file list behind a ToolStripMenuItem and persists it as one path per
' line in a text file under AppDataFolder. LoadRecentList reads that file into a queue.
' LoadRecentFiles and SaveRecentFile then rebuild the drop-down from the queue and append a
' separator plus a "Clear All Items" entry wired to ClearRecentFiles; SaveRecentFile also trims
' the queue and writes it back. Which file is used depends on the shared isAssociated flag, which
' AssociateRLP sets through the registry helper, and on FileAssociate. MenuItemName and
' AppDataFolder must be set before any load, save or clear, and ClickEventHandler before saving a
' non-empty list.
Imports System, System.IO, System.Windows.Forms, System.Collections.Generic, System.String, System.Drawing, System.Linq

Public Class RecentFileList
    ''' <summary>
    ''' Runs from the "Clear All Items" menu entry; DevExpressMessages only picks which message box
    ''' family is shown. The confirmation defaults to No (Button2).
    ''' </summary>
    Private Sub ClearRecentFiles()
        If DevExpressMessages = True Then
            ClearRecentFilesDevX()
        Else

            If MessageBox.Show("Clear all list items?", "Recent File List", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Try
                    Try
                        ' The list files are tried in turn: Recent.txt (Recent.rlp once associated),
                        ' then Recent.rlp, then Recent plus the FileAssociate extension. Each later
                        ' file is tried only when the delete before it throws, so at most one file
                        ' is removed per clear.
                        If isAssociated Then
                            My.Computer.FileSystem.DeleteFile(Me.AppDataFolder & "\Recent.rlp")
                        Else
                            My.Computer.FileSystem.DeleteFile(Me.AppDataFolder & "\Recent.txt")
                        End If
                    Catch ex As Exception
                        Try
                            My.Computer.FileSystem.DeleteFile(Me.AppDataFolder & "\Recent.rlp")
                        Catch exc As Exception
                            My.Computer.FileSystem.DeleteFile(Me.AppDataFolder & "\Recent" & Me.FileAssociate.Extension)
                        End Try
                    End Try
                    ' Reached only when one of the deletes succeeded; if all three throw, the
                    ' outer handler shows the error and the menu is left untouched. The in-memory
                    ' queue is not emptied here, but the next load or save rereads it from disk.
                    Me.MenuItemName.DropDownItems.Clear()
                    Me.MenuItemName.Enabled = False
                    MessageBox.Show("List Cleared!", "Recent File List", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Catch exce As Exception
                    MessageBox.Show("Error while clearing. Please ensure that the list file exists and try again." & vbCrLf & "If the problem persists, please contact the publisher.", "Recent File List", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same delete chain and menu reset as ClearRecentFiles, using DevExpress XtraMessageBox
    ''' dialogs and a shorter error text.
    ''' </summary>
    Private Sub ClearRecentFilesDevX()
        If DevExpress.XtraEditors.XtraMessageBox.Show("Clear all list items?", "Recent File List", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Try
                Try
                    If isAssociated Then
                        My.Computer.FileSystem.DeleteFile(Me.AppDataFolder & "\Recent.rlp")
                    Else
                        My.Computer.FileSystem.DeleteFile(Me.AppDataFolder & "\Recent.txt")
                    End If
                Catch ex As Exception
                    Try
                        My.Computer.FileSystem.DeleteFile(Me.AppDataFolder & "\Recent.rlp")
                    Catch exc As Exception
                        My.Computer.FileSystem.DeleteFile(Me.AppDataFolder & "\Recent" & Me.FileAssociate.Extension)
                    End Try
                End Try
                Me.MenuItemName.DropDownItems.Clear()
                Me.MenuItemName.Enabled = False
                DevExpress.XtraEditors.XtraMessageBox.Show("List Cleared!", "Recent File List", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch exce As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show("Error while clearing. Please ensure that the list file exists and try again.", "Recent File List", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Default cap, overwritten by the constructor before any list is built.
    ''' </summary>
    Dim MRUnumber As Integer = 6

    Private m_MenuItemName As System.Windows.Forms.ToolStripMenuItem
    Private m_ClickEventHandler As System.EventHandler
    ''' <summary>
    ''' Field initializer, so the handler exists before the constructor body runs; every rebuilt
    ''' menu reuses this one delegate for its clear entry.
    ''' </summary>
    Private ClearEventHandler As New EventHandler(AddressOf ClearRecentFiles)
    ''' <summary>
    ''' Oldest path at the head, newest at the tail: file lines are enqueued in order and new paths
    ''' are appended, so Dequeue drops the oldest.
    ''' </summary>
    Private MRUlist As New Queue(Of String)
    Private RemoveList As New Queue(Of String)
    Public ListName As RecentFileList

    Public Property IconImageFilePath() As String
        Get
            Return iconImageFP
        End Get
        Set(ByVal value As String)
            iconImageFP = value
        End Set
    End Property

    ''' <summary>
    '''  Whether exporting recent files list to registry or not.
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared isAssociated As Boolean = False

    ''' <summary>
    ''' Gets/sets the application file type
    ''' </summary>
    ''' <remarks></remarks>
    Public Property FileAssociate() As RegistryActions.FileAssociation.FileType
        Set(ByVal value As RegistryActions.FileAssociation.FileType)
            ftFile = value
        End Set
        Get
            Return ftFile
        End Get
    End Property

    Private iconImageFP As String = ""
    Private ftFile As RegistryActions.FileAssociation.FileType

    ''' <summary>
    ''' Gets/sets the amount of recent files to be listed.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property NumberOfRecentFiles() As Integer
        Get
            Return MRUnumber
        End Get
        Set(ByVal value As Integer)
            MRUnumber = value
        End Set
    End Property

    ''' <summary>
    ''' Gets/sets the handler for clicking a file on the Recent Files menu
    ''' </summary>
    ''' <remarks></remarks>
    Public Property ClickEventHandler() As System.EventHandler
        Get
            Return m_ClickEventHandler
        End Get
        Set(ByVal Value As System.EventHandler)
            m_ClickEventHandler = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets/sets the menu item in which a part of the list will be loaded in
    ''' </summary>
    ''' <remarks></remarks>
    Public Property MenuItemName() As System.Windows.Forms.ToolStripMenuItem
        Get
            Return m_MenuItemName
        End Get
        Set(ByVal Value As System.Windows.Forms.ToolStripMenuItem)
            m_MenuItemName = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets/sets the setting of whether to show DevExpress' message boxes or not
    ''' </summary>
    ''' <remarks></remarks>
    Private m_DevExpressMessages As Boolean
    Public Property DevExpressMessages() As Boolean
        Get
            Return m_DevExpressMessages
        End Get
        Set(ByVal Value As Boolean)
            m_DevExpressMessages = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets/sets the path in which the list data will be saved at (ex: Application.StartupPath)
    ''' </summary>
    ''' <remarks></remarks>
    Private m_AppDataPath As String = ""
    Public Property AppDataFolder() As String
        Get
            Return m_AppDataPath
        End Get
        Set(ByVal Value As String)
            m_AppDataPath = Value
        End Set
    End Property

    ''' <summary>
    ''' Initializes the RecentFileList class.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal MaxNumberOfRecentFiles As Integer)
        NumberOfRecentFiles = MaxNumberOfRecentFiles
    End Sub

    ''' <summary>
    ''' Loads the recent files from the list file
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LoadRecentFiles()
        LoadRecentList()
        If Not Me.MRUlist.Count = 0 Then

            Me.MenuItemName.DropDownItems.Clear()

            ' Reverse is the LINQ extension here, so the queue itself keeps its order.
            For Each curItem As String In Me.MRUlist.Reverse
                Dim item As New ToolStripMenuItem("", Nothing, Me.ClickEventHandler)
                Dim tempLabel As New Label()
                tempLabel.Width = 200
                ' The throwaway 200-wide Label is handed to AutoCompacter as the sizing reference;
                ' the shortened text is for display only.
                item.Text = AutoCompacter.Ellipsis.Compact(curItem, tempLabel, AutoCompacter.EllipsisFormat.End)
                ' The full path lives in Tag and the tooltip, so a click handler reading the
                ' sender gets the uncompacted path.
                item.Tag = curItem
                item.ToolTipText = item.Tag
                If Not Me.MenuItemName.DropDownItems.Contains(item) Then
                    Me.MenuItemName.DropDownItems.Add(item)
                End If
            Next

            Dim ClearMenuItem As New ToolStripMenuItem("Clear All Items", Nothing, ClearEventHandler)
            ClearMenuItem.ToolTipText = "Clear all list items"

            Dim Separator As New ToolStripSeparator

            Me.MenuItemName.DropDownItems.Add(Separator)
            Me.MenuItemName.DropDownItems.Add(ClearMenuItem)

            If Me.MenuItemName.HasDropDownItems = False Then
                Me.MenuItemName.Enabled = False
            Else
                Me.MenuItemName.Enabled = True
            End If

        Else
            ' An empty queue also covers a missing or unreadable file, since LoadRecentList
            ' swallows its errors.
            Me.MenuItemName.DropDownItems.Clear()
            Me.MenuItemName.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Save a path to the recent files list file
    ''' </summary>
    ''' <param name="path">The path to save</param>
    ''' <param name="exclude">The path to exclude while saving</param>
    ''' <remarks></remarks>
    Public Sub SaveRecentFile(ByVal path As String, ByVal exclude As String)

        Me.MenuItemName.DropDownItems.Clear()

        LoadRecentList()

        If Not path = "" Then
            If Not Me.MRUlist.Contains(path) Then
                Me.MRUlist.Enqueue(path)
            End If
        End If

        ' Example: cap 6, six stored paths and a new one make 7, so one Dequeue removes the
        ' oldest. A cap of 0 empties the list.
        While Me.MRUlist.Count > MRUnumber
            Me.MRUlist.Dequeue()
        End While

        For Each cur_String As String In Me.MRUlist
            If Me.ClickEventHandler IsNot Nothing Then
                Dim item As New ToolStripMenuItem(cur_String, Nothing, Me.ClickEventHandler)
                If Not Me.MenuItemName.DropDownItems.Contains(item) Then
                    Me.MenuItemName.DropDownItems.Add(item)
                End If
            Else
                ' Thrown on the first entry, after the menu was cleared and before the file is
                ' rewritten. An empty queue skips the loop and does not throw.
                Throw New NullReferenceException("No value specified for property ClickEventHandler.")
            End If
        Next

        Dim ClearMenuItem As New ToolStripMenuItem("Clear All Items", Nothing, ClearEventHandler)
        ClearMenuItem.ToolTipText = "Clear all list items"

        Dim Separator As New ToolStripSeparator

        Me.MenuItemName.DropDownItems.Add(Separator)
        Me.MenuItemName.DropDownItems.Add(ClearMenuItem)
        Me.MenuItemName.Enabled = True

        ' File choice: Recent.rlp once associated, otherwise Recent plus FileAssociate.Extension,
        ' otherwise Recent.txt. StreamWriter overwrites the file, and its exceptions are not
        ' caught here.
        If isAssociated = False Then
            If Not Me.FileAssociate Is Nothing Then
                Dim tw As New StreamWriter(AppDataFolder & "\Recent" & Me.FileAssociate.Extension)
                For Each cur_String As String In Me.MRUlist
                    ' An excluded path is left out of the file but stays in the queue and in the
                    ' menu built above until the next load.
                    If Not cur_String = exclude Then
                        tw.WriteLine(cur_String)
                    End If
                Next
                tw.Flush()
                tw.Close()
            Else
                Dim tw As New StreamWriter(AppDataFolder & "\Recent.txt")
                For Each cur_String As String In Me.MRUlist
                    If Not cur_String = exclude Then
                        tw.WriteLine(cur_String)
                    End If
                Next
                tw.Flush()
                tw.Close()
            End If
        Else
            Dim tw As New StreamWriter(AppDataFolder & "\Recent.rlp")
            For Each cur_String As String In Me.MRUlist
                If Not cur_String = exclude Then
                    tw.WriteLine(cur_String)
                End If
            Next
            tw.Flush()
            tw.Close()
        End If
    End Sub

    ''' <summary>
    ''' Always starts from an empty queue. Any read error is swallowed, leaving the queue empty or
    ''' holding only the lines read before the failure.
    ''' </summary>
    Friend Sub LoadRecentList()

        Me.MRUlist.Clear()

        Try
            If isAssociated = False Then
                If Not Me.FileAssociate Is Nothing Then
                    Dim tr As New StreamReader(AppDataFolder & "\Recent" & Me.FileAssociate.Extension)
                    Dim cur As String = ""
                    While InlineAssignHelper(cur, tr.ReadLine) IsNot Nothing
                        Me.MRUlist.Enqueue(cur)
                    End While
                    tr.Close()
                Else
                    Dim tr As StreamReader
                    Try
                        ' Only in the unassociated, no-FileAssociate case does a failed open of
                        ' Recent.txt fall back to Recent.rlp.
                        tr = New StreamReader(AppDataFolder & "\Recent.txt")
                    Catch ex As Exception
                        tr = New StreamReader(AppDataFolder & "\Recent.rlp")
                    End Try

                    Dim cur As String = ""
                    While InlineAssignHelper(cur, tr.ReadLine) IsNot Nothing
                        Me.MRUlist.Enqueue(cur)
                    End While
                    tr.Close()
                End If
            Else
                Dim tr As New StreamReader(AppDataFolder & "\Recent.rlp")
                Dim cur As String = ""
                While InlineAssignHelper(cur, tr.ReadLine) IsNot Nothing
                    Me.MRUlist.Enqueue(cur)
                End While
                tr.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Assigns and returns the value, so the While conditions can read a line and test it for
    ''' Nothing in one expression; ReadLine returns Nothing at end of stream.
    ''' </summary>
    Private Shared Function InlineAssignHelper(Of T)(ByRef target As T, ByVal value As T) As T
        target = value
        Return value
    End Function

    ''' <summary>
    ''' Associates your application with a file type (.rlp)
    ''' </summary>
    ''' <param name="exePath">The path to your program (ex: Application.ExecutablePath)</param>
    ''' <remarks></remarks>
    Dim ftRLP As New RegistryActions.FileAssociation.FileType(".rlp", "Recent File List", "B.Rowe Recent File List", IconImageFilePath)
    ''' <summary>
    ''' The Icon is refreshed from IconImageFilePath just before associating, so the path set after
    ''' construction is the one registered. Both branches make the same call, because an empty
    ''' exePath is passed on as empty.
    ''' </summary>
    Public Sub AssociateRLP(Optional ByVal exePath As String = "")

        If Not exePath = "" Then
            ftRLP.Icon = IconImageFilePath
            Try
                RegistryActions.FileAssociation.DoAssociation.Associate(ftRLP, exePath, Nothing)
                ' Set only after Associate returns. On failure the flag stays unchanged and the
                ' error is rethrown as a plain Exception whose message is the original's ToString
                ' text.
                RecentFileList.isAssociated = True
            Catch ex As Exception
                Throw New Exception(ex.ToString)
            End Try
        Else
            ftRLP.Icon = IconImageFilePath
            Try
                RegistryActions.FileAssociation.DoAssociation.Associate(ftRLP, "", Nothing)
                RecentFileList.isAssociated = True
            Catch ex As Exception
                Throw New Exception(ex.ToString)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Associates your application with a file type (other formats than .rlp)
    ''' </summary>
    ''' <param name="ProgramExe">The path to your program (ex: Application.ExecutablePath)</param>
    ''' <param name="otherCommands">Optional. Other commands that will start your application.</param>
    ''' <remarks></remarks>
    Public Sub AssociateOther(ByVal ProgramExe As String, Optional ByVal otherCommands As String = "")

        If Not Me.ftFile Is Nothing Then

            If otherCommands = "" Then
                Try
                    RegistryActions.FileAssociation.DoAssociation.Associate(ftFile, ProgramExe, Nothing)
                Catch ex As Exception
                    Throw New Exception(ex.ToString)
                End Try
            Else
                Try
                    RegistryActions.FileAssociation.DoAssociation.Associate(ftFile, ProgramExe, otherCommands)
                Catch ex As Exception
                    Throw New Exception(ex.ToString)
                End Try
            End If
        End If

    End Sub

End Class
