' Converts a shoe size typed as text between four sizing systems, whose keys GetConvertFromList
' lists and GetConvertToList repeats. The conversion is a lookup in hard-coded tables of
' StringTable entries, not arithmetic. Convert first casts its three arguments to strings, then
' walks four If/ElseIf groups keyed by source and target. A same-system pair returns the input
' untouched, and each of the other twelve ordered pairs has its own Select Case table that matches
' the trimmed, lower-cased input. Unknown sizes and failed casts are reported through the host or
' MessageBoxes and flagged through handled. The class keeps no fields, so its methods need no
' particular call order.
Imports UCPluginBase
Imports UCPluginBase.Interfaces


Namespace Conversions
    ''' <summary>
    ''' Serializable and sealed, with no instance fields. A serialized copy therefore carries no
    ''' state, and each call to Convert depends only on its own arguments.
    ''' </summary>
    <Serializable()> Public NotInheritable Class ShoeSizeMale
        Implements UCPluginBase.Interfaces.IConversion


        ''' <summary>
        ''' The result is chosen, not calculated. The cast convertFrom and convertTo strings pick
        ''' one of sixteen branches, and that branch's Select Case maps the cleaned input to another
        ''' StringTable entry. handled is set to True only on the error paths, so a successful
        ''' conversion leaves the caller's value as it was. host is used only to report errors, and
        ''' otherArgs is never read.
        ''' </summary>
        Public Function Convert(ByVal host As IHost, ByVal input As Object, ByVal convertFrom As Object, ByVal convertTo As Object, ByVal otherArgs() As Object, ByRef handled As Boolean) As String Implements IConversion.Convert

            Dim ConvFromStr As String = String.Empty
            Dim ConvToStr As String = String.Empty
            Dim res As String = String.Empty
            ' value is assigned inside the lookup branches and is what they return.
            Dim value As String
            Dim resultIntStr As String = String.Empty

            ' Only the three casts are guarded. An argument with no conversion to String raises
            ' InvalidCastException and leaves through the first Catch before any table is
            ' consulted. CStr on a number gives its text, so numeric input still reaches the
            ' lookups.
            Try
                ConvFromStr = CStr(convertFrom)
                ConvToStr = CStr(convertTo)
                res = CStr(input)
            Catch ex_InvalidCast As InvalidCastException
                ' An argument that cannot be cast is treated as bad user entry. The host shows its
                ' standard error, handled tells the caller the failure is already reported, and
                ' the host's own message becomes the returned text.
                host.ShowInvalidEntryError(Me)
                handled = True
                Return host.InvalidEntryErrorMessage
            Catch ex_ As Exception
                ' Any other exception raised by the casts is shown with its details through
                ' MessageBoxes. A fixed StringTable message is returned instead of a size.
                MessageBoxes.ShowConversionError(Me, ex_)
                handled = True
                Return StringTable.ns(-1266328834)
            End Try

            Select Case ConvFromStr
                Case StringTable.ns(-1266342220)

                Case StringTable.ns(-1266342570)

                Case StringTable.ns(-1266308157)

                Case StringTable.ns(-1266321133)

            End Select

            'Men's to Men's
            If ConvFromStr = StringTable.ns(-1266342220) And ConvToStr = StringTable.ns(-1266342220) Then

                ' Same system on both sides. The raw input comes back without the trim or
                ' lower-casing the tables apply, so no size is checked or rejected on this path.
                Return res
                'Men's to Women's
            ElseIf ConvFromStr = StringTable.ns(-1266342220) And ConvToStr = StringTable.ns(-1266342570) Then
                value = res

                ' Matching uses res.ToLower.Trim, so the user's letter case and surrounding spaces
                ' do not matter. For the same reason, every Case key must be stored in lower case
                ' without padding, or it can never match. Select Case takes the first matching
                ' row, so a key listed twice would only ever use its earlier row.
                Select Case res.ToLower.Trim

                    ' A row with two keys accepts either string for the same size. In this
                    ' source's tables, the second key of each pair is also a value that the tables
                    ' from the other sources produce, so a converted result fed back in is
                    ' recognised.
                    Case StringTable.ns(-1266308489), StringTable.ns(-1266308482)
                        ' Example: an input equal to ns(-1266308482) becomes ns(-1266308499) here.
                        ' The next branch (target ns(-1266308157)) maps ns(-1266308482) to
                        ' ns(-1266308455). The branch from ns(-1266342570) to that same target
                        ' maps ns(-1266308499) to ns(-1266308455). So converting directly, or
                        ' through this result, gives the same answer.
                        value = StringTable.ns(-1266308499)
                    Case StringTable.ns(-1266303623)
                        value = StringTable.ns(-1266303678)
                    Case StringTable.ns(-1266308518), StringTable.ns(-1266308499)
                        value = StringTable.ns(-1266308528)
                    Case StringTable.ns(-1266303678)
                        value = StringTable.ns(-1266303686)
                    Case StringTable.ns(-1266308535), StringTable.ns(-1266308528)
                        value = StringTable.ns(-1266308537)
                    Case StringTable.ns(-1266303686)
                        value = StringTable.ns(-1266303694)
                    Case StringTable.ns(-1266308863), StringTable.ns(-1266308537)
                        value = StringTable.ns(-1266313910)
                    Case StringTable.ns(-1266303694)
                        value = StringTable.ns(-1266303702)
                    Case StringTable.ns(-1266313937), StringTable.ns(-1266313910)
                        value = StringTable.ns(-1266313917)
                    Case StringTable.ns(-1266303702)
                        value = StringTable.ns(-1266313928)
                    Case StringTable.ns(-1266313804), StringTable.ns(-1266313917)
                        value = StringTable.ns(-1266313935)
                    Case StringTable.ns(-1266313928)
                        value = StringTable.ns(-1266313947)
                    Case StringTable.ns(-1266313822), StringTable.ns(-1266313935)
                        value = StringTable.ns(-1266314761)
                    Case StringTable.ns(-1266313947)
                        value = StringTable.ns(-1266315005)
                    Case StringTable.ns(-1266314760), StringTable.ns(-1266314761)
                        value = StringTable.ns(-1266314771)
                    Case StringTable.ns(-1266315005)
                        value = StringTable.ns(-1266314789)
                    Case StringTable.ns(-1266314789)
                        value = StringTable.ns(-1266311912)
                    Case StringTable.ns(-1266311912)
                        value = StringTable.ns(-1266311919)
                    Case StringTable.ns(-1266311919)
                        value = StringTable.ns(-1266311922)
                    Case Else
                        ' A size missing from the table is rejected rather than passed through:
                        ' Error feedback is shown, handled is set, and the host's invalid-entry
                        ' message is returned. Each of the twelve tables ends with this same Case
                        ' Else, so no table branch returns an unconverted input.
                        host.ShowFeedback(StringTable.ns(-1266308548), StringTable.ns(-1266342772), IHost.FeedbackType.Error)
                        handled = True
                        Return host.InvalidEntryErrorMessage
                End Select

                ' Reached only after one of the rows above has assigned value.
                Return value
                'Men's to Kid's
            ElseIf ConvFromStr = StringTable.ns(-1266342220) And ConvToStr = StringTable.ns(-1266308157) Then
                value = res

                ' Same input rows as the previous table, in the same order; only the produced
                ' strings differ. Adding a size for this source means adding its row to all three
                ' tables that read this source.
                Select Case res.ToLower.Trim

                    Case StringTable.ns(-1266308489), StringTable.ns(-1266308482)
                        value = StringTable.ns(-1266308455)
                    Case StringTable.ns(-1266303623)
                        value = StringTable.ns(-1266308457)
                    Case StringTable.ns(-1266308518), StringTable.ns(-1266308499)
                        value = StringTable.ns(-1266308468)
                    Case StringTable.ns(-1266303678)
                        value = StringTable.ns(-1266308742)
                    Case StringTable.ns(-1266308535), StringTable.ns(-1266308528)
                        value = StringTable.ns(-1266308749)
                    Case StringTable.ns(-1266303686)
                        value = StringTable.ns(-1266313966)
                    Case StringTable.ns(-1266308863), StringTable.ns(-1266308537)
                        value = StringTable.ns(-1266313976)
                    Case StringTable.ns(-1266303694)
                        value = StringTable.ns(-1266313983)
                    Case StringTable.ns(-1266313937), StringTable.ns(-1266313910)
                        value = StringTable.ns(-1266313730)
                    Case StringTable.ns(-1266303702)
                        value = StringTable.ns(-1266311929)
                    Case StringTable.ns(-1266313804), StringTable.ns(-1266313917)
                        value = StringTable.ns(-1266311684)
                    Case StringTable.ns(-1266313928)
                        value = StringTable.ns(-1266311691)
                    Case StringTable.ns(-1266313822), StringTable.ns(-1266313935)
                        value = StringTable.ns(-1266311709)
                    Case StringTable.ns(-1266313947)
                        value = StringTable.ns(-1266311720)
                    Case StringTable.ns(-1266314760), StringTable.ns(-1266314761)
                        value = StringTable.ns(-1266311727)
                    Case StringTable.ns(-1266315005)
                        value = StringTable.ns(-1266311729)
                    Case StringTable.ns(-1266314789)
                        value = StringTable.ns(-1266311740)
                    Case StringTable.ns(-1266311912)
                        value = StringTable.ns(-1266311758)
                    Case StringTable.ns(-1266311919)
                        value = StringTable.ns(-1266311768)
                    Case Else
                        host.ShowFeedback(StringTable.ns(-1266308548), StringTable.ns(-1266342772), IHost.FeedbackType.Error)
                        handled = True
                        Return host.InvalidEntryErrorMessage
                End Select

                Return value
                'Men's to UK
            ElseIf ConvFromStr = StringTable.ns(-1266342220) And ConvToStr = StringTable.ns(-1266321133) Then
                value = res

                ' The input rows are again identical to the two tables above. The produced keys
                ' belong to the ns(-1266321133) system.
                Select Case res.ToLower.Trim

                    Case StringTable.ns(-1266308489), StringTable.ns(-1266308482)
                        value = StringTable.ns(-1266308815)
                    Case StringTable.ns(-1266303623)
                        value = StringTable.ns(-1266308817)
                    Case StringTable.ns(-1266308518), StringTable.ns(-1266308499)
                        value = StringTable.ns(-1266308828)
                    Case StringTable.ns(-1266303678)
                        value = StringTable.ns(-1266308846)
                    Case StringTable.ns(-1266308535), StringTable.ns(-1266308528)
                        value = StringTable.ns(-1266308853)
                    Case StringTable.ns(-1266303686)
                        value = StringTable.ns(-1266313740)
                    Case StringTable.ns(-1266308863), StringTable.ns(-1266308537)
                        value = StringTable.ns(-1266313747)
                    Case StringTable.ns(-1266303694)
                        value = StringTable.ns(-1266313765)
                    Case StringTable.ns(-1266313937), StringTable.ns(-1266313910)
                        value = StringTable.ns(-1266313776)
                    Case StringTable.ns(-1266303702)
                        value = StringTable.ns(-1266314837)
                    Case StringTable.ns(-1266313804), StringTable.ns(-1266313917)
                        value = StringTable.ns(-1266311775)
                    Case StringTable.ns(-1266313928)
                        value = StringTable.ns(-1266314848)
                    Case StringTable.ns(-1266313822), StringTable.ns(-1266313935)
                        value = StringTable.ns(-1266311777)
                    Case StringTable.ns(-1266313947)
                        value = StringTable.ns(-1266314855)
                    Case StringTable.ns(-1266314760), StringTable.ns(-1266314761)
                        ' From the pair ns(-1266314760)/ns(-1266314761) upward, five rows all
                        ' produce ns(-1266311787), so this direction is many-to-one for the
                        ' largest sizes. ns(-1266311787) is not among the keys accepted by the
                        ' branches whose source is ns(-1266321133), so such a result sent back
                        ' through Convert lands in their Case Else.
                        value = StringTable.ns(-1266311787)
                    Case StringTable.ns(-1266315005)
                        value = StringTable.ns(-1266311787)
                    Case StringTable.ns(-1266314789)
                        value = StringTable.ns(-1266311787)
                    Case StringTable.ns(-1266311912)
                        value = StringTable.ns(-1266311787)
                    Case StringTable.ns(-1266311919)
                        value = StringTable.ns(-1266311787)
                    Case Else
                        host.ShowFeedback(StringTable.ns(-1266308548), StringTable.ns(-1266342772), IHost.FeedbackType.Error)
                        handled = True
                        Return host.InvalidEntryErrorMessage
                End Select

                Return value

            End If
            'Women's to Women's
            If ConvFromStr = StringTable.ns(-1266342570) And ConvToStr = StringTable.ns(-1266342570) Then

                Return res
                'Women's to Men's
            ElseIf ConvFromStr = StringTable.ns(-1266342570) And ConvToStr = StringTable.ns(-1266342220) Then
                value = res

                ' Each row here maps a value that the table from ns(-1266342220) to
                ' ns(-1266342570) produces back to the key that produced it. For example,
                ' ns(-1266308499) returns to ns(-1266308482).
                Select Case res.ToLower.Trim

                    Case StringTable.ns(-1266308518), StringTable.ns(-1266308499)
                        value = StringTable.ns(-1266308482)
                    Case StringTable.ns(-1266303678)
                        value = StringTable.ns(-1266303623)
                    Case StringTable.ns(-1266308535), StringTable.ns(-1266308528)
                        value = StringTable.ns(-1266308499)
                    Case StringTable.ns(-1266303686)
                        value = StringTable.ns(-1266303678)
                    Case StringTable.ns(-1266308863), StringTable.ns(-1266308537)
                        value = StringTable.ns(-1266308528)
                    Case StringTable.ns(-1266303694)
                        value = StringTable.ns(-1266303686)
                    Case StringTable.ns(-1266313937), StringTable.ns(-1266313910)
                        value = StringTable.ns(-1266308537)
                    Case StringTable.ns(-1266303702)
                        value = StringTable.ns(-1266303694)
                    Case StringTable.ns(-1266313804), StringTable.ns(-1266313917)
                        value = StringTable.ns(-1266313910)
                    Case StringTable.ns(-1266313928)
                        value = StringTable.ns(-1266303702)
                    Case StringTable.ns(-1266313822), StringTable.ns(-1266313935)
                        value = StringTable.ns(-1266313917)
                    Case StringTable.ns(-1266313947)
                        value = StringTable.ns(-1266313928)
                    Case StringTable.ns(-1266314760), StringTable.ns(-1266314761)
                        value = StringTable.ns(-1266313935)
                    Case StringTable.ns(-1266315005)
                        value = StringTable.ns(-1266313947)
                    ' This row and the ns(-1266311922) row below cover keys that the tables
                    ' reading ns(-1266342220) do not accept. ns(-1266314771) and ns(-1266311922)
                    ' are both outputs of the opposite table, so every result of that table is
                    ' accepted here.
                    Case StringTable.ns(-1266315162), StringTable.ns(-1266314771)
                        value = StringTable.ns(-1266314761)
                    Case StringTable.ns(-1266314789)
                        value = StringTable.ns(-1266315005)
                    Case StringTable.ns(-1266311912)
                        value = StringTable.ns(-1266314789)
                    Case StringTable.ns(-1266311919)
                        value = StringTable.ns(-1266311912)
                    Case StringTable.ns(-1266311922)
                        value = StringTable.ns(-1266311919)
                    Case Else
                        host.ShowFeedback(StringTable.ns(-1266308548), StringTable.ns(-1266342772), IHost.FeedbackType.Error)
                        handled = True
                        Return host.InvalidEntryErrorMessage
                End Select

                Return value
                'Women's to Kid's
            ElseIf ConvFromStr = StringTable.ns(-1266342570) And ConvToStr = StringTable.ns(-1266308157) Then
                value = res

                ' The table is offset by one row against the table from ns(-1266342220) to the
                ' same target. The key pair that maps to ns(-1266308468) there maps to
                ' ns(-1266308455) here, which is what converting through ns(-1266342220) would
                ' give.
                Select Case res.ToLower.Trim

                    Case StringTable.ns(-1266308518), StringTable.ns(-1266308499)
                        value = StringTable.ns(-1266308455)
                    Case StringTable.ns(-1266303678)
                        value = StringTable.ns(-1266308457)
                    Case StringTable.ns(-1266308535), StringTable.ns(-1266308528)
                        value = StringTable.ns(-1266308468)
                    Case StringTable.ns(-1266303686)
                        value = StringTable.ns(-1266308742)
                    Case StringTable.ns(-1266308863), StringTable.ns(-1266308537)
                        value = StringTable.ns(-1266308749)
                    Case StringTable.ns(-1266303694)
                        value = StringTable.ns(-1266313966)
                    Case StringTable.ns(-1266313937), StringTable.ns(-1266313910)
                        value = StringTable.ns(-1266313976)
                    Case StringTable.ns(-1266303702)
                        value = StringTable.ns(-1266313983)
                    Case StringTable.ns(-1266313804), StringTable.ns(-1266313917)
                        value = StringTable.ns(-1266313730)
                    Case StringTable.ns(-1266313928)
                        value = StringTable.ns(-1266311929)
                    Case StringTable.ns(-1266313822), StringTable.ns(-1266313935)
                        value = StringTable.ns(-1266311684)
                    Case StringTable.ns(-1266313947)
                        value = StringTable.ns(-1266311691)
                    Case StringTable.ns(-1266314760), StringTable.ns(-1266314761)
                        value = StringTable.ns(-1266311709)
                    Case StringTable.ns(-1266315005)
                        value = StringTable.ns(-1266311720)
                    Case StringTable.ns(-1266315162), StringTable.ns(-1266314771)
                        value = StringTable.ns(-1266311727)
                    Case StringTable.ns(-1266314789)
                        value = StringTable.ns(-1266311729)
                    Case StringTable.ns(-1266311912)
                        value = StringTable.ns(-1266311740)
                    Case StringTable.ns(-1266311919)
                        value = StringTable.ns(-1266311758)
                    Case StringTable.ns(-1266311922)
                        value = StringTable.ns(-1266311768)
                    Case Else
                        host.ShowFeedback(StringTable.ns(-1266308548), StringTable.ns(-1266342772), IHost.FeedbackType.Error)
                        handled = True
                        Return host.InvalidEntryErrorMessage
                End Select

                Return value
                'Women's to UK
            ElseIf ConvFromStr = StringTable.ns(-1266342570) And ConvToStr = StringTable.ns(-1266321133) Then
                value = res

                ' The same input rows as the two tables above for this source, now producing keys
                ' from the ns(-1266321133) system.
                Select Case res.ToLower.Trim

                    Case StringTable.ns(-1266308518), StringTable.ns(-1266308499)
                        value = StringTable.ns(-1266308815)
                    Case StringTable.ns(-1266303678)
                        value = StringTable.ns(-1266308817)
                    Case StringTable.ns(-1266308535), StringTable.ns(-1266308528)
                        value = StringTable.ns(-1266308828)
                    Case StringTable.ns(-1266303686)
                        value = StringTable.ns(-1266308846)
                    Case StringTable.ns(-1266308863), StringTable.ns(-1266308537)
                        value = StringTable.ns(-1266308853)
                    Case StringTable.ns(-1266303694)
                        value = StringTable.ns(-1266313740)
                    Case StringTable.ns(-1266313937), StringTable.ns(-1266313910)
                        value = StringTable.ns(-1266313747)
                    Case StringTable.ns(-1266303702)
                        value = StringTable.ns(-1266313765)
                    Case StringTable.ns(-1266313804), StringTable.ns(-1266313917)
                        value = StringTable.ns(-1266313776)
                    Case StringTable.ns(-1266313928)
                        value = StringTable.ns(-1266314837)
                    Case StringTable.ns(-1266313822), StringTable.ns(-1266313935)
                        value = StringTable.ns(-1266311775)
                    Case StringTable.ns(-1266313947)
                        value = StringTable.ns(-1266314848)
                    Case StringTable.ns(-1266314760), StringTable.ns(-1266314761)
                        value = StringTable.ns(-1266311777)
                    Case StringTable.ns(-1266315005)
                        value = StringTable.ns(-1266314855)
                    ' From the pair ns(-1266315162)/ns(-1266314771) upward, five rows all produce
                    ' ns(-1266311787). As with the first source, the largest sizes collapse onto
                    ' one value in this direction.
                    Case StringTable.ns(-1266315162), StringTable.ns(-1266314771)
                        value = StringTable.ns(-1266311787)
                    Case StringTable.ns(-1266314789)
                        value = StringTable.ns(-1266311787)
                    Case StringTable.ns(-1266311912)
                        value = StringTable.ns(-1266311787)
                    Case StringTable.ns(-1266311919)
                        value = StringTable.ns(-1266311787)
                    Case StringTable.ns(-1266311922)
                        value = StringTable.ns(-1266311787)
                    Case Else
                        host.ShowFeedback(StringTable.ns(-1266308548), StringTable.ns(-1266342772), IHost.FeedbackType.Error)
                        handled = True
                        Return host.InvalidEntryErrorMessage
                End Select

                resultIntStr = StringTable.ns(-1266308609) & value
                Return value

            End If

            'Kid's to Kid's
            If ConvFromStr = StringTable.ns(-1266308157) And ConvToStr = StringTable.ns(-1266308157) Then

                Return res
                'Kid's to Men's
            ElseIf ConvFromStr = StringTable.ns(-1266308157) And ConvToStr = StringTable.ns(-1266342220) Then
                value = res

                ' Rows here pair up keys in a different pattern from the other sources, so row
                ' positions do not line up across sources; compare rows by key value instead. For
                ' example, ns(-1266308455), or its alias ns(-1266308669), gives ns(-1266308482),
                ' which undoes the table from ns(-1266342220) to this source.
                Select Case res.ToLower.Trim

                    Case StringTable.ns(-1266308669), StringTable.ns(-1266308455)
                        value = StringTable.ns(-1266308482)
                    Case StringTable.ns(-1266308457)
                        value = StringTable.ns(-1266303623)
                    Case StringTable.ns(-1266308674), StringTable.ns(-1266308468)
                        value = StringTable.ns(-1266308499)
                    Case StringTable.ns(-1266308742)
                        value = StringTable.ns(-1266303678)
                    ' A single-key row accepts only the value that the opposite table produces.
                    ' ns(-1266308749) comes from the ns(-1266308535)/ns(-1266308528) row there and
                    ' goes back to ns(-1266308528) here.
                    Case StringTable.ns(-1266308749)
                        value = StringTable.ns(-1266308528)
                    Case StringTable.ns(-1266314119), StringTable.ns(-1266313966)
                        value = StringTable.ns(-1266303686)
                    Case StringTable.ns(-1266313976)
                        value = StringTable.ns(-1266308537)
                    Case StringTable.ns(-1266313983)
                        value = StringTable.ns(-1266303694)
                    Case StringTable.ns(-1266314124), StringTable.ns(-1266313730)
                        value = StringTable.ns(-1266313910)
                    Case StringTable.ns(-1266311929)
                        value = StringTable.ns(-1266303702)
                    Case StringTable.ns(-1266311684)
                        value = StringTable.ns(-1266313917)
                    Case StringTable.ns(-1266312075), StringTable.ns(-1266311691)
                        value = StringTable.ns(-1266313928)
                    Case StringTable.ns(-1266311709)
                        value = StringTable.ns(-1266313935)
                    Case StringTable.ns(-1266311720)
                        value = StringTable.ns(-1266313947)
                    Case StringTable.ns(-1266312096), StringTable.ns(-1266311727)
                        value = StringTable.ns(-1266314761)
                    Case StringTable.ns(-1266311729)
                        value = StringTable.ns(-1266315005)
                    Case StringTable.ns(-1266312097), StringTable.ns(-1266311740)
                        value = StringTable.ns(-1266314789)
                    Case StringTable.ns(-1266312118), StringTable.ns(-1266311758)
                        value = StringTable.ns(-1266311912)
                    Case StringTable.ns(-1266311768)
                        value = StringTable.ns(-1266311919)
                    Case Else
                        host.ShowFeedback(StringTable.ns(-1266308548), StringTable.ns(-1266342772), IHost.FeedbackType.Error)
                        handled = True
                        Return host.InvalidEntryErrorMessage
                End Select

                Return value
                'Kid's to Women's
            ElseIf ConvFromStr = StringTable.ns(-1266308157) And ConvToStr = StringTable.ns(-1266342570) Then
                value = res

                ' Uses the same input rows as the previous table. Each row's output is the key the
                ' table from ns(-1266342220) to ns(-1266342570) would give for the matching size.
                Select Case res.ToLower.Trim

                    Case StringTable.ns(-1266308669), StringTable.ns(-1266308455)
                        value = StringTable.ns(-1266308499)
                    Case StringTable.ns(-1266308457)
                        value = StringTable.ns(-1266303678)
                    Case StringTable.ns(-1266308674), StringTable.ns(-1266308468)
                        value = StringTable.ns(-1266308528)
                    Case StringTable.ns(-1266308742)
                        value = StringTable.ns(-1266303686)
                    Case StringTable.ns(-1266308749)
                        value = StringTable.ns(-1266308537)
                    Case StringTable.ns(-1266314119), StringTable.ns(-1266313966)
                        value = StringTable.ns(-1266303694)
                    Case StringTable.ns(-1266313976)
                        value = StringTable.ns(-1266313910)
                    Case StringTable.ns(-1266313983)
                        value = StringTable.ns(-1266303702)
                    Case StringTable.ns(-1266314124), StringTable.ns(-1266313730)
                        value = StringTable.ns(-1266313917)
                    Case StringTable.ns(-1266311929)
                        value = StringTable.ns(-1266313928)
                    Case StringTable.ns(-1266311684)
                        value = StringTable.ns(-1266313935)
                    Case StringTable.ns(-1266312075), StringTable.ns(-1266311691)
                        value = StringTable.ns(-1266313947)
                    Case StringTable.ns(-1266311709)
                        value = StringTable.ns(-1266314761)
                    Case StringTable.ns(-1266311720)
                        value = StringTable.ns(-1266315005)
                    Case StringTable.ns(-1266312096), StringTable.ns(-1266311727)
                        ' This row gives ns(-1266314771), which the branch from ns(-1266342570) to
                        ' ns(-1266342220) accepts together with its alias ns(-1266315162).
                        value = StringTable.ns(-1266314771)
                    Case StringTable.ns(-1266311729)
                        value = StringTable.ns(-1266314789)
                    Case StringTable.ns(-1266312097), StringTable.ns(-1266311740)
                        value = StringTable.ns(-1266311912)
                    Case StringTable.ns(-1266312118), StringTable.ns(-1266311758)
                        value = StringTable.ns(-1266311919)
                    Case StringTable.ns(-1266311768)
                        value = StringTable.ns(-1266311922)
                    Case Else
                        host.ShowFeedback(StringTable.ns(-1266308548), StringTable.ns(-1266342772), IHost.FeedbackType.Error)
                        handled = True
                        Return host.InvalidEntryErrorMessage
                End Select

                Return value
                'Kid's to UK
            ElseIf ConvFromStr = StringTable.ns(-1266308157) And ConvToStr = StringTable.ns(-1266321133) Then
                value = res

                ' The same input rows as the two tables above, now producing keys from the
                ' ns(-1266321133) system.
                Select Case res.ToLower.Trim

                    Case StringTable.ns(-1266308669), StringTable.ns(-1266308455)
                        value = StringTable.ns(-1266308815)
                    Case StringTable.ns(-1266308457)
                        value = StringTable.ns(-1266308817)
                    Case StringTable.ns(-1266308674), StringTable.ns(-1266308468)
                        value = StringTable.ns(-1266308828)
                    Case StringTable.ns(-1266308742)
                        value = StringTable.ns(-1266308846)
                    Case StringTable.ns(-1266308749)
                        value = StringTable.ns(-1266308853)
                    Case StringTable.ns(-1266314119), StringTable.ns(-1266313966)
                        value = StringTable.ns(-1266313740)
                    Case StringTable.ns(-1266313976)
                        value = StringTable.ns(-1266313747)
                    Case StringTable.ns(-1266313983)
                        value = StringTable.ns(-1266313765)
                    Case StringTable.ns(-1266314124), StringTable.ns(-1266313730)
                        value = StringTable.ns(-1266313776)
                    Case StringTable.ns(-1266311929)
                        value = StringTable.ns(-1266314837)
                    Case StringTable.ns(-1266311684)
                        value = StringTable.ns(-1266311775)
                    Case StringTable.ns(-1266312075), StringTable.ns(-1266311691)
                        value = StringTable.ns(-1266314848)
                    Case StringTable.ns(-1266311709)
                        value = StringTable.ns(-1266311777)
                    Case StringTable.ns(-1266311720)
                        value = StringTable.ns(-1266314855)
                    Case StringTable.ns(-1266312096), StringTable.ns(-1266311727)
                        ' From the pair ns(-1266312096)/ns(-1266311727) upward, five rows all
                        ' produce ns(-1266311787), the same single value the other sources reach
                        ' at the top of their range.
                        value = StringTable.ns(-1266311787)
                    Case StringTable.ns(-1266311729)
                        value = StringTable.ns(-1266311787)
                    Case StringTable.ns(-1266312097), StringTable.ns(-1266311740)
                        value = StringTable.ns(-1266311787)
                    Case StringTable.ns(-1266312118), StringTable.ns(-1266311758)
                        value = StringTable.ns(-1266311787)
                    Case StringTable.ns(-1266311768)
                        value = StringTable.ns(-1266311787)
                    Case Else
                        host.ShowFeedback(StringTable.ns(-1266308548), StringTable.ns(-1266342772), IHost.FeedbackType.Error)
                        handled = True
                        Return host.InvalidEntryErrorMessage
                End Select

                Return value

            End If
            'UK to UK
            If ConvFromStr = StringTable.ns(-1266321133) And ConvToStr = StringTable.ns(-1266321133) Then

                Return res
                'UK to Men's
            ElseIf ConvFromStr = StringTable.ns(-1266321133) And ConvToStr = StringTable.ns(-1266342220) Then
                value = res

                ' This source has fourteen rows, and the largest key it accepts is
                ' ns(-1266314855). Sizes that the opposite directions collapse onto
                ' ns(-1266311787) have no row here and fall to Case Else.
                Select Case res.ToLower.Trim

                    ' Inverse example: ns(-1266308815), which the table from ns(-1266342220) gives
                    ' for ns(-1266308482), maps back to ns(-1266308482). ns(-1266308726) is
                    ' accepted as its alias.
                    Case StringTable.ns(-1266308726), StringTable.ns(-1266308815)
                        value = StringTable.ns(-1266308482)
                    Case StringTable.ns(-1266308817)
                        value = StringTable.ns(-1266303623)
                    Case StringTable.ns(-1266308735), StringTable.ns(-1266308828)
                        value = StringTable.ns(-1266308499)
                    Case StringTable.ns(-1266308846)
                        value = StringTable.ns(-1266303678)
                    Case StringTable.ns(-1266314141), StringTable.ns(-1266308853)
                        value = StringTable.ns(-1266308528)
                    Case StringTable.ns(-1266313740)
                        value = StringTable.ns(-1266303686)
                    Case StringTable.ns(-1266314146), StringTable.ns(-1266313747)
                        value = StringTable.ns(-1266308537)
                    Case StringTable.ns(-1266313765)
                        value = StringTable.ns(-1266303694)
                    Case StringTable.ns(-1266314155), StringTable.ns(-1266313776)
                        value = StringTable.ns(-1266313910)
                    Case StringTable.ns(-1266314837)
                        value = StringTable.ns(-1266303702)
                    Case StringTable.ns(-1266312127), StringTable.ns(-1266311775)
                        value = StringTable.ns(-1266313917)
                    Case StringTable.ns(-1266314848)
                        value = StringTable.ns(-1266313928)
                    Case StringTable.ns(-1266312132), StringTable.ns(-1266311777)
                        value = StringTable.ns(-1266313935)
                    Case StringTable.ns(-1266314855)
                        value = StringTable.ns(-1266313947)
                    Case Else
                        host.ShowFeedback(StringTable.ns(-1266308548), StringTable.ns(-1266342772), IHost.FeedbackType.Error)
                        handled = True
                        Return host.InvalidEntryErrorMessage
                End Select

                Return value
                'UK to Women's
            ElseIf ConvFromStr = StringTable.ns(-1266321133) And ConvToStr = StringTable.ns(-1266342570) Then
                value = res

                ' The same fourteen input rows as the previous table, with each output one step
                ' further along the chain. For example, ns(-1266308815) gives ns(-1266308499) here
                ' but ns(-1266308482) for target ns(-1266342220).
                Select Case res.ToLower.Trim

                    Case StringTable.ns(-1266308726), StringTable.ns(-1266308815)
                        value = StringTable.ns(-1266308499)
                    Case StringTable.ns(-1266308817)
                        value = StringTable.ns(-1266303678)
                    Case StringTable.ns(-1266308735), StringTable.ns(-1266308828)
                        value = StringTable.ns(-1266308528)
                    Case StringTable.ns(-1266308846)
                        value = StringTable.ns(-1266303686)
                    Case StringTable.ns(-1266314141), StringTable.ns(-1266308853)
                        value = StringTable.ns(-1266308537)
                    Case StringTable.ns(-1266313740)
                        value = StringTable.ns(-1266303694)
                    Case StringTable.ns(-1266314146), StringTable.ns(-1266313747)
                        value = StringTable.ns(-1266313910)
                    Case StringTable.ns(-1266313765)
                        value = StringTable.ns(-1266303702)
                    Case StringTable.ns(-1266314155), StringTable.ns(-1266313776)
                        value = StringTable.ns(-1266313917)
                    Case StringTable.ns(-1266314837)
                        value = StringTable.ns(-1266313928)
                    Case StringTable.ns(-1266312127), StringTable.ns(-1266311775)
                        value = StringTable.ns(-1266313935)
                    Case StringTable.ns(-1266314848)
                        value = StringTable.ns(-1266313947)
                    Case StringTable.ns(-1266312132), StringTable.ns(-1266311777)
                        value = StringTable.ns(-1266314761)
                    Case StringTable.ns(-1266314855)
                        value = StringTable.ns(-1266315005)
                    Case Else
                        host.ShowFeedback(StringTable.ns(-1266308548), StringTable.ns(-1266342772), IHost.FeedbackType.Error)
                        handled = True
                        Return host.InvalidEntryErrorMessage
                End Select

                Return value
                'UK to Kid's
            ElseIf ConvFromStr = StringTable.ns(-1266321133) And ConvToStr = StringTable.ns(-1266308157) Then
                value = res

                ' The same fourteen rows again. Each output matches what the table from
                ' ns(-1266342220) to ns(-1266308157) gives for the same size; for example,
                ' ns(-1266308815) and ns(-1266308482) both lead to ns(-1266308455).
                Select Case res.ToLower.Trim

                    Case StringTable.ns(-1266308726), StringTable.ns(-1266308815)
                        value = StringTable.ns(-1266308455)
                    Case StringTable.ns(-1266308817)
                        value = StringTable.ns(-1266308457)
                    Case StringTable.ns(-1266308735), StringTable.ns(-1266308828)
                        value = StringTable.ns(-1266308468)
                    Case StringTable.ns(-1266308846)
                        value = StringTable.ns(-1266308742)
                    Case StringTable.ns(-1266314141), StringTable.ns(-1266308853)
                        value = StringTable.ns(-1266308749)
                    Case StringTable.ns(-1266313740)
                        value = StringTable.ns(-1266313966)
                    Case StringTable.ns(-1266314146), StringTable.ns(-1266313747)
                        value = StringTable.ns(-1266313976)
                    Case StringTable.ns(-1266313765)
                        value = StringTable.ns(-1266313983)
                    Case StringTable.ns(-1266314155), StringTable.ns(-1266313776)
                        value = StringTable.ns(-1266313730)
                    Case StringTable.ns(-1266314837)
                        value = StringTable.ns(-1266311929)
                    Case StringTable.ns(-1266312127), StringTable.ns(-1266311775)
                        value = StringTable.ns(-1266311684)
                    Case StringTable.ns(-1266314848)
                        value = StringTable.ns(-1266311691)
                    Case StringTable.ns(-1266312132), StringTable.ns(-1266311777)
                        value = StringTable.ns(-1266311709)
                    Case StringTable.ns(-1266314855)
                        value = StringTable.ns(-1266311720)
                    Case Else
                        host.ShowFeedback(StringTable.ns(-1266308548), StringTable.ns(-1266342772), IHost.FeedbackType.Error)
                        handled = True
                        Return host.InvalidEntryErrorMessage
                End Select

                Return value

            End If

            ' Reached only when convertFrom or convertTo is not one of the four keys from
            ' GetConvertFromList. Those four keys give sixteen ordered pairs, and each pair has a
            ' branch that returns. handled is left unchanged here.
            Return String.Empty

        End Function

        ''' <summary>
        ''' Returns the same StringTable entry that GetConversionInfo puts in ConversionName, so the
        ''' two always report one name.
        ''' </summary>
        ReadOnly Property Name() As String Implements IConversion.Name

            Get
                Return StringTable.ns(-1266312149)
            End Get

        End Property

        ''' <summary>
        ''' Builds a new ConvInfo on each call, so a caller that changes the returned object does
        ''' not affect later calls.
        ''' </summary>
        Public Function GetConversionInfo() As UCPluginBase.ConvInfo Implements IConversion.GetConversionInfo
            Dim CInfo As New ConvInfo

            Dim Inf As String = StringTable.ns(-1266312174)

            CInfo.Common = True
            CInfo.ConversionName = StringTable.ns(-1266312149)
            CInfo.Information = Inf
            ' ConvItems reuses the source list, so the listed items stay in step with the keys
            ' Convert compares against.
            CInfo.ConvItems = GetConvertFromList.ToList
            ' DateAdded is read from DateSource.GetDate() each time this method runs.
            CInfo.DateAdded = DateSource.GetDate()

            Return CInfo

        End Function

        ''' <summary>
        ''' Convert compares against these same four StringTable entries. Changing one of them here
        ''' without changing every branch that uses it would leave that system with no working
        ''' conversions. A new list and array are built on each call.
        ''' </summary>
        Public Function GetConvertFromList() As String() Implements IConversion.GetConvertFromList

            Dim IntLst As New List(Of String)

            IntLst.Add(StringTable.ns(-1266342220))
            IntLst.Add(StringTable.ns(-1266342570))
            IntLst.Add(StringTable.ns(-1266308157))
            IntLst.Add(StringTable.ns(-1266321133))

            Return IntLst.ToArray

        End Function

        ''' <summary>
        ''' The targets are the same four keys. That is why every source group includes a
        ''' same-system case and a table for each of the other three targets.
        ''' </summary>
        Public Function GetConvertToList() As String() Implements IConversion.GetConvertToList

            Return GetConvertFromList()

        End Function

        ''' <summary>
        ''' Nothing to prepare, because the class keeps no fields.
        ''' </summary>
        Public Sub Initialize(ByRef host As IHost) Implements IConversion.Initialize

        End Sub

        ''' <summary>
        ''' Fixed StringTable text that does not depend on which pair is being converted.
        ''' </summary>
        ReadOnly Property GetExtraInfo() As String Implements IConversion.GetExtraInfo

            Get
                Return StringTable.ns(-1266312641)
            End Get

        End Property

        ''' <summary>
        ''' False: this class does not replace the default validation with its own.
        ''' </summary>
        ReadOnly Property OverrideDefaultValidation() As Boolean Implements IConversion.OverrideDefaultValidation

            Get
                Return False
            End Get

        End Property

        ''' <summary>
        ''' The body has no Return statement, so in Visual Basic the function yields the Boolean
        ''' default, False.
        ''' </summary>
        Public Function PerformValidation(host As IHost) As Boolean Implements IConversion.PerformValidation

        End Function

        ''' <summary>
        ''' Saving is allowed; with no fields, the class has nothing of its own to add to a saved
        ''' state.
        ''' </summary>
        ReadOnly Property AllowsSave() As Boolean Implements IConversion.AllowsSave

            Get
                Return True
            End Get

        End Property

        ReadOnly Property OverrideDefaultOpen() As Boolean Implements IConversion.OverrideDefaultOpen

            Get
                Return False
            End Get

        End Property

        ReadOnly Property OverrideDefaultSave() As Boolean Implements IConversion.OverrideDefaultSave

            Get
                Return False
            End Get

        End Property

        ''' <summary>
        ''' No work before saving; Convert works only from its arguments.
        ''' </summary>
        Public Sub BeforeSave(ByRef currentState As State, host As IHost) Implements IConversion.BeforeSave

        End Sub

        ''' <summary>
        ''' Nothing to restore after opening, for the same reason.
        ''' </summary>
        Public Sub AfterOpen(currentState As State, host As IHost) Implements IConversion.AfterOpen

        End Sub

        ''' <summary>
        ''' Every lookup uses the tables in Convert, so no network access is involved.
        ''' </summary>
        ReadOnly Property NeedsInternet() As Boolean Implements IConversion.NeedsInternet

            Get
                Return False
            End Get

        End Property

        ''' <summary>
        ''' Nothing means no extra arguments are defined, which matches Convert never reading
        ''' otherArgs.
        ''' </summary>
        Public Function DefineOtherArgs() As String() Implements IConversion.DefineOtherArgs

            Return Nothing

        End Function

        ''' <summary>
        ''' Left False; each reversed pair of keys has its own table in Convert.
        ''' </summary>
        ReadOnly Property DisableInvert() As Boolean Implements IConversion.DisableInvert

            Get
                Return False
            End Get

        End Property

        ''' <summary>
        ''' Nothing to release, since Initialize set nothing up.
        ''' </summary>
        Public Sub DeInitialize(ByRef host As IHost) Implements IConversion.DeInitialize

        End Sub

        ''' <summary>
        ''' Fixed True, whatever the conversion returns.
        ''' </summary>
        ReadOnly Property DisableZeroResultDialogue() As Boolean Implements IConversion.DisableZeroResultDialogue

            Get
                Return True
            End Get

        End Property

    End Class
End Namespace
