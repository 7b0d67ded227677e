<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class CodeFinderPopup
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CodeFinderPopup))
        Me.pnlWindow = New DevExpress.XtraEditors.PanelControl()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.lblConversionName = New System.Windows.Forms.Label()
        Me.tbConversionNum = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.pnlWindow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWindow.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlWindow
        '
        Me.pnlWindow.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlWindow.Controls.Add(Me.btnOK)
        Me.pnlWindow.Controls.Add(Me.lblConversionName)
        Me.pnlWindow.Controls.Add(Me.tbConversionNum)
        Me.pnlWindow.Controls.Add(Me.Label1)
        Me.pnlWindow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlWindow.Location = New System.Drawing.Point(0, 0)
        Me.pnlWindow.Name = "pnlWindow"
        Me.pnlWindow.Size = New System.Drawing.Size(285, 129)
        Me.pnlWindow.TabIndex = 6
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(208, 98)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(70, 24)
        ToolTipItem1.Text = ""
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnOK.SuperTip = SuperToolTip1
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.btnOK.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'lblConversionName
        '
        Me.lblConversionName.AutoSize = True
        Me.lblConversionName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConversionName.Location = New System.Drawing.Point(12, 62)
        Me.lblConversionName.Name = "lblConversionName"
        Me.lblConversionName.Size = New System.Drawing.Size(49, 15)
        Me.lblConversionName.TabIndex = 8
        Me.lblConversionName.Text = "Result:"
        '
        'tbConversionNum
        '
        Me.tbConversionNum.Font = New System.Drawing.Font("Tahoma", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbConversionNum.Location = New System.Drawing.Point(123, 54)
        Me.tbConversionNum.Multiline = True
        Me.tbConversionNum.Name = "tbConversionNum"
        Me.tbConversionNum.Size = New System.Drawing.Size(44, 35)
        Me.tbConversionNum.TabIndex = 7
        Me.tbConversionNum.Text = "55.5"
        Me.tbConversionNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(60, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(170, 15)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Copy the number below:"
        '
        'CodeFinderPopup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(285, 129)
        Me.Controls.Add(Me.pnlWindow)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CodeFinderPopup"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Convert text to code"
        CType(Me.pnlWindow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWindow.ResumeLayout(False)
        Me.pnlWindow.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlWindow As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblConversionName As System.Windows.Forms.Label
    Friend WithEvents tbConversionNum As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
