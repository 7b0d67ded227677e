' Stand-in for ExtendedRichTextBox.RichTextBoxPrintCtrl: a RichTextBox that prints its text a page at a time.
Imports System.Drawing.Printing

Namespace ExtendedRichTextBox
    Public Class RichTextBoxPrintCtrl
        Inherits RichTextBox

        ' Prints as much of the text from charFrom (up to charTo) as fits the page's margins; returns where the next page starts.
        Public Function Print(charFrom As Integer, charTo As Integer, e As PrintPageEventArgs) As Integer
            Dim fitted, lines As Integer
            Dim part = Text.Substring(charFrom, Math.Max(0, Math.Min(charTo, TextLength) - charFrom))
            e.Graphics.MeasureString(part, Font, e.MarginBounds.Size, StringFormat.GenericDefault, fitted, lines)
            e.Graphics.DrawString(part.Substring(0, fitted), Font, Brushes.Black, e.MarginBounds, StringFormat.GenericDefault)
            Return charFrom + Math.Max(fitted, 1)
        End Function
    End Class
End Namespace
