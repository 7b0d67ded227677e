Imports DevExpress.XtraEditors
''' <summary>
''' This conversion converts Time, based on Time Zone.
''' Also, it will also use custom times for the generation of other times.
''' </summary>
Public Class WorldTime
    Inherits ConversionLibrary.ConversionLib

    ''' <summary>
    ''' Read once, when the class is first used. cmbTo is filled from it, and ShowInformation counts
    ''' it, so both reflect the zones present at that moment.
    ''' </summary>
    Private Shared collection As System.Collections.ObjectModel.ReadOnlyCollection(Of TimeZoneInfo) = TimeZoneInfo.GetSystemTimeZones()

    ''' <summary>
    ''' This populates the window.
    ''' </summary>
    Shared Function FormatConversion() As CPLStrucs.UCWindow
        'This handles the actual formatting of the information being sent.
        Dim tmpUCWin As New CPLStrucs.UCWindow(True)
        tmpUCWin.type = "World Time"
        tmpUCWin.lnkInfo.Visible = False
        tmpUCWin.tslConversion.Text = "World Time"

        With tmpUCWin.cmbFrom.Items
            .Add("Custom Date/Time")
            .Add("Local Time")
        End With

        With tmpUCWin.cmbTo.Items
            For Each systemTimeZone As TimeZoneInfo In collection
                .Add(systemTimeZone.DisplayName)
            Next
        End With

        ' This selects index 1, because it is the second item added.
        tmpUCWin.cmbFrom.SelectedIndex = tmpUCWin.cmbFrom.Items.IndexOf("Local Time")
        tmpUCWin.Progress.Value = 0
        tmpUCWin.cmbTo.SelectedIndex = 0
        tmpUCWin.tbResult.Text = "Result"
        tmpUCWin.tbAmount.Text = ""
        tmpUCWin.chkInvert.CheckState = CheckState.Unchecked
        ' The From list holds no zones, so swapping the two lists would not form a valid
        ' conversion.
        tmpUCWin.chkInvert.Enabled = False
        tmpUCWin.tssMain.Text = "Ready"
        tmpUCWin.showWorldTimeBox = True
        tmpUCWin.saveEnabled = False


        tmpUCWin.tbAmount.Focus()
        Return tmpUCWin

    End Function
    ''' <summary>
    ''' This shows information about the conversion!
    ''' </summary>
    ''' <returns>Conversion information</returns>
    Shared Function ShowInformation() As CPLStrucs.ConvInfo
        Dim convInfo As New CPLStrucs.ConvInfo
        Dim retItems() As String = {"Total- " & collection.Count.ToString()}
        Dim eInfo As String = "This conversion converts your current time (or a specified time) to the time in other locations." & vbNewLine & vbNewLine & _
            "There are " & collection.Count.ToString() & " different world time locations." & vbNewLine & _
            "To use this conversion, please click ""Use This Conversion"" at the bottom-left of the window."
        convInfo.common = True
        convInfo.conversionName = "World Time"
        convInfo.convInformation = eInfo
        convInfo.convOptions = retItems
        convInfo.dateAdded = "November 2009"

        Return convInfo
    End Function
    ''' <summary>
    ''' This writes the first portion for the specific conversion.
    ''' In this case, it returns the inputed text unchanged.
    ''' </summary>
    ''' <param name="text">The Text being received for the first Conversion</param>
    ''' <returns>A string, which should represent the FIRST portion of the conversion</returns>
    ''' <remarks>Example: In a money conversion, the first portion will always be the dollar sign ($)
    ''' and not it's name (Dollar). It should handle any extra stuff, like filling in info, 0 information,
    ''' etc.</remarks>

    Shared Function GetConv(text As String) As String
        Return text
    End Function

    ''' <summary>
    ''' This converts the Time Zones based on a standard conversion.
    ''' </summary>
    ''' <param name="amount">The DateTime for the converter</param>
    ''' <param name="firstConv">What time is being converted (Assumed to be Local Time)</param>
    ''' <param name="secondConv">The Location to convert to.</param>
    ''' <returns>The string result.</returns>
    Shared Function Convert(amount As DateTime, ByVal firstConv As String, ByVal secondConv As String) As String
        Dim retString As String = ""

        ' Any choice other than the custom one uses the current time, and amount is ignored.
        If firstConv <> "Custom Date/Time" Then
                Dim utcDateTime As DateTimeOffset = DateTimeOffset.Now
                Try
                    Dim localDateTime As DateTimeOffset
                    Dim daylight As Boolean = False
                    ' Zones are matched by DisplayName against the cmbTo text. If none matches,
                    ' localDateTime keeps its default value and the daylight flag stays False.
                    For Each systemTimeZone As TimeZoneInfo In TimeZoneInfo.GetSystemTimeZones()
                        If systemTimeZone.DisplayName = secondConv Then
                            ' ConvertTime works from the absolute instant, so the local offset
                            ' carried by Now does not change the result.
                            localDateTime = TimeZoneInfo.ConvertTime(utcDateTime, systemTimeZone)
                            ' The daylight check is made on the converted value, so it reflects
                            ' the target zone at that instant.
                            daylight = systemTimeZone.IsDaylightSavingTime(localDateTime)
                            Exit For
                        End If
                    Next
                    retString = "Conversion Result: " & vbNewLine & vbNewLine & localDateTime.ToString() & vbNewLine & "Daylight Saving: " & If(daylight.ToString() = "False", "No", "Yes")
                    Return retString
                Catch ex As Exception
                    XtraMessageBox.Show("Error converting. Please try again or contact customer support.", "Error converting", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return "Error converting"
                End Try

        Else
                ' Marking the entered value as Local makes the offset come from this computer's
                ' zone on that date, so a custom time is read as local time.
                Dim customOffset As DateTimeOffset = DateTime.SpecifyKind(amount, DateTimeKind.Local)
                Try
                    Dim customDateTime As DateTimeOffset
                    Dim daylight As Boolean = False
                    ' Zones are matched by DisplayName against the cmbTo text. If none matches,
                    ' customDateTime keeps its default value and the daylight flag stays False.
                    For Each systemTimeZone As TimeZoneInfo In TimeZoneInfo.GetSystemTimeZones()
                        If systemTimeZone.DisplayName = secondConv Then
                            customDateTime = TimeZoneInfo.ConvertTime(customOffset, systemTimeZone)
                            daylight = systemTimeZone.IsDaylightSavingTime(customDateTime)
                            Exit For
                        End If
                    Next
                    retString = "Conversion Result: " & vbNewLine & vbNewLine & customDateTime.ToString() & vbNewLine & "Daylight Saving: " & If(daylight.ToString() = "False", "No", "Yes")
                    Return retString
                Catch ex As Exception
                    XtraMessageBox.Show("Error converting. Please try again or contact customer support.", "Error converting", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return "Error converting"
                End Try

        End If

    End Function

End Class
