' Handles the user actions of the report editor form around its rich text document control:
' formatting commands, status-bar line, column and lock-key indicators, RTF loading, spell-check
' corrections, the replace dialog and link clicks. Each menu handler here forwards to its toolbar
' button through PerformClick, so a command's logic lives in one place. The Checked flags of the
' toolbar buttons and menu items are shared state, kept in step by hand, and the alignment, list
' and script handlers read them to decide whether to switch a format on or off. Most editing
' actions end with UpdateUndoRedo so the undo and redo controls match what the document control
' can do. The Load handler wires the spell-check events, fills the font list and sets defaults
' before editing starts.
Imports DevExpress.XtraEditors
Imports ExtRTB
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Drawing.Text
Imports System.Xml
Imports System.IO
Imports System.IO.IsolatedStorage
Imports System.Drawing
Imports NetSpell.SpellChecker

Partial Public Class ReportViewer
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region "Declarations"

    ''' <summary>
    ''' When True, FontSize_Changed returns before applying any size, even when the size box has
    ''' text.
    ''' </summary>
    Private bzv As Boolean
#End Region

#Region "Format"
    ''' <summary>
    ''' Toggles right alignment of the selected paragraphs,
    ''' falling back to left alignment.
    ''' </summary>
    ''' <param name="e"></param>
    ''' <param name="s"></param>
    ''' <remarks></remarks>
    Private Sub AlignRight_Click(ByVal e As Object, ByVal s As System.EventArgs)
        ' An unchecked right button means right alignment is being switched on; a checked one
        ' means it is being switched off, and the paragraph falls back to left rather than keeping
        ' its old alignment. Both branches set all four buttons and all four menu items, so
        ' exactly one of each group stays checked.
        If btnAlignRight.Checked = False Then
            rtbDocument.SelectionAlignment = AdvRTB.RichTextAlign.Right
            btnAlignRight.Checked = True
            btnAlignLeft.Checked = False
            btnAlignCenter.Checked = False
            btnAlignJustify.Checked = False
            mnuAlignLeft.Checked = False
            mnuAlignCenter.Checked = False
            mnuAlignRight.Checked = True
            mnuAlignJustify.Checked = False
        Else
            rtbDocument.SelectionAlignment = AdvRTB.RichTextAlign.Left
            btnAlignLeft.Checked = True
            btnAlignCenter.Checked = False
            btnAlignRight.Checked = False
            btnAlignJustify.Checked = False
            mnuAlignLeft.Checked = True
            mnuAlignCenter.Checked = False
            mnuAlignRight.Checked = False
            mnuAlignJustify.Checked = False
        End If
        ' Changing alignment adds an undo step, so the undo and redo state is read again.
        UpdateUndoRedo()
    End Sub

    Private Sub mnuCut_Click(ByVal e As Object, ByVal s As System.EventArgs)
        ' Each menu command below clicks its toolbar twin, so any change to a command's behaviour
        ' belongs in the button's handler.
        btnCut.PerformClick()
    End Sub

    Private Sub mnuCopy_Click(ByVal e As Object, ByVal s As System.EventArgs)
        btnCopy.PerformClick()
    End Sub

    Private Sub mnuPaste_Click(ByVal e As Object, ByVal s As System.EventArgs)
        btnPaste.PerformClick()
    End Sub

    Private Sub mnuUndo_Click(ByVal e As Object, ByVal s As System.EventArgs)
        ' Undo and redo are followed by a refresh here as well, since they change what can be
        ' undone or redone next.
        btnUndo.PerformClick()
        UpdateUndoRedo()
    End Sub

    Private Sub mnuRedo_Click(ByVal e As Object, ByVal s As System.EventArgs)
        btnRedo.PerformClick()
        UpdateUndoRedo()
    End Sub

    Private Sub mnuFind_Click(ByVal e As Object, ByVal s As System.EventArgs)
        btnFind.PerformClick()
    End Sub

    Private Sub mnuSelectAll_Click(ByVal e As Object, ByVal s As System.EventArgs)
        btnSelectAll.PerformClick()
    End Sub

    Private Sub Bullets_Click(ByVal e As Object, ByVal s As System.EventArgs)
        Try
            ' Bullets and numbering exclude each other: turning either on unchecks the other, and
            ' clicking the checked one removes the list entirely by setting the list type to None.
            If btnBullets.Checked Then
                btnBullets.Checked = False
                btnNumbering.Checked = False
                Dim noList As New AdvRTB.ParaListStyle
                noList.Type = AdvRTB.ParaListStyle.ListType.None
                noList.Style = AdvRTB.ParaListStyle.ListStyle.NumberAndParenthesis
                rtbDocument.SelectionListType = noList
            Else
                btnBullets.Checked = True
                btnNumbering.Checked = False
                Dim bulletList As New AdvRTB.ParaListStyle
                bulletList.Type = AdvRTB.ParaListStyle.ListType.Bullet
                bulletList.Style = AdvRTB.ParaListStyle.ListStyle.NumberAndParenthesis
                rtbDocument.SelectionListType = bulletList
            End If
        Catch ex As Exception
        End Try
        UpdateUndoRedo()
    End Sub

    Private Sub Numbering_Click(ByVal e As Object, ByVal s As System.EventArgs)
        Try
            ' Mirrors Bullets_Click, but an Arabic list uses the number-in-parenthesis style
            ' instead of a bullet.
            If btnNumbering.Checked Then
                btnBullets.Checked = False
                btnNumbering.Checked = False
                Dim noList As New AdvRTB.ParaListStyle
                noList.Type = AdvRTB.ParaListStyle.ListType.None
                noList.Style = AdvRTB.ParaListStyle.ListStyle.NumberAndParenthesis
                rtbDocument.SelectionListType = noList
            Else
                btnBullets.Checked = False
                btnNumbering.Checked = True
                Dim numberList As New AdvRTB.ParaListStyle
                numberList.Type = AdvRTB.ParaListStyle.ListType.Arabic
                numberList.Style = AdvRTB.ParaListStyle.ListStyle.NumberInParenthesis
                rtbDocument.SelectionListType = numberList
            End If
        Catch ex As Exception
        End Try
        UpdateUndoRedo()
    End Sub

    Private Sub mnuPrint_Click(ByVal e As Object, ByVal s As System.EventArgs)
        btnPrint.PerformClick()
    End Sub
#End Region

#Region "RTB Custom Methods"
#Region "Font/Back/ForeColor/Size"
    ''''''''''''''''' Custom FONT and COLOR Methods '''''''''''''''''''
    ''' <summary>
    ''' Changes the Fontsize of the selected text 
    ''' according to Userinput, it must be a valid number.
    ''' </summary>
    ''' <param name="e"></param>
    ''' <param name="s"></param>
    ''' <remarks></remarks>
    Private Sub FontSize_Changed(ByVal e As Object, ByVal s As System.EventArgs)
        ' An empty box is ignored so that clearing the field while typing does not raise an error.
        ' Valid text is trimmed and converted with CSng, so " 14.5 " gives 14.5 points; the
        ' current selection font name is kept and only the size changes.
        If Not String.IsNullOrEmpty(cboFontSize.Text) Then
            If bzv Then
                Exit Sub
            End If
            Try
                Cursor.Current = Cursors.WaitCursor
                ' Text that is not a valid size, or a selection without a single font, throws. The
                ' catch below clears the box and returns without updating undo/redo.
                rtbDocument.SelectionFont2 = New Font(rtbDocument.SelectionFont2.Name, CSng(cboFontSize.Text.Trim))
                Cursor.Current = Cursors.Default
                rtbDocument.Refresh()
            Catch ex As Exception
                XtraMessageBox.Show(bt.ant(865358956), "Information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cboFontSize.Text = String.Empty
                cboFontSize.Focus()
                Exit Sub
            End Try
            UpdateUndoRedo()
        End If
    End Sub

    Private Sub FontColor_Changed(ByVal e As Object, ByVal s As System.EventArgs)
        Try
            ' On failure the message is shown and the undo state is left as it was.
            rtbDocument.SelectionColor2 = clrFontColor.Color
        Catch ex As Exception
            XtraMessageBox.Show(bt.ant(865359292), "Information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
        UpdateUndoRedo()
    End Sub
#End Region

#Region "RTB Properties Methods"
    Private Sub Document_SelectionChanged(ByVal e As Object, ByVal s As System.EventArgs)
        ' Refreshes the formatting controls for the new selection and then the undo and redo
        ' controls.
        SelectChanged()
        UpdateUndoRedo()
    End Sub

    Private Sub Document_MouseClick(ByVal e As Object, ByVal s As MouseEventArgs)
        ' A mouse click only refreshes the formatting controls; the undo and redo state is left as
        ' it was.
        SelectChanged()
    End Sub

    Private Sub Document_KeyPress(ByVal e As Object, ByVal s As KeyPressEventArgs)
        ' The line and column labels are rebuilt from a fixed prefix plus the control's current
        ' caret position each time, so they never hold a stale count.
        lblLine.Text = bt.ant(865359266) & rtbDocument.GetLinePosition.ToString
        lblColumn.Text = bt.ant(865359313) & rtbDocument.GetColumnPosition.ToString
        SelectChanged()
    End Sub

    Private Sub Document_Changed(ByVal e As Object, ByVal s As System.EventArgs)
        lblLine.Text = bt.ant(865359266) & rtbDocument.GetLinePosition.ToString
        lblColumn.Text = bt.ant(865359313) & rtbDocument.GetColumnPosition.ToString
        ' Text changes reuse the selection-changed path so both the formatting controls and the
        ' undo and redo state follow the edit.
        Document_SelectionChanged(Me, EventArgs.Empty)
    End Sub

    Private Sub Document_Enter(ByVal e As Object, ByVal s As System.EventArgs)
        lblLine.Text = bt.ant(865359266) & rtbDocument.GetLinePosition.ToString
        lblColumn.Text = bt.ant(865359313) & rtbDocument.GetColumnPosition.ToString
        SelectChanged()
    End Sub

    Private Sub Document_MouseDown(ByVal e As Object, ByVal s As MouseEventArgs)
        lblLine.Text = bt.ant(865359266) & rtbDocument.GetLinePosition.ToString
        lblColumn.Text = bt.ant(865359313) & rtbDocument.GetColumnPosition.ToString
        ' A mouse press moves the caret, so positions are refreshed together with the full
        ' selection-changed path.
        Document_SelectionChanged(Me, EventArgs.Empty)
    End Sub
#End Region
#End Region

#Region "Form Methods"
    ''' <summary>
    ''' Asks to save unsaved changes before the form closes.
    ''' </summary>
    ''' <param name="e"></param>
    ''' <param name="s"></param>
    ''' <remarks></remarks>
    Private Sub ReportViewer_FormClosing(ByVal e As Object, ByVal s As FormClosingEventArgs) Handles Me.FormClosing
        ' Only a document with unsaved edits prompts. Load sets Modified to False, so a freshly
        ' loaded report closes without asking.
        If rtbDocument.Modified Then
            Select Case XtraMessageBox.Show(bt.ant(865359302), bt.ant(865358180), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case DialogResult.Yes
                    ' Saving goes through the save button's handler. The close then goes on,
                    ' because Cancel is not set on this path.
                    btnSave.PerformClick()
                Case DialogResult.No
                Case DialogResult.Cancel
                    ' Setting Cancel keeps the form open with its edits.
                    s.Cancel = True
            End Select
        End If
    End Sub
#End Region

#Region "Insert/Num/Caps Lock indicators"
    ''' <summary>
    ''' Refreshes all three lock labels together. It is called on activation because the keys may
    ''' have been toggled while another window had focus.
    ''' </summary>
    Private Sub UpdateLockIndicators()
        UpdateInsertIndicator()
        UpdateNumLockIndicator()
        UpdateCapsLockIndicator()
    End Sub

    Private Sub UpdateInsertIndicator()
        ' A nonzero key state counts as on; the text of the label for each state comes from
        ' bt.ant.
        Dim isOn As Boolean = GetKeyState(Keys.Insert) <> 0
        If isOn Then
            lblInsert.Text = bt.ant(865359126)
        Else
            lblInsert.Text = bt.ant(865354379)
        End If
        ' Each indicator update repaints the whole form so the status bar change shows at once.
        Me.Refresh()
    End Sub

    Private Sub UpdateNumLockIndicator()
        Dim isOn As Boolean = GetKeyState(Keys.NumLock) <> 0
        If isOn Then
            lblNumLock.Text = bt.ant(865354416)
        Else
            ' An inactive Num Lock or Caps Lock shows no label text, while Insert always shows one
            ' of two texts.
            lblNumLock.Text = String.Empty
        End If
        Me.Refresh()
    End Sub

    Private Sub UpdateCapsLockIndicator()
        Dim isOn As Boolean = GetKeyState(Keys.CapsLock) <> 0
        If isOn Then
            lblCapsLock.Text = bt.ant(865354456)
        Else
            lblCapsLock.Text = String.Empty
        End If
        Me.Refresh()
    End Sub

    Private Sub ToggleKey(ByVal key As Keys)
        ' Two keybd_event calls for the same key, differing only in their flag value. The click
        ' handlers reread the key state right after, so the label shows whatever state results.
        keybd_event(CByte(key), 69, 1, 0)
        keybd_event(CByte(key), 69, 3, 0)
    End Sub

    Private Sub InsertIndicator_Click(ByVal e As Object, ByVal s As System.EventArgs)
        ToggleKey(Keys.Insert)
        UpdateInsertIndicator()
    End Sub

    Private Sub NumLockIndicator_Click(ByVal e As Object, ByVal s As System.EventArgs)
        ToggleKey(Keys.NumLock)
        UpdateNumLockIndicator()
    End Sub

    Private Sub CapsLockIndicator_Click(ByVal e As Object, ByVal s As System.EventArgs)
        ToggleKey(Keys.CapsLock)
        UpdateCapsLockIndicator()
    End Sub

    Private Sub ReportViewer_Activated(ByVal e As Object, ByVal s As System.EventArgs) Handles Me.Activated
        UpdateLockIndicators()
    End Sub

    Private Sub ReportViewer_KeyUp(ByVal e As Object, ByVal s As KeyEventArgs) Handles Me.KeyUp
        ' Insert is compared by KeyData, which includes modifiers, so Shift+Insert does not update
        ' it; Num Lock and Caps Lock use KeyCode and react with any modifier held. The same test
        ' is repeated for the document and status bar because each control raises its own KeyUp.
        If s.KeyData = Keys.Insert Then
            UpdateInsertIndicator()
        ElseIf s.KeyCode = Keys.NumLock Then
            UpdateNumLockIndicator()
        ElseIf s.KeyCode = Keys.CapsLock Then
            UpdateCapsLockIndicator()
        End If
    End Sub

    Private Sub Document_KeyUp(ByVal e As Object, ByVal s As KeyEventArgs)
        If s.KeyData = Keys.Insert Then
            UpdateInsertIndicator()
        ElseIf s.KeyCode = Keys.NumLock Then
            UpdateNumLockIndicator()
        ElseIf s.KeyCode = Keys.CapsLock Then
            UpdateCapsLockIndicator()
        End If
    End Sub

    Private Sub StatusBar_KeyUp(ByVal e As Object, ByVal s As KeyEventArgs)
        If s.KeyData = Keys.Insert Then
            UpdateInsertIndicator()
        ElseIf s.KeyCode = Keys.NumLock Then
            UpdateNumLockIndicator()
        ElseIf s.KeyCode = Keys.CapsLock Then
            UpdateCapsLockIndicator()
        End If
    End Sub
#End Region

#Region "File Opening/Loading/Saving Methods"
    ''' <summary>
    ''' Loads the rtf from the active AdvRTF.
    ''' </summary>
    ''' <param name="rtf">RTF string</param>
    ''' <remarks></remarks>
    Public Sub LoadRtf(ByVal rtf As String)
        ' Clearing first drops any earlier content before the new RTF is assigned.
        rtbDocument.Clear()
        rtbDocument.Rtf = rtf
    End Sub
