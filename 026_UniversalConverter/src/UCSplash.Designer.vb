<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCSplash
    Inherits System.Windows.Forms.Form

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
        Me.Version = New System.Windows.Forms.Label()
        Me.ApplicationTitle = New System.Windows.Forms.Label()
        Me.Copyright = New System.Windows.Forms.Label()
        Me.pMain = New DevExpress.XtraEditors.MarqueeProgressBarControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.picConversion = New System.Windows.Forms.PictureBox()
        CType(Me.pMain.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.picConversion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Version
        '
        Me.Version.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Version.BackColor = System.Drawing.Color.Transparent
        Me.Version.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Version.ForeColor = System.Drawing.Color.White
        Me.Version.Location = New System.Drawing.Point(241, 222)
        Me.Version.Name = StringTable.ns(-1266392723)
        Me.Version.Size = New System.Drawing.Size(243, 20)
        Me.Version.TabIndex = 5
        Me.Version.Text = StringTable.ns(-1266372872)
        '
        'ApplicationTitle
        '
        Me.ApplicationTitle.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ApplicationTitle.BackColor = System.Drawing.Color.Transparent
        Me.ApplicationTitle.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ApplicationTitle.ForeColor = System.Drawing.Color.White
        Me.ApplicationTitle.Location = New System.Drawing.Point(239, 179)
        Me.ApplicationTitle.Name = StringTable.ns(-1266372903)
        Me.ApplicationTitle.Size = New System.Drawing.Size(245, 33)
        Me.ApplicationTitle.TabIndex = 4
        Me.ApplicationTitle.Text = StringTable.ns(-1266372928)
        Me.ApplicationTitle.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Copyright
        '
        Me.Copyright.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Copyright.BackColor = System.Drawing.Color.Transparent
        Me.Copyright.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Copyright.ForeColor = System.Drawing.Color.White
        Me.Copyright.Location = New System.Drawing.Point(241, 252)
        Me.Copyright.Name = StringTable.ns(-1266400431)
        Me.Copyright.Size = New System.Drawing.Size(243, 18)
        Me.Copyright.TabIndex = 7
        Me.Copyright.Text = StringTable.ns(-1266400431)
        '
        'pMain
        '
        Me.pMain.EditValue = StringTable.ns(-1266372952)
        Me.pMain.Location = New System.Drawing.Point(31, 45)
        Me.pMain.Name = StringTable.ns(-1266372967)
        Me.pMain.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pMain.Properties.Appearance.Font = New System.Drawing.Font(StringTable.ns(-1266328276), 7.0!, System.Drawing.FontStyle.Bold)
        Me.pMain.Properties.ShowTitle = True
        Me.pMain.Size = New System.Drawing.Size(113, 18)
        Me.pMain.TabIndex = 8
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.pMain)
        Me.Panel1.Location = New System.Drawing.Point(26, 207)
        Me.Panel1.Name = StringTable.ns(-1266400479)
        Me.Panel1.Size = New System.Drawing.Size(175, 75)
        Me.Panel1.TabIndex = 9
        '
        'picConversion
        '
        Me.picConversion.BackColor = System.Drawing.Color.Transparent
        Me.picConversion.Image = CType(Resources2.GetBitmap177(), System.Drawing.Image)
        Me.picConversion.Location = New System.Drawing.Point(26, 26)
        Me.picConversion.Name = StringTable.ns(-1266372971)
        Me.picConversion.Size = New System.Drawing.Size(175, 175)
        Me.picConversion.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picConversion.TabIndex = 9
        Me.picConversion.TabStop = False
        '
        'UCSplash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(Resources2.GetBitmap172(), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(496, 303)
        Me.ControlBox = False
        Me.Controls.Add(Me.picConversion)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Version)
        Me.Controls.Add(Me.ApplicationTitle)
        Me.Controls.Add(Me.Copyright)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = StringTable.ns(-1266373255)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TransparencyKey = System.Drawing.SystemColors.Control
        CType(Me.pMain.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.picConversion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Version As Label
    Friend WithEvents ApplicationTitle As Label
    Friend WithEvents Copyright As Label
    Friend WithEvents pMain As DevExpress.XtraEditors.MarqueeProgressBarControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents picConversion As System.Windows.Forms.PictureBox
End Class
