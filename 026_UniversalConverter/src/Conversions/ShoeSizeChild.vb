' Converts a text label between four units, where each unit's name and every label is a fixed
' StringTable entry and no numbers are computed. The host gets the unit list from
' GetConvertFromList, which GetConvertToList and GetConversionInfo also return. It then calls
' Convert with a source unit, a target unit and an input. Convert dispatches on the two unit names
' and looks the trimmed, lowercased input up in one of twelve hard-coded row tables. The class
' holds no fields, so calls share no state. Initialize, DeInitialize, BeforeSave and AfterOpen do
' nothing, and the remaining members are fixed flags for the host.
Imports UCPluginBase
Imports UCPluginBase.Interfaces

Namespace Conversions
''' <summary>
''' Marked serializable, but the class declares no fields, so a serialized instance carries no
''' conversion data and every result depends only on the arguments passed to Convert.
''' </summary>
<Serializable()> _
Public NotInheritable Class ShoeSizeChild
Implements IConversion

#Region " Variables & Constants "

#End Region

#Region " Form Methods "

#End Region

#Region " Predefined Events "

#End Region

#Region " IConversion implementation "

    ''' <summary>
    ''' Disables the default logic if 0.00 was returned by Convert()
    ''' </summary>
    Public ReadOnly Property DisableZeroResultDialogue() As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableZeroResultDialogue
        Get
            ' True tells the host, per the summary above, to skip its zero-result handling.
            ' Convert reports its own failures through hasError and ShowFeedback, and its
            ' successful results are table labels rather than computed amounts.
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Performs the conversion
    ''' </summary>
    ''' <param name="e">Host application - note this value can passed to Validate() or Save() and will come back with updated values</param>
    ''' <param name="as">Value to convert</param>
    ''' <param name="by">Unit to convert from</param>
    ''' <param name="do">Unit to convert to</param>
    ''' <param name="ex">Additional arguments : plugins need not use - available for future expansion</param>
    ''' <param name="if">Returns if and Error occured - set e.ShowFeedback to show extended error information</param>
    Public Function Convert(ByVal e As UCPluginBase.Interfaces.IHost, ByVal input As Object, ByVal convertFrom As Object, ByVal convertTo As Object, ByVal ex() As Object, ByRef hasError As Boolean) As String Implements UCPluginBase.Interfaces.IConversion.Convert
        ' Converts a size label between two of the four units by table lookup. Nothing is
        ' computed; every result is a stored label. This method only ever sets hasError to True and
        ' never clears it, so a caller that reuses the flag must reset it before each call.
        Dim fr As String = String.Empty
        ' All three locals start as String.Empty and are set only inside the Try, so the later
        ' Select statements always see the cast values or the method has already returned.
        Dim t As String = String.Empty

        Dim result As String = String.Empty

        Dim x As String = String.Empty
        Try
            ' CType from Object to String uses Visual Basic string conversion, so a boxed string
            ' passes through, and a value that cannot become a String raises InvalidCastException,
            ' handled below. The unit names keep their exact text; only the input is normalised
            ' later.
            fr = CType(convertFrom, String)
            t = CType(convertTo, String)
            x = CType(input, String)
        Catch IEx As InvalidCastException
            ' A failed cast is treated as bad user entry: the host shows its standard
            ' invalid-entry error for this plugin, the flag is raised, and the host's own message
            ' becomes the returned text.
            e.ShowInvalidEntryError(Me)
            hasError = True
            Return e.InvalidEntryErrorMessage
        Catch ex1 As Exception
            ' Any other failure during the casts shows a conversion error naming this plugin and
            ' returns a fixed StringTable message instead of the host's invalid-entry text.
            MessageBoxes.ShowConversionError(Me, ex1)
            hasError = True
            Return StringTable.ns(-1266328834)
        End Try

        ' Dispatch has two levels: the outer Select picks the source unit and each inner Select
        ' picks the target. The case strings are the same four StringTable entries returned by
        ' GetConvertFromList, in that list's order, so a unit added there needs a branch here as
        ' well. Unit names are matched as received, without trimming or lowercasing.
        Select Case fr
            Case StringTable.ns(-1266342220)
                Select Case t
                    ' Same-unit requests return the input exactly as given, without trimming,
                    ' lowercasing or checking that it is a known label, so any text is accepted on
                    ' this path.
                    Case StringTable.ns(-1266342220) : Return x
                    Case StringTable.ns(-1266342570)
                        ' Each lookup table has twelve rows, and every table maps row k of the
                        ' source unit to row k of the target unit, so row k of one unit
                        ' corresponds to row k of every other. The input is lowercased and trimmed
                        ' first, so surrounding spaces and letter case in the entry do not affect
                        ' which row matches.
                        Select Case x.ToLower.Trim
                            ' Worked example of the alignment: the row-0 key here maps to the
                            ' label that the second-unit source tables below use as their row-0
                            ' key. That same StringTable entry is also this table's row-2 key.
                            ' Labels therefore overlap between the first two units, shifted by two
                            ' rows, so the chosen source unit decides which row a given label
                            ' matches.
                            Case StringTable.ns(-1266328105) : result = StringTable.ns(-1266328553)
                            ' Odd rows of the first unit accept either of two keys and both give
                            ' one result, so two spellings of the same row convert identically.
                            Case StringTable.ns(-1266308175), StringTable.ns(-1266308177) : result = StringTable.ns(-1266308188)
                            Case StringTable.ns(-1266328553) : result = StringTable.ns(-1266303318)
                            Case StringTable.ns(-1266308195), StringTable.ns(-1266308188) : result = StringTable.ns(-1266308213)
                            Case StringTable.ns(-1266303318) : result = StringTable.ns(-1266303326)
                            Case StringTable.ns(-1266308224), StringTable.ns(-1266308213) : result = StringTable.ns(-1266308482)
                            Case StringTable.ns(-1266303326) : result = StringTable.ns(-1266303623)
                            Case StringTable.ns(-1266308489), StringTable.ns(-1266308482) : result = StringTable.ns(-1266308499)
                            Case StringTable.ns(-1266303623) : result = StringTable.ns(-1266303678)
                            Case StringTable.ns(-1266308518), StringTable.ns(-1266308499) : result = StringTable.ns(-1266308528)
                            Case StringTable.ns(-1266303678) : result = StringTable.ns(-1266303686)
                            Case StringTable.ns(-1266308535), StringTable.ns(-1266308528) : result = StringTable.ns(-1266308537)
                            ' No row matched, so the input is not a label of the source unit. The
                            ' host shows an information-level message built from two fixed
                            ' StringTable entries, the flag is raised, and the host's
                            ' invalid-entry text is returned. Every table ends with this same
                            ' branch, so the message does not say which unit failed.
                            Case Else
                                e.ShowFeedback(StringTable.ns(-1266308548), StringTable.ns(-1266342772), IHost.FeedbackType.Information)
                                hasError = True
                                Return e.InvalidEntryErrorMessage
                        End Select
                        ' Reached only after a row matched, since the Case Else above returns, so
                        ' result never holds its empty initial value here.
                        Return result
                    ' Same row keys as the table above, but each row now yields the third unit's
                    ' label. These results are exactly the keys the third-unit source tables
                    ' accept, apart from their alternate spellings.
                    Case StringTable.ns(-1266308157)
                        Select Case x.ToLower.Trim
                            Case StringTable.ns(-1266328105) : result = StringTable.ns(-1266308392)
                            Case StringTable.ns(-1266308175), StringTable.ns(-1266308177) : result = StringTable.ns(-1266308399)
                            Case StringTable.ns(-1266328553) : result = StringTable.ns(-1266308402)
                            Case StringTable.ns(-1266308195), StringTable.ns(-1266308188) : result = StringTable.ns(-1266308412)
                            Case StringTable.ns(-1266303318) : result = StringTable.ns(-1266308419)
                            Case StringTable.ns(-1266308224), StringTable.ns(-1266308213) : result = StringTable.ns(-1266308437)
                            Case StringTable.ns(-1266303326) : result = StringTable.ns(-1266308448)
                            Case StringTable.ns(-1266308489), StringTable.ns(-1266308482) : result = StringTable.ns(-1266308455)
                            Case StringTable.ns(-1266303623) : result = StringTable.ns(-1266308457)
                            Case StringTable.ns(-1266308518), StringTable.ns(-1266308499) : result = StringTable.ns(-1266308468)
                            Case StringTable.ns(-1266303678) : result = StringTable.ns(-1266308742)
                            Case StringTable.ns(-1266308535), StringTable.ns(-1266308528) : result = StringTable.ns(-1266308749)
                            Case Else
                                e.ShowFeedback(StringTable.ns(-1266308548), StringTable.ns(-1266342772), IHost.FeedbackType.Information)
                                hasError = True
                                Return e.InvalidEntryErrorMessage
                        End Select
                        Return result
                    ' First to fourth: the results are the fourth unit's plain row labels, without
                    ' the prefix that the second-to-fourth table adds.
                    Case StringTable.ns(-1266321133)
                        Select Case x.ToLower.Trim
                            Case StringTable.ns(-1266328105) : result = StringTable.ns(-1266303334)
                            Case StringTable.ns(-1266308175), StringTable.ns(-1266308177) : result = StringTable.ns(-1266308760)
                            Case StringTable.ns(-1266328553) : result = StringTable.ns(-1266308762)
                            Case StringTable.ns(-1266308195), StringTable.ns(-1266308188) : result = StringTable.ns(-1266308769)
                            Case StringTable.ns(-1266303318) : result = StringTable.ns(-1266308779)
                            Case StringTable.ns(-1266308224), StringTable.ns(-1266308213) : result = StringTable.ns(-1266308798)
                            Case StringTable.ns(-1266303326) : result = StringTable.ns(-1266308808)
                            Case StringTable.ns(-1266308489), StringTable.ns(-1266308482) : result = StringTable.ns(-1266308815)
                            Case StringTable.ns(-1266303623) : result = StringTable.ns(-1266308817)
                            Case StringTable.ns(-1266308518), StringTable.ns(-1266308499) : result = StringTable.ns(-1266308828)
                            Case StringTable.ns(-1266303678) : result = StringTable.ns(-1266308846)
                            Case StringTable.ns(-1266308535), StringTable.ns(-1266308528) : result = StringTable.ns(-1266308853)
                            Case Else
                                e.ShowFeedback(StringTable.ns(-1266308548), StringTable.ns(-1266342772), IHost.FeedbackType.Information)
                                hasError = True
                                Return e.InvalidEntryErrorMessage
                        End Select
                        Return result
                End Select
            ' Second unit as source. Its row k label is the StringTable entry used for row k+2 of
            ' the first unit, for k from 0 to 9. Rows 10 and 11 use entries that do not appear
            ' among the first unit's keys.
            Case StringTable.ns(-1266342570)
                Select Case t
                    Case StringTable.ns(-1266342570) : Return x
                    Case StringTable.ns(-1266342220)
                        Select Case x.ToLower.Trim
                            ' Inverse of the first-to-second table: row 0 of the second unit
                            ' returns the first unit's row-0 label. Where a first-unit row has two
                            ' spellings, the result is always the second one. A round trip from
                            ' first to second to first therefore turns an input matching the first
                            ' spelling into the second.
                            Case StringTable.ns(-1266328553) : result = StringTable.ns(-1266328105)
                            Case StringTable.ns(-1266308195), StringTable.ns(-1266308188) : result = StringTable.ns(-1266308177)
                            Case StringTable.ns(-1266303318) : result = StringTable.ns(-1266328553)
                            Case StringTable.ns(-1266308224), StringTable.ns(-1266308213) : result = StringTable.ns(-1266308188)
                            Case StringTable.ns(-1266303326) : result = StringTable.ns(-1266303318)
                            Case StringTable.ns(-1266308489), StringTable.ns(-1266308482) : result = StringTable.ns(-1266308213)
                            Case StringTable.ns(-1266303623) : result = StringTable.ns(-1266303326)
                            Case StringTable.ns(-1266308518), StringTable.ns(-1266308499) : result = StringTable.ns(-1266308482)
                            Case StringTable.ns(-1266303678) : result = StringTable.ns(-1266303623)
                            Case StringTable.ns(-1266308535), StringTable.ns(-1266308528) : result = StringTable.ns(-1266308499)
                            ' Rows 10 and 11 of the second unit map back to rows 10 and 11 of the
                            ' first unit, whose labels are also the second unit's rows 8 and 9,
                            ' again reflecting the two-row shift.
                            Case StringTable.ns(-1266303686) : result = StringTable.ns(-1266303678)
                            Case StringTable.ns(-1266308863), StringTable.ns(-1266308537) : result = StringTable.ns(-1266308528)
                            Case Else
                                e.ShowFeedback(StringTable.ns(-1266308548), StringTable.ns(-1266342772), IHost.FeedbackType.Information)
                                hasError = True
                                Return e.InvalidEntryErrorMessage
                        End Select
                        Return result
                    ' Second to third keeps the row: for the same row, this table and the
                    ' first-to-third table produce identical results.
                    Case StringTable.ns(-1266308157)
                        Select Case x.ToLower.Trim
                            Case StringTable.ns(-1266328553) : result = StringTable.ns(-1266308392)
                            Case StringTable.ns(-1266308195), StringTable.ns(-1266308188) : result = StringTable.ns(-1266308399)
                            Case StringTable.ns(-1266303318) : result = StringTable.ns(-1266308402)
                            Case StringTable.ns(-1266308224), StringTable.ns(-1266308213) : result = StringTable.ns(-1266308412)
                            Case StringTable.ns(-1266303326) : result = StringTable.ns(-1266308419)
                            Case StringTable.ns(-1266308489), StringTable.ns(-1266308482) : result = StringTable.ns(-1266308437)
                            Case StringTable.ns(-1266303623) : result = StringTable.ns(-1266308448)
                            Case StringTable.ns(-1266308518), StringTable.ns(-1266308499) : result = StringTable.ns(-1266308455)
                            Case StringTable.ns(-1266303678) : result = StringTable.ns(-1266308457)
                            Case StringTable.ns(-1266308535), StringTable.ns(-1266308528) : result = StringTable.ns(-1266308468)
                            Case StringTable.ns(-1266303686) : result = StringTable.ns(-1266308742)
                            Case StringTable.ns(-1266308863), StringTable.ns(-1266308537) : result = StringTable.ns(-1266308749)
                            Case Else
                                e.ShowFeedback(StringTable.ns(-1266308548), StringTable.ns(-1266342772), IHost.FeedbackType.Information)
                                hasError = True
                                Return e.InvalidEntryErrorMessage
                        End Select
                        Return result
                    ' Second to fourth uses the same row results as first to fourth, but the
                    ' prefix added after the lookup makes the returned text differ.
                    Case StringTable.ns(-1266321133)
                        Select Case x.ToLower.Trim
                            Case StringTable.ns(-1266328553) : result = StringTable.ns(-1266303334)
                            Case StringTable.ns(-1266308195), StringTable.ns(-1266308188) : result = StringTable.ns(-1266308760)
                            Case StringTable.ns(-1266303318) : result = StringTable.ns(-1266308762)
                            Case StringTable.ns(-1266308224), StringTable.ns(-1266308213) : result = StringTable.ns(-1266308769)
                            Case StringTable.ns(-1266303326) : result = StringTable.ns(-1266308779)
                            Case StringTable.ns(-1266308489), StringTable.ns(-1266308482) : result = StringTable.ns(-1266308798)
                            Case StringTable.ns(-1266303623) : result = StringTable.ns(-1266308808)
                            Case StringTable.ns(-1266308518), StringTable.ns(-1266308499) : result = StringTable.ns(-1266308815)
                            Case StringTable.ns(-1266303678) : result = StringTable.ns(-1266308817)
                            Case StringTable.ns(-1266308535), StringTable.ns(-1266308528) : result = StringTable.ns(-1266308828)
                            Case StringTable.ns(-1266303686) : result = StringTable.ns(-1266308846)
                            Case StringTable.ns(-1266308863), StringTable.ns(-1266308537) : result = StringTable.ns(-1266308853)
                            Case Else
                                e.ShowFeedback(StringTable.ns(-1266308548), StringTable.ns(-1266342772), IHost.FeedbackType.Information)
                                hasError = True
                                Return e.InvalidEntryErrorMessage
                        End Select
                        ' Only this branch prefixes a fixed StringTable entry, and only after a
                        ' successful row match, so errors return the host's message without the
                        ' prefix. Example: row 0 of the second unit returns the prefix followed by
                        ' the row-0 fourth-unit label, whereas row 0 of the first unit returns
                        ' that label alone.
                        result = StringTable.ns(-1266308609) & result
                        Return result
                End Select
            ' Third unit as source. Its alternate spellings sit on rows 2, 4, 7 and 9, not on the
            ' odd rows as for the first two units, so each of these tables has sixteen keys across
            ' twelve rows.
            Case StringTable.ns(-1266308157)
                Select Case t
                    Case StringTable.ns(-1266308157) : Return x
                    Case StringTable.ns(-1266342220)
                        Select Case x.ToLower.Trim
                            ' Results are the first unit's row labels. For paired first-unit rows
                            ' the second spelling is returned, the same normalisation as in the
                            ' second-to-first table.
                            Case StringTable.ns(-1266308392) : result = StringTable.ns(-1266328105)
                            Case StringTable.ns(-1266308399) : result = StringTable.ns(-1266308177)
                            ' Either key selects row 2. The second key is the one the
                            ' first-to-third table produces, so every first-to-third result
                            ' converts back.
                            Case StringTable.ns(-1266308647), StringTable.ns(-1266308402) : result = StringTable.ns(-1266328553)
                            Case StringTable.ns(-1266308412) : result = StringTable.ns(-1266308188)
                            Case StringTable.ns(-1266308652), StringTable.ns(-1266308419) : result = StringTable.ns(-1266303318)
                            Case StringTable.ns(-1266308437) : result = StringTable.ns(-1266308213)
                            Case StringTable.ns(-1266308448) : result = StringTable.ns(-1266303326)
                            Case StringTable.ns(-1266308669), StringTable.ns(-1266308455) : result = StringTable.ns(-1266308482)
                            Case StringTable.ns(-1266308457) : result = StringTable.ns(-1266303623)
                            Case StringTable.ns(-1266308674), StringTable.ns(-1266308468) : result = StringTable.ns(-1266308499)
                            Case StringTable.ns(-1266308742) : result = StringTable.ns(-1266303678)
                            Case StringTable.ns(-1266308749) : result = StringTable.ns(-1266308528)
                            Case Else
                                e.ShowFeedback(StringTable.ns(-1266308548), StringTable.ns(-1266342772), IHost.FeedbackType.Information)
                                hasError = True
                                Return e.InvalidEntryErrorMessage
                        End Select
                        Return result
                    ' Third to second yields the same labels, row for row, as first to second, so
                    ' the second unit's labels are reached the same way from either source.
                    Case StringTable.ns(-1266342570)
                        Select Case x.ToLower.Trim
                            Case StringTable.ns(-1266308392) : result = StringTable.ns(-1266328553)
                            Case StringTable.ns(-1266308399) : result = StringTable.ns(-1266308188)
                            Case StringTable.ns(-1266308647), StringTable.ns(-1266308402) : result = StringTable.ns(-1266303318)
                            Case StringTable.ns(-1266308412) : result = StringTable.ns(-1266308213)
                            Case StringTable.ns(-1266308652), StringTable.ns(-1266308419) : result = StringTable.ns(-1266303326)
                            Case StringTable.ns(-1266308437) : result = StringTable.ns(-1266308482)
                            Case StringTable.ns(-1266308448) : result = StringTable.ns(-1266303623)
                            Case StringTable.ns(-1266308669), StringTable.ns(-1266308455) : result = StringTable.ns(-1266308499)
                            Case StringTable.ns(-1266308457) : result = StringTable.ns(-1266303678)
                            Case StringTable.ns(-1266308674), StringTable.ns(-1266308468) : result = StringTable.ns(-1266308528)
                            Case StringTable.ns(-1266308742) : result = StringTable.ns(-1266303686)
                            Case StringTable.ns(-1266308749) : result = StringTable.ns(-1266308537)
                            Case Else
                                e.ShowFeedback(StringTable.ns(-1266308548), StringTable.ns(-1266342772), IHost.FeedbackType.Information)
                                hasError = True
                                Return e.InvalidEntryErrorMessage
                        End Select
                        Return result
                    ' Third to fourth returns the plain fourth-unit labels with no prefix.
                    Case StringTable.ns(-1266321133)
                        Select Case x.ToLower.Trim
                            Case StringTable.ns(-1266308392) : result = StringTable.ns(-1266303334)
                            Case StringTable.ns(-1266308399) : result = StringTable.ns(-1266308760)
                            Case StringTable.ns(-1266308647), StringTable.ns(-1266308402) : result = StringTable.ns(-1266308762)
                            Case StringTable.ns(-1266308412) : result = StringTable.ns(-1266308769)
                            Case StringTable.ns(-1266308652), StringTable.ns(-1266308419) : result = StringTable.ns(-1266308779)
                            Case StringTable.ns(-1266308437) : result = StringTable.ns(-1266308798)
                            Case StringTable.ns(-1266308448) : result = StringTable.ns(-1266308808)
                            Case StringTable.ns(-1266308669), StringTable.ns(-1266308455) : result = StringTable.ns(-1266308815)
                            Case StringTable.ns(-1266308457) : result = StringTable.ns(-1266308817)
                            Case StringTable.ns(-1266308674), StringTable.ns(-1266308468) : result = StringTable.ns(-1266308828)
                            Case StringTable.ns(-1266308742) : result = StringTable.ns(-1266308846)
                            Case StringTable.ns(-1266308749) : result = StringTable.ns(-1266308853)
                            Case Else
                                e.ShowFeedback(StringTable.ns(-1266308548), StringTable.ns(-1266342772), IHost.FeedbackType.Information)
                                hasError = True
                                Return e.InvalidEntryErrorMessage
                        End Select
                        Return result
                End Select
            ' Fourth unit as source. Alternate spellings sit on the odd rows 1 to 9, while row 11
            ' has one key. The plain labels produced by first-to-fourth and third-to-fourth are
            ' the second key of each pair, so those results convert back.
            Case StringTable.ns(-1266321133)
                Select Case t
                    Case StringTable.ns(-1266321133) : Return x
                    Case StringTable.ns(-1266342220)
                        Select Case x.ToLower.Trim
                            Case StringTable.ns(-1266303334) : result = StringTable.ns(-1266328105)
                            ' Row 1 accepts either spelling and returns the second spelling of the
                            ' first unit's row-1 pair, matching the other reverse tables.
                            Case StringTable.ns(-1266308683), StringTable.ns(-1266308760) : result = StringTable.ns(-1266308177)
                            Case StringTable.ns(-1266308762) : result = StringTable.ns(-1266328553)
                            Case StringTable.ns(-1266308704), StringTable.ns(-1266308769) : result = StringTable.ns(-1266308188)
                            Case StringTable.ns(-1266308779) : result = StringTable.ns(-1266303318)
                            Case StringTable.ns(-1266308705), StringTable.ns(-1266308798) : result = StringTable.ns(-1266308213)
                            Case StringTable.ns(-1266308808) : result = StringTable.ns(-1266303326)
                            Case StringTable.ns(-1266308726), StringTable.ns(-1266308815) : result = StringTable.ns(-1266308482)
                            Case StringTable.ns(-1266308817) : result = StringTable.ns(-1266303623)
                            Case StringTable.ns(-1266308735), StringTable.ns(-1266308828) : result = StringTable.ns(-1266308499)
                            Case StringTable.ns(-1266308846) : result = StringTable.ns(-1266303678)
                            Case StringTable.ns(-1266308853) : result = StringTable.ns(-1266308528)
                            Case Else
                                e.ShowFeedback(StringTable.ns(-1266308548), StringTable.ns(-1266342772), IHost.FeedbackType.Information)
                                hasError = True
                                Return e.InvalidEntryErrorMessage
                        End Select
                        Return result
                    ' Fourth to second: same rows, with results identical to the first-to-second
                    ' and third-to-second tables.
                    Case StringTable.ns(-1266342570)
                        Select Case x.ToLower.Trim
                            Case StringTable.ns(-1266303334) : result = StringTable.ns(-1266328553)
                            Case StringTable.ns(-1266308683), StringTable.ns(-1266308760) : result = StringTable.ns(-1266308188)
                            Case StringTable.ns(-1266308762) : result = StringTable.ns(-1266303318)
                            Case StringTable.ns(-1266308704), StringTable.ns(-1266308769) : result = StringTable.ns(-1266308213)
                            Case StringTable.ns(-1266308779) : result = StringTable.ns(-1266303326)
                            Case StringTable.ns(-1266308705), StringTable.ns(-1266308798) : result = StringTable.ns(-1266308482)
                            Case StringTable.ns(-1266308808) : result = StringTable.ns(-1266303623)
                            Case StringTable.ns(-1266308726), StringTable.ns(-1266308815) : result = StringTable.ns(-1266308499)
                            Case StringTable.ns(-1266308817) : result = StringTable.ns(-1266303678)
                            Case StringTable.ns(-1266308735), StringTable.ns(-1266308828) : result = StringTable.ns(-1266308528)
                            Case StringTable.ns(-1266308846) : result = StringTable.ns(-1266303686)
                            Case StringTable.ns(-1266308853) : result = StringTable.ns(-1266308537)
                            Case Else
                                e.ShowFeedback(StringTable.ns(-1266308548), StringTable.ns(-1266342772), IHost.FeedbackType.Information)
                                hasError = True
                                Return e.InvalidEntryErrorMessage
                        End Select
                        Return result
                    ' Fourth to third returns the third unit's main row labels, never its
                    ' alternate spellings on rows 2, 4, 7 and 9, as the other tables targeting the
                    ' third unit also do.
                    Case StringTable.ns(-1266308157)
                        Select Case x.ToLower.Trim
                            Case StringTable.ns(-1266303334) : result = StringTable.ns(-1266308392)
                            Case StringTable.ns(-1266308683), StringTable.ns(-1266308760) : result = StringTable.ns(-1266308399)
                            Case StringTable.ns(-1266308762) : result = StringTable.ns(-1266308402)
                            Case StringTable.ns(-1266308704), StringTable.ns(-1266308769) : result = StringTable.ns(-1266308412)
                            Case StringTable.ns(-1266308779) : result = StringTable.ns(-1266308419)
                            Case StringTable.ns(-1266308705), StringTable.ns(-1266308798) : result = StringTable.ns(-1266308437)
                            Case StringTable.ns(-1266308808) : result = StringTable.ns(-1266308448)
                            Case StringTable.ns(-1266308726), StringTable.ns(-1266308815) : result = StringTable.ns(-1266308455)
                            Case StringTable.ns(-1266308817) : result = StringTable.ns(-1266308457)
                            Case StringTable.ns(-1266308735), StringTable.ns(-1266308828) : result = StringTable.ns(-1266308468)
                            Case StringTable.ns(-1266308846) : result = StringTable.ns(-1266308742)
                            Case StringTable.ns(-1266308853) : result = StringTable.ns(-1266308749)
                            Case Else
                                e.ShowFeedback(StringTable.ns(-1266308548), StringTable.ns(-1266342772), IHost.FeedbackType.Information)
                                hasError = True
                                Return e.InvalidEntryErrorMessage
                        End Select
                        Return result
                End Select
        End Select
        ' Reached only when the source or target name matches none of the four units, because
        ' every inner branch returns. hasError is left unchanged and empty text comes back, with
        ' no feedback shown.
        Return String.Empty
    End Function

    ''' <summary>
    '''  Returns the name of the conversion as it appears in the application
    ''' </summary>
    Public ReadOnly Property Name() As String Implements UCPluginBase.Interfaces.IConversion.Name
        Get
            ' The display name comes from a fixed StringTable entry, and GetConversionInfo reuses
            ' it through Me.Name, so both report the same text.
            Return StringTable.ns(-1266308996)
        End Get
    End Property

    ''' <summary>
    ''' Returns information for about the conversion so we can place it in the correct group
    ''' </summary>
    Public Function GetConversionInfo() As UCPluginBase.ConvInfo Implements UCPluginBase.Interfaces.IConversion.GetConversionInfo
        ' A new ConvInfo is built on every call, so no instance is cached or shared between
        ' callers.
        Dim info As New UCPluginBase.ConvInfo
        Dim description As String = StringTable.ns(-1266309020)

        ' Common is set to True, and the description assigned next is a fixed StringTable entry.
        info.Common = True
        info.ConversionName = Me.Name
        info.Information = description
        ' ConvItems receives the same four unit names, in the same order, that Convert dispatches
        ' on.
        info.ConvItems = Me.GetConvertFromList().ToList
        ' DateAdded is whatever DateSource.GetDate returns at the moment of this call, read fresh
        ' each time.
        info.DateAdded = DateSource.GetDate()

        Return info
    End Function

    ''' <summary>
    ''' Returns a list of units that can be converted to and from
    ''' </summary>
    ''' <remarks>We will only define one list as that is all that is required in this case - they shoul both be the same</remarks>
    Public Function GetConvertFromList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertFromList
        ' The order of these four entries defines the first through fourth units referred to
        ' throughout Convert. Each string here must equal a Case string there for a conversion to
        ' be found.
        Dim mc As New List(Of String)
        mc.Add(StringTable.ns(-1266342220))
        mc.Add(StringTable.ns(-1266342570))
        mc.Add(StringTable.ns(-1266308157))
        mc.Add(StringTable.ns(-1266321133))
        Return mc.ToArray
    End Function

    Public Function GetConvertToList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertToList
        ' Source and target lists are identical, and Convert has a branch for all sixteen ordered
        ' pairs of the four units, so any pairing offered from these lists is handled.
        Return GetConvertFromList() ' no need to make it twice when they both match
    End Function

    ''' <summary>
    ''' Optional method - allows you to perform any Initializations required for your conversion
    ''' </summary>
    ''' <param name="e">Host calling Application</param>
    Public Sub Initialize(ByRef e As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.Initialize
    End Sub

    ''' <summary>
    ''' The defaults plugin loader will make a call to GetExtraInfo and run an equality check to decide which one to load if more than one 
    ''' plugin defines the same unit as Convertable from - Tag it to make it run after certian plugins
    ''' </summary>
    Public ReadOnly Property GetExtraInfo() As String Implements UCPluginBase.Interfaces.IConversion.GetExtraInfo
        Get
            ' A fixed StringTable entry. Per the summary, the loader compares this text to choose
            ' between plugins offering the same units, so changing it can change which plugin is
            ' loaded.
            Return StringTable.ns(-1266313614)
        End Get
    End Property

    ''' <summary>
    ''' Stops the default validation messages from being shown - one or other requires implimentation
    ''' </summary>
    Public ReadOnly Property OverrideDefaultValidation() As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultValidation
        Get
            ' False leaves validation to the host. PerformValidation has no body, so it returns
            ' False, as any Visual Basic function without a Return does.
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Override the default validation logic by performing you own Validation logic
    ''' </summary>
    ''' <param name="e">Host calling Application</param>
    ''' <returns>Value Passed to Convert</returns>
    Public Function PerformValidation(ByVal e As UCPluginBase.Interfaces.IHost) As Boolean Implements UCPluginBase.Interfaces.IConversion.PerformValidation
    End Function

    ''' <summary>
    ''' Stops the Save option from being enabled in the ui
    ''' </summary>
    Public ReadOnly Property AllowsSave() As Boolean Implements UCPluginBase.Interfaces.IConversion.AllowsSave
        Get
            ' True keeps the save option available. BeforeSave and AfterOpen are empty, so saved
            ' state is neither adjusted nor read back by this plugin.
            Return True ' Change to false to disable save
        End Get
    End Property

    ''' <summary>
    ''' Overrides the Open Logic.. Requiers you implement logic you want to perform AfterOpen() and/or BeforeSave()
    ''' </summary>
    Public ReadOnly Property OverrideDefaultOpen() As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultOpen
        Get
            ' False keeps the host's own open logic, which fits the empty AfterOpen.
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Overrides the Open Logic.. Requiers you implement logic you want to perform AfterOpen() and/or BeforeSave()
    ''' </summary>
    Public ReadOnly Property OverrideDefaultSave() As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultSave
        Get
            ' False keeps the host's own save logic, which fits the empty BeforeSave.
            Return False
        End Get
    End Property

    ''' <summary>
    ''' This Method is called before the Save occures allowing you to change 
    ''' the values stored in State (all public properties and methods to change any stored values)
    ''' </summary>
    Public Sub BeforeSave(ByRef e As UCPluginBase.State, ByVal input As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.BeforeSave
    End Sub

    ''' <summary>
    ''' This Method is called after the Saved State object is loaded allowing you to change the values store din State
    ''' (all public properties and methods to change any stored values)
    ''' </summary>
    Public Sub AfterOpen(ByVal e As UCPluginBase.State, ByVal input As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.AfterOpen
    End Sub

    ''' <summary>
    ''' Indicates if an Internet connection is required to perform this conversion
    ''' </summary>
    Public ReadOnly Property NeedsInternet() As Boolean Implements UCPluginBase.Interfaces.IConversion.NeedsInternet
        Get
            ' False because Convert uses only in-memory tables and makes no network calls.
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Future method that will allow you to define extra arguments rather than requiring the use of a statemant still available
    ''' </summary>
    ''' <returns>New String(3) {"Arg1","Arg2","Arg3"}</returns>
    Public Function DefineOtherArgs() As String() Implements UCPluginBase.Interfaces.IConversion.DefineOtherArgs
        ' Returns Nothing rather than an empty array, so a caller must test for Nothing before
        ' reading the result.
        Return Nothing
    End Function

    ''' <summary>
    ''' Disables the Invert Button
    ''' </summary>
    Public ReadOnly Property DisableInvert() As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableInvert
        Get
            ' False lets the host offer invert. Every table here has its reverse, so a swapped
            ' source and target pair is always handled.
            Return False
        End Get
    End Property

    ''' <summary>
    ''' The Application is exitting or the plugin is unloading and will be removed from memory
    ''' </summary>
    ''' <param name="e">Host calling Application</param>
    Public Sub DeInitialize(ByRef e As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.DeInitialize
    End Sub

#End Region

End Class
End Namespace
