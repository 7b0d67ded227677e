Imports DevExpress.XtraEditors

''' <summary>
''' Dialog that lists the installed conversions, shows one's details and can switch the main screen
''' to it.
''' </summary>
Public Class frmConversionInfo

#Region "Events"

    'When the button to use the selected conversion is clicked
    Private Sub BtnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo.Click

        'Get the selected value of the conversions
        Dim val As Object = Me.cmbConversions.SelectedItem

        'If it is nothing then exit
        If val = Nothing Then
            XtraMessageBox.Show("You need to select a conversion before you can click this button.", _
                                "Select a conversion", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else

            'Otherwise get the conversion and perform the conversion action
            GetConversion(CStr(Me.cmbConversions.SelectedItem))
        End If

    End Sub

    'When the reset button is clicked
    Private Sub BtnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        ResetForm()
    End Sub

    'When the use conversion button is clicked
    Private Sub BtnUseConversion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUseConversion.Click
        UseConversion()
    End Sub

    '-- When the form is loaded --
    Private Sub FrmConversionInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '-- Reset the form --
        ResetForm()
    End Sub

#End Region

#Region "Functions And Subs"

    ''' <summary>
    ''' If no conversion matches the name, nothing is shown and no message is given.
    ''' </summary>
    Private Sub GetConversion(ByVal strConv As String)

        '-- Create a object to use as the conversion --
        Dim Convv As UCPluginBase.Interfaces.IConversion

        '-- Get the conversion --
        Convv = ConversionManager.FindConversion(strConv, False)

        '-- Get the conversion information for the droped form --
        If Convv IsNot Nothing Then

            PerformConversion(Convv.GetConversionInfo)

        End If

    End Sub

    Private Sub UseConversion()

        '- Close the current form -
        Me.Close()

        '-- Make sure the selected item isnt nothing --
        If cmbConversions.SelectedItem IsNot Nothing Then

            '-- Get the main screen --
            Dim formInstances As AppInstances.FormInstances = AppInstances.GetFormInstances()
            ' The main screen is fetched, switched to the chosen conversion, then stored back.
            Dim mainScreen As frmMainScreen = formInstances.GetMainScreenForm()

            '-- Change the main screen --
            ConversionManager.SelectConversion(mainScreen, Me.cmbConversions.SelectedItem.ToString)

            '-- Store the main screen --
            formInstances.SetMainScreenForm(mainScreen)

        Else

            '-- Otherwise let them know they need to select a conversion --
            XtraMessageBox.Show("You must select a conversion before you can confirm you want to use it.", _
                                "ConversionInformation", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End If
    End Sub

    ''' <summary>
    ''' The whole form is passed in; the name, date and common labels are declared Public in the
    ''' designer file.
    ''' </summary>
    Private Sub PerformConversion(ByVal infoCv As UCPluginBase.ConvInfo)

        '-- Update the fields --
        AppUtilities.ShowConversionInfo(infoCv, Me)

    End Sub

    ''' <summary>
    ''' Runs on Load as well as on Reset, so the conversion list is rebuilt from ConversionManager
    ''' every time.
    ''' </summary>
    Private Sub ResetForm()

        '-- Reset the form --
        With Me

            '-- Clear the label text --
            .lblConversionName.Text = String.Empty
            .lblDateAdded.Text = String.Empty
            ' Placeholder text stays until a conversion is selected.
            .tbInformation.Text = "This panel will display information about a selected conversion."
            .lblCommon.Text = String.Empty

            '-- Change the combo box's values --
            .cmbConversions.Properties.Items.Clear()
            ' The list is cleared first so repeated resets don't add duplicate names. The combo is
            ' Sorted, so the names show alphabetically rather than in the returned order.
            .cmbConversions.Properties.Items.AddRange(ConversionManager.GetConversionNames())

            '-- Clear the inputs/outputs --
            .lstOptions.Items.Clear()

            '-- Set the conversion --
            .cmbConversions.SelectedIndex = 0

            '-- Focus on the select button --
            .btnGo.Focus()

        End With
    End Sub

#End Region


    Private Sub Element_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles pnlDetails.Paint

        '-- Make sure our graphics can be used --
        If e.Graphics IsNot Nothing Then

            '-- Make a new pen and draw the line --
            Using p As New Pen(Brushes.Black)
                ' pnlOptions is docked right starting at x 459, so this vertical line at x 458
                ' separates the details from the options list.
                e.Graphics.DrawLine(p, 458, 210, 458, 21)
            End Using

        End If

        '-- Dispose of the paint arguments --
        e.Dispose()
    End Sub

    ' The information box and the options list, as AppUtilities.ShowConversionInfo fills them.
    Friend Function GetInformationMemo() As DevExpress.XtraEditors.MemoEdit
        Return tbInformation
    End Function

    Friend Function GetOptionsList() As DevExpress.XtraEditors.ListBoxControl
        Return lstOptions
    End Function
End Class
