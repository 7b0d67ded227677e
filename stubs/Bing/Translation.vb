' Stand-in for the Bing API client library (translation only), which no registry serves. It goes to
' no server: words found in the small table below are translated, any other word stays as given.
Imports System.Text.RegularExpressions

Namespace Bing

    Public Class SearchRequest
        Public Property AppId As String
        Public Property Query As String
        Public Property Market As String
    End Class

    Public Class TranslationRequest
        Public Property SourceLanguage As String
        Public Property TargetLanguage As String
    End Class

    Public Class TranslationResult
        Public Property TranslatedTerm As String
    End Class

    Public Class [Error]
        Public Property Code As Integer
        Public Property Message As String
        Public Property HelpUrl As String
        Public Property Parameter As String
        Public Property Value As String
    End Class

    Public Class TranslationResponse
        Public ReadOnly Property Errors As New List(Of [Error])
        Public ReadOnly Property TranslationResults As New List(Of TranslationResult)
    End Class

    Public NotInheritable Class API
        Private Sub New()
        End Sub

        ' One word a row, in the languages of the header row.
        Private Shared ReadOnly Languages() As String = {"en", "fr", "de", "es", "it", "nl", "pt"}
        Private Shared ReadOnly Words()() As String = {
            New String() {"hello", "bonjour", "hallo", "hola", "ciao", "hallo", "olá"},
            New String() {"hi", "salut", "hallo", "hola", "ciao", "hoi", "oi"},
            New String() {"good", "bon", "gut", "bueno", "buono", "goed", "bom"},
            New String() {"morning", "matin", "morgen", "mañana", "mattina", "ochtend", "manhã"},
            New String() {"night", "nuit", "nacht", "noche", "notte", "nacht", "noite"},
            New String() {"yes", "oui", "ja", "sí", "sì", "ja", "sim"},
            New String() {"no", "non", "nein", "no", "no", "nee", "não"},
            New String() {"water", "eau", "wasser", "agua", "acqua", "water", "água"},
            New String() {"house", "maison", "haus", "casa", "casa", "huis", "casa"},
            New String() {"cat", "chat", "katze", "gato", "gatto", "kat", "gato"},
            New String() {"dog", "chien", "hund", "perro", "cane", "hond", "cão"}}
        ' Languages that are accepted although the table holds none of their words.
        Private Shared ReadOnly OtherLanguages() As String = {"ar", "zh-chs", "zh-cht", "ja", "ko", "pl", "ru"}

        Public Shared Function Translation(ByVal request As SearchRequest, ByVal translationRequest As TranslationRequest) As TranslationResponse
            Dim response As New TranslationResponse
            Dim source As String = If(translationRequest.SourceLanguage, "").ToLowerInvariant()
            Dim target As String = If(translationRequest.TargetLanguage, "").ToLowerInvariant()
            CheckLanguage(response, "SourceLanguage", source)
            CheckLanguage(response, "TargetLanguage", target)
            ' AppId and Market are never checked, so a request without an AppId still gets a
            ' translation, where the Bing service requires an AppId.
            If request.Query Is Nothing Then response.Errors.Add(New [Error] With {.Code = 1001, .Message = "Required parameter is missing.", .Parameter = "SearchRequest.Query"})
            If response.Errors.Count > 0 Then Return response
            Dim from As Integer = Array.IndexOf(Languages, source)
            Dim [to] As Integer = Array.IndexOf(Languages, target)
            ' Each run of letters is looked up alone, so a phrase is never translated as a whole:
            ' "Good morning" from en to fr gives "Bon matin", word by word, where the Bing service
            ' translates the phrase.
            Dim text As String = Regex.Replace(request.Query, "\p{L}+", Function(m) TranslateWord(m.Value, from, [to]))
            response.TranslationResults.Add(New TranslationResult With {.TranslatedTerm = text})
            Return response
        End Function

        Private Shared Sub CheckLanguage(ByVal response As TranslationResponse, ByVal name As String, ByVal code As String)
            If Array.IndexOf(Languages, code) < 0 AndAlso Array.IndexOf(OtherLanguages, code) < 0 Then
                response.Errors.Add(New [Error] With {.Code = 1002, .Message = "Parameter has invalid value.", .Parameter = "SearchRequest.Translation." & name, .Value = code})
            End If
        End Sub

        Private Shared Function TranslateWord(ByVal word As String, ByVal from As Integer, ByVal [to] As Integer) As String
            ' A language from OtherLanguages passes the check but has no column in Words, so
            ' IndexOf gives -1 and every word comes back as given; the Bing service does translate
            ' into these languages.
            If from < 0 OrElse [to] < 0 Then Return word
            For Each row As String() In Words
                If String.Equals(row(from), word, StringComparison.OrdinalIgnoreCase) Then
                    ' Keeps a leading capital, as in "Hello" to "Bonjour".
                    Return If(Char.IsUpper(word(0)), Char.ToUpper(row([to])(0)) & row([to]).Substring(1), row([to]))
                End If
            Next
            Return word
        End Function
    End Class

End Namespace
