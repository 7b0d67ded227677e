' Converts infant shoe sizes between the US/Canada, UK/Aus, Eur and Japan systems by looking up
' fixed string tables, and answers the host's questions about how it should be listed, saved and
' validated. Convert turns the source system, target system and entered size into strings, then
' picks a table with two nested Select Case blocks, one on the source and one on the target. It
' then matches the trimmed, lower-cased size against that table's keys. The system names from
' GetConvertFromList and GetConvertToList are the same strings the outer and inner Select Case
' blocks test, so the lists and the tables must change together. The class keeps no fields, and
' its lifecycle and save hooks do nothing.
Imports UCPluginBase
Imports UCPluginBase.Interfaces

Namespace Conversions

''' <summary>
''' Holds no instance fields, so every result depends only on the arguments given to Convert and on
''' constants written into the tables.
''' </summary>
<Serializable()> Public NotInheritable Class ShoeSizeInfant
    Implements IConversion
    ''' <summary>
    ''' Always returns True, whatever was converted.
    ''' </summary>
    Public ReadOnly Property DisableZeroResultDialogue As Boolean Implements Interfaces.IConversion.DisableZeroResultDialogue
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Returns the converted size as text. On an unreadable argument or an unknown size it sets
    ''' hasError to True and returns an error message instead. This code never sets hasError back to
    ''' False, so the caller's starting value stands on success. otherArgs is never read.
    ''' </summary>
    Public Function Convert(host As Interfaces.IHost, value As Object, convertFrom As Object, convertTo As Object, otherArgs() As Object, ByRef hasError As Boolean) As String Implements Interfaces.IConversion.Convert
        ' Locals start empty so they have a value before the Try block. The catch branches return
        ' before any of them is used.
        Dim before As String = String.Empty
        Dim after As String = String.Empty
        Dim os As String = String.Empty
        Dim tempout As String = String.Empty

        ' CStr may throw for arguments that cannot become strings. An InvalidCastException takes
        ' the invalid-entry path, and any other exception takes the general error path.
        Try
            before = CStr(convertFrom)
            after = CStr(convertTo)
            os = CStr(value)
        Catch ex As InvalidCastException
            ' The host shows its own invalid-entry error, and its message text becomes the return
            ' value, so the caller gets a string either way.
            host.ShowInvalidEntryError(Me)
            hasError = True
            Return host.InvalidEntryErrorMessage
        Catch ex As Exception
            ' Any other exception goes to the shared error dialog together with the exception, and
            ' a fixed message is returned.
            MessageBoxes.ShowConversionError(Me, ex)
            hasError = True
            Return "An error occured during conversion."
        End Try

        ' The source name is compared exactly as passed, without being trimmed or lower-cased,
        ' unlike the size. A source that matches none of the four names falls to Case Else and
        ' returns an empty string.
        Select Case before
            Case "US/Canada"
                Select Case after
                    Case "US/Canada"
                        ' A same-system pair returns the input exactly as typed, without trimming
                        ' or checking it against the table. For example, "abc" from US/Canada to
                        ' US/Canada comes back as "abc" with hasError unchanged.
                        Return os
                    Case "UK/Aus"
                        ' br starts as the input, but every listed case overwrites it and Case
                        ' Else returns early, so the starting value never reaches the Return
                        ' below.
                        Dim br As String = os
                        ' Keys are matched after ToLower and Trim, so " 4C " matches "4c" and " 2
                        ' " matches "2". The output is always the table's own spelling.
                        Select Case os.ToLower.Trim
                            Case "0"
                                br = "0.5"
                            Case "0.5"
                                br = "1"
                            Case "1"
                                br = "1.5"
                            ' Each pair of "c" entries shares one result. For example, both "4c"
                            ' and "4.5c" become "5c", which is half a step up, like the plain
                            ' numbers ("2" becomes "2.5").
                            Case "4c", "4.5c"
                                br = "5c"
                            Case "1.5"
                                br = "2"
                            Case "2"
                                br = "2.5"
                            Case "2.5"
                                br = "3"
                            Case "3"
                                br = "3.5"
                            Case "6c", "6.5c"
                                br = "7c"
                            Case "3.5"
                                br = "4"
                            Case "4"
                                br = "4.5"
                            Case "4.5"
                                br = "5"
                            Case "8c", "8.5c"
                                br = "9c"
                            Case "5"
                                br = "5.5"
                            Case "5.5"
                                br = "6"
                            Case "10c", "10.5c"
                                br = "11c"
                            Case Else
                                ' A size missing from the table shows a warning and sets hasError.
                                ' It returns the host's invalid-entry message rather than the
                                ' input.
                                host.ShowFeedback("Bad entry detected!", "Bad entry: The shoe size you entered doesn't exist or isn't defined.", IHost.FeedbackType.Warning)
                                hasError = True
                                Return host.InvalidEntryErrorMessage
                        End Select
                        Return br
                    ' US/Canada to Eur uses the same sixteen keys, each mapped to a European
                    ' number. For example, "2.5" becomes "20", and "8c" or "8.5c" becomes "24".
                    Case "Eur"
                        Dim br As String = os
                        Select Case os.ToLower.Trim
                            Case "0"
                                br = "15"
                            Case "0.5"
                                br = "16"
                            Case "1"
                                br = "17"
                            Case "4c", "4.5c"
                                br = "18"
                            Case "1.5"
                                br = "18.5"
                            Case "2"
                                br = "19"
                            Case "2.5"
                                br = "20"
                            Case "3"
                                br = "21"
                            Case "6c", "6.5c"
                                br = "21.5"
                            Case "3.5"
                                br = "22"
                            Case "4"
                                br = "22.5"
                            Case "4.5"
                                br = "23"
                            Case "8c", "8.5c"
                                br = "24"
                            Case "5"
                                br = "25"
                            Case "5.5"
                                br = "25.5"
                            Case "10c", "10.5c"
                                br = "26"
                            Case Else
                                host.ShowFeedback("Bad entry detected!", "Bad entry: The shoe size you entered doesn't exist or isn't defined.", IHost.FeedbackType.Warning)
                                hasError = True
                                Return host.InvalidEntryErrorMessage
                        End Select
                        Return br
                    ' Only the four largest US/Canada entries have a Japan value ("8c"/"8.5c" to
                    ' "15", "5" to "15.5", "5.5" to "16", "10c"/"10.5c" to "16.5"). The smaller
                    ' entries are accepted but return "N/A" as a normal result, with hasError left
                    ' unchanged.
                    Case "Japan"
                        Dim br As String = os
                        Select Case os.ToLower.Trim
                            Case "0"
                                br = "N/A"
                            Case "0.5"
                                br = "N/A"
                            Case "1"
                                br = "N/A"
                            Case "4c", "4.5c"
                                br = "N/A"
                            Case "1.5"
                                br = "N/A"
                            Case "2"
                                br = "N/A"
                            Case "2.5"
                                br = "N/A"
                            Case "3"
                                br = "N/A"
                            Case "6c", "6.5c"
                                br = "N/A"
                            Case "3.5"
                                br = "N/A"
                            Case "4"
                                br = "N/A"
                            Case "4.5"
                                br = "N/A"
                            Case "8c", "8.5c"
                                br = "15"
                            Case "5"
                                br = "15.5"
                            Case "5.5"
                                br = "16"
                            Case "10c", "10.5c"
                                br = "16.5"
                            Case Else
                                host.ShowFeedback("Bad entry detected!", "Bad entry: The shoe size you entered doesn't exist or isn't defined.", IHost.FeedbackType.Warning)
                                hasError = True
                                Return host.InvalidEntryErrorMessage
                        End Select
                        Return br
                End Select
            ' UK/Aus keys are the US/Canada values shifted half a step up, so this branch mostly
            ' reverses the US-to-UK table. For example, UK "2" gives US "1.5".
            Case "UK/Aus"
                Select Case after
                    Case "UK/Aus"
                        Return os
                    Case "US/Canada"
                        Dim br As String = os
                        Select Case os.ToLower.Trim
                            Case "0.5"
                                br = "0"
                            Case "1"
                                br = "0.5"
                            Case "1.5"
                                br = "1"
                            ' Both "5c" and "5.5c" map back to "4.5c". As a result, US "4c"
                            ' converted to UK and back returns "4.5c", the upper member of the
                            ' original pair.
                            Case "5.5c", "5c"
                                br = "4.5c"
                            Case "2"
                                br = "1.5"
                            Case "2.5"
                                br = "2"
                            Case "3"
                                br = "2.5"
                            Case "3.5"
                                br = "3"
                            Case "7.5c", "7c"
                                br = "6.5c"
                            Case "4"
                                br = "3.5"
                            Case "4.5"
                                br = "4"
                            Case "5"
                                br = "4.5"
                            Case "9.5c", "9c"
                                br = "8.5c"
                            Case "5.5"
                                br = "5"
                            Case "6"
                                br = "5.5"
                            Case "11.5c", "11c"
                                br = "10.5c"
                            Case Else
                                host.ShowFeedback("Bad entry detected!", "Bad entry: The shoe size you entered doesn't exist or isn't defined.", IHost.FeedbackType.Warning)
                                hasError = True
                                Return host.InvalidEntryErrorMessage
                        End Select
                        Return br
                    ' UK/Aus to Eur lines up with the US-to-Eur table shifted by half a size. For
                    ' example, UK "3" gives Eur "20", the same Eur value that US "2.5" produces.
                    Case "Eur"
                        Dim br As String = os
                        Select Case os.ToLower.Trim
                            Case "0.5"
                                br = "15"
                            Case "1"
                                br = "16"
                            Case "1.5"
                                br = "17"
                            Case "5.5c", "5c"
                                br = "18"
                            Case "2"
                                br = "18.5"
                            Case "2.5"
                                br = "19"
                            Case "3"
                                br = "20"
                            Case "3.5"
                                br = "21"
                            Case "7.5c", "7c"
                                br = "21.5"
                            Case "4"
                                br = "22"
                            Case "4.5"
                                br = "22.5"
                            Case "5"
                                br = "23"
                            Case "9.5c", "9c"
                                br = "24"
                            Case "5.5"
                                br = "25"
                            Case "6"
                                br = "25.5"
                            Case "11.5c", "11c"
                                br = "26"
                            Case Else
                                host.ShowFeedback("Bad entry detected!", "Bad entry: The shoe size you entered doesn't exist or isn't defined.", IHost.FeedbackType.Warning)
                                hasError = True
                                Return host.InvalidEntryErrorMessage
                        End Select
                        Return br
                    ' As in the US branch, only the four largest UK entries ("9c"/"9.5c", "5.5",
                    ' "6", "11c"/"11.5c") give a Japan number, and the rest return "N/A" without
                    ' an error.
                    Case "Japan"
                        Dim br As String = os
                        Select Case os.ToLower.Trim
                            Case "0.5"
                                br = "N/A"
                            Case "1"
                                br = "N/A"
                            Case "1.5"
                                br = "N/A"
                            Case "5.5c", "5c"
                                br = "N/A"
                            Case "2"
                                br = "N/A"
                            Case "2.5"
                                br = "N/A"
                            Case "3"
                                br = "N/A"
                            Case "3.5"
                                br = "N/A"
                            Case "7.5c", "7c"
                                br = "N/A"
                            Case "4"
                                br = "N/A"
                            Case "4.5"
                                br = "N/A"
                            Case "5"
                                br = "N/A"
                            Case "9.5c", "9c"
                                br = "15"
                            Case "5.5"
                                br = "15.5"
                            Case "6"
                                br = "16"
                            Case "11.5c", "11c"
                                br = "16.5"
                            Case Else
                                host.ShowFeedback("Bad entry detected!", "Bad entry: The shoe size you entered doesn't exist or isn't defined.", IHost.FeedbackType.Warning)
                                hasError = True
                                Return host.InvalidEntryErrorMessage
                        End Select
                        tempout = "Size: " + br
                        Return br
                End Select
            ' Eur keys are plain numbers, but some results are "c" entries. For example, "18"
            ' gives US "4.5c" and "21.5" gives "6.5c", always the upper member of each US pair.
            Case "Eur"
                Select Case after
                    Case "Eur"
                        Return os
                    Case "US/Canada"
                        Dim br As String = os
                        Select Case os.ToLower.Trim
                            Case "15"
                                br = "0"
                            Case "16"
                                br = "0.5"
                            Case "17"
                                br = "1"
                            Case "18"
                                br = "4.5c"
                            Case "18.5"
                                br = "1.5"
                            Case "19"
                                br = "2"
                            Case "20"
                                br = "2.5"
                            Case "21"
                                br = "3"
                            Case "21.5"
                                br = "6.5c"
                            Case "22"
                                br = "3.5"
                            Case "22.5"
                                br = "4"
                            Case "23"
                                br = "4.5"
                            Case "24"
                                br = "8.5c"
                            Case "25"
                                br = "5"
                            Case "25.5"
                                br = "5.5"
                            ' Both "26" and "26.5" are accepted as Eur input, though no other
                            ' table produces "26.5" as an Eur result.
                            Case "26.5", "26"
                                br = "10.5c"
                            Case Else
                                host.ShowFeedback("Bad entry detected!", "Bad entry: The shoe size you entered doesn't exist or isn't defined.", IHost.FeedbackType.Warning)
                                hasError = True
                                Return host.InvalidEntryErrorMessage
                        End Select
                        Return br
                    ' Eur to UK/Aus maps each Eur number to the UK value that the UK-to-Eur table
                    ' maps back to it. For example, "18" gives "5c" and "24" gives "9c".
                    Case "UK/Aus"
                        Dim br As String = os
                        Select Case os.ToLower.Trim
                            Case "15"
                                br = "0.5"
                            Case "16"
                                br = "1"
                            Case "17"
                                br = "1.5"
                            Case "18"
                                br = "5c"
                            Case "18.5"
                                br = "2"
                            Case "19"
                                br = "2.5"
                            Case "20"
                                br = "3"
                            Case "21"
                                br = "3.5"
                            Case "21.5"
                                br = "7c"
                            Case "22"
                                br = "4"
                            Case "22.5"
                                br = "4.5"
                            Case "23"
                                br = "5"
                            Case "24"
                                br = "9c"
                            Case "25"
                                br = "5.5"
                            Case "25.5"
                                br = "6"
                            Case "26.5", "26"
                                br = "11c"
                            Case Else
                                host.ShowFeedback("Bad entry detected!", "Bad entry: The shoe size you entered doesn't exist or isn't defined.", IHost.FeedbackType.Warning)
                                hasError = True
                                Return host.InvalidEntryErrorMessage
                        End Select
                        Return br
                    ' Eur values from "15" to "23" are recognised but return "N/A". Only "24" and
                    ' above map to the four Japan sizes.
                    Case "Japan"
                        Dim br As String = os
                        Select Case os.ToLower.Trim
                            Case "15"
                                br = "N/A"
                            Case "16"
                                br = "N/A"
                            Case "17"
                                br = "N/A"
                            Case "18"
                                br = "N/A"
                            Case "18.5"
                                br = "N/A"
                            Case "19"
                                br = "N/A"
                            Case "20"
                                br = "N/A"
                            Case "21"
                                br = "N/A"
                            Case "21.5"
                                br = "N/A"
                            Case "22"
                                br = "N/A"
                            Case "22.5"
                                br = "N/A"
                            Case "23"
                                br = "N/A"
                            Case "24"
                                br = "15"
                            Case "25"
                                br = "15.5"
                            Case "25.5"
                                br = "16"
                            Case "26.5", "26"
                                br = "16.5"
                            Case Else
                                host.ShowFeedback("Bad entry detected!", "Bad entry: The shoe size you entered doesn't exist or isn't defined.", IHost.FeedbackType.Warning)
                                hasError = True
                                Return host.InvalidEntryErrorMessage
                        End Select
                        Return br
                End Select
            ' The Japan source accepts only "15", "15.5", "16" and "16.5". The "N/A" that other
            ' branches return is not a valid key here, so feeding it back in produces the
            ' bad-entry warning.
            Case "Japan"
                Select Case after
                    Case "Japan"
                        Return os
                    ' Japan "15" gives US "8.5c" and "16.5" gives "10.5c", matching the upper
                    ' entries of the US pairs that map to those Japan sizes.
                    Case "US/Canada"
                        Dim br As String = os
                        Select Case os.ToLower.Trim
                            Case "15"
                                br = "8.5c"
                            Case "15.5"
                                br = "5"
                            Case "16"
                                br = "5.5"
                            Case "16.5"
                                br = "10.5c"
                            Case Else
                                host.ShowFeedback("Bad entry detected!", "Bad entry: The shoe size you entered doesn't exist or isn't defined.", IHost.FeedbackType.Warning)
                                hasError = True
                                Return host.InvalidEntryErrorMessage
                        End Select
                        Return br
                    ' Japan to UK/Aus gives the plain "c" forms "9c" and "11c", the same values
                    ' that Eur "24" and "26" produce.
                    Case "UK/Aus"
                        Dim br As String = os
                        Select Case os.ToLower.Trim
                            Case "15"
                                br = "9c"
                            Case "15.5"
                                br = "5.5"
                            Case "16"
                                br = "6"
                            Case "16.5"
                                br = "11c"
                            Case Else
                                host.ShowFeedback("Bad entry detected!", "Bad entry: The shoe size you entered doesn't exist or isn't defined.", IHost.FeedbackType.Warning)
                                hasError = True
                                Return host.InvalidEntryErrorMessage
                        End Select
                        Return br
                    ' Japan to Eur mirrors the Eur-to-Japan table, except that "16.5" always gives
                    ' "26" and never "26.5".
                    Case "Eur"
                        Dim br As String = os
                        Select Case os.ToLower.Trim
                            Case "15"
                                br = "24"
                            Case "15.5"
                                br = "25"
                            Case "16"
                                br = "25.5"
                            Case "16.5"
                                br = "26"
                            Case Else
                                host.ShowFeedback("Bad entry detected!", "Bad entry: The shoe size you entered doesn't exist or isn't defined.", IHost.FeedbackType.Warning)
                                hasError = True
                                Return host.InvalidEntryErrorMessage
                        End Select
                        Return br
                End Select
            ' An unrecognised source returns an empty string without setting hasError or showing
            ' feedback.
            Case Else
                Return String.Empty
        End Select
        ' This is reached when the source matches but the target matches none of the inner cases.
        ' The inner Select then ends with no Return and control falls out of both blocks, so the
        ' result is an empty string with hasError untouched.
        Return String.Empty
    End Function

    ''' <summary>
    ''' Returns the same text that GetConversionInfo stores as ConversionName, so the two need to
    ''' stay equal.
    ''' </summary>
    ReadOnly Property Name As String Implements Interfaces.IConversion.Name
        Get
            Return "Shoe Size (Infant)"
        End Get
    End Property

    ''' <summary>
    ''' Builds a new ConvInfo on each call, containing the display name, a short description, the
    ''' list of systems and the value from DateSource.GetDate.
    ''' </summary>
    Function GetConversionInfo() As ConvInfo Implements Interfaces.IConversion.GetConversionInfo
        Dim ci As New ConvInfo
        Dim info = "Conversions for shoe sizes for infants."
        ' Common is set to True for this conversion.
        ci.Common = True
        ci.ConversionName = "Shoe Size (Infant)"
        ci.Information = info
        ' ConvItems is a list built from the same four system names that Convert recognises.
        ci.ConvItems = GetConvertFromList.ToList
        ci.DateAdded = DateSource.GetDate()
        Return ci
    End Function

    ''' <summary>
    ''' Each string here must equal a Case label in Convert's outer and inner Select Case blocks. A
    ''' name added here without a matching Case leads Convert to return an empty string.
    ''' </summary>
    Function GetConvertFromList() As String() Implements Interfaces.IConversion.GetConvertFromList
        Return {"US/Canada", "UK/Aus", "Eur", "Japan"}.ToList.ToArray
    End Function

    ''' <summary>
    ''' Returns the same four names, so each system is both a source and a target. That gives
    ''' sixteen pairs, four of which return the input unchanged.
    ''' </summary>
    Function GetConvertToList() As String() Implements Interfaces.IConversion.GetConvertToList
        Return GetConvertFromList()
    End Function

    ''' <summary>
    ''' There is nothing to set up because the class keeps no state between calls.
    ''' </summary>
    Sub Initialize(ByRef e As Interfaces.IHost) Implements Interfaces.IConversion.Initialize

    End Sub

    ''' <summary>
    ''' Always returns an empty string, so this conversion provides no extra information.
    ''' </summary>
    ReadOnly Property GetExtraInfo As String Implements Interfaces.IConversion.GetExtraInfo
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Always returns False for this conversion.
    ''' </summary>
    ReadOnly Property OverrideDefaultValidation As Boolean Implements Interfaces.IConversion.OverrideDefaultValidation
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Has no statements, so it returns False, the default value of Boolean.
    ''' </summary>
    Function PerformValidation(e As Interfaces.IHost) As Boolean Implements Interfaces.IConversion.PerformValidation

    End Function

    ''' <summary>
    ''' Always returns True.
    ''' </summary>
    ReadOnly Property AllowsSave As Boolean Implements Interfaces.IConversion.AllowsSave
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Always returns False, like OverrideDefaultSave below.
    ''' </summary>
    ReadOnly Property OverrideDefaultOpen As Boolean Implements Interfaces.IConversion.OverrideDefaultOpen
        Get
            Return False
        End Get
    End Property

    ReadOnly Property OverrideDefaultSave As Boolean Implements Interfaces.IConversion.OverrideDefaultSave
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Empty, because the class has no state to write into the saved State.
    ''' </summary>
    Sub BeforeSave(ByRef e As State, host As Interfaces.IHost) Implements Interfaces.IConversion.BeforeSave

    End Sub

    ''' <summary>
    ''' Empty, because nothing from an opened State needs to be restored.
    ''' </summary>
    Sub AfterOpen(e As State, host As Interfaces.IHost) Implements Interfaces.IConversion.AfterOpen

    End Sub

    ''' <summary>
    ''' Returns False because every table is written into Convert and no remote data is fetched.
    ''' </summary>
    ReadOnly Property NeedsInternet As Boolean Implements Interfaces.IConversion.NeedsInternet
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing, and Convert never reads otherArgs.
    ''' </summary>
    Function DefineOtherArgs() As String() Implements Interfaces.IConversion.DefineOtherArgs
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns False. Converting in the reverse direction goes through the separate table for the
    ''' swapped pair, not through an inverse calculation.
    ''' </summary>
    ReadOnly Property DisableInvert As Boolean Implements Interfaces.IConversion.DisableInvert
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Empty, matching Initialize, since nothing was set up.
    ''' </summary>
    Sub DeInitialize(ByRef e As Interfaces.IHost) Implements Interfaces.IConversion.DeInitialize

    End Sub
End Class
End Namespace
