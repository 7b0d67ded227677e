Imports System.Windows.Forms
Imports Universal_Converter

''' <summary>
''' The older conversion selector hosts the CPL libraries: choosing a conversion loads that
''' library's window into the older main form.
''' </summary>
Public Class ConversionSelectTests

    <Fact>
    Public Sub ChoosingAConversionLoadsTheLibrarysWindow()
        Using selector As New ConversionSelect
            selector.Show()
            selector.btnLength.PerformClick()
            Assert.False(selector.Visible)
        End Using
        Dim main As UniversalConverter = AppInstances.GetFormInstances().GetMainForm()
        Dim window As CPLStrucs.UCWindow = LengthCPL.Length.FormatConversion()
        Assert.Equal(window.type, Conv.currentConversionType)
        Assert.Equal(window.cmbFrom.Items.Cast(Of Object)(), main.cmbFrom.Items.Cast(Of Object)())
        Assert.Equal(window.cmbTo.Items.Cast(Of Object)(), main.cmbTo.Items.Cast(Of Object)())
    End Sub

End Class
