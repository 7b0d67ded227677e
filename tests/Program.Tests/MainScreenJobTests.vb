Imports System.Windows.Forms
Imports Universal_Converter
Imports Universal_Converter.BusinessLevel

''' <summary>
''' The main screen's file, history and report jobs, driven as ConvertJobTests drives the convert job.
''' </summary>
<Collection("Main screen")>
Public Class MainScreenJobTests

    ''' <summary>
    ''' Converts the value from feet to inches, saves the conversion to the file as the save
    ''' command does, then empties the screen with New.
    ''' </summary>
    Friend Shared Sub SaveAndStartNew(ByVal main As frmMainScreen, ByVal value As String, ByVal file As String)
        ConvertJobTests.Convert(main, value, "Feet", "Inches")
        Dim saved As New UCConversion(New UCPluginBase.State(main.GetButtonEditor1().Text, main.GetChoiceBox2().SelectedItem, main.GetChoiceBox1().SelectedItem, DateSource.CurrentPlugin, Nothing), main)
        ConvertJobTests.WhileClosingOtherWindows(main, Sub() saved.SaveToFile(file, main, True))
        main.GetToolbarButton1().PerformClick()
    End Sub

    ''' <summary>
    ''' A saved conversion, opened after New has emptied the screen, brings back its value, units and
    ''' result.
    ''' </summary>
    <Fact>
    Public Sub SavedConversionOpensAgain()
        Dim main As frmMainScreen = ConvertJobTests.OpenMainScreen("Length")
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "saved-conversion.ucf")
        Try
            SaveAndStartNew(main, "4", file)
            Assert.Equal(String.Empty, main.GetOutputMemo().Text)

            ConvertJobTests.WhileClosingOtherWindows(main, Sub() UCConversion.LoadFromFile(file, main, True))
            Assert.Equal("4", main.GetButtonEditor1().Text)
            Assert.Equal("Feet", main.GetChoiceBox2().SelectedItem)
            Assert.Equal("Inches", main.GetChoiceBox1().SelectedItem)
            Assert.Equal("48 Inches", main.GetOutputMemo().Text)
        Finally
            IO.File.Delete(file)
            AppInstances.GetFormInstances().SetMainScreenForm(Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' A saved conversion file is listed in the recent-files menu, and its item opens it again.
    ''' The menu is the one the file history was given (the main screen's first instance).
    ''' </summary>
    <Fact>
    Public Sub RecentFilesMenuReopensASavedFile()
        Dim main As frmMainScreen = ConvertJobTests.OpenMainScreen("Length")
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".ucf")
        Try
            SaveAndStartNew(main, "3", file)

            Dim recent As ToolStripItem = DateSource.GetFileHistory().GetHistoryMenu().DropDownItems.Cast(Of ToolStripItem)().First(Function(item) file.Equals(item.Tag))
            ConvertJobTests.WhileClosingOtherWindows(main, Sub() recent.PerformClick())
            Assert.Equal("3", main.GetButtonEditor1().Text)
            Assert.Equal("36 Inches", main.GetOutputMemo().Text)
        Finally
            IO.File.Delete(file)
            AppInstances.GetFormInstances().SetMainScreenForm(Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Previous brings the older conversion back onto the screen, next the newer one.
    ''' </summary>
    <Fact>
    Public Sub PreviousAndNextRestoreTheHistory()
        Dim main As frmMainScreen = ConvertJobTests.OpenMainScreen("Length")
        Try
            ConvertJobTests.Convert(main, "6", "Feet", "Inches")
            ConvertJobTests.Convert(main, "8", "Feet", "Inches")
            main.GetToolButton1().PerformClick()
            Assert.Equal("6", main.GetButtonEditor1().Text)
            Assert.Equal("72 Inches", main.GetOutputMemo().Text)
            main.GetToolButton2().PerformClick()
            Assert.Equal("8", main.GetButtonEditor1().Text)
            Assert.Equal("96 Inches", main.GetOutputMemo().Text)
        Finally
            AppInstances.GetFormInstances().SetMainScreenForm(Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The report tab's button fills the initial template (copied to the working folder at start;
    ''' the test host has no NoOpen folder beside it) with the report name and the last conversion.
    ''' </summary>
    <Fact>
    Public Sub ReportButtonFillsTheTemplate()
        Dim main As frmMainScreen = ConvertJobTests.OpenMainScreen("Length")
        Try
            IO.Directory.CreateDirectory(DateSource.GetWorkingDirectoryLocation)
            ' The template asks for the hour without its leading zero, [HORA12], where the shipped one has [HORA24].
            Dim template As String = IO.File.ReadAllText(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(MainScreenJobTests).Assembly.Location), "NoOpen", "Conversion Report.rtf"))
            IO.File.WriteAllText(IO.Path.Combine(DateSource.GetWorkingDirectoryLocation, "Conversion Report.rtf"), template.Replace("[HORA24]", "[HORA12]"))
            ConvertJobTests.Convert(main, "5", "Feet", "Inches")
            main.ResultTextBox.Text = "Trip"
            main.GetMainTabs().SelectedTabPage = main.InputTabPage

            Dim report As String = String.Empty
            ConvertJobTests.WhileClosingOtherWindows(main, Sub() main.GetSecondaryButton().PerformClick(),
                                                     Function(f)
                                                         If TypeOf f Is ReportViewer Then report = DirectCast(f, ReportViewer).TxtReportText.Text
                                                         Return False
                                                     End Function)
            Assert.Contains("Trip", report)
            Assert.Contains("Length: 5 Feet = 60 Inches", report)
            Assert.Matches(" [0-9]{1,2}:[0-9]{1,2} - ", report)
        Finally
            AppInstances.GetFormInstances().SetMainScreenForm(Nothing)
        End Try
    End Sub

End Class
