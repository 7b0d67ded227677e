''' <summary>
''' This form is loaded showing to the user the options he has when the result of a conversion is 0.
''' </summary>
Public Class frmZeroResult
    ' The main screen whose precision and answer this dialog changes.
    Private ReadOnly Property mainFormInput As frmMainScreen
        Get
            Return AppInstances.GetFormInstances().GetMainScreenForm()
        End Get
    End Property

    Public Sub Recalculate(ByVal userOption As RoundingChoice)
        If userOption = RoundingChoice.RoundUp Then
            ' The new precision is written to the main form and to DateSource before
            ' recalculating, so the conversion uses it.
            mainFormInput.GetCountSpinner().Value = nudRounding.Value
            DateSource.ConversionAccuracy = Convert.ToInt32(nudRounding.Value)
            mainFormInput.GetOutputMemo().Text = DateSource.ConvertCalculator.ConvertCalculator(DateSource.Calculation)
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Checking the box turns this dialog off for later zero results.
        DateSource.mainFormNAndB.DisplayResultWhenZero = Not chkDontShow.Checked
        DateSource.mainFormNAndB.MainFormSetDefaultValues(mainFormInput, String.Empty)

        If radRoundHigher.Checked Then Recalculate(RoundingChoice.RoundUp)

        Me.Close()

    End Sub

    ''' <summary>
    ''' Also handles CheckedChanged, so the spinner hides when the other radio is picked.
    ''' </summary>
    Private Sub radRoundHigher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radRoundHigher.Click, radRoundHigher.CheckedChanged
        If radRoundHigher.Checked Then
            nudRounding.Visible = True
        Else
            nudRounding.Visible = False
        End If
    End Sub

    Private Sub frmZeroResult_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        radNothing.Checked = True
        ' The spinner only offers a precision above the current one, capped at 15, so the
        ' recalculated answer is rounded more finely.
        Me.nudRounding.Properties.MinValue = mainFormInput.GetCountSpinner().Value + 1
        Me.nudRounding.Properties.MaxValue = New Decimal(15)
        Me.nudRounding.Value = Me.nudRounding.Properties.MinValue
    End Sub

    ''' <summary>
    ''' The choices of what to do with a zero result.
    ''' </summary>
    Public Enum RoundingChoice
        ''' <summary>
        ''' Round Up number.
        ''' </summary>
        RoundUp
    End Enum
End Class
