Imports System.Windows.Forms
Imports Universal_Converter

' Windows Forms under Mono runs one window system for the process: no two tests may open windows at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The convert job as the program joins it: the main screen is the host, the conversion is chosen
''' through ConversionManager, and the convert button runs it.
''' </summary>
<Collection("Main screen")>
Public Class ConvertJobTests

    ''' <summary>
    ''' Starts as the splash screen does, with the theme and the default settings shipped beside the
    ''' program, then shows the main screen and chooses the conversion. Under the test host the
    ''' program folder is the host's, which has no default files to copy, so the message the start
    ''' shows about them is closed.
    ''' </summary>
    Friend Shared Function OpenMainScreen(ByVal conversion As String) As frmMainScreen
        BusinessLevel.UCSettings.ApplyTheme()
        DateSource.SetToCurrent(New BinaryFileStore(Of BusinessLevel.UCSettings)().Load(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(ConvertJobTests).Assembly.Location), "DefaultSettings.uct")))
        Dim main As frmMainScreen = AppInstances.GetFormInstances().GetMainScreenForm()
        WhileClosingOtherWindows(main, Sub() main.Show())
        Application.DoEvents()
        ConversionManager.SelectConversion(main, conversion)
        Return main
    End Function

    ''' <summary>
    ''' Runs the action; each window it opens besides the main screen is handed once to the job, if
    ''' one is given, which works in it and tells whether it took it; the others are closed after a
    ''' while, and their captions returned.
    ''' </summary>
    Friend Shared Function WhileClosingOtherWindows(ByVal main As frmMainScreen, ByVal action As Action, Optional ByVal job As Func(Of Form, Boolean) = Nothing) As List(Of String)
        Dim shown As New List(Of String)
        Dim handled As New List(Of Form)
        Dim look As EventHandler = Sub()
                                       For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                           If f IsNot main AndAlso Not handled.Contains(f) Then
                                               handled.Add(f)
                                               If job Is Nothing OrElse Not job(f) Then
                                                   shown.Add(f.Text)
                                                   f.Close()
                                               End If
                                           End If
                                       Next
                                   End Sub
        ' Two timers: while a window the job opened waits in one of them, the other still ticks.
        Dim closers As Timer() = {New Timer With {.Interval = 300}, New Timer With {.Interval = 300}}
        For Each closer As Timer In closers
            AddHandler closer.Tick, look
            closer.Start()
        Next
        action()
        For Each closer As Timer In closers
            closer.Stop()
        Next
        Return shown
    End Function

    ''' <summary>
    ''' Enters the value and the units and clicks the convert button.
    ''' </summary>
    Friend Shared Function Convert(ByVal main As frmMainScreen, ByVal value As String, ByVal fromUnit As String, ByVal toUnit As String) As List(Of String)
        main.GetButtonEditor1().Text = value
        main.GetChoiceBox2().SelectedItem = fromUnit
        main.GetChoiceBox1().SelectedItem = toUnit
        Return WhileClosingOtherWindows(main, Sub() main.GetActionButton2().PerformClick())
    End Function

    ''' <summary>
    ''' The result is the conversion's own (2 Inches are 1/6 Feet), rounded to the 4
    ''' decimals of the default settings, and it enters the history.
    ''' </summary>
    <Fact>
    Public Sub ConvertButtonPublishesTheRoundedResult()
        Dim main As frmMainScreen = OpenMainScreen("Length")
        Try
            Dim entries As Integer = HistoryManager.GetHistoryStack().Count
            Dim shown As List(Of String) = Convert(main, "2", "Inches", "Feet")
            Assert.Empty(shown)
            Assert.Equal("0.1667 Feet", main.GetOutputMemo().Text)
            Assert.Equal(entries + 1, HistoryManager.GetHistoryStack().Count)
        Finally
            AppInstances.GetFormInstances().SetMainScreenForm(Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' A value that is no number (the conversion reports it) or no unit to convert from (the host's
    ''' check reports it) gives a message, no result and no history entry.
    ''' </summary>
    <Theory>
    <InlineData("two", "Feet")>
    <InlineData("2", Nothing)>
    Public Sub InvalidEntryIsReportedAndNotConverted(ByVal value As String, ByVal fromUnit As String)
        Dim main As frmMainScreen = OpenMainScreen("Length")
        Try
            Dim entries As Integer = HistoryManager.GetHistoryStack().Count
            Dim shown As List(Of String) = Convert(main, value, fromUnit, "Inches")
            Assert.Equal(New String() {"Length"}, shown)
            Assert.DoesNotContain("Inches", main.GetOutputMemo().Text)
            Assert.Equal(entries, HistoryManager.GetHistoryStack().Count)
        Finally
            AppInstances.GetFormInstances().SetMainScreenForm(Nothing)
        End Try
    End Sub

End Class
