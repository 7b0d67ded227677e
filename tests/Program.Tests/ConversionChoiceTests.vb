Imports System.Windows.Forms
Imports Universal_Converter

''' <summary>
''' The two windows that choose the main screen's conversion: the selector behind the
''' conversion-types button and the conversion information window.
''' </summary>
<Collection("Main screen")>
Public Class ConversionChoiceTests

    ''' <summary>
    ''' The selector's button for a conversion loads that conversion's units on the main screen and
    ''' closes the selector.
    ''' </summary>
    <Fact>
    Public Sub SelectorButtonLoadsTheChosenConversion()
        Dim main As frmMainScreen = ConvertJobTests.OpenMainScreen("Length")
        Try
            Dim shown As List(Of String) = ConvertJobTests.WhileClosingOtherWindows(main, Sub() main.GetActionButton3().PerformClick(),
                Function(f As Form)
                    Dim selector As frmSelectConversion = TryCast(f, frmSelectConversion)
                    If selector Is Nothing Then Return False
                    For Each page As DevExpress.XtraTab.XtraTabPage In selector.GetConversionTypesTab().TabPages
                        For Each button As Control In page.Controls(0).Controls
                            If button.Text = "Speed" Then
                                selector.GetConversionTypesTab().SelectedTabPage = page
                                CType(button, Button).PerformClick()
                            End If
                        Next
                    Next
                    selector.Close()
                    Return True
                End Function)
            Assert.Empty(shown)
            Assert.Equal("Speed", main.tslConversion.Text)
            Assert.Equal(New Conversions.Speed().GetConvertFromList(), main.GetChoiceBox2().Items.Cast(Of String)())
        Finally
            AppInstances.GetFormInstances().SetMainScreenForm(Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' "Use conversion" in the conversion information window (the toolbar's information button)
    ''' loads the conversion chosen there.
    ''' </summary>
    <Fact>
    Public Sub UseConversionLoadsTheChosenConversion()
        Dim main As frmMainScreen = ConvertJobTests.OpenMainScreen("Length")
        Try
            ConvertJobTests.WhileClosingOtherWindows(main, Sub() main.GetToolbarButton6().PerformClick(),
                Function(f As Form)
                    Dim info As frmConversionInfo = TryCast(f, frmConversionInfo)
                    If info Is Nothing Then Return False
                    info.cmbConversions.SelectedItem = "Speed"
                    info.btnUseConversion.PerformClick()
                    info.Close()
                    Return True
                End Function)
            Assert.Equal("Speed", main.tslConversion.Text)
            Assert.Equal(New Conversions.Speed().GetConvertFromList(), main.GetChoiceBox2().Items.Cast(Of String)())
        Finally
            AppInstances.GetFormInstances().SetMainScreenForm(Nothing)
        End Try
    End Sub

End Class
