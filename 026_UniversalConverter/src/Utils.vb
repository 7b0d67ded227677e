' Checks for a newer release and shows fixed alert dialogs. CheckForUpdates reads the local
' version, downloads a dotted version string from a StringTable address, pads both to four parts,
' and opens the update form only when the remote version is greater. Network, download and parse
' failures end the check quietly, except an unreadable local version, which shows a message.
' MessageBoxes holds constant text warnings for conversion problems and empty input.
Imports System.IO
Imports System.Net
Imports System.Net.WebClient
Imports System.Windows.Forms
Imports System.Security.AccessControl
Imports DevExpress.XtraEditors
Imports System.Threading

Module UpdateChecker
    ''' <summary>
    ''' Created once when the module initializes, with CheckForUpdates as its body; a Thread object
    ''' can be started only once.
    ''' </summary>
    Public UpdateThread As New Thread(AddressOf CheckForUpdates)
    Sub CheckForUpdates()
        ' Without a network connection the check returns before any dialog or download.
        If Not AppInstances.GetZInstance().Network.IsAvailable Then Return
        Dim localver As Version = Nothing
        Try
            localver = New Version(NormalizeVersion(AppUtilities.GetVersionString().TrimStart("v"c)))
        Catch ex As Exception
            XtraMessageBox.Show(StringTable.ns(-1266377652))
            Exit Sub
        End Try
        Dim lastestverMajor As Integer = 0, lastestverMinor As Integer = 0,
            lastestverBuild As Integer = 0, lastestverRevision As Integer = 0
        Dim totalver As String = Nothing
        Try
            ' The whole response is read as one string; web or I/O failures end the check
            ' silently.
            Using wc As New WebClient(), sr As StreamReader = New StreamReader(wc.OpenRead(StringTable.ns(-1266377322)))
                totalver = sr.ReadToEnd
            End Using
        Catch ex As WebException
            Exit Sub
        Catch ex As IOException
            Exit Sub
        End Try
        ' Parts that are empty or whitespace are dropped, so "1..2" yields two parts, 1 and 2.
        Dim totalverspilt() As String = totalver.Split(CChar("."))
        Dim lastestversion As Version
        Dim entryList As List(Of String) = New List(Of String)
        For Each verNumber As String In totalverspilt
            If Not String.IsNullOrWhiteSpace(verNumber) Then
                entryList.Add(verNumber)
            Else
                Continue For
            End If
        Next
        Try
        Select Case entryList.Count
            Case 0
                Exit Sub
            Case 1
                lastestverMajor = CInt(entryList(0).Trim(CType(vbNullChar, Char)))
            Case 2
                lastestverMajor = CInt(entryList(0).Trim(CType(vbNullChar, Char)))
                lastestverMinor = CInt(entryList(1).Trim(CType(vbNullChar, Char)))
            Case 3
                lastestverMajor = CInt(entryList(0).Trim(CType(vbNullChar, Char)))
                lastestverMinor = CInt(entryList(1).Trim(CType(vbNullChar, Char)))
                lastestverBuild = CInt(entryList(2).Trim(CType(vbNullChar, Char)))
            Case 4
                lastestverMajor = CInt(entryList(0).Trim(CType(vbNullChar, Char)))
                lastestverMinor = CInt(entryList(1).Trim(CType(vbNullChar, Char)))
                lastestverBuild = CInt(entryList(2).Trim(CType(vbNullChar, Char)))
                lastestverRevision = CInt(entryList(3).Trim(CType(vbNullChar, Char)))
        End Select
        Catch ex As InvalidCastException
            Exit Sub
        Catch ex As OverflowException
            Exit Sub
        End Try

        lastestversion = New Version(lastestverMajor, lastestverMinor, lastestverBuild, lastestverRevision)

        ' Only a strictly newer remote version opens the form; equal or older versions simply
        ' return.
        If lastestversion > localver Then
            Dim Updator As Universal_Converter.frmUpdator = New Universal_Converter.frmUpdator
            Updator.Text = StringTable.ns(-1266377302)
            ' The label's own text is used as the format pattern that receives the formatted
            ' remote version.
            Updator.lblUpdateInfo.Text = String.Format(Updator.lblUpdateInfo.Text, AppUtilities.FormatVersion(lastestversion))
            Updator.pnlUpdate.BringToFront()
            ' Shown modally on whichever thread runs the check.
            Updator.ShowDialog()
        ElseIf lastestversion = localver Then
            Exit Sub
        ElseIf lastestversion < localver Then
            Exit Sub
        End If
    End Sub

    Public Function NormalizeVersion(ver As String) As String
        Dim ls() As String = ver.Split(CChar("."))
        Select Case ls.Length
            Case 1
                Return String.Empty
            Case 2
                Return CStr(ls(0) + ("." + (ls(1) + (".0.0"))))
            Case 3
                Return CStr(ls(0) + ("." + (ls(1) + ("." + (ls(2) + (".0"))))))
            Case 4
                Return ver
            Case Else
                Return String.Empty
        End Select
    End Function

End Module

''' <summary>
''' Every dialog here is modal with fixed captions and icons; only the two conversion messages
''' include the plugin's Name.
''' </summary>
Module MessageBoxes
#Region "Alerts"
    Sub ShowConversionWarning(plugin As UCPluginBase.Interfaces.IConversion)
        XtraMessageBox.Show(String.Concat("This file is already in use by another processing from ", plugin.Name,
              ", Please rename and try again."), "File Exist", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Sub ShowConversionError(plugin As UCPluginBase.Interfaces.IConversion, ex As Exception)
        ' The message begins with two line breaks before the plugin name.
        XtraMessageBox.Show(String.Concat(vbCrLf & vbCrLf, plugin.Name, " don't properly support this filetype."),
                        "Stoping Compression", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Sub ShowNoSelectionWarning()
        XtraMessageBox.Show("No filetype has been specified." + vbCrLf + vbCrLf + _
            "Select the filetype.",
          "TargetFiletype", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Sub ShowInvalidInputWarning()
        XtraMessageBox.Show("No conversion plugin been selected.", "No UC Plugin Found", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Sub ShowEmptyInputWarning()
        XtraMessageBox.Show("No files found" + vbCrLf + vbCrLf + _
            "Make sure your use files, folders from the" + vbCrLf + _
            "right filetype that the conversion plugin supports.",
          "No files found", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub
#End Region

End Module
