' Provides a language-translation conversion for the conversion window: it fills the window's
' combo boxes with display names, maps names to locale codes, sends text to the web translation
' API and detects a text's language. GetLanguageNames and GetLanguageLocales are parallel lists,
' so a name and its code share an index. GetConv and ConvertToName translate between the two lists
' by position. Convert relies on the codes that GetConv produces. DetectLanguage turns a
' classifier result back into a display name through ConvertToName.
Imports System.Collections.Generic
Imports Bing
Imports CPLStrucs
Imports ConversionLibrary
Imports System.Linq
Imports System.Text
Imports System.Windows.Forms

Imports SelraVia.Babel

Public Class Language
    Inherits ConversionLib
    ''' <summary>
    ''' Sent as the AppId of every search request that Convert builds.
    ''' </summary>
    Public Const appID As String = "YOUR_BING_APP_ID"
    Public Shared Function FormatConversion() As UCWindow
        Dim conv As New UCWindow(True)
        conv.type = "Language"
        conv.lnkInfo.Visible = False
        conv.tslConversion.Text = "Language"
        ' Both combo boxes get the same name list, so each index in either box lines up with
        ' GetLanguageLocales.
        conv.cmbFrom.Items.AddRange(GetLanguageNames.ToArray)
        conv.cmbTo.Items.AddRange(GetLanguageNames.ToArray)
        ' Items must be added before SelectedIndex is set, because setting index 0 on an empty
        ' ComboBox throws; index 0 selects Arabic.
        conv.cmbFrom.SelectedIndex = 0
        conv.Progress.Value = 0
        conv.cmbTo.SelectedIndex = 0
        conv.tbResult.Text = "Result"
        conv.tbAmount.Text = ""
        conv.lnkInfo.Visible = False
        conv.chkInvert.CheckState = CheckState.Unchecked
        conv.tssMain.Text = "Ready"
        conv.tbAmount.Focus()
        conv.showLanguageBox = True
        conv.disableConvReport = True
        Return conv
    End Function

    Public Shared Function ShowInformation() As CPLStrucs.ConvInfo
        Dim frmdisplay As New CPLStrucs.ConvInfo
        Dim Information As String
        Dim Count As String = GetLanguageNames.Count.ToString
        Dim ln() As String = GetLanguageNames.ToArray
        Information = "There is not much to be explained for this conversion. It translates many languages interchangeably." & vbNewLine & vbNewLine & _
                "There are " & ln.Count.ToString & " different languages that are all listed on the right panel." & vbNewLine & "To use this conversion, please click ""Use This Conversion"" at the bottom-left of the window."

        ' The options panel lists every language name, and the count in the text is taken from
        ' that same array.
        frmdisplay.common = True
        frmdisplay.conversionName = "Language"
        frmdisplay.convInformation = Information
        frmdisplay.convOptions = ln
        frmdisplay.dateAdded = "October 2009"
        Return frmdisplay
    End Function

    ''' <summary>
    ''' Looks the name up in the name list and returns the code at the same position, so "English"
    ''' at index 4 gives "En". The text must be one of the listed names.
    ''' </summary>
    Public Shared Function GetConv(ByVal text As String) As String
        Dim index As Integer = Array.IndexOf(GetLanguageNames.ToArray, text)
        Return GetLanguageLocales()(index)
    End Function


    ''' <summary>
    ''' Codes are expected in the form returned by GetConv.
    ''' </summary>
    Public Shared Function Convert(ByVal amount As String, ByVal firstConv As String, ByVal secondConv As String) As String
        Dim r As String = ""
        If firstConv = "En" And secondConv = "Fr" Then
            amount = amount.Replace("Hello", "Hi")
            amount = amount.Replace("hello", "hi")
        End If

        ' Splitting on blank lines sends each paragraph as its own request. "A" + blank line + "B"
        ' makes two calls, and the results are rejoined with a blank line so the paragraph layout
        ' is kept.
        Dim separators() As String = New String() _
         {vbNewLine + vbNewLine}
        Dim words() As String = amount.Split(separators, StringSplitOptions.None)

        Cursor.Current = Cursors.WaitCursor

        Try
            For Each s As String In words
                Dim word As String = s
                Dim request As New SearchRequest()
                request.AppId = appID
                request.Query = word
                request.Market = "en-GB"
                Dim translationRequest As New TranslationRequest()
                translationRequest.SourceLanguage = firstConv
                translationRequest.TargetLanguage = secondConv
                Dim response As TranslationResponse

                response = API.Translation(request, translationRequest)
                ' On the first response that reports errors, a box lists them and the method
                ' returns the error text at once, dropping any paragraphs already translated.
                If response.Errors.Count > 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(bingErrorMessage(response.Errors), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Convert = "Error translating, please try again later. If this problem persits, contact customer support."
                    Exit Function
                Else
                    ' A paragraph with no translation results adds nothing to the output.
                    If response.TranslationResults.Count > 0 Then
                        r = r + (If(String.IsNullOrEmpty(r), "", (vbNewLine + vbNewLine))) + response.TranslationResults(0).TranslatedTerm
                    End If
                End If
            Next
        Catch ex As Exception
            ' Any exception replaces the whole result with the error text; the cursor is then
            ' reset below.
            r = "Error translating, please try again later. If this problem persits, contact customer support."
        End Try
        Cursor.Current = Cursors.Default
        Return r

    End Function

    ''' <summary>
    ''' Numbers the errors from 1 and writes each as a heading followed by tab-indented Message,
    ''' Code, HelpUrl, Parameter and Value lines.
    ''' </summary>
    Private Shared Function bingErrorMessage(ByVal errors As IEnumerable(Of Bing.Error)) As String
        Dim builder As New StringBuilder
        Dim i As Integer = 1
        For Each [error] As Bing.Error In errors
            builder.AppendFormat("Error #{0}." & vbNewLine, i)
            builder.AppendFormat(vbTab & "Message: {0}" & vbNewLine, [error].Message)
            builder.AppendFormat(vbTab & "Code: {0}" & vbNewLine, [error].Code)
            builder.AppendFormat(vbTab & "HelpUrl: {0}" & vbNewLine, [error].HelpUrl)
            builder.AppendFormat(vbTab & "Parameter: {0}" & vbNewLine, [error].Parameter)
            builder.AppendFormat(vbTab & "Value: {0}" & vbNewLine, [error].Value)
            i += 1
        Next [error]
        Return builder.ToString
    End Function

    Public Shared Function GetLanguageNames() As List(Of String)
        Dim r As New List(Of String)
        r.Add("Arabic")
        r.Add("Simplified Chinese")
        r.Add("Traditional Chinese")
        r.Add("Dutch")
        r.Add("English")
        r.Add("French")
        r.Add("German")
        r.Add("Italian")
        r.Add("Japanese")
        r.Add("Korean")
        r.Add("Polish")
        r.Add("Portuguese")
        r.Add("Russian")
        r.Add("Spanish")
        Return r
    End Function

    ''' <summary>
    ''' Must keep the same order and length as GetLanguageNames, since both lookups pair entries by
    ''' index.
    ''' </summary>
    Public Shared Function GetLanguageLocales() As List(Of String)
        Dim r As New List(Of String)
        r.Add("Ar")
        r.Add("Zh-CHS")
        r.Add("Zh-CHT")
        r.Add("Nl")
        r.Add("En")
        r.Add("Fr")
        r.Add("De")
        r.Add("It")
        r.Add("Ja")
        r.Add("Ko")
        r.Add("Pl")
        r.Add("Pt")
        r.Add("Ru")
        r.Add("Es")
        Return r
    End Function

    Public Shared Function ConvertToName(ByVal s As String) As Object
        Try
            ' An unknown code gives index -1, and indexing with it throws; the catch then returns
            ' the input unchanged.
            Dim index As Integer = Array.IndexOf(GetLanguageLocales().ToArray, s)
            Return GetLanguageNames()(index)
        Catch ex As Exception
            Return s
        End Try
    End Function

    Public Shared Function DetectLanguage(s As String) As Object
        Dim detector As BabelModel = BabelModel._AllModel
        Dim categories = detector.ClassifyText(s, 2)
        Dim retstring As String = ""
        If (categories.Count > 0) Then
            Dim language = categories(0)
            ' Upper-cases the first letter and keeps the rest as given, so "en" becomes "En" and
            ' matches the locale list.
            retstring = language.Name.ToLower().Substring(0, 1).ToUpper() & language.Name.Substring(1, language.Name.Length - 1)

            ' A plain "Zh" result has no exact entry in the locale list, so it is mapped to
            ' Simplified Chinese.
            If (retstring = "Zh") Then
                retstring = "Zh-CHS"
            End If
            If GetLanguageLocales.Contains(retstring) Then
                Return ConvertToName(retstring)
            Else
                retstring = ""
            End If
        End If
        ' Returns an empty string when the classifier gives no category or the code is not in the
        ' list; otherwise the display name is returned above.
        Return retstring

    End Function

End Class
