' Checks whether a path names an existing file or folder, and lists a folder's immediate
' subfolders as full paths into a ListBox, ComboBox or RichTextBox. Each lister first calls
' DirectoryExists. It returns False when the folder is missing or enumeration throws, and True
' otherwise. Anything already in the control is kept, and new entries are appended after it.
Imports System
Imports System.IO
Imports Microsoft.VisualBasic
Imports System.Windows.Forms

Public Module FoldersAndDrives
    ''' <summary>
    ''' FileInfo.Exists is False for a folder, so only files count. A null or empty path makes the
    ''' FileInfo constructor throw instead of returning False.
    ''' </summary>
    Public Function FileExists(ByVal filePath As String) As Boolean

        Dim s As String = filePath
        Dim f As New IO.FileInfo(s)
        If f.Exists = False Then
            Return False
        End If

        If f.Exists = True Then
            Return True
        End If

    End Function

    Public Function DirectoryExists(ByVal directoryPath As String) As Boolean

        Dim d As String = directoryPath
        Dim id As New IO.DirectoryInfo(d)

        If id.Exists = False Then
            Return False
        End If
        If id.Exists = True Then
            Return True
        End If
    End Function

    Public Function ListAllFolders(ByVal directory As String, ByVal listbox As ListBox) As Boolean
        If DirectoryExists(directory) = True Then
            Try
                For Each folder As String In My.Computer.FileSystem.GetDirectories(directory)
                    listbox.Items.Add(folder)
                Next
                Return True
            Catch ex As Exception
                ' Failures such as denied access are swallowed here and reported only as False.
                Return False
            End Try
        Else
            Return False
        End If
    End Function

    Public Function ListAllFolders(ByVal directory As String, ByVal cmb As ComboBox, Optional ByVal selectedI As Integer = 1) As Boolean
        If DirectoryExists(directory) = True Then
            Try
                For Each folder As String In My.Computer.FileSystem.GetDirectories(directory)
                    cmb.Items.Add(folder)
                Next
                ' The index counts all items, including earlier ones. An index past the last item
                ' selects the last item, and an empty list leaves nothing selected.
                cmb.SelectedIndex = Math.Min(selectedI, cmb.Items.Count - 1)
                ' A selectedI below -1 makes this assignment throw, so False is returned after the
                ' folders were already added.
                Return True
            Catch ex As Exception
                Return False
            End Try
        Else
            Return False
        End If
    End Function
    Public Function ListAllFolders(ByVal directory As String, ByVal r As RichTextBox) As Boolean
        If DirectoryExists(directory) = True Then
            Try
                For Each folder As String In My.Computer.FileSystem.GetDirectories(directory)
                    ' Each folder is preceded by a new line, so a box that starts empty ends up
                    ' beginning with a blank line.
                    r.Text += vbNewLine & folder
                Next
                Return True
            Catch ex As Exception
                Return False
            End Try
        Else
            Return False
        End If
    End Function

End Module 'End Module
