<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExceptionDialog2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExceptionDialog2))
        Me.TbDetails = New DevExpress.XtraEditors.MemoEdit()
        CType(Me.TbDetails.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TbDetails
        '
        Me.TbDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TbDetails.Location = New System.Drawing.Point(0, 0)
        Me.TbDetails.Name = "tbDetails"
        Me.TbDetails.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TbDetails.Properties.Appearance.Options.UseBackColor = True
        Me.TbDetails.Properties.ReadOnly = True
        Me.TbDetails.Size = New System.Drawing.Size(442, 299)
        Me.TbDetails.TabIndex = 0
        '
        'ExceptionDialog2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(442, 299)
        Me.Controls.Add(Me.TbDetails)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(448, 331)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(448, 331)
        Me.Name = "ErrorReporting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Error Report"
        CType(Me.TbDetails.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TbDetails As DevExpress.XtraEditors.MemoEdit
End Class
