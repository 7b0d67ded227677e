<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmZeroResult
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmZeroResult))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.radNothing = New DevExpress.XtraEditors.CheckEdit
        Me.radRoundHigher = New DevExpress.XtraEditors.CheckEdit
        Me.chkDontShow = New DevExpress.XtraEditors.CheckEdit
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.nudRounding = New DevExpress.XtraEditors.SpinEdit
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.radNothing.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radRoundHigher.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDontShow.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRounding.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.radNothing)
        Me.PanelControl1.Controls.Add(Me.radRoundHigher)
        Me.PanelControl1.Controls.Add(Me.chkDontShow)
        Me.PanelControl1.Controls.Add(Me.btnOK)
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Controls.Add(Me.nudRounding)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(401, 171)
        Me.PanelControl1.TabIndex = 0
        '
        'radNothing
        '
        Me.radNothing.Location = New System.Drawing.Point(84, 101)
        Me.radNothing.Name = "radNothing"
        Me.radNothing.Properties.Appearance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radNothing.Properties.Appearance.Options.UseForeColor = True
        Me.radNothing.Properties.Caption = "Do nothing"
        Me.radNothing.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radNothing.Properties.RadioGroupIndex = 0
        Me.radNothing.Size = New System.Drawing.Size(86, 19)
        ToolTipItem1.Text = "Nothing will happen with your conversion result. It will stay as it is, 0, so you " & _
            "don't need to worry about it."
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.radNothing.SuperTip = SuperToolTip1
        Me.radNothing.TabIndex = 30
        Me.radNothing.TabStop = False
        '
        'radRoundHigher
        '
        Me.radRoundHigher.Location = New System.Drawing.Point(84, 76)
        Me.radRoundHigher.Name = "radRoundHigher"
        Me.radRoundHigher.Properties.Appearance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radRoundHigher.Properties.Appearance.Options.UseForeColor = True
        Me.radRoundHigher.Properties.Caption = "Change the round to a higher number:"
        Me.radRoundHigher.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radRoundHigher.Properties.RadioGroupIndex = 0
        Me.radRoundHigher.Size = New System.Drawing.Size(93, 19)
        ToolTipItem4.Text = "This option allows you to set the rounding of the conversion to another number hi" & _
            "gher, so that you don't get that zero result again."
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.radRoundHigher.SuperTip = SuperToolTip4
        Me.radRoundHigher.TabIndex = 28
        Me.radRoundHigher.TabStop = False
        '
        'chkDontShow
        '
        Me.chkDontShow.Location = New System.Drawing.Point(6, 144)
        Me.chkDontShow.Name = "chkDontShow"
        Me.chkDontShow.Properties.Appearance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDontShow.Properties.Appearance.Options.UseForeColor = True
        Me.chkDontShow.Properties.Caption = "Dont show this window again"
        Me.chkDontShow.Size = New System.Drawing.Size(171, 19)
        ToolTipItem2.Text = "If you check this checkbox, then this option will no longer be shown when you get" & _
            " a Zero Error, and its preferences will control what happens."
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.chkDontShow.SuperTip = SuperToolTip2
        Me.chkDontShow.TabIndex = 33
        Me.chkDontShow.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(316, 140)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        ToolTipItem3.Text = "This button will make the settings we worked on earlier come into action."
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.btnOK.SuperTip = SuperToolTip3
        Me.btnOK.TabIndex = 31
        Me.btnOK.Text = "OK"
        Me.btnOK.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(390, 67)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nudRounding
        '
        Me.nudRounding.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nudRounding.Location = New System.Drawing.Point(205, 75)
        Me.nudRounding.Name = "nudRounding"
        Me.nudRounding.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRounding.Properties.Appearance.Options.UseFont = True
        Me.nudRounding.Properties.Appearance.Options.UseTextOptions = True
        Me.nudRounding.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.nudRounding.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.nudRounding.Properties.Mask.EditMask = "N0"
        Me.nudRounding.Properties.MaxValue = New Decimal(New Integer() {15, 0, 0, 0})
        Me.nudRounding.Size = New System.Drawing.Size(44, 20)
        Me.nudRounding.TabIndex = 34
        Me.nudRounding.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.nudRounding.Visible = False
        '
        'frmZeroResult
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(401, 171)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmZeroResult"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zero Conversions!"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.radNothing.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radRoundHigher.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDontShow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRounding.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents radNothing As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radRoundHigher As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkDontShow As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nudRounding As DevExpress.XtraEditors.SpinEdit
End Class
