''' <summary>
''' Finds the conversion plug-ins kept beside the program and creates them.
''' </summary>
Public Module PluginFactory

    ''' <summary>
    ''' Lists again the conversions in the assemblies of the Plugins folder beside the program.
    ''' </summary>
    ''' <param name="clear">Whether the plug-ins found before are forgotten first</param>
    Public Sub ReInitialise(ByVal clear As Boolean)
        If clear OrElse DateSource.GetPlugins() Is Nothing Then DateSource.SetPlugins(New List(Of DateSource.PluginEntry))
        Dim folder As New IO.DirectoryInfo(IO.Path.Combine(Application.StartupPath, "Plugins"))
        If Not folder.Exists Then Exit Sub
        For Each file As IO.FileInfo In folder.GetFiles("*.dll")
            Try
                For Each t As Type In Reflection.Assembly.LoadFrom(file.FullName).GetTypes()
                    If t.IsPublic AndAlso Not t.IsAbstract AndAlso t.GetInterface("IConversion", True) IsNot Nothing Then
                        DateSource.GetPlugins().Add(New DateSource.PluginEntry With {.AssemblyPath = file.FullName, .Name = t.FullName})
                    End If
                Next
            Catch ex As Exception
                'Not an assembly of conversions
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Creates the plug-in of the entry.
    ''' </summary>
    Public Function LoadConversion(ByVal entry As DateSource.PluginEntry) As Object
        Return Reflection.Assembly.LoadFrom(entry.AssemblyPath).CreateInstance(entry.Name)
    End Function

End Module
