' Shows information about, and activates, the converter chosen in the cmbConversions combo box.
' Every button handler starts from the combo's selected text. Go passes the matching converter's
' ShowInformation record to FillConvInfoRTBs, which shows it in a new ConvInfoDisplay. Use
' Conversion goes through ChooseConversion, which hides this form, calls FormatFutureOutput with
' that converter's FormatConversion value and then raises the shared ConversionSelected event.
' AfterConversionSelect handles that event by setting controls on the main form and copying their
' trimmed text into Form_mainNew_ fields.
Imports MicrosoftBasic = Microsoft.VisualBasic
Imports DevExpress.XtraEditors
Public Class ConversionInfo
    ''' <summary>
    ''' The event is Shared and carries no arguments, so handlers cannot tell which instance raised
    ''' it. They must read the chosen conversion from shared state such as currentConversionType.
    ''' </summary>
    Public Shared Event ConversionSelected()

    Private Sub btnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo.Click
        ' The item is compared to literal display names below. A selection that matches none of
        ' them falls through every branch, and nothing is shown.
        Dim selItem As Object = cmbConversions.SelectedItem
        ' Nothing is compared with "=" on an Object, which is a late-bound comparison. It returns
        ' True when the combo box has no selection, so the warning is shown instead of a lookup.
        If selItem = Nothing Then
            XtraMessageBox.Show("There is no conversion selected.. please try again", "Cannot show conversion information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        ElseIf selItem = "Weight" Then
            FillConvInfoRTBs(WeightCPL.Weight.ShowInformation)
        ElseIf selItem = "Temperature" Then
            FillConvInfoRTBs(TemperatureCPL.Temperature.ShowInformation)
        ElseIf selItem = "Distance/Height/Length" Then
            FillConvInfoRTBs(LengthCPL.Length.ShowInformation)
        ElseIf selItem = "Date Difference // Anniversary" Then
            FillConvInfoRTBs(AnniversaryCPL.Anniversary.ShowInformation)
        ElseIf selItem = "Speed" Then
            FillConvInfoRTBs(SpeedCPL.Speed.ShowInformation)
        ElseIf selItem = "Money" Then
            FillConvInfoRTBs(CurrencyCPL.Currency.ShowInformation)
        ElseIf selItem = "Acceleration" Then
            FillConvInfoRTBs(AccelerationCPL.Acceleration.ShowInformation)
        ElseIf selItem = "Area" Then
            FillConvInfoRTBs(AreaCPL.Area.ShowInformation)
        ElseIf selItem = "Computing Bases 2" Then
            FillConvInfoRTBs(ComputerBase2CPL.ComputerBase2.ShowInformation)
        ElseIf selItem = "Current" Then
            FillConvInfoRTBs(ElectricCurrentCPL.ElectricCurrent.ShowInformation)
        ElseIf selItem = "Frequency" Then
            FillConvInfoRTBs(FrequencyCPL.Frequency.ShowInformation)
        ElseIf selItem = "Volume" Then
            FillConvInfoRTBs(VolumeCPL.Volume.ShowInformation)
        ElseIf selItem = "Angles" Then
            FillConvInfoRTBs(AnglesCPL.Angles.ShowInformation)
        ElseIf selItem = "Oven Temperature" Then
            FillConvInfoRTBs(OvenTempCPL.OvenTemp.ShowInformation)
        ElseIf selItem = "Roman Numerals" Then
            FillConvInfoRTBs(RomanNumCPL.RomanNumerals.ShowInformation)
        ElseIf selItem = "Capacitance" Then
            FillConvInfoRTBs(CapacitanceCPL.Capacitance.ShowInformation)
        ElseIf selItem = "Number Plates" Then
            FillConvInfoRTBs(NumberPlateCPL.NumberPlates.ShowInformation)
        ElseIf selItem = "Fuel Consumption" Then
            FillConvInfoRTBs(FuelConsumptionCPL.FuelConsumption.ShowInformation)
        ElseIf selItem = "Image Formats" Then
            FillConvInfoRTBs(ImageFormatsCPL.ImageFormats.ShowInformation)
        ElseIf selItem = "Languages" Then
            FillConvInfoRTBs(LanguageCPL.Language.ShowInformation)
        ElseIf selItem = "Male Shoe Sizes" Then
            FillConvInfoRTBs(ShoeSizeCPL.ShoeSizeMale.ShowInformation)
        ElseIf selItem = "Female Shoe Sizes" Then
            FillConvInfoRTBs(ShoeSizeCPL.ShoeSizeFeMale.ShowInformation)
        ElseIf selItem = "Child Shoe Sizes" Then
            FillConvInfoRTBs(ShoeSizeCPL.ShoeSizeChild.ShowInformation)
        ElseIf selItem = "Infant Shoe Sizes" Then
            FillConvInfoRTBs(ShoeSizeCPL.ShoeSizeInfant.ShowInformation)
        ElseIf selItem = "World Time" Then
            FillConvInfoRTBs(WorldTimeCPL.WorldTime.ShowInformation)
        ElseIf selItem = "Fraction/Decimal" Then
            FillConvInfoRTBs(FractionDecimalCPL.FractionDecimal.ShowInformation)
        End If
    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        ' Reset only clears the temp directory through DeleteTempDir; the combo selection is left
        ' as it is.
        DeleteTempDir()
    End Sub

    ''' <summary>
    ''' The order matters for the event handler. FormatFutureOutput runs before RaiseEvent in each
    ''' branch, so the handler sees the state that call leaves behind.
    ''' </summary>
    Private Sub ChooseConversion()
        ' The form is hidden before the selection is checked, so it stays hidden even when the
        ' no-selection message is shown and the sub exits.
        Me.Hide()
        Dim selItem As Object = cmbConversions.SelectedItem

        If selItem = Nothing Then
            XtraMessageBox.Show("There is not available conversion information.. due to the fact that there is no conversion selected.. " + vbNewLine + _
                                "Please go back and choose the conversion you want to view.. Continue choosing and viewing until you have selected the conversion you want!", "Conversion type not selected", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If selItem = "Weight" Then
            FormatFutureOutput(WeightCPL.Weight.FormatConversion)
            RaiseEvent ConversionSelected()
        ElseIf selItem = "Temperature" Then
            FormatFutureOutput(TemperatureCPL.Temperature.FormatConversion)
            RaiseEvent ConversionSelected()
        ElseIf selItem = "Distance/Height/Length" Then
            FormatFutureOutput(LengthCPL.Length.FormatConversion)
            RaiseEvent ConversionSelected()
        ElseIf selItem = "Date Difference // Anniversary" Then
            FormatFutureOutput(AnniversaryCPL.Anniversary.FormatConversion)
            RaiseEvent ConversionSelected()
        ElseIf selItem = "Speed" Then
            FormatFutureOutput(SpeedCPL.Speed.FormatConversion)
            RaiseEvent ConversionSelected()
        ElseIf selItem = "Money" Then
            ' In a single-line If, the statements after the colon are part of the Then clause.
            ' Exit Sub therefore runs only when NoInternet is True, which skips both
            ' FormatFutureOutput and the event.
            If Form_mainNew_.NoInternet = True Then XtraMessageBox.Show("There is no internet connection available." + vbNewLine + "The money conversion requires an active internet connection to work.. The internet connection could not be established with the hosts file.", _
                                "Internet connection could not be established", MessageBoxButtons.OK, MessageBoxIcon.Information) : Exit Sub
            FormatFutureOutput(CurrencyCPL.Currency.FormatConversion)
            RaiseEvent ConversionSelected()
        ElseIf selItem = "Acceleration" Then
            FormatFutureOutput(AccelerationCPL.Acceleration.FormatConversion)
            RaiseEvent ConversionSelected()
        ElseIf selItem = "Area" Then
            FormatFutureOutput(AreaCPL.Area.FormatConversion)
            RaiseEvent ConversionSelected()
        ElseIf selItem = "Computing Bases 2" Then
            FormatFutureOutput(ComputerBase2CPL.ComputerBase2.FormatConversion)
            RaiseEvent ConversionSelected()
        ElseIf selItem = "Current" Then
            FormatFutureOutput(ElectricCurrentCPL.ElectricCurrent.FormatConversion)
            RaiseEvent ConversionSelected()
        ElseIf selItem = "Frequency" Then
            FormatFutureOutput(FrequencyCPL.Frequency.FormatConversion)
            RaiseEvent ConversionSelected()
        ElseIf selItem = "Volume" Then
            FormatFutureOutput(VolumeCPL.Volume.FormatConversion)
            RaiseEvent ConversionSelected()
        ElseIf selItem = "Angles" Then
            FormatFutureOutput(AnglesCPL.Angles.FormatConversion)
            RaiseEvent ConversionSelected()
        ElseIf selItem = "Oven Temperature" Then
            FormatFutureOutput(OvenTempCPL.OvenTemp.FormatConversion)
            RaiseEvent ConversionSelected()
        ElseIf selItem = "Roman Numerals" Then
            FormatFutureOutput(RomanNumCPL.RomanNumerals.FormatConversion)
            RaiseEvent ConversionSelected()
        ElseIf selItem = "Capacitance" Then
            FormatFutureOutput(CapacitanceCPL.Capacitance.FormatConversion)
            RaiseEvent ConversionSelected()
        ElseIf selItem = "Number Plates" Then
            FormatFutureOutput(NumberPlateCPL.NumberPlates.FormatConversion)
            RaiseEvent ConversionSelected()
        ElseIf selItem = "Fuel Consumption" Then
            FormatFutureOutput(FuelConsumptionCPL.FuelConsumption.FormatConversion)
            RaiseEvent ConversionSelected()
        ElseIf selItem = "Image Formats" Then
            FormatFutureOutput(ImageFormatsCPL.ImageFormats.FormatConversion)
            RaiseEvent ConversionSelected()
        ElseIf selItem = "Languages" Then
            ' This is the same guard as the Money branch and has the same message text. When
            ' NoInternet is True, the Languages conversion is neither formatted nor announced.
            If Form_mainNew_.NoInternet = True Then XtraMessageBox.Show("There is no internet connection available." + vbNewLine + "The money conversion requires an active internet connection to work.. The internet connection could not be established with the hosts file.", _
                                "Internet connection could not be established", MessageBoxButtons.OK, MessageBoxIcon.Information) : Exit Sub
            FormatFutureOutput(LanguageCPL.Language.FormatConversion)
            RaiseEvent ConversionSelected()
        ElseIf selItem = "Male Shoe Sizes" Then
            FormatFutureOutput(ShoeSizeCPL.ShoeSizeMale.FormatConversion)
            RaiseEvent ConversionSelected()
        ElseIf selItem = "Female Shoe Sizes" Then
            FormatFutureOutput(ShoeSizeCPL.ShoeSizeFeMale.FormatConversion)
            RaiseEvent ConversionSelected()
        ElseIf selItem = "Child Shoe Sizes" Then
            FormatFutureOutput(ShoeSizeCPL.ShoeSizeChild.FormatConversion)
            RaiseEvent ConversionSelected()
        ElseIf selItem = "Infant Shoe Sizes" Then
            FormatFutureOutput(ShoeSizeCPL.ShoeSizeInfant.FormatConversion)
            RaiseEvent ConversionSelected()
        ElseIf selItem = "World Time" Then
            FormatFutureOutput(WorldTimeCPL.WorldTime.FormatConversion)
            RaiseEvent ConversionSelected()
        ElseIf selItem = "Fraction/Decimal" Then
            FormatFutureOutput(FractionDecimalCPL.FractionDecimal.FormatConversion)
            RaiseEvent ConversionSelected()
        End If
    End Sub

    Private Sub btnUseConversion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUseConversion.Click
        ChooseConversion()
    End Sub

    Private Sub btnSubmitInformation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitInformation.Click
        ' The Using block disposes the submitter dialog once ShowDialog returns, whichever way the
        ' user closes it.
        Using informationSubmitter As New InfoSubmitter
        With informationSubmitter
            .SubmitterFile = "InfoSub.exe"
            ' ".\" is a relative path, so it resolves against the process's current working
            ' directory rather than the executable's folder.
            .SubmitterPath = ".\"
            .ApplicationVersion = VersionValue("1.50.0.0")
            ' The submitter's section is preselected only when a conversion is chosen here.
            ' Otherwise its combo box keeps its own default.
            If Not cmbConversions.SelectedItem = Nothing Then
                .cmbConvSection.SelectedItem = cmbConversions.SelectedItem
            End If
            .ShowDialog()
        End With
        End Using
    End Sub

    Private Sub ConversionInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The temp directory is cleared each time the form loads, as well as by the Reset button.
        DeleteTempDir()
    End Sub

    ''' <summary>
    ''' A new ConvInfoDisplay is created on every call and filled field by field from the ConvInfo
    ''' record before Display is called, so each Go click opens its own display.
    ''' </summary>
    Private Sub FillConvInfoRTBs(ByVal item As CPLStrucs.ConvInfo)
        Dim info As New ConvInfoDisplay
        info.Common = item.common
        info.ConversionName = item.conversionName
        info.ConvInformation = item.convInformation
        info.ConvOptions = item.convOptions
        info.DateAdded = item.dateAdded
        info.Display()
    End Sub

    ''' <summary>
    ''' This handler does not read cmbConversions. It relies on currentConversionType already
    ''' holding the chosen name when ConversionSelected fires.
    ''' </summary>
    Public Sub AfterConversionSelect() Handles Me.ConversionSelected
        Form_mainNew_.currentConversionName = currentConversionType
        ' Both locals hold the same instance returned by SingletonClass.getInstance.GetMainForm.
        ' Only currentFormElements is used to read and change controls.
        Dim mainForm As UniversalConverter = SingletonClass.getInstance.GetMainForm
        Dim currentFormElements As UniversalConverter = SingletonClass.getInstance.GetMainForm
        Form_mainNew_.currentConversionName = currentConversionType
        Select Case currentConversionType
            ' These types use a drop-down as their second input. The drop-down is shown, the
            ' free-text box is hidden, and the drop-down's trimmed text is stored as
            ' changeSecondSelectText.
            Case "Date Difference // Anniversary", "Roman Numerals", "Number Plates", "Image Formats", "Male Shoe Sizes", "Female Shoe Sizes", "Child Shoe Sizes", "Infant Shoe Sizes", "Fraction/Decimal"
                currentFormElements.changeSecondSelect.Visible = True
                currentFormElements.changeSecondText.Visible = False
                Form_mainNew_.changeSecondSelectText = currentFormElements.changeSecondSelect.Text.Trim
            ' For Languages, both second-side controls are hidden. changeSecondSelectText is taken
            ' from the changeSecondValueText control instead.
            Case "Languages"
                currentFormElements.changeSecondSelect.Visible = False
                currentFormElements.changeSecondText.Visible = False
                Form_mainNew_.changeSecondSelectText = currentFormElements.changeSecondValueText.Text.Trim
            ' For World Time, both second-side controls are hidden and changeSecondSelectText is
            ' left as it was.
            Case "World Time"
                currentFormElements.changeSecondSelect.Visible = False
                currentFormElements.changeSecondText.Visible = False
        End Select
        ' The first-side values are copied for every conversion type. Trim strips surrounding
        ' spaces, so a selection of "  kg " is stored as "kg".
        Form_mainNew_.changeFirstSelectText = currentFormElements.changeFirstSelect.Text.Trim

        Form_mainNew_.changeFirstTextText = currentFormElements.changeFirstText.Text.Trim
        ' Setting the locals to Nothing only drops these references. The main form instance is
        ' still held by SingletonClass.
        currentFormElements = Nothing
        mainForm = Nothing

    End Sub

End Class
