' Stand-in for Stepi.UI.ExtendedPanel: a plain panel.
Imports System.ComponentModel

Namespace Stepi.UI
    Public Class ExtendedPanel
        Inherits Panel
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
