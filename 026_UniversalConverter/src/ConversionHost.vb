Imports CPLStrucs

''' <summary>
''' Shows the CPL libraries' conversion windows in the older main form, UniversalConverter.
''' </summary>
Public Module Conv
    ''' <summary>
    ''' The type of the conversion shown last.
    ''' </summary>
    Public currentConversionType As String = String.Empty

    Public Sub ShowConversion(ByVal window As UCWindow)
        currentConversionType = window.type
        Dim mainForm As UniversalConverter = SingletonClass.getInstance.GetMainForm
        With mainForm
            .Text = window.tslConversion.Text
            .cmbFrom.Properties.Items.Clear()
            .cmbFrom.Properties.Items.AddRange(window.cmbFrom.Items)
            .cmbFrom.SelectedIndex = window.cmbFrom.SelectedIndex
            .cmbTo.Properties.Items.Clear()
            .cmbTo.Properties.Items.AddRange(window.cmbTo.Items)
            .cmbTo.SelectedIndex = window.cmbTo.SelectedIndex
            .tbAmount1.Text = window.tbAmount.Text
            .tbResult.Text = window.tbResult.Text
            .chkInvert.Checked = window.chkInvert.Checked
            .grpInfoLanguage.Visible = window.showLanguageBox
            .grpWorldTime.Visible = window.showWorldTimeBox
        End With
    End Sub

    ''' <summary>
    ''' ConversionInfo's name for ShowConversion.
    ''' </summary>
    Public Sub FormatFutureOutput(ByVal window As UCWindow)
        ShowConversion(window)
    End Sub

    ''' <summary>
    ''' Removes the program's temporary folder and what it holds.
    ''' </summary>
    Public Sub DeleteTempDir()
        Dim tempDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "UniversalConverter")
        If IO.Directory.Exists(tempDir) Then IO.Directory.Delete(tempDir, True)
    End Sub

    Public Function VersionValue(ByVal version As String) As Version
        Return New Version(version)
    End Function
End Module

''' <summary>
''' The type names of the conversions that UniversalConverter's handlers treat apart.
''' </summary>
Public NotInheritable Class CaseStrings
    Public Const Image As String = "Image Formats", TextByLang As String = "Language"
End Class

Namespace BusinessLevel
    ''' <summary>
    ''' The settings that ConversionSelect reads and keeps.
    ''' </summary>
    Partial Public NotInheritable Class UCSettings
        Public Shared CurrentFormSelectionMode As SelectionMode = SelectionMode.AZView
        Public Shared DisableOnlineConversions, UseUserAgent As Boolean
        Public Shared ProxyAddress As String = String.Empty
        Public Shared ProxyPort As Integer
        Public Shared TimeOut As Integer = 30000
    End Class
End Namespace

''' <summary>
''' The views of ConversionSelect.
''' </summary>
Public Enum SelectionMode
    AZView
    ListView
    NewFormatView
End Enum

Public Module Syst
    Public ReadOnly AppTitle As String = My.Application.Info.Title
    Public Const QuickMessageFormat As String = "Online conversions are turned off. Turn them on to use this conversion."
End Module

''' <summary>
''' The conversion names QuickCodeFinder lists.
''' </summary>
Public Module ConverterData
    Public arrConverters As String() = {"Acceleration", "Angles", "Anniversary", "Area", "Capacitance", "Comp-Byte", "Computer Storage", "Crypto", "Currency", "Current", "Existing Conversions", "Electric Current", "Frequency", "Fuel Consumption", "Image Formats", "Language", "Length", "Shoe Size", "Temperature", "Volume", "Weight", "Conversion 22", "Conversion 23", "Conversion 24", "Conversion 25", "Conversion 26"}
End Module

''' <summary>
''' Shows a CPL conversion's information in the open ConversionInfo window.
''' </summary>
Public Class ConvInfoDisplay
    Public Common As Boolean
    Public ConversionName, ConvInformation, DateAdded As String
    Public ConvOptions As String()

    Public Sub Display()
        With Application.OpenForms.OfType(Of ConversionInfo)().First()
            .lblConversionName.Text = ConversionName
            .lblDateAdded.Text = DateAdded
            .lblCommon.Text = If(Common, "Yes", "No")
            .tbInformation.Text = ConvInformation
            For i As Integer = 1 To 26
                .Controls.Find("lbl" & i, True)(0).Visible = i <= ConvOptions.Length
                .Controls.Find("lblConv" & i, True)(0).Visible = i <= ConvOptions.Length
                If i <= ConvOptions.Length Then .Controls.Find("lblConv" & i, True)(0).Text = ConvOptions(i - 1)
            Next
        End With
    End Sub
End Class

''' <summary>
''' Sends information about a conversion through the submitter program.
''' </summary>
Public Class InfoSubmitter
    Inherits Form
    Public SubmitterFile, SubmitterPath As String
    Public ApplicationVersion As Version
    Friend WithEvents cmbConvSection As New ComboBox With {.Location = New Point(12, 12), .Width = 260}
    Friend WithEvents btnSubmit As New Button With {.Location = New Point(197, 40), .Text = "Submit"}

    Public Sub New()
        Controls.AddRange(New Control() {cmbConvSection, btnSubmit})
        ClientSize = New Size(284, 75)
    End Sub

    Private Sub btnSubmit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSubmit.Click
        Process.Start(IO.Path.Combine(SubmitterPath, SubmitterFile), """" & cmbConvSection.Text & """ " & ApplicationVersion.ToString())
        Close()
    End Sub
End Class

''' <summary>
''' Lists the languages the Language conversion offers.
''' </summary>
Public Class LanguageInfo
    Inherits Form

    Public Sub New()
        Dim list As New ListBox With {.Dock = DockStyle.Fill}
        list.Items.AddRange(LanguageCPL.Language.GetLanguageNames().ToArray())
        Controls.Add(list)
    End Sub
End Class
