Imports System.Diagnostics
Imports System.Windows.Forms
Imports Universal_Converter

''' <summary>
''' Jobs of windows the main screen's menus open: My Notes, and the licence install with the About
''' window.
''' </summary>
<Collection("Main screen")>
Public Class MenuWindowJobTests

    ''' <summary>
    ''' A note saved under the name given in the name window is listed when My Notes opens again,
    ''' and choosing it brings its text back.
    ''' </summary>
    <Fact>
    Public Sub SavedNoteIsListedAndOpensAgain()
        Dim main As frmMainScreen = ConvertJobTests.OpenMainScreen("Length")
        Dim name As String = "Note " & Guid.NewGuid().ToString("N")
        Dim reopened As String = Nothing
        Try
            ConvertJobTests.WhileClosingOtherWindows(main, Sub() main.MenuItem7.PerformClick(),
                Function(f As Form)
                    Dim naming As NoteName = TryCast(f, NoteName)
                    If naming IsNot Nothing Then
                        naming.tbNoteName.Text = name
                        naming.btnOK.PerformClick()
                        Return True
                    End If
                    Dim notes As frmMyNotes = TryCast(f, frmMyNotes)
                    If notes Is Nothing Then Return False
                    notes.tsbNew.PerformClick()
                    notes.tbNotes.Text = "Buy milk"
                    notes.tsbSave.PerformClick()
                    notes.Close()
                    Return True
                End Function)
            ConvertJobTests.WhileClosingOtherWindows(main, Sub() main.MenuItem7.PerformClick(),
                Function(f As Form)
                    Dim notes As frmMyNotes = TryCast(f, frmMyNotes)
                    If notes Is Nothing Then Return False
                    notes.lstNotes.SelectedItem = name
                    reopened = notes.tbNotes.Text
                    notes.Close()
                    Return True
                End Function)
            Assert.Equal("Buy milk", reopened)
        Finally
            IO.File.Delete(IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "UC-Notes", name & ".txt"))
            AppInstances.GetFormInstances().SetMainScreenForm(Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Choosing another note while the open one has unsaved edits asks to save them; Yes writes
    ''' them to the open note's file, and the chosen note opens.
    ''' </summary>
    <Fact>
    Public Sub ChoosingAnotherNoteSavesTheEdits()
        Dim main As frmMainScreen = ConvertJobTests.OpenMainScreen("Length")
        Dim folder As String = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "UC-Notes")
        Dim first As String = "Note " & Guid.NewGuid().ToString("N"), second As String = "Note " & Guid.NewGuid().ToString("N")
        IO.Directory.CreateDirectory(folder)
        IO.File.WriteAllText(IO.Path.Combine(folder, first & ".txt"), "Buy milk")
        IO.File.WriteAllText(IO.Path.Combine(folder, second & ".txt"), "Call Bob")
        Dim opened As String = Nothing
        Try
            ConvertJobTests.WhileClosingOtherWindows(main, Sub() main.MenuItem7.PerformClick(),
                Function(f As Form)
                    Dim notes As frmMyNotes = TryCast(f, frmMyNotes)
                    If notes Is Nothing Then
                        ' The message boxes: the question to save, then the saved note's notice.
                        f.DialogResult = DialogResult.Yes
                        Return True
                    End If
                    notes.lstNotes.SelectedItem = first
                    notes.tbNotes.Text = "Buy bread"
                    notes.tbNotes.IsModified = True
                    notes.lstNotes.SelectedItem = second
                    opened = notes.tbNotes.Text
                    notes.Close()
                    Return True
                End Function)
            Assert.Equal("Buy bread", IO.File.ReadAllText(IO.Path.Combine(folder, first & ".txt")))
            Assert.Equal("Call Bob", opened)
        Finally
            IO.File.Delete(IO.Path.Combine(folder, first & ".txt"))
            IO.File.Delete(IO.Path.Combine(folder, second & ".txt"))
            AppInstances.GetFormInstances().SetMainScreenForm(Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The online search window, pointed at the web service stand-in (stubs/UCServices) started
    ''' on a free port as in Services.Tests, lists the themes matching a query. An empty query is
    ''' refused with a message and sends nothing: the search button is not disabled to wait for
    ''' an answer.
    ''' </summary>
    <Fact>
    Public Sub ThemeSearchListsTheMatchingItems()
        Dim main As frmMainScreen = ConvertJobTests.OpenMainScreen("Length")
        Dim dir As String = IO.Path.GetDirectoryName(GetType(MenuWindowJobTests).Assembly.Location)
        Do Until IO.File.Exists(IO.Path.Combine(dir, "stubs", "UCServices", "server.py"))
            dir = IO.Path.GetDirectoryName(dir)
        Loop
        Dim info As New ProcessStartInfo("python3", """" & IO.Path.Combine(dir, "stubs", "UCServices", "server.py") & """ 0 """ & IO.Path.Combine(IO.Path.GetTempPath(), "ucservices-test") & """")
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        Dim sentNothing As Boolean
        Dim found As New List(Of String)
        Using server As Process = Process.Start(info)
            Try
                Dim url As String = server.StandardOutput.ReadLine().Split(" "c)(4).TrimEnd(","c)
                Dim shown As List(Of String) = ConvertJobTests.WhileClosingOtherWindows(main, Sub() main.MenuItem262.PerformClick(),
                    Function(f As Form)
                        Dim search As frmSearchUCOnline = TryCast(f, frmSearchUCOnline)
                        If search Is Nothing Then Return False
                        search.SearchObj.Url = url & "Search.asmx"
                        search.btnSearchThemes.PerformClick()
                        sentNothing = search.btnSearchThemes.Enabled
                        search.tbSearchTermThemes.Text = "green"
                        search.btnSearchThemes.PerformClick()
                        Dim deadline As Date = Now.AddSeconds(20)
                        Do Until search.btnSearchThemes.Enabled OrElse Now > deadline
                            Application.DoEvents()
                        Loop
                        found = search.ThemesGrid.SearchResults.Select(Function(theme) theme.Name).ToList()
                        search.Close()
                        Return True
                    End Function)
                Assert.Equal(New String() {SearchTexts.SearchTooltip}, shown)
                Assert.True(sentNothing)
                Assert.Equal(New String() {"Forest Green"}, found)
            Finally
                server.Kill()
                AppInstances.GetFormInstances().SetMainScreenForm(Nothing)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' The licence install (Register product) refuses the key it is given, so the program stays
    ''' unlicensed and the About window shows the trial text.
    ''' </summary>
    <Fact>
    Public Sub LicenceInstallRefusesTheKeyAndAboutShowsTheTrial()
        Dim main As frmMainScreen = ConvertJobTests.OpenMainScreen("Length")
        Dim licence As String = Nothing
        Try
            Dim shown As List(Of String) = ConvertJobTests.WhileClosingOtherWindows(main, Sub() main.MenuItem13.PerformClick(),
                Function(f As Form)
                    Dim install As AuthenticatedLicenseInstallForm = TryCast(f, AuthenticatedLicenseInstallForm)
                    If install Is Nothing Then Return False
                    install.txtKey.Text = "ABCDE-12345-FGHIJ-67890"
                    install.btnInstall.PerformClick()
                    install.Close()
                    Return True
                End Function)
            ConvertJobTests.WhileClosingOtherWindows(main, Sub() main.MenuItem18.PerformClick(),
                Function(f As Form)
                    Dim about As frmAboutUC = TryCast(f, frmAboutUC)
                    If about Is Nothing Then Return False
                    licence = about.LicenseLabel.Text
                    about.Close()
                    Return True
                End Function)
            ' The one other window is the refusal message, under the install window's caption.
            Assert.Equal(New String() {"Install Licence"}, shown)
            Assert.False(DateSource.IsLicensed)
            Assert.Equal("This is a Trial Version...", licence)
        Finally
            AppInstances.GetFormInstances().SetMainScreenForm(Nothing)
        End Try
    End Sub

End Class
