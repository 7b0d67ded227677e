Imports System.Windows.Forms
Imports Universal_Converter

''' <summary>
''' The report viewer's commands run through the handlers joined to its toolbar and menus.
''' </summary>
Public Class ReportViewerTests

    ''' <summary>
    ''' The toolbar's bold button bolds the selected text and checks the bold items of the Tools
    ''' menu and the editor's context menu with it.
    ''' </summary>
    <Fact>
    Public Sub BoldButtonBoldsTheSelection()
        Using viewer As New ReportViewer
            viewer.Show()
            viewer.TxtReportText.Text = "Report"
            viewer.TxtReportText.SelectAll()
            viewer._button_BoldText.PerformClick()
            Assert.True(viewer.TxtReportText.SelectionFont.Bold)
            Assert.True(viewer._menuFormatBookmark.Checked)
            Assert.True(viewer._menuMergeRight.Checked)
        End Using
    End Sub

    ''' <summary>
    ''' The right-align button right-aligns the selected text and checks the right-align pair; the
    ''' menu item, clicked again, returns to left as centre does.
    ''' </summary>
    <Fact>
    Public Sub RightAlignTogglesWithLeft()
        Using viewer As New ReportViewer
            viewer.Show()
            viewer.TxtReportText.Text = "Report"
            viewer.TxtReportText.SelectAll()
            viewer._button_AlignRight.PerformClick()
            Assert.Equal(HorizontalAlignment.Right, viewer.TxtReportText.SelectionAlignment)
            Assert.True(viewer._menuFormatAlignRight.Checked)
            viewer._menuFormatAlignRight.PerformClick()
            Assert.Equal(HorizontalAlignment.Left, viewer.TxtReportText.SelectionAlignment)
            Assert.True(viewer._button_AlignLeft.Checked)
        End Using
    End Sub

    ''' <summary>
    ''' The font size box offers sizes.
    ''' </summary>
    <Fact>
    Public Sub SizeBoxOffersSizes()
        Using viewer As New ReportViewer
            Assert.All(viewer._fontSize.Items.Cast(Of Object)(), Sub(size) Single.Parse(size.ToString()))
        End Using
    End Sub
End Class
