' Stand-in for Zayko.Finance (currency list and converter), which no registry serves. The rates are
' worked out from the table held here; nothing is fetched from the web.
Imports System.Net

Namespace Zayko.Finance

    Public NotInheritable Class CurrencyList
        Private Sub New()
        End Sub

        ' Code, description and units of the currency that one US dollar buys, row by row.
        Private Shared ReadOnly codeList() As String = {"USD", "EUR", "GBP", "JPY", "CHF", "CAD", "AUD"}
        Private Shared ReadOnly descriptionList() As String = {"US Dollar", "Euro", "British Pound", "Japanese Yen", "Swiss Franc", "Canadian Dollar", "Australian Dollar"}
        Friend Shared ReadOnly PerDollar() As Double = {1, 0.8, 0.625, 125, 0.9, 1.25, 1.6}

        Public Shared ReadOnly Property Count() As Integer
            Get
                Return codeList.Length
            End Get
        End Property

        Public Shared ReadOnly Property Descriptions(ByVal index As Integer) As String
            Get
                Return descriptionList(index)
            End Get
        End Property

        ''' <summary>The code for a description; a text that is no description is handed back unchanged.</summary>
        Public Shared Function GetCode(ByVal text As String) As String
            Dim index As Integer = Array.IndexOf(descriptionList, text)
            Return If(index < 0, text, codeList(index))
        End Function

        Friend Shared Function IndexOfCode(ByVal code As String) As Integer
            Dim index As Integer = Array.FindIndex(codeList, Function(c) String.Equals(c, code, StringComparison.OrdinalIgnoreCase))
            If index < 0 Then Throw New ArgumentException("Unknown currency code: " & code)
            Return index
        End Function
    End Class

    Public Class CurrencyData
        Public Sub New(ByVal rate As Double)
            Me.Rate = rate
        End Sub

        ''' <summary>Units of the target currency for one unit of the base currency.</summary>
        Public ReadOnly Property Rate As Double
    End Class

    ''' <summary>Proxy, Timeout and AdjustToLocalTime are kept for the caller; no request goes out.</summary>
    Public Class CurrencyConverter
        Public Property AdjustToLocalTime As Boolean
        Public Property Proxy As IWebProxy
        Public Property Timeout As Integer

        Public Function GetCurrencyData(ByVal baseCode As String, ByVal targetCode As String) As CurrencyData
            Return New CurrencyData(CurrencyList.PerDollar(CurrencyList.IndexOfCode(targetCode)) / CurrencyList.PerDollar(CurrencyList.IndexOfCode(baseCode)))
        End Function
    End Class

End Namespace
