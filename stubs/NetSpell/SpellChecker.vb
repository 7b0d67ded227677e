' Stand-in for NetSpell.SpellChecker: the event data of the spelling events the program handles.
Namespace NetSpell.SpellChecker
    Public Class SpellingEventArgs
        Inherits EventArgs
        Public Sub New(word As String, textIndex As Integer)
            Me.Word = word
            Me.TextIndex = textIndex
        End Sub
        Public ReadOnly Property Word As String
        Public ReadOnly Property TextIndex As Integer
    End Class

    Public Class ReplaceWordEventArgs
        Inherits SpellingEventArgs
        Public Sub New(replacementWord As String, word As String, textIndex As Integer)
            MyBase.New(word, textIndex)
            Me.ReplacementWord = replacementWord
        End Sub
        Public ReadOnly Property ReplacementWord As String
    End Class
End Namespace
