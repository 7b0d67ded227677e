' Stand-in for ExtRTB.TextRuler: a strip with a millimetre scale, holding the margins and indents the program sets.
Namespace ExtRTB
    Public Class TextRuler
        Inherits Control

        Public Property LeftMargin As Integer
        Public Property RightMargin As Integer
        Public Property NoMargins As Boolean
        Public Property LeftIndent As Integer
        Public Property LeftHangingIndent As Integer
        Public Property RightIndent As Integer

        ''' <summary>
        ''' Draws only the scale; the margins and indents held above are never drawn.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim mm = e.Graphics.DpiX / 25.4F
            For i = 0 To CInt(Width / mm)
                Dim x = i * mm
                Dim tick = If(i Mod 10 = 0, Height \ 2, If(i Mod 5 = 0, Height \ 3, Height \ 5))
                e.Graphics.DrawLine(SystemPens.ControlText, x, Height - tick, x, Height)
                If i Mod 10 = 0 AndAlso i > 0 Then e.Graphics.DrawString((i \ 10).ToString(), Font, SystemBrushes.ControlText, x + 1, 0)
            Next
        End Sub
    End Class
End Namespace
