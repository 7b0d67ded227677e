Imports ComponentFactory.Krypton.Toolkit
Imports ExtendedRichTextBox

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Help
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Design code"
    ''' <summary>
    ''' WithEvents lets any method with a Handles clause naming Label182 receive its events, and
    ''' Friend makes the label reachable across the assembly.
    ''' </summary>
    Friend WithEvents Label182 As System.Windows.Forms.Label
#End Region

End Class
