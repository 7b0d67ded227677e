''' <summary>
''' The themes the program can use: the .app files of the Themes folder beside the program and of
''' the settings folder, and the XtraThemes skins that older themes need.
''' </summary>
Public Module ThemeCatalog

    Private ReadOnly Property XtraThemesFile As String
        Get
            Return IO.Path.Combine(Application.StartupPath, "XtraThemes.dll")
        End Get
    End Property

    ''' <summary>True when a theme needs the XtraThemes skins and they are not installed.</summary>
    Public ReadOnly Property PrepareForImport As Boolean
        Get
            Return Not IO.File.Exists(XtraThemesFile)
        End Get
    End Property

    ''' <summary>True once the XtraThemes skins are installed beside the program.</summary>
    Public ReadOnly Property ProceedWithImport As Boolean
        Get
            Return IO.File.Exists(XtraThemesFile)
        End Get
    End Property

    Public Function GetThemeNames() As String()
        Dim names As New List(Of String)
        For Each folder As String In New String() {IO.Path.Combine(Application.StartupPath, "Themes"), DateSource.GetApplicationSettingsLocation}
            If IO.Directory.Exists(folder) Then
                For Each file As String In IO.Directory.GetFiles(folder, "*.app")
                    If Not names.Contains(IO.Path.GetFileNameWithoutExtension(file)) Then names.Add(IO.Path.GetFileNameWithoutExtension(file))
                Next
            End If
        Next
        Return names.ToArray()
    End Function

End Module
