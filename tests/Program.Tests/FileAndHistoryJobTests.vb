Imports System.Windows.Forms
Imports Universal_Converter
Imports Universal_Converter.BusinessLevel

''' <summary>
''' Saving after New and reopening from the recent-conversions list, driven as ConvertJobTests
''' drives the convert job.
''' </summary>
<Collection("Main screen")>
Public Class FileAndHistoryJobTests

    ''' <summary>
    ''' After New, Save asks for a file name again (the dialog is closed unanswered), so the file
    ''' saved before still holds its own conversion.
    ''' </summary>
    <Fact>
    Public Sub SaveAfterNewLeavesTheSavedFile()
        Dim main As frmMainScreen = ConvertJobTests.OpenMainScreen("Length")
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "first-conversion.ucf")
        Try
            MainScreenJobTests.SaveAndStartNew(main, "12", file)
            ConversionManager.SelectConversion(main, "Length")
            ConvertJobTests.Convert(main, "9", "Feet", "Inches")
            ConvertJobTests.WhileClosingOtherWindows(main, Sub() main.GetToolbarButton3().PerformClick())

            ConvertJobTests.WhileClosingOtherWindows(main, Sub() UCConversion.LoadFromFile(file, main, True))
            Assert.Equal("12", main.GetButtonEditor1().Text)
        Finally
            IO.File.Delete(file)
            AppInstances.GetFormInstances().SetMainScreenForm(Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking the first of three conversions in the recent-conversions list (newest first)
    ''' brings back its value, units and result.
    ''' </summary>
    <Fact>
    Public Sub DoubleClickedRecentConversionIsRestored()
        Dim main As frmMainScreen = ConvertJobTests.OpenMainScreen("Length")
        Try
            ConvertJobTests.Convert(main, "3", "Feet", "Inches")
            ConvertJobTests.Convert(main, "7", "Feet", "Inches")
            ConvertJobTests.Convert(main, "10", "Feet", "Inches")
            main.TemplateList.SelectedIndex = 2
            GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.TemplateList, {EventArgs.Empty})
            Assert.Equal("3", main.GetButtonEditor1().Text)
            Assert.Equal("Feet", main.GetChoiceBox2().SelectedItem)
            Assert.Equal("Inches", main.GetChoiceBox1().SelectedItem)
            Assert.Equal("36 Inches", main.GetOutputMemo().Text)
        Finally
            AppInstances.GetFormInstances().SetMainScreenForm(Nothing)
        End Try
    End Sub

End Class
