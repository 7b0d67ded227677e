' Lets the user pick a conversion type, either from the A-to-Z panel or from the list panel, and
' hands the choice to ConversionManager for the main screen form. Two radio buttons switch between
' the panels, and only list mode shows the OK button. The OK button, the Enter key and a
' double-click all route through FinishDialog. ShowDialog resets the selection before the form
' appears. Disposal clears the form reference that ConversionManager keeps.
Imports DevExpress.XtraEditors

Public Class frmSelectConversion
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        lstConversionTypes.FullRowSelect = True
        lstConversionTypes.View = View.Details

        radAtoZ.Checked = True

        btnOK.Visible = False
        pnlAtoZ.Visible = True

        pnlList.Visible = False

        btnCancel.Focus()

        Me.Refresh()
        Me.Focus()
    End Sub

    Private Sub ToggleControlPanel(ByVal sender As Object, ByVal e As EventArgs) Handles radAtoZ.CheckedChanged
        If radAtoZ.Checked = True Then
            pnlAtoZ.Visible = True
            pnlList.Visible = False
        End If

        ' OK stays hidden in A-to-Z mode, so a choice there is confirmed by a double-click or
        ' Enter.
        btnOK.Visible = False

        btnCancel.Focus()
        Me.Refresh()
    End Sub

    Private Sub ToggleControlPanel2(ByVal sender As Object, ByVal e As EventArgs) Handles radList.CheckedChanged
        If radList.Checked = True Then
            pnlList.Visible = True
            pnlAtoZ.Visible = False
        End If

        ' List mode needs an explicit confirm, so OK is shown and given focus.
        btnOK.Visible = True
        btnOK.Focus()

        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Because this shadows rather than overrides, the reset runs only when the call goes through a
    ''' frmSelectConversion reference. Window drawing is locked while ResetConversionSelection runs
    ''' and unlocked before the modal show.
    ''' </summary>
    Public Shadows Function ShowDialog() As System.Windows.Forms.DialogResult
        DateSource.LockWindowUpdate(Me.Handle)
        AppUtilities.ResetConversionSelection(Me)
        DateSource.LockWindowUpdate(IntPtr.Zero)
        Return MyBase.ShowDialog()
    End Function

    Private Sub FinishDialog()
        ' Only the first selected item's text is passed on. With no selection, a warning is shown
        ' and the main screen is left untouched.
        If lstConversionTypes.SelectedItems.Count > 0 Then
            Dim instances As AppInstances.FormInstances = AppInstances.GetFormInstances()
            Dim mainScreen As frmMainScreen = instances.GetMainScreenForm()
            ConversionManager.SelectConversion(mainScreen, lstConversionTypes.SelectedItems(0).Text)
            ' The main screen form is stored back into the shared instances after SelectConversion
            ' has worked on it.
            instances.SetMainScreenForm(mainScreen)
        Else
            XtraMessageBox.Show("There are no templates in the list.", "No items to convert", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        FinishDialog()
    End Sub

    Private Sub ConversionTypeList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstConversionTypes.KeyDown
        If e.KeyCode = Keys.Enter Then
            If lstConversionTypes.SelectedItems IsNot Nothing Then
                FinishDialog()
            End If
        End If
    End Sub

    Private Sub frmSelectConversion_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' ConversionManager's reference is cleared so it no longer holds this disposed form.
        ConversionManager.SetSelectConversionForm(Nothing)
    End Sub

    Private Sub ConversionTypeList_MouseDoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstConversionTypes.DoubleClick
        FinishDialog()
    End Sub

    ' The category tabs and the list that ConversionManager fills.
    Friend Function GetConversionTypesTab() As DevExpress.XtraTab.XtraTabControl
        Return tabConversionTypes
    End Function

    Friend Function GetConversionList() As OwnerDrawListView
        Return lstConversionTypes
    End Function
End Class
