' Stand-in for NumTextbox.NumberOnlyTextbox: a text box that takes only digits, a decimal separator and a minus sign.
Namespace NumTextbox
    Public Class NumberOnlyTextbox
        Inherits TextBox

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            Dim separator = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
            If Not (Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar) OrElse e.KeyChar = "-"c OrElse separator.Contains(e.KeyChar)) Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub
    End Class
End Namespace
