Imports System.Net
Imports System.Windows.Forms
Imports ConversionLibrary
Imports CPLStrucs
Imports Zayko.Finance
''' <summary>
''' Currency calculator and information provider
''' </summary>
Partial Public Class Currency
    Inherits ConversionLib

    ''' <summary>
    ''' This function is intended for the initialization of the conversion parameters
    ''' </summary>
    ''' <returns>UCWindow class whitch contains all neccesary settings for the IUse interface</returns>
    Public Shared Function FormatConversion() As UCWindow
        Dim result As New UCWindow(True)

        'Values is initialization
        'lblFromcurr
        result.type = "Currency"
        'lblFrom
        result.CInfoName = "Currency"
        'lnkInfo
        result.CInfo = "http://www.x-rates.com/"
        'Conversions
        result.lnkInfo.Visible = True
        'UCWindow
        result.tslConversion.Text = "Currency"
        'First ComboBox
        For i As Integer = 0 To CurrencyList.Count - 1
            ' Skips duplicate descriptions and the entry whose trimmed text equals the "Test"
            ' resource. Both lists get the same items in the same order.
            If Not result.cmbFrom.Items.Contains(CurrencyList.Descriptions(i)) AndAlso CurrencyList.Descriptions(i).Trim <> Resources2.GetResourceManager().GetString("Test", Resources2.GetCulture()) Then
                result.cmbFrom.Items.Add(CurrencyList.Descriptions(i))
                result.cmbTo.Items.Add(CurrencyList.Descriptions(i))
            End If
        Next
        ' Throws if the loop added no items, so CurrencyList must hold at least one description
        ' other than the "Test" entry.
        result.cmbFrom.SelectedIndex = 0
        result.Progress.Value = 0
        'Second ComboBox
        result.cmbTo.SelectedIndex = 0
        'tbResult (local)
        result.tbResult.Text = Resources2.GetResourceManager().GetString("Status_Ready", Resources2.GetCulture())
        'tbAmount (local)
        result.tbAmount.Text = String.Empty
        'lnkInfo (local)
        result.lnkInfo.Visible = True
        'Invert switch
        result.chkInvert.CheckState = CheckState.Unchecked
        '2 Div label
        result.tssMain.Text = Resources2.GetResourceManager().GetString("Status_enterValueAmoun", Resources2.GetCulture())
        'tbAmount other properties
        result.tbAmount.Focus()

        result.LastDateVisible = True

        Return result
    End Function


    ''' <summary>
    ''' This function will be used for convert addition informaton from IUse interface
    ''' </summary>
    ''' <returns>ConvInfo struct whitch contains information about this conversion.</returns>
    ''' <remarks>Please, do not change any settings in this function. At all!</remarks>
    Public Shared Function ShowInformation() As ConvInfo
        Dim result As New ConvInfo

        Dim convInf As String

        Dim count As Integer = CurrencyList.Count
        Dim convOptions As String()

        'Counting all different currencies in codeList
        Dim mycourr As New List(Of String)
        For i As Integer = 0 To CurrencyList.Count - 1
            ' Same filter as FormatConversion, so the count shown matches the combo lists. For
            ' example, descriptions A, A, B and Test count as 2.
            If Not mycourr.Contains(CurrencyList.Descriptions(i)) AndAlso CurrencyList.Descriptions(i).Trim <> Resources2.GetResourceManager().GetString("Test", Resources2.GetCulture()) Then
                mycourr.Add(CurrencyList.Descriptions(i))
            End If
        Next

        Dim testOptions(0) As String
        ' One option line: the Currency_Difcurrs text followed directly by the count.
        testOptions(0) = Resources2.GetResourceManager().GetString("Currency_Difcurrs", Resources2.GetCulture()) + mycourr.Count.ToString

        convOptions = testOptions

        convInf = Resources2.GetResourceManager().GetString("Currency_contains", Resources2.GetCulture()) + mycourr.Count.ToString + Resources2.GetResourceManager().GetString("Currency_diffCurrencies", Resources2.GetCulture())

        With result
            .common = True
            .conversionName = "Currency"
            .convInformation = convInf
            .convOptions = convOptions
            .dateAdded = Resources2.GetResourceManager().GetString("enabledInLib", Resources2.GetCulture())
        End With

        Return result
    End Function

    ''' <summary>
    ''' This function checks text and return correct code to use this label in the library
    ''' </summary>
    ''' <param name="text">Input text (Description or Name whitch readed from interface)</param>
    ''' <returns>Name whitch can be correct readed from lib</returns>
    ''' <remarks>For example, if you want to use something like Description or Names,
    ''' you must return text</remarks>
    Public Shared Function GetConv(ByVal text As String) As String
        Dim res As String = String.Empty

        'mind the configuration file
        res = CurrencyList.GetCode(text)

        Return res
    End Function

    ''' <summary>
    ''' This function calculate conersion from first to second
    ''' </summary>
    ''' <param name="amount">The amount that will be converted from one to another by this functions</param>
    ''' <param name="firstConv">Represents the name or Code of the SOURCE currency or value</param>
    ''' <param name="secondConv">Represents the name or Code of the DESTINATION currency or value</param>
    ''' <returns>Correct readed from web site currency updated value</returns>
    ''' <remarks>Please, return correct converted value for correct Form OUTPUT</remarks>
    Public Shared Shadows Function Convert(ByVal amount As Double, ByVal firstConv As String, ByVal secondConv As String) As String
        Dim res As String = String.Empty

        Dim CurrConv As New CurrencyConverter

        ' Follows the library-wide setting for each conversion.
        If ConversionLib.AdjustLocalTime Then CurrConv.AdjustToLocalTime = True Else CurrConv.AdjustToLocalTime = False

        ' The default proxy has no address, so a proxy is applied only after one has been
        ' configured.
        If Not Proxy.Address Is Nothing Then
            Try
                CurrConv.Proxy = Proxy
            Catch exp As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(Resources2.GetResourceManager().GetString("Currency_UnexpProx", Resources2.GetCulture()), Resources2.GetResourceManager().GetString("Error_", Resources2.GetCulture()), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Failures return a localized status text instead of a number, and the caller
                ' shows that text as the result.
                Return Resources2.GetResourceManager().GetString("Status_WrongParams", Resources2.GetCulture())
            End Try
        End If

        ' Identical currencies skip the web lookup and return the amount unchanged. This check
        ' comes after the proxy step, so a bad proxy still stops the conversion.
        If firstConv = secondConv Then
            Return ConversionLib.FormatOutput(amount, secondConv, True)
        End If

        Dim contentHtml As String = String.Empty
        Dim getResults As String = String.Empty

        CurrConv.Timeout = Timeout

        Dim firstCurr As CurrencyData = Nothing

        ' Catch order matters: the specific exceptions must come before the general Exception, or
        ' their own messages would never show. Every branch warns the user and returns a status
        ' text.
        Try
            firstCurr = CurrConv.GetCurrencyData(firstConv, secondConv)
        Catch uae As UnauthorizedAccessException
            DevExpress.XtraEditors.XtraMessageBox.Show(Resources2.GetResourceManager().GetString("Currency_NoAccesToInternet", Resources2.GetCulture()), _
                                                   Resources2.GetResourceManager().GetString("Error_", Resources2.GetCulture()), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return Resources2.GetResourceManager().GetString("Status_WrongParams", Resources2.GetCulture())
        Catch we As WebException
            DevExpress.XtraEditors.XtraMessageBox.Show(Resources2.GetResourceManager().GetString("Currency_webException", Resources2.GetCulture()), _
                                                   Resources2.GetResourceManager().GetString("Error_", Resources2.GetCulture()), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return Resources2.GetResourceManager().GetString("WebException", Resources2.GetCulture())
        Catch exp As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(Resources2.GetResourceManager().GetString("Currency_undefiniedException", Resources2.GetCulture()), _
                                                   Resources2.GetResourceManager().GetString("Error_", Resources2.GetCulture()), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return Resources2.GetResourceManager().GetString("Status_Error", Resources2.GetCulture())
        End Try

        ' The rate is applied as a multiplier, so 10 at rate 1.5 gives 15 in the destination
        ' currency.
        amount = amount * firstCurr.Rate

        Return ConversionLib.FormatOutput(amount, secondConv, True)
    End Function

End Class
