Imports System.Drawing
Imports System.Drawing.Printing
Namespace Text
''' <summary>
''' A document that prints its text in Font within the page margins, line after line, over as many
''' pages as the text needs.
''' </summary>
Public Class TextPrint
    Inherits PrintDocument

    Private ReadOnly printText As String
    ' Index of the first character not yet printed.
    Private position As Integer

    Public Property Font As Font = New Font("Times New Roman", 10)

    Public Sub New(ByVal text As String)
        printText = If(text, "")
    End Sub

    Protected Overrides Sub OnBeginPrint(ByVal e As PrintEventArgs)
        MyBase.OnBeginPrint(e)
        position = 0
    End Sub

    Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
        MyBase.OnPrintPage(e)
        Dim rest As String = printText.Substring(position)
        Dim format As New StringFormat(StringFormatFlags.LineLimit)
        Dim chars, lines As Integer
        ' Measures how much of the rest fits whole lines on this page, then draws that much.
        e.Graphics.MeasureString(rest, Font, e.MarginBounds.Size, format, chars, lines)
        e.Graphics.DrawString(rest.Substring(0, chars), Font, Brushes.Black, e.MarginBounds, format)
        position += chars
        e.HasMorePages = chars > 0 AndAlso position < printText.Length
    End Sub
End Class

''' <summary>
''' The document that the preview and page setup routines use; it prints as TextPrint does.
''' </summary>
Public Class TextPrintBackup
    Inherits TextPrint

    Public Sub New(ByVal text As String)
        MyBase.New(text)
    End Sub
End Class

End Namespace
