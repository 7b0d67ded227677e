' Settings dialog whose tree view switches between stacked option panels, bringing the panel named
' by the selected node to the front. The Reading panel's font and opacity controls stay enabled
' only while ckMinimally is checked. Each revert or reset handler writes default values into its
' panel's controls and then calls btApply.PerformClick, so the defaults are committed by whatever
' btApply's Click handler does.
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class Customise
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region "General"
	''' <summary>
	''' Runs on Load as well as on each toggle, so the dependent controls match the checkbox state
	''' from the moment the form opens.
	''' </summary>
	Private Sub appcheck(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load, ckMinimally.CheckedChanged
		tbFontLexia.Enabled = ckMinimally.Checked
		num_FontLexia.Enabled = ckMinimally.Checked
		num_OpacityOnMinimize.Enabled = ckMinimally.Checked
		tb_OpacityOnMinimize.Enabled = ckMinimally.Checked


	End Sub
    Private Sub Cust5_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
		' Setting SelectedNode raises AfterSelect, which brings the matching panel to the front,
		' so a panel is always visible when the form appears.
		tvCustomise.SelectedNode = tvCustomise.Nodes(0)
	End Sub
#End Region
#Region "Treeview"
    Private Sub btCloseCustomise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		pnlUpdateFiletypes.Visible = False
		kbUpdateFiletypes.Enabled = False
	End Sub

    Private Sub tvCustomise_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvCustomise.AfterSelect
		Dim selected As String
		selected = tvCustomise.SelectedNode.Text
		' Matching uses the node's exact Text, so renaming a tree node without changing its Case
		' here sends it to the Else branch, which shows the General panel.
		Select Case selected
			Case "General"
				pnlGeneral.BringToFront()
			Case "Conversions"
				pnlConversion.BringToFront()
			Case "Currency"
				pnlCurrency.BringToFront()
			Case "Open Format"
				pnlOpenFormat.BringToFront()
			Case "Reading"
				pnlReading.BringToFront()
			Case "Tabs"
				pnlTabOrder.BringToFront()
			Case "Hotkeys"
				pnlHotkeys.BringToFront()
			Case "Save Format"
				pnlSaveformat.BringToFront()
			Case Else
				pnlGeneral.BringToFront()
		End Select
	End Sub
#End Region
#Region "TabOrder"
	Private Sub btDefaultSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetToDefaultSettings.Click
		rbStartuptab.CheckState = CheckState.Checked
		tbStartupTab.Value = 6
		cbStartupTab.SelectedItem = "search"
		rbRememberTab.CheckState = CheckState.Checked
        ' PerformClick raises btApply's Click event, so the reset values go through the same apply
        ' path as a manual click.
        btApply.PerformClick()
	End Sub
	Private Sub btRevertTabOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		rbCustomTabOrder.CheckState = CheckState.Unchecked
		rbDefaultTabOrder.CheckState = CheckState.Checked
		btApply.PerformClick()
	End Sub
    Private Sub btRevert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		lbDragTab.BackColor = Color.White
		kpLanguageEdit.LanguageExpandingEditbox.BackColor = Color.White
		lbTabPreview.Font = New Font("Trebuchet MS", 9, FontStyle.Bold)
		kpLanguageEdit.LanguageExpandingEditbox.Font = New Font("Trebuchet MS", 9, FontStyle.Bold)
        btApply.PerformClick()
	End Sub
#End Region
#Region "Hotkeys"
    Private Sub btRevertHotkey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		' Only indices 0 to 11 have a Case, so if the collection holds more than twelve boxes, the
		' extra ones keep their current selection.
		For i = 0 To cbHotkeys.Count - 1
			Select Case i
				Case 0
					cbHotkeys.Item(0).SelectedItem = "A"
				Case Is = 1
					cbHotkeys.Item(1).SelectedItem = "B"
				Case Is = 2
					cbHotkeys.Item(2).SelectedItem = "C"
				Case Is = 3
					cbHotkeys.Item(3).SelectedItem = "Spacebar"
				Case Is = 4
					cbHotkeys.Item(4).SelectedItem = "E"
				Case Is = 5
					cbHotkeys.Item(5).SelectedItem = "F"
				Case Is = 6
					cbHotkeys.Item(6).SelectedItem = "1"
				Case Is = 7
					cbHotkeys.Item(7).SelectedItem = "2"
				Case Is = 8
					cbHotkeys.Item(8).SelectedItem = "3"
				Case Is = 9
					cbHotkeys.Item(9).SelectedItem = "4"
				Case Is = 10
					cbHotkeys.Item(10).SelectedItem = "5"
				Case Is = 11
					cbHotkeys.Item(11).SelectedItem = "6"
			End Select
		Next
        btApply.PerformClick()
	End Sub

#End Region
#Region "Reading"
	Private Sub btRevertReading_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		ckClipboardMonitoring.CheckState = CheckState.Checked
		ckNewDocAutomatic.CheckState = CheckState.Checked
		ckEnterMoveToNext.CheckState = CheckState.Checked
		' If the box was checked, unchecking it raises CheckedChanged, which runs appcheck and
		' disables the font and opacity controls.
		ckMinimally.CheckState = CheckState.Unchecked
		tbFontLexia.Text = ""
		num_FontLexia.Value = 80
		' The numeric literal is implicitly converted to the string "30000".
		tbSpeedLexia.Text = 30000

        btApply.PerformClick()
	End Sub


#End Region
End Class
