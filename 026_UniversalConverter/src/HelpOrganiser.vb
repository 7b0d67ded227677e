''' <summary>
''' The help window's organiser of its help files: LoadHelpFiles reads every file of the named folder
''' beside the program, and each article is then handed out by its file name.
''' </summary>
Public Class HelpOrganiser
    Private ReadOnly files As New Dictionary(Of String, String)

    Public Sub LoadHelpFiles(ByVal folder As String)
        For Each path As String In IO.Directory.GetFiles(IO.Path.Combine(My.Application.Info.DirectoryPath, folder))
            files(IO.Path.GetFileName(path)) = IO.File.ReadAllText(path)
        Next
    End Sub

    ''' <summary>Shows the named article, a rich-text file, in the box.</summary>
    Public Sub LoadRTBHelpFile(ByVal name As String, ByVal rtb As RichTextBox)
        rtb.Rtf = files(name)
    End Sub

    Public Function LoadString(ByVal name As String) As String
        Return files(name)
    End Function
End Class
