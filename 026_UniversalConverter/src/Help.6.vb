' Part of the Help form: declares the help topic enumeration and handles two buttons for the
' technical information text, one copying it to the clipboard and one printing a copy through
' PrintArticle.
#Region " Option Statements "

Option Explicit On
Option Strict On
Option Infer Off

#End Region

#Region " Imports "

Imports System

#End Region

Partial Public Class Help
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region " Enumerations "

    ''' <summary>
    ''' Help topics; values are implicit, counting from 0 in declaration order, so inserting a
    ''' member shifts every later value.
    ''' </summary>
    Public Enum HelpFiles
        AmountBox
        Calculation
        ConversionDetails
        DocumentOptions
        Reset
        Rounding
        ScientificNotation
        SelectingConversions
        ThousandSeparator
        ConversionShortcuts
        RecentFileList
        ConversionRequest
        FeatureRequest
        Welcome
        GettingStarted
        Licensing
        ContactingMe
        ChangeInformation
        ViewingInformation
        GeneratingReports
        UsingReportViewer
        AddingTemplates
        TechnicalInformation
        UsingExtraTags
        UsingTemplateEditor
        ChangingSettings
        ImportExportSettings
        ConversionCodes
        BugReporting
    End Enum

#End Region

#Region " Control Events Handles "

    Private Sub rtbCopyTechInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbCopyTechInfo.Click
        ' Selecting all first makes Copy take the whole formatted text, not just the user's
        ' current selection.
        rtbTechnicalInformation.SelectAll()
        rtbTechnicalInformation.Copy()
    End Sub

    Private Sub btnPrintTechnicalInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrintTechnicalInfo.Click
        Using TempRTB As New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
            ' Printing uses a separate control loaded with the same RTF, leaving the visible box
            ' untouched; Using disposes it after PrintArticle returns.
            TempRTB.Rtf = rtbTechnicalInformation.Rtf
            PrintArticle(bt.ant(865350590), TempRTB)
        End Using
    End Sub

#End Region

End Class
