' Converts a women's shoe size between four unit systems by looking the entered value up in fixed
' tables rather than by arithmetic. Convert picks an outer branch by source unit and an inner
' branch by target unit, lowercases and trims the input, and compares it with StringTable.ns
' entries. A matching Case gives the result, and an unmatched value is reported through the host
' with hasError set. The unit names from GetConvertFromList and GetConvertToList are the exact
' strings the branches test, so the lists and the Case labels must change together. The other
' members return fixed plugin settings, and none of them keeps state between calls.
Imports UCPluginBase
Imports UCPluginBase.Interfaces

Namespace Conversions
''' <summary>
''' The class declares no fields, so an instance carries no state and every Convert call works only
''' from its own arguments.
''' </summary>
<Serializable()> Public NotInheritable Class ShoeSizeFemale
    Implements IConversion

    ''' <summary>
    ''' Constant True for every instance, whatever conversion is being run.
    ''' </summary>
    Public ReadOnly Property DisableZeroResultDialogue As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableZeroResultDialogue
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' input is the entered value, convertFrom is the source unit and convertTo is the target unit. ex() is never
    ''' read, which matches DefineOtherArgs returning Nothing. hasError is set to True only on the error
    ''' paths: a failed cast, an unexpected exception, or an input missing from the table. Every
    ''' successful path leaves it untouched.
    ''' </summary>
    Function Convert(ByVal e As UCPluginBase.Interfaces.IHost, ByVal input As Object, ByVal convertFrom As Object, ByVal convertTo As Object, ByVal ex() As Object, ByRef hasError As Boolean) As String Implements UCPluginBase.Interfaces.IConversion.Convert

        ' All four locals start as empty strings, so the Catch paths and the final fallback never
        ' see an unassigned value. toUser is filled only in the inches-to-US branch.
        Dim toDo As String = String.Empty
        Dim toConv As String = String.Empty
        Dim size As String = String.Empty
        Dim toUser As String = String.Empty

        ' The Object arguments become Strings through implicit conversion here, so a value that
        ' cannot convert raises InvalidCastException before any lookup runs. Only these three
        ' assignments are inside the Try; the lookups below are not.
        Try
            toDo = convertFrom
            toConv = convertTo
            size = input

        Catch ex_ As InvalidCastException
            ' A cast failure goes through the host's own invalid-entry dialog, and the host's
            ' standard message is returned as the result text.
            e.ShowInvalidEntryError(Me)
            hasError = True
            Return e.InvalidEntryErrorMessage
        Catch ex_ As Exception
            ' Any other exception is passed with its details to MessageBoxes.ShowConversionError,
            ' and a fixed message is returned instead of the host's invalid-entry text.
            MessageBoxes.ShowConversionError(Me, ex_)
            hasError = True
            Return "An error occured while running the conversion."
        End Try


        ' Four sources times four targets give sixteen pairs. Four of them are same-unit pairs
        ' that return the input as it was entered, and the other twelve are table lookups. Every
        ' label here must match a string from GetConvertFromList exactly.
        Select Case toDo
            Case "mm"
                Select Case toConv

                    Case "mm"


                        ' A same-unit conversion returns the raw input without trimming it or
                        ' checking it against any table, so text that every lookup would reject
                        ' still comes back unchanged.
                        Return size

                    Case "inches"

                        ' Every Case either overwrites _asi or returns early, so the value
                        ' returned after the Select always comes from the table and never from
                        ' this initial copy of size.
                        Dim _asi As String = size
                        ' Keys are matched after ToLower and Trim, so surrounding spaces and
                        ' letter case in the entry do not affect the match. The value returned is
                        ' the table entry as stored, not the user's spelling.
                        Select Case size.ToLower.Trim

                            ' Each row here has a reverse row in the inches branch.
                            ' StringTable.ns(-1266303318) maps here to
                            ' StringTable.ns(-1266308499), and the inches-to-mm table maps
                            ' StringTable.ns(-1266308499) back to StringTable.ns(-1266303318), so
                            ' a round trip lands on the same entry.
                            Case StringTable.ns(-1266303318)
                                _asi = StringTable.ns(-1266308499)

                            ' A Case with two entries accepts either form of the same size and
                            ' gives a single result. The mm-source tables have twelve Cases each,
                            ' and six of them carry two keys.
                            Case StringTable.ns(-1266308224), StringTable.ns(-1266308213)
                                _asi = StringTable.ns(-1266303678)

                            Case StringTable.ns(-1266303326)
                                _asi = StringTable.ns(-1266308528)

                            Case StringTable.ns(-1266308489), StringTable.ns(-1266308482)
                                _asi = StringTable.ns(-1266303686)

                            Case StringTable.ns(-1266303623)
                                _asi = StringTable.ns(-1266308537)

                            Case StringTable.ns(-1266308518), StringTable.ns(-1266308499)
                                _asi = StringTable.ns(-1266303694)

                            Case StringTable.ns(-1266303678)
                                _asi = StringTable.ns(-1266313910)

                            Case StringTable.ns(-1266308535), StringTable.ns(-1266308528)
                                _asi = StringTable.ns(-1266303702)

                            Case StringTable.ns(-1266303686)
                                _asi = StringTable.ns(-1266313917)

                            Case StringTable.ns(-1266308863), StringTable.ns(-1266308537)
                                _asi = StringTable.ns(-1266313928)

                            Case StringTable.ns(-1266303694)
                                _asi = StringTable.ns(-1266313935)

                            Case StringTable.ns(-1266313937), StringTable.ns(-1266313910)
                                _asi = StringTable.ns(-1266313947)

                            ' An unmatched value shows an error through e.ShowFeedback, sets
                            ' hasError and returns the host's invalid-entry message. The same
                            ' block closes every lookup table in Convert.
                            Case Else
                                e.ShowFeedback("Input Was In An Invalid Format.", "Invalid Input", IHost.FeedbackType.Error)
                                hasError = True
                                Return e.InvalidEntryErrorMessage

                        End Select

                        ' Returned with no unit text added. Only the inches-to-US branch puts a
                        ' prefix in front of its result.
                        Return _asi

                    Case "UK sizes"

                        Dim _asi As String = size
                        ' Uses the same twelve keys, in the same order, as the mm-to-inches table.
                        ' A size row keeps its position for every target, and only the result
                        ' column differs.
                        Select Case size.ToLower.Trim

                            ' StringTable.ns(-1266303318) gives StringTable.ns(-1266308419) here.
                            ' The UK-to-mm table maps StringTable.ns(-1266308419), and its
                            ' alternative StringTable.ns(-1266308652), back to
                            ' StringTable.ns(-1266303318).
                            Case StringTable.ns(-1266303318)
                                _asi = StringTable.ns(-1266308419)

                            Case StringTable.ns(-1266308224), StringTable.ns(-1266308213)
                                _asi = StringTable.ns(-1266308437)

                            Case StringTable.ns(-1266303326)
                                _asi = StringTable.ns(-1266308448)

                            Case StringTable.ns(-1266308489), StringTable.ns(-1266308482)
                                _asi = StringTable.ns(-1266308455)

                            Case StringTable.ns(-1266303623)
                                _asi = StringTable.ns(-1266308457)

                            Case StringTable.ns(-1266308518), StringTable.ns(-1266308499)
                                _asi = StringTable.ns(-1266308468)

                            Case StringTable.ns(-1266303678)
                                _asi = StringTable.ns(-1266308742)

                            Case StringTable.ns(-1266308535), StringTable.ns(-1266308528)
                                _asi = StringTable.ns(-1266308749)

                            Case StringTable.ns(-1266303686)
                                _asi = StringTable.ns(-1266313966)

                            Case StringTable.ns(-1266308863), StringTable.ns(-1266308537)
                                _asi = StringTable.ns(-1266313976)

                            Case StringTable.ns(-1266303694)
                                _asi = StringTable.ns(-1266313983)

                            Case StringTable.ns(-1266313937), StringTable.ns(-1266313910)
                                _asi = StringTable.ns(-1266313730)

                            Case Else
                                e.ShowFeedback("Input Was In An Invalid Format.", "Invalid Input", IHost.FeedbackType.Error)
                                hasError = True
                                Return e.InvalidEntryErrorMessage

                        End Select

                        Return _asi

                    Case "US sizes"

                        Dim _asi As String = size
                        Select Case size.ToLower.Trim

                            ' StringTable.ns(-1266303318) becomes StringTable.ns(-1266308779)
                            ' here, and the US-to-mm table sends StringTable.ns(-1266308779) back
                            ' to StringTable.ns(-1266303318).
                            Case StringTable.ns(-1266303318)
                                _asi = StringTable.ns(-1266308779)

                            Case StringTable.ns(-1266308224), StringTable.ns(-1266308213)
                                _asi = StringTable.ns(-1266308798)

                            Case StringTable.ns(-1266303326)
                                _asi = StringTable.ns(-1266308808)

                            Case StringTable.ns(-1266308489), StringTable.ns(-1266308482)
                                _asi = StringTable.ns(-1266308815)

                            Case StringTable.ns(-1266303623)
                                _asi = StringTable.ns(-1266308817)

                            Case StringTable.ns(-1266308518), StringTable.ns(-1266308499)
                                _asi = StringTable.ns(-1266308828)

                            Case StringTable.ns(-1266303678)
                                _asi = StringTable.ns(-1266308846)

                            Case StringTable.ns(-1266308535), StringTable.ns(-1266308528)
                                _asi = StringTable.ns(-1266308853)

                            Case StringTable.ns(-1266303686)
                                _asi = StringTable.ns(-1266313740)

                            Case StringTable.ns(-1266308863), StringTable.ns(-1266308537)
                                _asi = StringTable.ns(-1266313747)

                            Case StringTable.ns(-1266303694)
                                _asi = StringTable.ns(-1266313765)

                            Case StringTable.ns(-1266313937), StringTable.ns(-1266313910)
                                _asi = StringTable.ns(-1266313776)

                            Case Else
                                e.ShowFeedback("Input Was In An Invalid Format.", "Invalid Input", IHost.FeedbackType.Error)
                                hasError = True
                                Return e.InvalidEntryErrorMessage

                        End Select

                        Return _asi

                End Select

            ' The inches-source tables have fifteen Cases rather than twelve. Their keys include
            ' every value the mm-to-inches table can return, plus three leading rows that have no
            ' counterpart there.
            Case "inches"
                Select Case toConv

                    Case "mm"

                        Dim _asi As String = size
                        Select Case size.ToLower.Trim

                            ' The first three Cases all give StringTable.ns(-1266313778), so these
                            ' three inputs share one mm result and the original inch value cannot
                            ' be recovered from it. That result is not among the keys of the
                            ' mm-source tables.
                            Case StringTable.ns(-1266303326)
                                _asi = StringTable.ns(-1266313778)

                            Case StringTable.ns(-1266308489), StringTable.ns(-1266308482)
                                _asi = StringTable.ns(-1266313778)

                            Case StringTable.ns(-1266303623)
                                _asi = StringTable.ns(-1266313778)

                            ' From this row on, each row reverses a mm-to-inches row. For example,
                            ' StringTable.ns(-1266313947) gives StringTable.ns(-1266313910) at the
                            ' end of this table, while mm-to-inches maps
                            ' StringTable.ns(-1266313910) to StringTable.ns(-1266313947).
                            Case StringTable.ns(-1266308518), StringTable.ns(-1266308499)
                                _asi = StringTable.ns(-1266303318)

                            Case StringTable.ns(-1266303678)
                                _asi = StringTable.ns(-1266308213)

                            Case StringTable.ns(-1266308535), StringTable.ns(-1266308528)
                                _asi = StringTable.ns(-1266303326)

                            Case StringTable.ns(-1266303686)
                                _asi = StringTable.ns(-1266308482)

                            Case StringTable.ns(-1266308863), StringTable.ns(-1266308537)
                                _asi = StringTable.ns(-1266303623)

                            Case StringTable.ns(-1266303694)
                                _asi = StringTable.ns(-1266308499)

                            Case StringTable.ns(-1266313937), StringTable.ns(-1266313910)
                                _asi = StringTable.ns(-1266303678)

                            Case StringTable.ns(-1266303702)
                                _asi = StringTable.ns(-1266308528)

                            Case StringTable.ns(-1266313804), StringTable.ns(-1266313917)
                                _asi = StringTable.ns(-1266303686)

                            Case StringTable.ns(-1266313928)
                                _asi = StringTable.ns(-1266308537)

                            Case StringTable.ns(-1266313822), StringTable.ns(-1266313935)
                                _asi = StringTable.ns(-1266303694)

                            Case StringTable.ns(-1266313947)
                                _asi = StringTable.ns(-1266313910)

                            Case Else
                                e.ShowFeedback("Input Was In An Invalid Format.", "Invalid Input", IHost.FeedbackType.Error)
                                hasError = True
                                Return e.InvalidEntryErrorMessage

                        End Select

                        Return _asi

                    Case "inches"

                        ' Same-unit pair; the input is returned untouched, as in the mm-to-mm
                        ' branch.
                        Return size

                    Case "UK sizes"

                        Dim _asi As String = size
                        Select Case size.ToLower.Trim

                            ' Unlike the mm target, the first three rows here give three different
                            ' UK values, so these inputs stay distinct when converted to UK sizes.
                            Case StringTable.ns(-1266303326)
                                _asi = StringTable.ns(-1266308399)

                            Case StringTable.ns(-1266308489), StringTable.ns(-1266308482)
                                _asi = StringTable.ns(-1266308402)

                            Case StringTable.ns(-1266303623)
                                _asi = StringTable.ns(-1266308412)

                            Case StringTable.ns(-1266308518), StringTable.ns(-1266308499)
                                _asi = StringTable.ns(-1266308419)

                            ' Rows agree with going through mm. StringTable.ns(-1266303678) maps
                            ' to StringTable.ns(-1266308213) in inches-to-mm, and to
                            ' StringTable.ns(-1266308437) here. That is also what mm-to-UK gives
                            ' for StringTable.ns(-1266308213).
                            Case StringTable.ns(-1266303678)
                                _asi = StringTable.ns(-1266308437)

                            Case StringTable.ns(-1266308535), StringTable.ns(-1266308528)
                                _asi = StringTable.ns(-1266308448)

                            Case StringTable.ns(-1266303686)
                                _asi = StringTable.ns(-1266308455)

                            Case StringTable.ns(-1266308863), StringTable.ns(-1266308537)
                                _asi = StringTable.ns(-1266308457)

                            Case StringTable.ns(-1266303694)
                                _asi = StringTable.ns(-1266308468)

                            Case StringTable.ns(-1266313937), StringTable.ns(-1266313910)
                                _asi = StringTable.ns(-1266308742)

                            Case StringTable.ns(-1266303702)
                                _asi = StringTable.ns(-1266308749)

                            Case StringTable.ns(-1266313804), StringTable.ns(-1266313917)
                                _asi = StringTable.ns(-1266313966)

                            Case StringTable.ns(-1266313928)
                                _asi = StringTable.ns(-1266313976)

                            Case StringTable.ns(-1266313822), StringTable.ns(-1266313935)
                                _asi = StringTable.ns(-1266313983)

                            Case StringTable.ns(-1266313947)
                                _asi = StringTable.ns(-1266313730)

                            Case Else
                                e.ShowFeedback("Input Was In An Invalid Format.", "Invalid Input", IHost.FeedbackType.Error)
                                hasError = True
                                Return e.InvalidEntryErrorMessage

                        End Select

                        Return _asi

                    Case "US sizes"

                        Dim _asi As String = size
                        Select Case size.ToLower.Trim

                            ' As in inches-to-mm, the first three Cases share one result,
                            ' StringTable.ns(-1266313831), so they cannot be told apart after
                            ' conversion.
                            Case StringTable.ns(-1266303326)
                                _asi = StringTable.ns(-1266313831)

                            Case StringTable.ns(-1266308489), StringTable.ns(-1266308482)
                                _asi = StringTable.ns(-1266313831)

                            Case StringTable.ns(-1266303623)
                                _asi = StringTable.ns(-1266313831)

                            Case StringTable.ns(-1266308518), StringTable.ns(-1266308499)
                                _asi = StringTable.ns(-1266308779)

                            Case StringTable.ns(-1266303678)
                                _asi = StringTable.ns(-1266308798)

                            Case StringTable.ns(-1266308535), StringTable.ns(-1266308528)
                                _asi = StringTable.ns(-1266308808)

                            Case StringTable.ns(-1266303686)
                                _asi = StringTable.ns(-1266308815)

                            Case StringTable.ns(-1266308863), StringTable.ns(-1266308537)
                                _asi = StringTable.ns(-1266308817)

                            Case StringTable.ns(-1266303694)
                                _asi = StringTable.ns(-1266308828)

                            Case StringTable.ns(-1266313937), StringTable.ns(-1266313910)
                                _asi = StringTable.ns(-1266308846)

                            Case StringTable.ns(-1266303702)
                                _asi = StringTable.ns(-1266308853)

                            Case StringTable.ns(-1266313804), StringTable.ns(-1266313917)
                                _asi = StringTable.ns(-1266313740)

                            Case StringTable.ns(-1266313928)
                                _asi = StringTable.ns(-1266313747)

                            Case StringTable.ns(-1266313822), StringTable.ns(-1266313935)
                                _asi = StringTable.ns(-1266313765)

                            Case StringTable.ns(-1266313947)
                                _asi = StringTable.ns(-1266313776)

                            Case Else
                                e.ShowFeedback("Input Was In An Invalid Format.", "Invalid Input", IHost.FeedbackType.Error)
                                hasError = True
                                Return e.InvalidEntryErrorMessage

                        End Select

                        ' Only this pair builds its output from StringTable.ns(-1266308609)
                        ' followed by the looked-up value. The prefix is added only after a match,
                        ' so the error paths above still return the plain host message.
                        toUser = StringTable.ns(-1266308609) & _asi
                        Return toUser

                End Select

            ' The UK-source keys are exactly the fifteen values that inches-to-UK can return, and
            ' six rows also accept an alternative form. A UK result from either the mm or the
            ' inches branch is therefore matched here.
            Case "UK sizes"
                Select Case toConv

                    Case "mm"

                        Dim _asi As String = size
                        Select Case size.ToLower.Trim

                            ' The first three rows share StringTable.ns(-1266313778), the same
                            ' collapsed value that inches-to-mm gives for its first three rows.
                            Case StringTable.ns(-1266308399)
                                _asi = StringTable.ns(-1266313778)

                            Case StringTable.ns(-1266308647), StringTable.ns(-1266308402)
                                _asi = StringTable.ns(-1266313778)

                            Case StringTable.ns(-1266308412)
                                _asi = StringTable.ns(-1266313778)

                            Case StringTable.ns(-1266308652), StringTable.ns(-1266308419)
                                _asi = StringTable.ns(-1266303318)

                            Case StringTable.ns(-1266308437)
                                _asi = StringTable.ns(-1266308213)

                            Case StringTable.ns(-1266308448)
                                _asi = StringTable.ns(-1266303326)

                            Case StringTable.ns(-1266308669), StringTable.ns(-1266308455)
                                _asi = StringTable.ns(-1266308482)

                            Case StringTable.ns(-1266308457)
                                _asi = StringTable.ns(-1266303623)

                            Case StringTable.ns(-1266308674), StringTable.ns(-1266308468)
                                _asi = StringTable.ns(-1266308499)

                            Case StringTable.ns(-1266308742)
                                _asi = StringTable.ns(-1266303678)

                            Case StringTable.ns(-1266308749)
                                _asi = StringTable.ns(-1266308528)

                            Case StringTable.ns(-1266314119), StringTable.ns(-1266313966)
                                _asi = StringTable.ns(-1266303686)

                            Case StringTable.ns(-1266313976)
                                _asi = StringTable.ns(-1266308537)

                            Case StringTable.ns(-1266313983)
                                _asi = StringTable.ns(-1266303694)

                            Case StringTable.ns(-1266314124), StringTable.ns(-1266313730)
                                _asi = StringTable.ns(-1266313910)

                            Case Else
                                e.ShowFeedback("Input Was In An Invalid Format.", "Invalid Input", IHost.FeedbackType.Error)
                                hasError = True
                                Return e.InvalidEntryErrorMessage

                        End Select

                        Return _asi

                    Case "inches"

                        Dim _asi As String = size
                        Select Case size.ToLower.Trim

                            ' Each result is a key of the inches-source tables in the same row
                            ' order. StringTable.ns(-1266308399) gives
                            ' StringTable.ns(-1266303326), the first inches key, so UK and inches
                            ' rows line up one to one across all fifteen.
                            Case StringTable.ns(-1266308399)
                                _asi = StringTable.ns(-1266303326)

                            Case StringTable.ns(-1266308647), StringTable.ns(-1266308402)
                                _asi = StringTable.ns(-1266308482)

                            Case StringTable.ns(-1266308412)
                                _asi = StringTable.ns(-1266303623)

                            Case StringTable.ns(-1266308652), StringTable.ns(-1266308419)
                                _asi = StringTable.ns(-1266308499)

                            Case StringTable.ns(-1266308437)
                                _asi = StringTable.ns(-1266303678)

                            Case StringTable.ns(-1266308448)
                                _asi = StringTable.ns(-1266308528)

                            Case StringTable.ns(-1266308669), StringTable.ns(-1266308455)
                                _asi = StringTable.ns(-1266303686)

                            Case StringTable.ns(-1266308457)
                                _asi = StringTable.ns(-1266308537)

                            Case StringTable.ns(-1266308674), StringTable.ns(-1266308468)
                                _asi = StringTable.ns(-1266303694)

                            Case StringTable.ns(-1266308742)
                                _asi = StringTable.ns(-1266313910)

                            Case StringTable.ns(-1266308749)
                                _asi = StringTable.ns(-1266303702)

                            Case StringTable.ns(-1266314119), StringTable.ns(-1266313966)
                                _asi = StringTable.ns(-1266313917)

                            Case StringTable.ns(-1266313976)
                                _asi = StringTable.ns(-1266313928)

                            Case StringTable.ns(-1266313983)
                                _asi = StringTable.ns(-1266313935)

                            Case StringTable.ns(-1266314124), StringTable.ns(-1266313730)
                                _asi = StringTable.ns(-1266313947)

                            Case Else
                                e.ShowFeedback("Input Was In An Invalid Format.", "Invalid Input", IHost.FeedbackType.Error)
                                hasError = True
                                Return e.InvalidEntryErrorMessage

                        End Select

                        Return _asi

                    Case "UK sizes"

                        ' Same-unit pair; the input is returned untouched.
                        Return size

                    Case "US sizes"

                        Dim _asi As String = size
                        Select Case size.ToLower.Trim

                            ' The first three rows share StringTable.ns(-1266313831), as they do
                            ' in inches-to-US. Here the value is returned without the prefix that
                            ' the inches-to-US branch adds.
                            Case StringTable.ns(-1266308399)
                                _asi = StringTable.ns(-1266313831)

                            Case StringTable.ns(-1266308647), StringTable.ns(-1266308402)
                                _asi = StringTable.ns(-1266313831)

                            Case StringTable.ns(-1266308412)
                                _asi = StringTable.ns(-1266313831)

                            Case StringTable.ns(-1266308652), StringTable.ns(-1266308419)
                                _asi = StringTable.ns(-1266308779)

                            Case StringTable.ns(-1266308437)
                                _asi = StringTable.ns(-1266308798)

                            Case StringTable.ns(-1266308448)
                                _asi = StringTable.ns(-1266308808)

                            Case StringTable.ns(-1266308669), StringTable.ns(-1266308455)
                                _asi = StringTable.ns(-1266308815)

                            Case StringTable.ns(-1266308457)
                                _asi = StringTable.ns(-1266308817)

                            Case StringTable.ns(-1266308674), StringTable.ns(-1266308468)
                                _asi = StringTable.ns(-1266308828)

                            Case StringTable.ns(-1266308742)
                                _asi = StringTable.ns(-1266308846)

                            Case StringTable.ns(-1266308749)
                                _asi = StringTable.ns(-1266308853)

                            Case StringTable.ns(-1266314119), StringTable.ns(-1266313966)
                                _asi = StringTable.ns(-1266313740)

                            Case StringTable.ns(-1266313976)
                                _asi = StringTable.ns(-1266313747)

                            Case StringTable.ns(-1266313983)
                                _asi = StringTable.ns(-1266313765)

                            Case StringTable.ns(-1266314124), StringTable.ns(-1266313730)
                                _asi = StringTable.ns(-1266313776)

                            Case Else
                                e.ShowFeedback("Input Was In An Invalid Format.", "Invalid Input", IHost.FeedbackType.Error)
                                hasError = True
                                Return e.InvalidEntryErrorMessage

                        End Select

                        Return _asi

                End Select

            ' The US-source tables have twelve Cases keyed on the twelve values that mm-to-US
            ' returns, six of them with an alternative form. There are no leading rows like those
            ' in the inches and UK tables, so the shared value StringTable.ns(-1266313831) is not
            ' a key here.
            Case "US sizes"
                Select Case toConv

                    Case "mm"

                        Dim _asi As String = size
                        Select Case size.ToLower.Trim

                            ' Reverses mm-to-US: StringTable.ns(-1266308779) gives
                            ' StringTable.ns(-1266303318), which mm-to-US maps back to
                            ' StringTable.ns(-1266308779).
                            Case StringTable.ns(-1266308779)
                                _asi = StringTable.ns(-1266303318)

                            Case StringTable.ns(-1266308705), StringTable.ns(-1266308798)
                                _asi = StringTable.ns(-1266308213)

                            Case StringTable.ns(-1266308808)
                                _asi = StringTable.ns(-1266303326)

                            Case StringTable.ns(-1266308726), StringTable.ns(-1266308815)
                                _asi = StringTable.ns(-1266308482)

                            Case StringTable.ns(-1266308817)
                                _asi = StringTable.ns(-1266303623)

                            Case StringTable.ns(-1266308735), StringTable.ns(-1266308828)
                                _asi = StringTable.ns(-1266308499)

                            Case StringTable.ns(-1266308846)
                                _asi = StringTable.ns(-1266303678)

                            Case StringTable.ns(-1266314141), StringTable.ns(-1266308853)
                                _asi = StringTable.ns(-1266308528)

                            Case StringTable.ns(-1266313740)
                                _asi = StringTable.ns(-1266303686)

                            Case StringTable.ns(-1266314146), StringTable.ns(-1266313747)
                                _asi = StringTable.ns(-1266308537)

                            Case StringTable.ns(-1266313765)
                                _asi = StringTable.ns(-1266303694)

                            Case StringTable.ns(-1266314155), StringTable.ns(-1266313776)
                                _asi = StringTable.ns(-1266313910)

                            Case Else
                                e.ShowFeedback("Input Was In An Invalid Format.", "Invalid Input", IHost.FeedbackType.Error)
                                hasError = True
                                Return e.InvalidEntryErrorMessage

                        End Select

                        Return _asi

                    Case "inches"

                        Dim _asi As String = size
                        Select Case size.ToLower.Trim

                            ' Gives the same inch value that the matching mm row would.
                            ' StringTable.ns(-1266308779) gives StringTable.ns(-1266308499), just
                            ' as StringTable.ns(-1266303318) does in mm-to-inches.
                            Case StringTable.ns(-1266308779)
                                _asi = StringTable.ns(-1266308499)

                            Case StringTable.ns(-1266308705), StringTable.ns(-1266308798)
                                _asi = StringTable.ns(-1266303678)

                            Case StringTable.ns(-1266308808)
                                _asi = StringTable.ns(-1266308528)

                            Case StringTable.ns(-1266308726), StringTable.ns(-1266308815)
                                _asi = StringTable.ns(-1266303686)

                            Case StringTable.ns(-1266308817)
                                _asi = StringTable.ns(-1266308537)

                            Case StringTable.ns(-1266308735), StringTable.ns(-1266308828)
                                _asi = StringTable.ns(-1266303694)

                            Case StringTable.ns(-1266308846)
                                _asi = StringTable.ns(-1266313910)

                            Case StringTable.ns(-1266314141), StringTable.ns(-1266308853)
                                _asi = StringTable.ns(-1266303702)

                            Case StringTable.ns(-1266313740)
                                _asi = StringTable.ns(-1266313917)

                            Case StringTable.ns(-1266314146), StringTable.ns(-1266313747)
                                _asi = StringTable.ns(-1266313928)

                            Case StringTable.ns(-1266313765)
                                _asi = StringTable.ns(-1266313935)

                            Case StringTable.ns(-1266314155), StringTable.ns(-1266313776)
                                _asi = StringTable.ns(-1266313947)

                            Case Else
                                e.ShowFeedback("Input Was In An Invalid Format.", "Invalid Input", IHost.FeedbackType.Error)
                                hasError = True
                                Return e.InvalidEntryErrorMessage

                        End Select

                        Return _asi

                    Case "UK sizes"

                        Dim _asi As String = size
                        Select Case size.ToLower.Trim

                            ' Gives the same UK value as the matching mm row.
                            ' StringTable.ns(-1266308779) gives StringTable.ns(-1266308419), as
                            ' StringTable.ns(-1266303318) does in mm-to-UK.
                            Case StringTable.ns(-1266308779)
                                _asi = StringTable.ns(-1266308419)

                            Case StringTable.ns(-1266308705), StringTable.ns(-1266308798)
                                _asi = StringTable.ns(-1266308437)

                            Case StringTable.ns(-1266308808)
                                _asi = StringTable.ns(-1266308448)

                            Case StringTable.ns(-1266308726), StringTable.ns(-1266308815)
                                _asi = StringTable.ns(-1266308455)

                            Case StringTable.ns(-1266308817)
                                _asi = StringTable.ns(-1266308457)

                            Case StringTable.ns(-1266308735), StringTable.ns(-1266308828)
                                _asi = StringTable.ns(-1266308468)

                            Case StringTable.ns(-1266308846)
                                _asi = StringTable.ns(-1266308742)

                            Case StringTable.ns(-1266314141), StringTable.ns(-1266308853)
                                _asi = StringTable.ns(-1266308749)

                            Case StringTable.ns(-1266313740)
                                _asi = StringTable.ns(-1266313966)

                            Case StringTable.ns(-1266314146), StringTable.ns(-1266313747)
                                _asi = StringTable.ns(-1266313976)

                            Case StringTable.ns(-1266313765)
                                _asi = StringTable.ns(-1266313983)

                            Case StringTable.ns(-1266314155), StringTable.ns(-1266313776)
                                _asi = StringTable.ns(-1266313730)

                            Case Else
                                e.ShowFeedback("Input Was In An Invalid Format.", "Invalid Input", IHost.FeedbackType.Error)
                                hasError = True
                                Return e.InvalidEntryErrorMessage

                        End Select

                        Return _asi

                    Case "US sizes"

                        ' Same-unit pair; the input is returned untouched.
                        Return size

                End Select

        End Select

        ' Reached only when by or convertTo is not one of the four unit names. hasError is left as the
        ' caller passed it, and an empty string is returned without any feedback.
        Return String.Empty
    End Function

    Public ReadOnly Property Name As String Implements UCPluginBase.Interfaces.IConversion.Name
        Get
            ' This text is also used as ConversionName in GetConversionInfo.
            Return "Shoe size (women)"
        End Get
    End Property

    ''' <summary>
    ''' Builds a new ConvInfo on each call. ConvItems copies the source unit list into a List, and
    ''' DateAdded is taken from DateSource.GetDate each time this runs.
    ''' </summary>
    Function GetConversionInfo() As UCPluginBase.ConvInfo Implements UCPluginBase.Interfaces.IConversion.GetConversionInfo
        Dim info As New ConvInfo

        Dim eString As String = "Converts between different shoe size measurement systems for women."

        info.Common = True
        ' Reads the Name property, so changing the text there changes this value too.
        info.ConversionName = Name
        info.Information = eString
        info.ConvItems = GetConvertFromList.ToList
        info.DateAdded = DateSource.GetDate()
        Return info
    End Function

    ''' <summary>
    ''' The four strings must equal the outer and inner Case labels in Convert. A name added here
    ''' without matching branches would fall through to the empty-string return at the end of
    ''' Convert.
    ''' </summary>
    Function GetConvertFromList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertFromList
        Dim units As New List(Of String)

        units.Add("mm")
        units.Add("inches")
        units.Add("UK sizes")
        units.Add("US sizes")

        Return units.ToArray
    End Function

    Function GetConvertToList() As String() Implements UCPluginBase.Interfaces.IConversion.GetConvertToList
        ' Reuses the source list, so every source can target every unit, including itself. Each
        ' call returns a new array.
        Return GetConvertFromList()
    End Function

    ''' <summary>
    ''' Nothing to set up, because the class keeps no state and Convert needs nothing from the host
    ''' beforehand.
    ''' </summary>
    Sub Initialize(ByRef e As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.Initialize

    End Sub

    Public ReadOnly Property GetExtraInfo As String Implements UCPluginBase.Interfaces.IConversion.GetExtraInfo
        Get
            ' Fixed text. The lookups accept only table values of the chosen source unit, so a
            ' measurement typed in some other form falls to the invalid-input path.
            Return "Sizes must be entered in their unit value."

        End Get
    End Property

    Public ReadOnly Property OverrideDefaultValidation As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultValidation
        Get
            ' Constant False for every instance.
            Return False
        End Get
    End Property

    ''' <summary>
    ''' With no Return statement the function yields False, the default value of a Boolean.
    ''' </summary>
    Function PerformValidation(ByVal e As UCPluginBase.Interfaces.IHost) As Boolean Implements UCPluginBase.Interfaces.IConversion.PerformValidation

    End Function

    Public ReadOnly Property AllowsSave As Boolean Implements UCPluginBase.Interfaces.IConversion.AllowsSave
        Get
            ' Constant True; the class adds no save behaviour of its own beyond this flag.
            Return True
        End Get
    End Property

    Public ReadOnly Property OverrideDefaultOpen As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultOpen
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property OverrideDefaultSave As Boolean Implements UCPluginBase.Interfaces.IConversion.OverrideDefaultSave
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Adds nothing to the State, since the class has no fields of its own to store.
    ''' </summary>
    Sub BeforeSave(ByRef e As UCPluginBase.State, ByVal input As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.BeforeSave

    End Sub

    ''' <summary>
    ''' Reads nothing back from the State, for the same reason that BeforeSave writes nothing to it.
    ''' </summary>
    Sub AfterOpen(ByVal e As UCPluginBase.State, ByVal input As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.AfterOpen

    End Sub

    Public ReadOnly Property NeedsInternet As Boolean Implements UCPluginBase.Interfaces.IConversion.NeedsInternet
        Get
            ' Constant False. Convert reads only its arguments and the fixed tables.
            Return False
        End Get
    End Property

    Function DefineOtherArgs() As String() Implements UCPluginBase.Interfaces.IConversion.DefineOtherArgs
        ' No extra arguments are defined, so the host has nothing to pass in ex().
        Return Nothing
    End Function

    ''' <summary>
    ''' Inverting is allowed because each direction has its own table in Convert. For rows past the
    ''' shared leading ones, the reverse table maps a result back to its input.
    ''' </summary>
    Public ReadOnly Property DisableInvert As Boolean Implements UCPluginBase.Interfaces.IConversion.DisableInvert
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Nothing to release, which matches the empty Initialize.
    ''' </summary>
    Sub DeInitialize(ByRef e As UCPluginBase.Interfaces.IHost) Implements UCPluginBase.Interfaces.IConversion.DeInitialize

    End Sub
End Class
End Namespace