#End Region

#Region "RTB Update Methods"
    ''' <summary>
    ''' Updates the Undo/Redo Buttons and Menu Items.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdateUndoRedo()
        ' The button and the menu item are always set together so both surfaces agree.
        If rtbDocument.CanUndo Then
            btnUndo.Enabled = True
            mnuUndo.Enabled = True
        Else
            btnUndo.Enabled = False
            mnuUndo.Enabled = False
        End If
        If rtbDocument.CanRedo Then
            btnRedo.Enabled = True
            mnuRedo.Enabled = True
        Else
            btnRedo.Enabled = False
            mnuRedo.Enabled = False
        End If
        ' The toolbar is repainted so the enabled states show without waiting for a later paint.
        ToolStripMain.Refresh()
    End Sub
#End Region

    ''' <summary>
    ''' Runs once the Form_Load event occurs.
    ''' </summary>
    ''' <param name="e"></param>
    ''' <param name="s"></param>
    ''' <remarks></remarks>
    Private Sub ReportViewer_Load(ByVal e As Object, ByVal s As System.EventArgs) Handles MyBase.Load
        'OPTIONS
        rtbDocument.HideSelection = False

        'No changes have been made since opening
        rtbDocument.Modified = False

        'Allows us to subscribe to the spell checker's events
        AddHandler ay.agm.DeletedWord, AddressOf DeletedWordSelectionFix
        ' Both handlers stay attached for the life of the form; they keep the user's selection in
        ' place when a correction is applied to the document.
        AddHandler ay.agm.ReplacedWord, AddressOf ReplacedWordSelectionFix


        ' The font list is rebuilt from every installed family, and the Using block disposes the
        ' collection once the names are copied.
        cboFontName.Properties.Items.Clear()
        Using mfc As New InstalledFontCollection
            For Each fml As FontFamily In mfc.Families
                cboFontName.Properties.Items.Add(fml.Name)
            Next
        End Using
        'The default font in a lot of office programs
        If rtbDocument.Text = String.Empty Then
            ' Defaults only apply to an empty document, so RTF loaded before the form shows keeps
            ' its own font; the size, colour and name controls are set to match the default.
            rtbDocument.Font = New Font("Arial", 13, FontStyle.Regular)
            cboFontSize.SelectedItem = "13"
            clrFontColor.Color = SystemColors.ControlText
            cboFontName.SelectedItem = "Arial"
        End If

        ' The undo and redo controls start disabled or enabled according to the freshly loaded
        ' document.
        UpdateUndoRedo()
        rtbDocument.Focus()

    End Sub

