''' <summary>
''' Runs the current conversion on what the main screen holds.
''' </summary>
Public Module MainScreenConversion

    ''' <summary>
    ''' Reads the value (the language box's text while the value box is disabled), the two units
    ''' and the mixed-fraction check box from the main screen, has the current conversion convert
    ''' them with the main screen as its host, and returns the result. A result that is an error
    ''' message is flagged, so it stays out of the history.
    ''' </summary>
    Public Function ConvertInput(ByVal ucMain As frmMainScreen) As FormattedNumber
        Dim request As New ConversionRequest(DateSource.GetConversion(), If(ucMain.GetButtonEditor1().Enabled, ucMain.GetButtonEditor1().Text, ucMain.LanguageBox.Text), ucMain.GetChoiceBox2().SelectedItem, ucMain.GetChoiceBox1().SelectedItem, New Object() {ucMain.GetFirstCheckBox().Checked})
        Dim hasError As Boolean = False
        Dim result As String = request.GetConverter().Convert(ucMain, request.GetSource(), request.GetTarget(), request.GetTag(), request.GetArguments(), hasError)
        Return New FormattedNumber(If(result, String.Empty), request, hasError)
    End Function

End Module
