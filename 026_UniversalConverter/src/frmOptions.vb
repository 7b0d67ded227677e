Imports DevExpress.XtraEditors

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmOptions
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents Label3 As Label
    Friend WithEvents cmbTheme As ComboBoxEdit
    Friend WithEvents Label11 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents nudNumOfRecentFiles As SpinEdit
    Friend WithEvents MemoEdit3 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents MemoEdit2 As DevExpress.XtraEditors.MemoEdit

    ''' <summary>
    ''' Runs the designer setup before anything else, because every control field stays Nothing
    ''' until InitializeComponent has created it.
    ''' </summary>
    Public Sub New()
        ' Selecting Nodes(0) afterwards requires the designer to give treeItems at least one root
        ' node. An empty tree throws ArgumentOutOfRangeException here, and the form never opens.
        ' Setting SelectedNode from code also raises AfterSelect, so any AfterSelect handler runs
        ' during construction.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        ' The older names are bound to the controls InitializeComponent creates.
        treeItems = TreeView66
        cmbTheme = ThemeComboBox
        nudNumOfRecentFiles = NumOfRecentFilesSpin
        btnImportSettings = ImportSettingsButton
        treeItems.SelectedNode = treeItems.Nodes(0)
    End Sub

    'The form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form still releases its window and child controls even
        ' if disposing the component container throws.
        Try
            ' When disposing is False, the call comes from finalization, and other managed objects
            ' must not be touched. _components stays Nothing unless the designer created a
            ' container, so it is checked before use.
            If disposing AndAlso _components IsNot Nothing Then
                ' This releases only the non-control components registered in the container.
                ' Controls are released by the base class.
                _components.Dispose()
            End If
        Finally
            ' The base KryptonForm disposes child controls and the window handle, so this must run
            ' on every path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
