' Stand-in for the RegistryActions library, which no registry serves. There is no Windows registry
' here, so an association is recorded in the current user's settings: one line per extension in
' FileAssociations.txt under the user's application data folder.
Imports System.IO

Namespace RegistryActions.FileAssociation

    ''' <summary>A file type: its extension, name, description and icon file.</summary>
    Public Class FileType
        Public Sub New(ByVal extension As String, ByVal name As String, ByVal description As String, ByVal icon As String)
            Me.Extension = extension
            Me.Name = name
            Me.Description = description
            Me.Icon = icon
        End Sub

        Public Property Extension As String
        Public Property Name As String
        Public Property Description As String
        Public Property Icon As String
    End Class

    Public NotInheritable Class DoAssociation
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SettingsFile As String
            Get
                Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "RegistryActions", "FileAssociations.txt")
            End Get
        End Property

        ''' <summary>Opens files of this type with exePath (this program when empty), adding otherCommands to the command line.</summary>
        Public Shared Sub Associate(ByVal type As FileType, ByVal exePath As String, ByVal otherCommands As String)
            If String.IsNullOrEmpty(exePath) Then exePath = Application.ExecutablePath
            Dim command As String = """" & exePath & """ ""%1""" & If(String.IsNullOrEmpty(otherCommands), "", " " & otherCommands)
            Dim line As String = String.Join(vbTab, type.Extension, type.Name, type.Description, type.Icon, command)
            Directory.CreateDirectory(Path.GetDirectoryName(SettingsFile))
            Dim lines As New List(Of String)
            If File.Exists(SettingsFile) Then lines.AddRange(File.ReadAllLines(SettingsFile).Where(Function(l) Not l.StartsWith(type.Extension & vbTab)))
            lines.Add(line)
            File.WriteAllLines(SettingsFile, lines)
        End Sub
    End Class

End Namespace
