' Stand-in for the AutoCompacter library, which no registry serves: shortens a text with an ellipsis
' so that it fits the width of a control in the control's font.
Imports System.Drawing

Namespace AutoCompacter

    Public Enum EllipsisFormat
        [End]
    End Enum

    Public NotInheritable Class Ellipsis
        Private Sub New()
        End Sub

        Public Const EllipsisChars As String = "..."

        ''' <summary>The text as it is when it fits ctrl's width; otherwise its end is cut and "..." put in its place.</summary>
        Public Shared Function Compact(ByVal text As String, ByVal ctrl As Control, ByVal options As EllipsisFormat) As String
            If String.IsNullOrEmpty(text) OrElse Fits(text, ctrl) Then Return text
            Dim length As Integer = text.Length
            Do While length > 0 AndAlso Not Fits(text.Substring(0, length) & EllipsisChars, ctrl)
                length -= 1
            Loop
            Return text.Substring(0, length) & EllipsisChars
        End Function

        Private Shared Function Fits(ByVal text As String, ByVal ctrl As Control) As Boolean
            Return TextRenderer.MeasureText(text, ctrl.Font).Width <= ctrl.Width
        End Function
    End Class

End Namespace
