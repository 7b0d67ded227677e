Imports System.Windows.Forms
Imports Universal_Converter

''' <summary>
''' The settings jobs: what Options saves, exports and imports, and the View menu's choices kept
''' from one start to the next.
''' </summary>
<Collection("Main screen")>
Public Class SettingsJobTests

    ''' <summary>
    ''' Saved in Options, a decimals count and the F1 conversion reach the main screen. The
    ''' settings exported then, changed and saved again, come back on import. Under Mono a file
    ''' dialog is a window of its own: the file name is typed into it and its Save or Open button
    ''' clicked.
    ''' </summary>
    <Fact>
    Public Sub OptionsReachTheMainScreenAndExportedOnesComeBack()
        Dim main As frmMainScreen = ConvertJobTests.OpenMainScreen("Length")
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".uct")
        Try
            ' Saving needs a theme to choose; the test host has no Themes folder beside it, so the
            ' shipped one is put where imported themes are kept.
            IO.Directory.CreateDirectory(DateSource.GetApplicationSettingsLocation)
            IO.File.Copy(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(SettingsJobTests).Assembly.Location), "Themes", "ThemeX2.app"), IO.Path.Combine(DateSource.GetApplicationSettingsLocation, "ThemeX2.app"), True)
            ConvertJobTests.WhileClosingOtherWindows(main, Sub() main.MenuItem3.PerformClick(),
                Function(f As Form)
                    ' A file dialog, unless it would open a missing file: that one is closed, as any other window.
                    If f.GetType().Name = "DialogForm" AndAlso (IO.File.Exists(file) OrElse CType(f.AcceptButton, Button).Text = "Save") Then
                        f.Controls.OfType(Of ComboBox)().First(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                        CType(f.AcceptButton, Button).PerformClick()
                        Return True
                    End If
                    Dim options As frmOptions = TryCast(f, frmOptions)
                    If options Is Nothing Then Return False
                    options.SpinEdit43.Value = 2
                    options.ComboBox46.SelectedItem = "Speed"
                    options.SimpleButton65.PerformClick()
                    options.SimpleButton73.PerformClick()
                    options.SpinEdit43.Value = 5
                    options.SimpleButton65.PerformClick()
                    options.btnImportSettings.PerformClick()
                    options.Close()
                    Return True
                End Function)
            Assert.Equal(2D, main.GetCountSpinner().Value)
            main.GetMenuItem102().PerformClick()
            Assert.Equal("Speed", main.tslConversion.Text)
        Finally
            IO.File.Delete(file)
            AppInstances.GetFormInstances().SetMainScreenForm(Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The tool strip and the status strip hidden from the View menu are kept in the settings file
    ''' when the main screen closes, and the next start (settings loaded as the splash screen
    ''' does) shows the main screen without them.
    ''' </summary>
    <Fact>
    Public Sub HiddenStripsStayHiddenAtTheNextStart()
        Dim main As frmMainScreen = ConvertJobTests.OpenMainScreen("Length")
        Try
            ' The settings file starts as the default settings, with both strips shown.
            DateSource.GetSettings().SaveToFile(main, String.Empty)
            main.MenuItem29.PerformClick()
            main.MenuItem30.PerformClick()
            main.Close()

            BusinessLevel.UCSettings.LoadSettings(Nothing)
            main = AppInstances.GetFormInstances().GetMainScreenForm()
            ConvertJobTests.WhileClosingOtherWindows(main, Sub() main.Show())
            Assert.False(main.GetToolStrip().Visible)
            Assert.False(main.GetStatusStrip1().Visible)
            Assert.True(main.GetMainMenuStrip().Visible)
        Finally
            AppInstances.GetFormInstances().SetMainScreenForm(Nothing)
        End Try
    End Sub

End Class