#Region "Formatting"
    ''' <summary>
    ''' Reverts the selected text back to its original appearance.
    ''' </summary>
    ''' <param name="e"></param>
    ''' <param name="s"></param>
    ''' <remarks></remarks>
    Private Sub ResetFormatting_Click(ByVal e As Object, ByVal s As System.EventArgs)
        ' The reset uses the same Arial 13 regular font that Load applies to an empty document.
        Dim MyFont As New Drawing.Font("Arial", 13, FontStyle.Regular)
        'The default font in a lot of office programs
        rtbDocument.SelectionFont = MyFont
        ' Resetting also sets the background to white, not to whatever colour the control had
        ' before.
        rtbDocument.SelectionColor2 = SystemColors.ControlText
        rtbDocument.SelectionBackColor = Color.White
    End Sub
#End Region

#Region "Spell Checking"
    ''''''''''''''''''''''''''' Spell Checking ''''''''''''''''''''''''''''
    Private Sub SpellCheck_Click(ByVal e As Object, ByVal s As System.EventArgs)
        ' The checker works on the plain Text, not the RTF, so the TextIndex values it reports are
        ' offsets into the control's text and can be used directly with Select.
        ay.agm.Text = rtbDocument.Text
        ay.agm.SpellCheck()
    End Sub

    ''' <summary>
    ''' Handles the deleting event raised by the spell checker
    ''' </summary>
    ''' <param name="e">sender class</param>
    ''' <param name="s">NetSpell.SpellChecker.SpellingEventArgs</param>
    ''' <remarks></remarks>
    Private Sub DeletedWordSelectionFix(ByVal e As Object, ByVal s As NetSpell.SpellChecker.SpellingEventArgs)


        ' Store data about the start and length of the current selection
        Dim selstart As Integer = rtbDocument.SelectionStart
        ' The selection is saved first because deleting the word moves the selection to the
        ' deleted spot.
        Dim sellength As Integer = rtbDocument.SelectionLength

        ' Select (highlight) the text to be replaced
        rtbDocument.Select(s.TextIndex, s.Word.Length)

        ' delete the text (word)
        rtbDocument.SelectedText = String.Empty

        ' If the old selection would now run past the shorter text it collapses to a caret. With
        ' 20 characters, a selection at 15 of length 5 and a 4-character word deleted, 15 + 5 = 20
        ' exceeds 16, so the length becomes 0 and the caret sits at 15.
        If selstart + sellength > rtbDocument.Text.Length Then sellength = 0

        ' restore the original selection
        rtbDocument.Select(selstart, sellength)

    End Sub

    ''' <summary>
    ''' Handles the replaced word event raised by the spell checker
    ''' </summary>
    ''' <param name="e">Sender class</param>
    ''' <param name="s">ReplaceWordEventArgs</param>
    ''' <remarks></remarks>
    Private Sub ReplacedWordSelectionFix(ByVal e As Object, ByVal s As NetSpell.SpellChecker.ReplaceWordEventArgs)

        Dim SelStart As Integer = rtbDocument.SelectionStart
        ' The selection is saved before the word is replaced, for the same reason as in the
        ' deletion handler.
        Dim SelLength As Integer = rtbDocument.SelectionLength

        ' Select (highlight) the text to be replaced
        rtbDocument.Select(s.TextIndex, s.Word.Length)

        ' replace the text (word)
        rtbDocument.SelectedText = s.ReplacementWord

        ' A longer replacement makes the text grow, so the old range usually still fits and is
        ' restored as it was. A shorter one can push its end past the text, and the range then
        ' collapses to a caret at the old start.
        If SelStart + SelLength > rtbDocument.Text.Length Then SelLength = 0

        ' restore the original selection
        rtbDocument.Select(SelStart, SelLength)
    End Sub
