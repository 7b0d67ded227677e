' Sets up the help window by hiding ten link pages and ten result links and clearing the link
' texts, so none of them show until code makes them visible again. Dispose frees the designer's
' components before the base form cleans up.
Imports ComponentFactory.Krypton.Toolkit
Imports TabOrder.TaborderHandler
Imports System.Management
Partial Public Class Help
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Required by the Windows Form Designer

    Private Organiser As New HelpOrganiser
    Dim RTPT As New ExtendedRichTextBox.RichTextBoxPrintCtrl
    ''' <summary>
    ''' WithEvents lets methods handle this print document's events through Handles clauses.
    ''' </summary>
    Private WithEvents PrintDoc As New Printing.PrintDocument
    Dim checkPrint As Integer = 0

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.LinkPage1.PageVisible = False
        Me.LinkPage2.PageVisible = False
        Me.LinkPage3.PageVisible = False
        Me.LinkPage4.PageVisible = False
        Me.LinkPage5.PageVisible = False
        Me.LinkPage6.PageVisible = False
        Me.LinkPage7.PageVisible = False
        Me.LinkPage8.PageVisible = False
        Me.LinkPage9.PageVisible = False
        Me.LinkPage10.PageVisible = False

        Me.linkResult1.Visible = False
        Me.linkResult2.Visible = False
        Me.linkResult3.Visible = False
        Me.linkResult4.Visible = False
        Me.linkResult5.Visible = False
        Me.linkResult6.Visible = False
        Me.linkResult7.Visible = False
        Me.linkResult8.Visible = False
        Me.linkResult9.Visible = False
        Me.linkResult10.Visible = False

        ' The links start empty, so a link made visible shows only the text given to it.
        Me.linkResult1.Text = String.Empty
        Me.linkResult2.Text = String.Empty
        Me.linkResult3.Text = String.Empty
        Me.linkResult4.Text = String.Empty
        Me.linkResult5.Text = String.Empty
        Me.linkResult6.Text = String.Empty
        Me.linkResult7.Text = String.Empty
        Me.linkResult8.Text = String.Empty
        Me.linkResult9.Text = String.Empty
        Me.linkResult10.Text = String.Empty

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components are freed only on an explicit Dispose call, not during finalization.
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        ' The base form always runs its own cleanup, whatever the value of disposing.
        MyBase.Dispose(disposing)
    End Sub
End Class
