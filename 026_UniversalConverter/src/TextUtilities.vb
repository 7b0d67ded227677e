''' <summary>
''' Shortens texts to fit a label.
''' </summary>
Public Module TextUtilities

    ''' <summary>
    ''' Returns the text as it fits the label's width. A file path keeps its start and its file name
    ''' and loses characters from the end of its folders, where "..." stands instead.
    ''' </summary>
    Public Function TruncateText(ByVal text As String, ByVal label As Label, ByVal mode As TruncateMode) As String
        If TextRenderer.MeasureText(text, label.Font).Width <= label.Width Then Return text
        Dim head As String = IO.Path.GetPathRoot(text)
        Dim tail As String = IO.Path.DirectorySeparatorChar & IO.Path.GetFileName(text)
        Dim middle As String = text.Substring(head.Length, Math.Max(0, text.Length - head.Length - tail.Length))
        Do While middle.Length > 0 AndAlso TextRenderer.MeasureText(head & middle & "..." & tail, label.Font).Width > label.Width
            middle = middle.Substring(0, middle.Length - 1)
        Loop
        Return head & middle & "..." & tail
    End Function

End Module
