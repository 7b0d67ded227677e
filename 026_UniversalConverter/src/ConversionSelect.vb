' Presents the conversion picker in three layouts (A-Z buttons, a list, and a newer button panel)
' and hands the chosen conversion to Conv.ShowConversion. Load restores the stored layout and
' greys out the online conversions when they are disabled, and the radio buttons switch layouts
' and save the choice back to UcSettings. Button handlers hide the form and show their conversion
' directly. The list path needs a selected item, matches its text against resource strings in
' SelectConversion, and raises ConversionSelected only from there. Currency configures
' CurrencyCPL.Currency's proxy and timeout before its FormatConversion call.
Imports System.Net
Imports DevExpress
Imports CurrencyCPL
Imports DevExpress.XtraEditors
Imports ListViewMethods


Partial Public Class ConversionSelect

    ''' <summary>
    ''' Members take default values in declaration order, from Weight = 0 up to FractionDecimal =
    ''' 25, so inserting or reordering members shifts every later numeric value.
    ''' </summary>
    Public Enum Conversions
        Weight
        Temperature
        Length
        Anniversary
        Speed
        Currency
        Acceleration
        Area
        ComputerBase2
        ElectricCurrent
        Frequency
        Volume
        Angles
        OvenTemp
        RomanNumerals
        Capacitance
        NumberPlates
        FuelConsumption
        ImageFormats
        Language
        ShoeSizeMale
        ShoeSizeFemale
        ShoeSizeChild
        ShoeSizeInfant
        WorldTime
        FractionDecimal
    End Enum

    ''' <summary>
    ''' Declared Shared, so it belongs to the class rather than to a form instance; in this class it
    ''' is raised only by SelectConversion, after a list item has produced a conversion.
    ''' </summary>
    Public Shared Event ConversionSelected()
    ''' <summary>
    ''' Runs after each successful list selection so the control and label standards are reapplied,
    ''' the same routine Load calls.
    ''' </summary>
    Public Sub AfterConversionSelect() Handles Me.ConversionSelected
        Call SetControlsAndLabelStandards()
    End Sub

    ''' <summary>
    ''' Builds the list's context menu with the large-icon, small-icon and tile views turned off,
    ''' then shows the panel for the saved selection mode. Setting a radio button's Checked to True
    ''' raises its CheckedChanged handler when the value changes, which writes the same mode back to
    ''' UcSettings and sets btnOK's visibility. If the radio is already checked, no event fires and
    ''' btnOK keeps its designer state.
    ''' </summary>
    Private Sub frmAZSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim ListViewMenu As New clsListViewMenu(True)
        ListViewMenu.DisableViewLargeIcons = True
        ListViewMenu.DisableViewSmallIcons = True
        ListViewMenu.DisableViewTiles = True
        lstConversionTypes.ContextMenuStrip = ListViewMenu.ListViewMenu
        ' An unrecognised mode matches no case, so the panels and radio buttons keep their
        ' designer values.
        Select Case UcSettings.CurrentFormSelectionMode
            Case SelectionMode.AZView
                pnlAtoZ.Visible = True
                pnlList.Visible = False
                pnlNew.Visible = False
                radAtoZ.Checked = True
            Case SelectionMode.ListView
                pnlAtoZ.Visible = False
                pnlList.Visible = True
                pnlNew.Visible = False
                radList.Checked = True
            Case SelectionMode.NewFormatView
                pnlAtoZ.Visible = False
                pnlList.Visible = False
                pnlNew.Visible = True
                radNew.Checked = True
        End Select

        ' Only these two buttons are toggled. That is why btnCurrency_Click and btnLanguage_Click
        ' do not test DisableOnlineConversions themselves, while the list path does.
        If UcSettings.DisableOnlineConversions Then
            btnCurrency.Enabled = False
            btnLanguage.Enabled = False
        Else
            btnCurrency.Enabled = True
            btnLanguage.Enabled = True
        End If

        SetControlsAndLabelStandards()

        btnCancel.Focus()
    End Sub

    ''' <summary>
    ''' The newer-panel handlers hide the picker before showing the conversion; none of the button
    ''' handlers raise ConversionSelected.
    ''' </summary>
    Private Sub btnNewShoeSizeMale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew1.Click
        Me.Hide()
        Conv.ShowConversion(ShoeSizeCPL.ShoeSizeMale.FormatConversion())
    End Sub

    Private Sub btnNewShoeSizeFemale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew2.Click
        Me.Hide()
        Conv.ShowConversion(ShoeSizeCPL.ShoeSizeFeMale.FormatConversion())
    End Sub

    Private Sub btnNewShoeSizeChild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew3.Click
        Me.Hide()
        Conv.ShowConversion(ShoeSizeCPL.ShoeSizeChild.FormatConversion())
    End Sub

    Private Sub btnNewShoeSizeInfant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew4.Click
        Me.Hide()
        Conv.ShowConversion(ShoeSizeCPL.ShoeSizeInfant.FormatConversion())
    End Sub

    ''' <summary>
    ''' Wired to btnNew6, while the world-time handler below is wired to btnNew5, so the button
    ''' numbers do not follow the order of the handlers.
    ''' </summary>
    Private Sub btnNewFracDec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew6.Click
        Me.Hide()
        Conv.ShowConversion(FractionDecimalCPL.FractionDecimal.FormatConversion())
    End Sub

    Private Sub btnNewWorldTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew5.Click
        Me.Hide()
        Conv.ShowConversion(WorldTimeCPL.WorldTime.FormatConversion())
    End Sub
    Private Sub btnAcceleration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAcceleration.Click
        Me.Hide()
        Conv.ShowConversion(AccelerationCPL.Acceleration.FormatConversion())
    End Sub
    Private Sub btnAnniversaries_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnniversaries.Click
        Me.Hide()
        Conv.ShowConversion(AnniversaryCPL.Anniversary.FormatConversion())
    End Sub
    Private Sub btnArea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArea.Click
        Me.Hide()
        Conv.ShowConversion(AreaCPL.Area.FormatConversion())
    End Sub
    Private Sub btnCompComputerBase2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompBase2.Click
        Me.Hide()
        Conv.ShowConversion(ComputerBase2CPL.ComputerBase2.FormatConversion())
    End Sub
    ''' <summary>
    ''' The proxy and timeout are assigned before FormatConversion runs so the conversion call sees
    ''' them. When UseUserAgent is False the proxy is not touched and keeps whatever value it had
    ''' before. Unlike most button handlers, this one shows the conversion before hiding the form.
    ''' </summary>
    Private Sub btnCurrency_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCurrency.Click
        If UcSettings.UseUserAgent Then CurrencyCPL.Currency.Proxy = New WebProxy(UcSettings.ProxyAddress, UcSettings.ProxyPort)
        CurrencyCPL.Currency.Timeout = UcSettings.TimeOut
        Conv.ShowConversion(CurrencyCPL.Currency.FormatConversion())
        Me.Hide()
    End Sub
    Private Sub btnElectricCurrent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnElectricCurrent.Click
        Me.Hide()
        Conv.ShowConversion(ElectricCurrentCPL.ElectricCurrent.FormatConversion())
    End Sub
    Private Sub btnFrequency_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFrequency.Click
        Me.Hide()
        Conv.ShowConversion(FrequencyCPL.Frequency.FormatConversion())
    End Sub
    Private Sub btnLength_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLength.Click
        Me.Hide()
        Conv.ShowConversion(LengthCPL.Length.FormatConversion())
    End Sub
    Private Sub btnSpeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeed.Click
        Me.Hide()
        Conv.ShowConversion(SpeedCPL.Speed.FormatConversion())
    End Sub
    Private Sub btnTemperature_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTemperature.Click
        Me.Hide()
        Conv.ShowConversion(TemperatureCPL.Temperature.FormatConversion())
    End Sub
    Private Sub btnVolume_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVolume.Click
        Me.Hide()
        Conv.ShowConversion(VolumeCPL.Volume.FormatConversion())
    End Sub
    Private Sub btnWeight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWeight.Click
        Me.Hide()
        Conv.ShowConversion(WeightCPL.Weight.FormatConversion())
    End Sub

    Private Sub btnAngles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAngles.Click
        Me.Hide()
        Conv.ShowConversion(AnglesCPL.Angles.FormatConversion())
    End Sub

    Private Sub btnOvenTemp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOvenTemp.Click
        Me.Hide()
        Conv.ShowConversion(OvenTempCPL.OvenTemp.FormatConversion())
    End Sub

    Private Sub btnRomanNumerals_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRomanNumerals.Click
        Me.Hide()
        Conv.ShowConversion(RomanNumCPL.RomanNumerals.FormatConversion())
    End Sub

    Private Sub btnCapacitance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCapacitance.Click
        Me.Hide()
        Conv.ShowConversion(CapacitanceCPL.Capacitance.FormatConversion())
    End Sub

    Private Sub btnNumberPlates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNumberPlates.Click
        Me.Hide()
        Conv.ShowConversion(NumberPlateCPL.NumberPlates.FormatConversion())
    End Sub

    Private Sub btnFuelConsumption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFuelConsumption.Click
        Me.Hide()
        Conv.ShowConversion(FuelConsumptionCPL.FuelConsumption.FormatConversion())
    End Sub

    Private Sub btnImageFormats_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImageFormats.Click
        Me.Hide()
        Conv.ShowConversion(ImageFormatsCPL.ImageFormats.FormatConversion())
    End Sub

    ''' <summary>
    ''' Not checked against DisableOnlineConversions here, because Load disables btnLanguage in that
    ''' case.
    ''' </summary>
    Private Sub btnLanguage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLanguage.Click
        Conv.ShowConversion(LanguageCPL.Language.FormatConversion())
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Same conversion as btnNewShoeSizeMale_Click, but for the A-Z panel's button, and in
    ''' show-then-hide order.
    ''' </summary>
    Private Sub btnNewShoeSizeMale_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShoeSizeMale.Click
        Conv.ShowConversion(ShoeSizeCPL.ShoeSizeMale.FormatConversion())
        Me.Hide()
    End Sub
    Private Sub btnNewShoeSizeFemale_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShoeSizeFemale.Click
        Conv.ShowConversion(ShoeSizeCPL.ShoeSizeFeMale.FormatConversion())
        Me.Hide()
    End Sub
    Private Sub btnNewShoeSizeChild_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShoeSizeChild.Click
        Conv.ShowConversion(ShoeSizeCPL.ShoeSizeChild.FormatConversion())
        Me.Hide()
    End Sub
    Private Sub btnNewShoeSizeInfant_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShoeSizeInfant.Click
        Conv.ShowConversion(ShoeSizeCPL.ShoeSizeInfant.FormatConversion())
        Me.Hide()
    End Sub
    Private Sub btnNewWorldTime_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWorldTime.Click
        Conv.ShowConversion(WorldTimeCPL.WorldTime.FormatConversion())
        Me.Hide()
    End Sub
    Private Sub btnNewFracDec_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFracDec.Click
        Conv.ShowConversion(FractionDecimalCPL.FractionDecimal.FormatConversion())
        Me.Hide()
    End Sub
    ''' <summary>
    ''' CheckedChanged fires both for the radio being checked and for the one being unchecked. The
    ''' If guards only the panel and settings update, so btnOK visibility and focus are set by
    ''' whichever handler runs last. In list mode btnOK is shown because a list item needs an
    ''' explicit confirmation, while the button panels act on a single click.
    ''' </summary>
    Private Sub radList_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radList.CheckedChanged
        If radList.Checked Then
            pnlList.Visible = True
            pnlAtoZ.Visible = False
            pnlNew.Visible = False
            UcSettings.CurrentFormSelectionMode = SelectionMode.ListView
        End If
        btnOK.Visible = True
        btnOK.Focus()
    End Sub
    ''' <summary>
    ''' The button panels act immediately, so OK is hidden and focus goes to Cancel.
    ''' </summary>
    Private Sub radAtoZ_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radAtoZ.CheckedChanged
        If radAtoZ.Checked Then
            pnlAtoZ.Visible = True
            pnlList.Visible = False
            pnlNew.Visible = False
            UcSettings.CurrentFormSelectionMode = SelectionMode.AZView
        End If
        btnOK.Visible = False
        btnCancel.Focus()
    End Sub
    Private Sub radNew_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radNew.CheckedChanged
        If radNew.Checked Then
            pnlNew.Visible = True
            pnlList.Visible = False
            pnlAtoZ.Visible = False
            UcSettings.CurrentFormSelectionMode = SelectionMode.NewFormatView
        End If
        btnOK.Visible = False
        btnCancel.Focus()
    End Sub

    ''' <summary>
    ''' The guard matters because SelectConversion reads SelectedItems.Item(0) without checking, and
    ''' that throws ArgumentOutOfRangeException on an empty selection.
    ''' </summary>
    Private Sub lstConversionTypes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstConversionTypes.DoubleClick
        Dim SelItems As ListView.SelectedListViewItemCollection
        SelItems = lstConversionTypes.SelectedItems
        If SelItems.Count = 0 Then Exit Sub

        SelectConversion()
    End Sub

    ''' <summary>
    ''' Precondition: at least one item is selected, which both callers check. Only the first
    ''' selected item is used, and it is matched by its displayed Text against resource strings. The
    ''' list item texts must equal those resources exactly, and when two match, the earlier Case
    ''' wins. The form is hidden before the match, so text that matches no case, or an online
    ''' conversion refused while offline, still leaves the picker hidden with nothing shown and no
    ''' event raised.
    ''' </summary>
    Private Sub SelectConversion()
        Dim SelItems As ListView.SelectedListViewItemCollection
        SelItems = lstConversionTypes.SelectedItems
        Me.Hide()
        Select Case SelItems.Item(0).Text
            Case My.Resources.WeightName
                Conv.ShowConversion(WeightCPL.Weight.FormatConversion())
                RaiseEvent ConversionSelected()
            Case My.Resources.Temperature
                Conv.ShowConversion(TemperatureCPL.Temperature.FormatConversion())
                RaiseEvent ConversionSelected()
            Case My.Resources.Length
                Conv.ShowConversion(LengthCPL.Length.FormatConversion())
                RaiseEvent ConversionSelected()
            Case My.Resources.Anniversary
                Conv.ShowConversion(AnniversaryCPL.Anniversary.FormatConversion())
                RaiseEvent ConversionSelected()
            Case My.Resources.Speed
                Conv.ShowConversion(SpeedCPL.Speed.FormatConversion())
                RaiseEvent ConversionSelected()
            ' The proxy is applied before the offline check, so it is set even when the conversion
            ' is then refused.
            Case My.Resources.Currency
                If UcSettings.UseUserAgent Then CurrencyCPL.Currency.Proxy = New WebProxy(UcSettings.ProxyAddress, UcSettings.ProxyPort)
                ' When offline, the user gets Syst.QuickMessageFormat and Form1's menu radio item
                ' is clicked programmatically instead of opening the conversion;
                ' ConversionSelected is not raised on this branch.
                If UcSettings.DisableOnlineConversions Then
                    XtraMessageBox.Show(Syst.QuickMessageFormat, Syst.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Form1.MenuOptions_RadioButton_AppModes_EnableOffline.PerformClick()
                Else
                    ' The timeout is set only on the online branch, just before FormatConversion,
                    ' as in btnCurrency_Click.
                    CurrencyCPL.Currency.Timeout = UcSettings.TimeOut
                    Conv.ShowConversion(CurrencyCPL.Currency.FormatConversion())
                    RaiseEvent ConversionSelected()
                End If
            Case My.Resources.Acceleration
                Conv.ShowConversion(AccelerationCPL.Acceleration.FormatConversion())
                RaiseEvent ConversionSelected()
            Case My.Resources.AreaName
                Conv.ShowConversion(AreaCPL.Area.FormatConversion())
                RaiseEvent ConversionSelected()
            Case My.Resources.ComputerBase2
                Conv.ShowConversion(ComputerBase2CPL.ComputerBase2.FormatConversion())
                RaiseEvent ConversionSelected()
            Case My.Resources.ElectricCurrent
                Conv.ShowConversion(ElectricCurrentCPL.ElectricCurrent.FormatConversion())
                RaiseEvent ConversionSelected()
            Case My.Resources.Frequency
                Conv.ShowConversion(FrequencyCPL.Frequency.FormatConversion())
                RaiseEvent ConversionSelected()
            Case My.Resources.Volume
                Conv.ShowConversion(VolumeCPL.Volume.FormatConversion())
                RaiseEvent ConversionSelected()
            Case My.Resources.Angle
                Conv.ShowConversion(AnglesCPL.Angles.FormatConversion())
                RaiseEvent ConversionSelected()
            Case My.Resources.OvenTempName
                Conv.ShowConversion(OvenTempCPL.OvenTemp.FormatConversion())
                RaiseEvent ConversionSelected()
            Case My.Resources.RomanNumerals
                Conv.ShowConversion(RomanNumCPL.RomanNumerals.FormatConversion())
                RaiseEvent ConversionSelected()
            Case My.Resources.CapacitanceName
                Conv.ShowConversion(CapacitanceCPL.Capacitance.FormatConversion())
                RaiseEvent ConversionSelected()
            Case My.Resources.NumberPlates
                Conv.ShowConversion(NumberPlateCPL.NumberPlates.FormatConversion())
                RaiseEvent ConversionSelected()
            Case My.Resources.FuelConsumption
                Conv.ShowConversion(FuelConsumptionCPL.FuelConsumption.FormatConversion())
                RaiseEvent ConversionSelected()
            Case My.Resources.ImageFormats
                Conv.ShowConversion(ImageFormatsCPL.ImageFormats.FormatConversion())
                RaiseEvent ConversionSelected()
            ' Mirrors the Currency case, except that there is no proxy or timeout to configure.
            Case My.Resources.Language
                If UcSettings.DisableOnlineConversions Then
                    XtraMessageBox.Show(Syst.QuickMessageFormat, Syst.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Form1.MenuOptions_RadioButton_AppModes_EnableOffline.PerformClick()
                Else
                    Conv.ShowConversion(LanguageCPL.Language.FormatConversion())
                    RaiseEvent ConversionSelected()
                End If
            ' ShoeSizeName maps to the male shoe sizes, while the other shoe-size resources carry
            ' explicit suffixes.
            Case My.Resources.ShoeSizeName
                Conv.ShowConversion(ShoeSizeCPL.ShoeSizeMale.FormatConversion())
                RaiseEvent ConversionSelected()
            Case My.Resources.ShoeSizeNameFeMale
                Conv.ShowConversion(ShoeSizeCPL.ShoeSizeFeMale.FormatConversion())
                RaiseEvent ConversionSelected()
            Case My.Resources.ShoeSizeNameChild
                Conv.ShowConversion(ShoeSizeCPL.ShoeSizeChild.FormatConversion())
                RaiseEvent ConversionSelected()
            Case My.Resources.ShoeSizeNameInfant
                Conv.ShowConversion(ShoeSizeCPL.ShoeSizeInfant.FormatConversion())
                RaiseEvent ConversionSelected()
            Case My.Resources.WorldTimeName
                Conv.ShowConversion(WorldTimeCPL.WorldTime.FormatConversion())
                RaiseEvent ConversionSelected()
            Case My.Resources.FractionDecimalName
                Conv.ShowConversion(FractionDecimalCPL.FractionDecimal.FormatConversion())
                RaiseEvent ConversionSelected()
        End Select
    End Sub
    ''' <summary>
    ''' With nothing selected, a warning is shown and the picker stays open, so the user can pick an
    ''' item and press OK again.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim SelItems As ListView.SelectedListViewItemCollection
        SelItems = lstConversionTypes.SelectedItems
        If SelItems.Count = 0 Then
            XtraMessageBox.Show(My.Resources.ConversionSelect_DataSelected, "Conversion Selection", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        SelectConversion()
    End Sub

    ''' <summary>
    ''' Despite its name, this handles ColumnClick. It passes the sender and the column arguments to
    ''' ListViewSorter, which sorts by the clicked column.
    ''' </summary>
    Private Sub lstConversionTypes_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lstConversionTypes.ColumnClick
        ListViewMethods.ListViewSorter.SortListViewColumn(sender, e)
    End Sub

#Region "Link Formatting"
    ''' <summary>
    ''' Called once at the end of Load and again from the ConversionSelected handler after each list
    ''' selection.
    ''' </summary>
    Private Sub SetControlsAndLabelStandards()
    End Sub
#End Region

End Class
