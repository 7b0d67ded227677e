' Stand-in for SelraVia.Babel (language detection), which no registry serves. It tells the language of
' a text from the script of its letters and from how many of its words are among the commonest words
' of each language it holds.
Imports SelraVia.Classification

Namespace SelraVia.Babel

    Public Class BabelModel
        ''' <summary>The model that knows every language held here.</summary>
        Public Shared ReadOnly _AllModel As New BabelModel

        ' Scripts that belong to one language each: name, first and last code point.
        Private Shared ReadOnly Scripts() As Tuple(Of String, Integer, Integer) = {
            Tuple.Create("ar", &H600, &H6FF), Tuple.Create("ru", &H400, &H4FF), Tuple.Create("ja", &H3040, &H30FF),
            Tuple.Create("ko", &HAC00, &HD7AF), Tuple.Create("zh", &H4E00, &H9FFF)}
        ' The commonest words of each language written in Latin letters.
        Private Shared ReadOnly CommonWords As New Dictionary(Of String, String()) From {
            {"en", {"the", "and", "is", "of", "to", "in", "it", "you", "that", "this", "are", "with"}},
            {"fr", {"le", "la", "les", "et", "est", "de", "un", "une", "je", "vous", "des", "pas"}},
            {"de", {"der", "die", "das", "und", "ist", "nicht", "ich", "ein", "zu", "sie", "mit", "auf"}},
            {"es", {"el", "la", "los", "y", "es", "de", "que", "en", "un", "por", "las", "con"}},
            {"it", {"il", "la", "e", "è", "di", "che", "non", "un", "per", "sono", "gli", "con"}},
            {"nl", {"de", "het", "een", "en", "is", "van", "ik", "niet", "dat", "te", "zijn", "met"}},
            {"pt", {"o", "a", "os", "e", "é", "de", "que", "não", "um", "uma", "com", "para"}},
            {"pl", {"i", "w", "nie", "się", "jest", "na", "to", "że", "z", "do", "jak", "ale"}}}

        ''' <summary>The languages that score above nought, best first, at most maxCategories of them.</summary>
        Public Function ClassifyText(ByVal text As String, ByVal maxCategories As Integer) As List(Of Category)
            Dim scores As New Dictionary(Of String, Double)
            Dim letters As Integer = 0
            For Each c As Char In text
                If Not Char.IsLetter(c) Then Continue For
                letters += 1
                For Each script In Scripts
                    If AscW(c) >= script.Item2 AndAlso AscW(c) <= script.Item3 Then
                        scores(script.Item1) = If(scores.ContainsKey(script.Item1), scores(script.Item1), 0) + 1
                    End If
                Next
            Next
            For Each key As String In scores.Keys.ToList()
                scores(key) /= letters
            Next
            Dim words() As String = text.ToLowerInvariant().Split(New Char() {" "c, ","c, "."c, "!"c, "?"c, ";"c, ":"c, ControlChars.Cr, ControlChars.Lf, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            If words.Length > 0 Then
                For Each language In CommonWords
                    Dim hits As Integer = words.Count(Function(w) language.Value.Contains(w))
                    If hits > 0 Then scores(language.Key) = hits / words.Length
                Next
            End If
            Return scores.OrderByDescending(Function(s) s.Value).Take(maxCategories).Select(Function(s) New Category(s.Key, s.Value)).ToList()
        End Function
    End Class

End Namespace
