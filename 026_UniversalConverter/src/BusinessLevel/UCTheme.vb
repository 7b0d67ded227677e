Imports System.IO
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.UserSkins
Imports DevExpress.Skins
Imports DevExpress.XtraEditors

Namespace BusinessLevel
''' <summary>
''' Holds a saved visual theme (an XML string, a DevExpress style name, a custom-theme flag and a
''' program version) and stores it in a binary file and reads it back. SaveTheme stamps the version,
''' serializes the instance through BinaryFileStore, writes a separate text file, and reports the
''' outcome in a message box. LoadTheme first registers skin sets and resets the default look and
''' feel. It then deserializes an instance if the file exists. It returns Nothing when the file is
''' missing or cannot be read.
''' </summary>
<Serializable> Public NotInheritable Class UCTheme
    Private _ThemeXML As String
    Private _DevXStyleName As String
    Private _DevXCustomTheme As Boolean
    Private _ProgramVersion As Version

    Public Sub New()
    End Sub

    Public Function GetThemeXml() As String
        Return _ThemeXML
    End Function

    Public Sub SetThemeXml(value As String)
        _ThemeXML = value
    End Sub

    ''' <summary>
    ''' This returns the theme XML text, not a path. GetSkinStyle below likewise just returns the
    ''' style name.
    ''' </summary>
    Public Function GetSkinFile() As String
        Return GetThemeXml()
    End Function

    Public Function GetSkinStyle() As String
        Return GetDevXStyleName()
    End Function

    Public Function GetDevXStyleName() As String
        Return _DevXStyleName
    End Function

    Public Sub SetDevXStyleName(value As String)
        _DevXStyleName = value
    End Sub

    Public Function GetDevXCustomTheme() As Boolean
        Return _DevXCustomTheme
    End Function

    Public Sub SetDevXCustomTheme(value As Boolean)
        _DevXCustomTheme = value
    End Sub

    Public Function GetProgramVersion() As Version
        Return _ProgramVersion
    End Function

    Public Sub SetProgramVersion(value As Version)
        _ProgramVersion = value
    End Sub

    ''' <summary>
    ''' Returns False for a blank filename or for any exception while saving. The version is stamped
    ''' before the filename check, so even a rejected call overwrites the stored version.
    ''' </summary>
    Public Function SaveTheme(filename As String, enbText As String) As Boolean
        Try
            Dim verInfo As FileVersionInfo = FileVersionInfo.GetVersionInfo(Path.Combine(AppInstances.GetZInstance().FileSystem.SpecialDirectories.MyDocuments, StringTable.ns(-1266327717)))
            SetProgramVersion(New Version(verInfo.FileMajorPart, verInfo.FileMinorPart, verInfo.FileBuildPart, verInfo.FilePrivatePart))
        Catch ex As Exception
            SetProgramVersion(New Version(0, 0, 0, 0))
        End Try
        If String.IsNullOrWhiteSpace(filename) Then Return False
        Try
            ' An IOException from this call, the Save or the text write goes to the first handler.
            ' Any other exception type goes to the last handler.
            AppUtilities.ClearFileAttributes(filename)
            Dim store As New BinaryFileStore(Of UCTheme)()
            store.Save(filename, Me)
            ' This runs only after serialization succeeds. If it throws, the theme file is already
            ' written, yet the method still returns False.
            File.WriteAllText(Path.Combine(AppInstances.GetZInstance().FileSystem.SpecialDirectories.MyDocuments, StringTable.ns(-1266327563)), enbText)
        Catch operationException As IOException
            XtraMessageBox.Show(StringTable.ns(-1266327603), StringTable.ns(-1266329838), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        Catch serializableException As Runtime.Serialization.SerializationException
            XtraMessageBox.Show(StringTable.ns(-1266327650), StringTable.ns(-1266329838), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        Catch ex As Exception
            XtraMessageBox.Show(StringTable.ns(-1266327962), StringTable.ns(-1266329838), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try
        XtraMessageBox.Show(StringTable.ns(-1266327994), StringTable.ns(-1266323030), MessageBoxButtons.OK, MessageBoxIcon.Information)
        Return True
    End Function

    Public Shared Function LoadTheme(filename As String) As UCTheme
        BonusSkins.Register()
        OfficeSkins.Register()
        ' The skin setup runs on every call, before the file is checked. The default look and feel
        ' changes even when nothing is loaded.
        UserLookAndFeel.Default.SetSkinStyle(StringTable.ns(-1266331365))
        UserLookAndFeel.Default.SetStyle(LookAndFeelStyle.Skin, False, True)
        SkinManager.EnableFormSkins()
        LookAndFeelHelper.ForceDefaultLookAndFeelChanged()
        Dim fi As New FileInfo(filename)
        Dim theme As UCTheme = Nothing
        Try
            ' A missing file shows no message and leaves theme as Nothing.
            If fi.Exists Then
                AppUtilities.ClearFileAttributes(fi.FullName)
                Dim store As New BinaryFileStore(Of UCTheme)()
                theme = store.Load(fi.FullName)
            End If
        Catch operationException As IOException
            XtraMessageBox.Show(StringTable.ns(-1266328020), StringTable.ns(-1266321633), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Catch serializableException As Runtime.Serialization.SerializationException
            XtraMessageBox.Show(StringTable.ns(-1266328063), StringTable.ns(-1266321633), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Catch exception As Exception
            ' Unexpected exceptions show two boxes: first the raw exception text, then the usual
            ' warning.
            MessageBox.Show(exception.ToString())
            XtraMessageBox.Show(StringTable.ns(-1266327843), StringTable.ns(-1266321633), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        ' Callers must handle Nothing, both for a missing file and after any caught failure.
        Return theme
    End Function
End Class
End Namespace
