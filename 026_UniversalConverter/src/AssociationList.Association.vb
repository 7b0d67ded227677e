Partial Public NotInheritable Class AssociationList

    ''' <summary>
    ''' The file types the program saves and opens; each name is the type's extension.
    ''' </summary>
    Public Enum Association
        UConverter
        uct
        BMP
        EXIF
        GIF
        ICO
        JPG
        PNG
        TIFF
    End Enum

End Class

''' <summary>
''' Turns a file type into its file-dialog filter entry, "NAME files (*.ext)|*.ext".
''' </summary>
Public Module KeyHelper

    Public Function ToKey(ByVal type As AssociationList.Association) As String
        Dim ext As String = type.ToString().ToLower()
        Return type.ToString() & " files (*." & ext & ")|*." & ext
    End Function

End Module

''' <summary>
''' Several file types offered as one filter entry, "name|*.a;*.b".
''' </summary>
Public NotInheritable Class FormatGroup

    Private ReadOnly name As String
    Private ReadOnly patterns As New List(Of String)

    Public Sub New(ByVal name As String)
        Me.name = name
    End Sub

    Public Sub AddExtension(ByVal type As AssociationList.Association)
        patterns.Add(KeyHelper.ToKey(type).Split("|"c)(1))
    End Sub

    Public Function GetRawString() As String
        Return name & "|" & String.Join(";", patterns)
    End Function

End Class

''' <summary>
''' How the file types are shown.
''' </summary>
Public Enum ViewMode
    List
End Enum

''' <summary>
''' What all association lists share: the view mode and the file types registered on the machine.
''' </summary>
Public Module SharedState

    Public CurrentViewMode As ViewMode

    ''' <summary>The registered extensions, each with its file type name.</summary>
    Public ClassKeys As Hashtable

    Public Function LoadClassKeys() As Hashtable
        Dim keys As New Hashtable
        For Each name As String In Microsoft.Win32.Registry.ClassesRoot.GetSubKeyNames()
            If name.StartsWith(".") Then
                Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(name)
                    keys(name) = If(key Is Nothing, Nothing, key.GetValue(String.Empty))
                End Using
            End If
        Next
        Return keys
    End Function

    ''' <summary>
    ''' The icon registered for an extension (its file type's DefaultIcon).
    ''' </summary>
    Public Function GetIcon(ByVal extension As String) As System.Drawing.Icon
        Dim fileType As String = CStr(Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(extension).GetValue(String.Empty))
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(fileType & "\DefaultIcon")
            Dim location As String = CStr(key.GetValue(String.Empty)).Split(","c)(0).Trim(""""c)
            Return System.Drawing.Icon.ExtractAssociatedIcon(location)
        End Using
    End Function

End Module
