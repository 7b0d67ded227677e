''' <summary>
''' Keeps the back/forward history of conversions for the main screen
''' </summary>
''' <remarks></remarks>
Partial Public Module HistoryManager

    ''' <summary>
    ''' The stack holds each accepted conversion with the newest on top, so enumerating it or
    ''' calling ToList yields newest first. historyEntries is rebuilt from that enumeration and is
    ''' kept newest first between calls. currentIndex counts in the opposite, oldest-first order: 0
    ''' is the oldest entry, Count - 1 is the newest, and -1 means the history is empty.
    ''' </summary>
    Private historyStack As New Stack(Of FormattedNumber)
    Private historyEntries As New List(Of HistoryItem)
    Private currentIndex As Integer = -1

    ''' <summary>
    ''' Returns the live stack itself, so a caller that pushes or clears it changes the history
    ''' without rebuilding historyEntries.
    ''' </summary>
    Public Function GetHistoryStack() As Stack(Of FormattedNumber)
        Return historyStack
    End Function

    ''' <summary>
    ''' Adds a conversion to the history unless it is already there
    ''' </summary>
    ''' <param name="mainScreen"></param>
    ''' <param name="number"></param>
    ''' <remarks></remarks>
    Public Sub PushEntry(ByVal mainScreen As Universal_Converter.frmMainScreen, ByVal number As FormattedNumber)
        ' Numbers whose flag is set are ignored, and so are numbers whose converter does not allow
        ' saving.
        If Not number.IsFlagSet() Then
            Dim request As ConversionRequest = number.GetUnit()
            If Not request.GetConverter().AllowsSave Then
                Return
            End If
            ' A duplicate has the same unit and the same original text as an existing entry. It is
            ' dropped without becoming current and without moving to the top.
            For Each entry As HistoryItem In historyEntries
                Dim entryDocument As FormattedNumber = entry.GetDocument()
                If entryDocument.GetUnit() = number.GetUnit() Then
                    If entry.GetDocument().GetOriginalText() = number.GetOriginalText() Then
                        Return
                    End If
                End If
            Next
            ' The new number becomes the newest entry, and Count - 1 is its oldest-first index.
            ' The entries must be rebuilt before UpdateNavigationState, because that method fills
            ' the list on the main screen from GetPathList.
            historyStack.Push(number)
            currentIndex = historyStack.Count - 1
            DateSource.SetLastItem(number)
            RebuildEntries()
            UpdateNavigationState(mainScreen)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the history stack without the current entry and restores the main screen
    ''' </summary>
    ''' <param name="mainScreen"></param>
    ''' <remarks></remarks>
    Public Sub RestoreStack(ByVal mainScreen As Universal_Converter.frmMainScreen)
        ' Removes the entry that matches the unit and original text of DateSource's formatted
        ' number, then makes the newest remaining entry current.
        Dim entries As List(Of FormattedNumber) = historyStack.ToList()
        Dim current As FormattedNumber = Nothing
        For Each entry As FormattedNumber In entries
            ' The unit and the original text are compared. If several entries match, the last one in
            ' newest-first order, which is the oldest, is removed.
            If entry.GetUnit() = DateSource.GetFormattedNumber().GetUnit() AndAlso entry.GetOriginalText() = DateSource.GetFormattedNumber().GetOriginalText() Then
                current = entry
            End If
        Next
        ' An entry is removed only when the loop found a match; otherwise every entry is pushed
        ' back unchanged.
        If current.GetUnit() <> Nothing Then
            entries.Remove(current)
        End If
        ' The list is reversed to oldest first before pushing, so the newest entry ends up on top
        ' again. For example, [C, B, A] with B removed becomes [C, A], then [A, C], and pushing A
        ' and then C leaves C on top.
        entries.Reverse()
        historyStack.Clear()
        For Each entry As FormattedNumber In entries
            historyStack.Push(entry)
        Next
        currentIndex = historyStack.Count - 1
        RebuildEntries()
        ' The entries are reversed to oldest first so that currentIndex (Count - 1) addresses the
        ' newest entry. They are reversed back afterwards so the rest of the module still sees
        ' newest first.
        If currentIndex > -1 Then
            historyEntries.Reverse()
            ConversionManager.RestoreMainScreen(mainScreen, historyEntries(currentIndex).GetDocument())
            historyEntries.Reverse()
        End If
        UpdateNavigationState(AppInstances.GetFormInstances().GetMainScreenForm())
    End Sub

    ''' <summary>
    ''' Rebuilds the list of history entries from the stack
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RebuildEntries()
        historyEntries.Clear()
        Dim label As String
        ' The label joins the converter name, target, tag, source and original text, each after
        ' the same string replacement.
        For Each number As FormattedNumber In GetHistoryStack()
            label = number.GetUnit().GetConverter().Name & StringTable.ns(-1266376698) & _
                number.GetUnit().GetTarget().ToString().Replace(StringTable.ns(-1266324476), StringTable.ns(-1266325861)) & StringTable.ns(-1266376469) & _
                number.GetUnit().GetTag().ToString().Replace(StringTable.ns(-1266324476), StringTable.ns(-1266325861)) & StringTable.ns(-1266376484) & _
                number.GetUnit().GetSource().ToString().Replace(StringTable.ns(-1266324476), StringTable.ns(-1266325861)) & StringTable.ns(-1266376515) & _
                number.GetOriginalText().Replace(StringTable.ns(-1266324476), StringTable.ns(-1266325861))
            ' Contains and Remove use the structure's default field-by-field equality. An
            ' identical earlier entry is therefore taken out and re-added at the end, so an item
            ' appears only once, at its oldest position.
            If historyEntries.Contains(New HistoryItem(number, label)) Then
                historyEntries.Remove(New HistoryItem(number, label))
            End If
            historyEntries.Add(New HistoryItem(number, label))
        Next
    End Sub

    Public Function GetPathList() As List(Of String)
        Dim paths As New List(Of String)
        ' The entries are rebuilt lazily when empty. The returned paths are in newest-first order,
        ' the same order as historyEntries.
        If historyEntries.Count = 0 Then
            RebuildEntries()
        End If
        For Each entry As HistoryItem In historyEntries
            paths.Add(entry.GetPath())
        Next
        Return paths
    End Function

    ''' <summary>
    ''' Returns the oldest-first index of the oldest entry with the same unit, which is the form
    ''' NavigateToIndex expects. Returns 0 when nothing matches, the same value as a match on the
    ''' oldest entry.
    ''' </summary>
    Public Function FindEntryIndex(ByVal number As FormattedNumber) As Integer
        historyEntries.Reverse()
        For Each entry As HistoryItem In historyEntries
            If number.GetUnit() = entry.GetDocument().GetUnit() Then
                Dim index As Integer = historyEntries.IndexOf(entry)
                historyEntries.Reverse()
                Return index
            End If
        Next
        historyEntries.Reverse()
        Return 0
    End Function

    ''' <summary>
    ''' Works like FindEntryIndex but compares display paths; it also returns 0 when there is no
    ''' match.
    ''' </summary>
    Public Function FindPathIndex(ByVal path As String) As Integer
        historyEntries.Reverse()
        For Each entry As HistoryItem In historyEntries
            If path = entry.GetPath() Then
                Dim index As Integer = historyEntries.IndexOf(entry)
                historyEntries.Reverse()
                Return index
            End If
        Next
        historyEntries.Reverse()
        Return 0
    End Function

    ''' <summary>
    ''' Searches newest first and returns Nothing when no path matches.
    ''' </summary>
    Public Function FindDocumentByPath(ByVal path As String) As FormattedNumber
        For Each entry As HistoryItem In historyEntries
            If entry.GetPath() = path Then
                Return entry.GetDocument()
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Enables the back and forward controls according to the position in the history
    ''' </summary>
    ''' <param name="mainScreen"></param>
    ''' <remarks></remarks>
    Public Sub UpdateNavigationState(ByVal mainScreen As Universal_Converter.frmMainScreen)
        With mainScreen
            .GetTemplateList().Items.Clear()
            If historyStack.Count > 0 Then
                .GetTemplateList().Items.AddRange(GetPathList().ToArray())
            End If
            ' With a single entry, neither pair of stepping controls is enabled and currentIndex
            ' is forced to 0. ToolbarButton5 and MenuItem24 stay enabled whenever at least one
            ' entry exists.
            If historyStack.Count = 1 Then
                currentIndex = 0
                .GetToolButton1().Enabled = False
                .GetMenuItem23().Enabled = False
                .GetToolButton2().Enabled = False
                .GetMenuItem25().Enabled = False
                .GetToolbarButton5().Enabled = True
                .GetMenuItem24().Enabled = True
            ElseIf historyStack.Count = 0 Then
                ' An empty history resets currentIndex to -1 and resets the main screen.
                currentIndex = -1
                .GetToolButton1().Enabled = False
                .GetMenuItem23().Enabled = False
                .GetToolButton2().Enabled = False
                .GetMenuItem25().Enabled = False
                .GetToolbarButton5().Enabled = False
                .GetMenuItem24().Enabled = False
                AppUtilities.ResetMainScreen(mainScreen)
            Else
                ' ToolButton1 and MenuItem23 are enabled when currentIndex is above 0. ToolButton2
                ' and MenuItem25 are enabled when it is below Count - 1. For example, with Count 3
                ' and currentIndex 1, all of them are enabled.
                Select Case currentIndex
                    Case 0
                        .GetToolButton1().Enabled = False
                        .GetMenuItem23().Enabled = False
                        .GetToolButton2().Enabled = True
                        .GetMenuItem25().Enabled = True
                        .GetToolbarButton5().Enabled = True
                        .GetMenuItem24().Enabled = True
                    Case GetHistoryStack().Count - 1
                        .GetToolButton1().Enabled = True
                        .GetMenuItem23().Enabled = True
                        .GetToolButton2().Enabled = False
                        .GetMenuItem25().Enabled = False
                        .GetToolbarButton5().Enabled = True
                        .GetMenuItem24().Enabled = True
                    Case Else
                        .GetToolButton1().Enabled = True
                        .GetMenuItem23().Enabled = True
                        .GetToolButton2().Enabled = True
                        .GetMenuItem25().Enabled = True
                        .GetToolbarButton5().Enabled = True
                        .GetMenuItem24().Enabled = True
                End Select
            End If
        End With
    End Sub

    ''' <summary>
    ''' Up goes to the older entry, Down to the newer one.
    ''' </summary>
    Public Enum NavigationDirection
        ''' <summary>
        ''' The value is added directly to currentIndex, so Up moves toward index 0, the oldest
        ''' entry.
        ''' </summary>
        Up = -1
        Down = 1
    End Enum

    Public Sub Navigate(ByVal mainScreen As Universal_Converter.frmMainScreen, ByVal direction As NavigationDirection)
        ' The new index must stay within 0 to Count - 1; UpdateNavigationState disables the
        ' matching controls at either end. The entries are reversed only for the lookup, which
        ' keeps them newest first afterwards.
        currentIndex += direction
        historyEntries.Reverse()
        ConversionManager.RestoreMainScreen(mainScreen, historyEntries(currentIndex).GetDocument())
        historyEntries.Reverse()
        UpdateNavigationState(mainScreen)
    End Sub

    ''' <summary>
    ''' The index is in oldest-first order, as returned by FindEntryIndex or FindPathIndex.
    ''' </summary>
    Public Sub NavigateToIndex(ByVal mainScreen As Universal_Converter.frmMainScreen, ByVal index As Integer)
        currentIndex = index
        historyEntries.Reverse()
        ConversionManager.RestoreMainScreen(mainScreen, historyEntries(currentIndex).GetDocument())
        historyEntries.Reverse()
        UpdateNavigationState(mainScreen)
    End Sub

End Module
