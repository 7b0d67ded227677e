<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportExport
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportExport))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.btnOkay = New DevExpress.XtraEditors.SimpleButton
        Me.radExport = New DevExpress.XtraEditors.CheckEdit
        Me.radImport = New DevExpress.XtraEditors.CheckEdit
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.radExport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radImport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnOkay)
        Me.PanelControl1.Controls.Add(Me.radExport)
        Me.PanelControl1.Controls.Add(Me.radImport)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(220, 104)
        Me.PanelControl1.TabIndex = 0
        '
        'btnOkay
        '
        Me.btnOkay.Location = New System.Drawing.Point(73, 61)
        Me.btnOkay.Name = "btnOkay"
        Me.btnOkay.Size = New System.Drawing.Size(75, 23)
        ToolTipItem1.Text = bt.ant(865350601)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnOkay.SuperTip = SuperToolTip1
        Me.btnOkay.TabIndex = 2
        Me.btnOkay.Text = "&Ok"
        Me.btnOkay.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'radExport
        '
        Me.radExport.Location = New System.Drawing.Point(113, 22)
        Me.radExport.Name = "radExport"
        Me.radExport.Properties.Caption = "Export Settings"
        Me.radExport.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radExport.Properties.RadioGroupIndex = 0
        Me.radExport.Size = New System.Drawing.Size(75, 19)
        Me.radExport.TabIndex = 1
        Me.radExport.TabStop = False
        '
        'radImport
        '
        Me.radImport.EditValue = True
        Me.radImport.Location = New System.Drawing.Point(32, 22)
        Me.radImport.Name = "radImport"
        Me.radImport.Properties.Caption = "Import Settings"
        Me.radImport.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radImport.Properties.RadioGroupIndex = 0
        Me.radImport.Size = New System.Drawing.Size(75, 19)
        Me.radImport.TabIndex = 0
        '
        'ImportExport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(220, 104)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ImportExport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import / Export Settings"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.radExport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radImport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnOkay As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents radExport As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radImport As DevExpress.XtraEditors.CheckEdit
End Class
