Imports System.IO
Imports Universal_Converter.BusinessLevel

Public Enum TextEncoding
    Hex
    Base32
End Enum

Public NotInheritable Class UCSplash


	Private Sub UCSplash_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
		' The flag stays set only across the theme and settings calls below.
		DateSource.FirstLoad = True
        UCSettings.ApplyTheme()
        UCSettings.LoadSettings(Nothing)
		AppUtilities.ApplyTheme(DateSource.GetSettings())
		DateSource.FirstLoad = False
        'Assign Application Title
        If AppInstances.GetCoInstance().Info.Title <> String.Empty Then
            ApplicationTitle.Text = AppInstances.GetCoInstance().Info.Title
        Else
            ' An empty title falls back to the assembly name without its extension, e.g.
            ' "Converter.exe" gives "Converter".
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(AppInstances.GetCoInstance().Info.AssemblyName)
        End If
        'Format version 
        Version.Text = StringTable.ns(-1266400909) & AppUtilities.GetVersionString()
        'Copyright info
        Copyright.Text = StringTable.ns(-1266373272) & Now.Year.ToString & StringTable.ns(-1266392032)
    End Sub

End Class
