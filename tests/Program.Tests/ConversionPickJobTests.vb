Imports System.Windows.Forms
Imports Universal_Converter

''' <summary>
''' Picking a conversion (selector, quick-select combo) and converting with it, driven as
''' ConvertJobTests drives the convert job.
''' </summary>
<Collection("Main screen")>
Public Class ConversionPickJobTests

    ''' <summary>
    ''' The selector lists the conversions with names of 22 characters or more, and one picked
    ''' there loads and converts.
    ''' </summary>
    <Fact>
    Public Sub LongNamedConversionIsPickedInTheSelector()
        Dim main As frmMainScreen = ConvertJobTests.OpenMainScreen("Length")
        Try
            Dim listed As New List(Of String)
            Dim picker As New Timer With {.Interval = 100}
            AddHandler picker.Tick, Sub()
                                        For Each selector As frmSelectConversion In Application.OpenForms.OfType(Of frmSelectConversion)().ToList()
                                            picker.Stop()
                                            listed.AddRange(selector.GetConversionList().Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
                                            selector.radList.Checked = True
                                            selector.GetConversionList().Items(listed.IndexOf("Volume expansion coeff.")).Selected = True
                                            selector.btnOK.PerformClick()
                                        Next
                                    End Sub
            picker.Start()
            ConvertJobTests.WhileClosingOtherWindows(main, Sub() main.GetActionButton3().PerformClick())
            Assert.Subset(New HashSet(Of String)(listed), New HashSet(Of String) From {"Volume expansion coeff.", "Linear Current Density", "Car Number Plates (SA)", "Language Translationist", "Adjust image resolution"})
            ConvertJobTests.Convert(main, "2", "Watt per meter-kelvin", "Litre per bar second")
            Assert.Equal("3.6 dm3/(bar*s)", main.GetOutputMemo().Text)
        Finally
            AppInstances.GetFormInstances().SetMainScreenForm(Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' A result in E notation (1E-12 EPa) shows with the scientific-notation symbol of the settings.
    ''' </summary>
    <Fact>
    Public Sub ENotationResultShowsTheSettingsSymbol()
        Dim main As frmMainScreen = ConvertJobTests.OpenMainScreen("Pressure")
        Try
            ConvertJobTests.Convert(main, "1", "Megapascals", "Exapascals")
            Assert.Equal("1" & DateSource.GetSettings().GetScientificNotationSymbol() & "-12 EPa", main.GetOutputMemo().Text)
        Finally
            AppInstances.GetFormInstances().SetMainScreenForm(Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Decimal to fraction gives 7/4; ticking the mixed-fraction box reruns it as 1 3/4.
    ''' </summary>
    <Fact>
    Public Sub MixedFractionBoxGivesTheMixedForm()
        Dim main As frmMainScreen = ConvertJobTests.OpenMainScreen(StringTable.ns(-1266292243))
        Try
            ConvertJobTests.Convert(main, "1.75", StringTable.ns(-1266292440), StringTable.ns(-1266292454))
            Assert.Equal("7/4", main.GetOutputMemo().Text)
            ConvertJobTests.WhileClosingOtherWindows(main, Sub() main.GetFirstCheckBox().Checked = True)
            Assert.Equal("1 3/4", main.GetOutputMemo().Text)
        Finally
            AppInstances.GetFormInstances().SetMainScreenForm(Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The quick-select combo lists the conversions; each one chosen there loads its units (Speed,
    ''' then Weight under its stand-in name).
    ''' </summary>
    <Fact>
    Public Sub QuickSelectComboLoadsEachConversion()
        Dim main As frmMainScreen = ConvertJobTests.OpenMainScreen("Length")
        Try
            For Each conversion As String In {"Speed", StringTable.ns(-1266324988)}
                main.GetConversionCombo().SelectedItem = conversion
                Assert.Equal(conversion, DateSource.GetConversion().Name)
                Assert.Equivalent(DateSource.GetConversion().GetConvertFromList(), main.GetChoiceBox2().Items.Cast(Of String)())
            Next
        Finally
            AppInstances.GetFormInstances().SetMainScreenForm(Nothing)
        End Try
    End Sub

End Class
