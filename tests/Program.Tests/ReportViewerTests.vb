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
End Class
