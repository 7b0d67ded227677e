<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QuickCodeFinder
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(QuickCodeFinder))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.pnlWindow = New DevExpress.XtraEditors.PanelControl()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbConversionNames = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblMain = New System.Windows.Forms.Label()
        CType(Me.pnlWindow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWindow.SuspendLayout()
        CType(Me.cmbConversionNames.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlWindow
        '
        Me.pnlWindow.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlWindow.Controls.Add(Me.btnOK)
        Me.pnlWindow.Controls.Add(Me.cmbConversionNames)
        Me.pnlWindow.Controls.Add(Me.lblMain)
        Me.pnlWindow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlWindow.Location = New System.Drawing.Point(0, 0)
        Me.pnlWindow.Name = "pnlWindow"
        Me.pnlWindow.Size = New System.Drawing.Size(301, 135)
        Me.pnlWindow.TabIndex = 7
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(196, 88)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(65, 23)
        ToolTipItem1.Text = "Abbreviations are disaccounted for."
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnOK.SuperTip = SuperToolTip1
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        Me.btnOK.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'cmbConversionNames
        '
        Me.cmbConversionNames.Location = New System.Drawing.Point(40, 89)
        Me.cmbConversionNames.Name = "cmbConversionNames"
        Me.cmbConversionNames.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbConversionNames.Properties.Sorted = True
        Me.cmbConversionNames.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbConversionNames.Size = New System.Drawing.Size(142, 20)
        Me.cmbConversionNames.TabIndex = 0
        '
        'lblMain
        '
        Me.lblMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMain.Location = New System.Drawing.Point(12, 19)
        Me.lblMain.Name = "lblMain"
        Me.lblMain.Size = New System.Drawing.Size(277, 54)
        Me.lblMain.TabIndex = 7
        Me.lblMain.Text = "Select a conversion type from the drop-down box marked with a letter to find that" & _
            " letter's TAB order." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.lblMain.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'QuickCodeFinder
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(301, 135)
        Me.Controls.Add(Me.pnlWindow)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "QuickCodeFinder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quick Code Finder"
        CType(Me.pnlWindow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWindow.ResumeLayout(False)
        CType(Me.cmbConversionNames.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlWindow As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbConversionNames As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblMain As System.Windows.Forms.Label
End Class