#End Region

#Region "Sub/Super Methods"
    ''''''''''''' SUPER-SCRIPT AND SUB-SCRIPT Methods ''''''''''''
    ''' <summary>
    ''' Converts highlighted text to superscript.
    ''' </summary>
    ''' <param name="e"></param>
    ''' <param name="s"></param>
    ''' <remarks></remarks>
    Private Sub Superscript_Click(ByVal e As Object, ByVal s As System.EventArgs)
        ' Superscript and subscript exclude each other: checking superscript unchecks subscript,
        ' and clicking it again only unchecks itself.
        If btnSuperscript.Checked = False Then
            btnSuperscript.Checked = True
            btnSubscript.Checked = False
        Else
            btnSuperscript.Checked = False
        End If
        Dim linee As Integer = rtbDocument.GetLinePosition
        Dim linec As Integer = rtbDocument.GetColumnPosition
        ' After the toggle, superscript is checked only while subscript is not, so the value is 1
        ' when switching on and 0 when switching off. The caret's line and column are saved before
        ' this and restored after it.
        rtbDocument.SelectionSuperScript = If(btnSuperscript.Checked = True AndAlso btnSubscript.Checked = False, 1, 0)
        rtbDocument.GoToLineAndColumn(linee, linec)

    End Sub

    ''' <summary>
    ''' Converts highlighted text to subscript.
    ''' </summary>
    ''' <param name="e"></param>
    ''' <param name="s"></param>
    ''' <remarks></remarks>
    Private Sub Subscript_Click(ByVal e As Object, ByVal s As System.EventArgs)


        ' Mirrors Superscript_Click with the roles of the two buttons swapped.
        If btnSubscript.Checked = False Then
            btnSubscript.Checked = True
            btnSuperscript.Checked = False
        Else
            btnSubscript.Checked = False
        End If
        Dim linee As Integer = rtbDocument.GetLinePosition
        Dim linec As Integer = rtbDocument.GetColumnPosition
        rtbDocument.SelectionSubScript = If(btnSubscript.Checked = True AndAlso btnSuperscript.Checked = False, 1, 0)
        rtbDocument.GoToLineAndColumn(linee, linec)


    End Sub
#End Region


    Private Sub Replace_Click(ByVal e As Object, ByVal s As System.EventArgs)
        ' The dialog is handed the document control itself and shown modally; Using disposes it
        ' once it closes.
        Using replaceForm As New aw(Me.rtbDocument)
            replaceForm.ShowDialog()
        End Using
    End Sub

    Private Sub Document_LinkClicked(ByVal e As Object, ByVal s As LinkClickedEventArgs)
        Try
            Dim link As String = s.LinkText
            ' A link shown as the label text followed by a mail address has that 7-character
            ' prefix removed, and "[at]" is turned back into "@", before the target is built.
            If link.Trim.StartsWith("Email: ") Then
                link = link.Trim.Substring(7)
            End If
            Dim target As String = GetLinkTarget(link.Replace("[at]", "@").Trim)
            If target IsNot Nothing Then
                ' Only a target that passed the scheme check below is started; any exception along
                ' the way is shown as a network connection message.
                Process.Start(target)
            End If
        Catch ex As Exception
            XtraMessageBox.Show("Could not establish a network connection.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Shared Function GetLinkTarget(ByVal link As String) As String
        Dim target As Uri = Nothing
        If Not Uri.TryCreate(link, UriKind.Absolute, target) Then
            Dim prefix As String = If(link.Contains("@"), Uri.UriSchemeMailto & ":", Uri.UriSchemeHttp & Uri.SchemeDelimiter)
            If Not Uri.TryCreate(prefix & link, UriKind.Absolute, target) Then Return Nothing
        End If
        ' Only http, https, ftp and mailto targets are returned; any other scheme, such as file,
        ' gives Nothing, and the click does nothing.
        If target.Scheme = Uri.UriSchemeHttp OrElse target.Scheme = Uri.UriSchemeHttps OrElse
           target.Scheme = Uri.UriSchemeFtp OrElse target.Scheme = Uri.UriSchemeMailto Then
            Return target.AbsoluteUri
        End If
        Return Nothing
    End Function

End Class
