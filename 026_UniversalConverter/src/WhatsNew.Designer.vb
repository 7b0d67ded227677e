<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WhatsNew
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
        Me.components = New System.ComponentModel.Container

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Universal_Converter.WhatsNew))
        Me.cmsMain = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiSelectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.rtbWhatsNew = New System.Windows.Forms.RichTextBox
        Me.cmsMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmsMain
        '
        Me.cmsMain.Font = New System.Drawing.Font(bt.ant(865352232), 8.25!)
        Me.cmsMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCopy, Me.ToolStripMenuItem1, Me.tsmiSelectAll})
        Me.cmsMain.Name = bt.ant(865352697)
        Me.cmsMain.Size = New System.Drawing.Size(161, 54)
        '
        'tsmiCopy
        '
        Me.tsmiCopy.Image = Global.Universal_Converter.My.Resources.Resources.Copy16x16
        Me.tsmiCopy.Name = bt.ant(865353113)
        Me.tsmiCopy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.tsmiCopy.Size = New System.Drawing.Size(160, 22)
        Me.tsmiCopy.Text = bt.ant(865353102)
        Me.tsmiCopy.ToolTipText = bt.ant(865353090)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = bt.ant(865354340)
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(157, 6)
        '
        'tsmiSelectAll
        '
        Me.tsmiSelectAll.Name = bt.ant(865352717)
        Me.tsmiSelectAll.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.tsmiSelectAll.Size = New System.Drawing.Size(160, 22)
        Me.tsmiSelectAll.Text = bt.ant(865352761)
        Me.tsmiSelectAll.ToolTipText = bt.ant(865352747)
        '
        'rtbWhatsNew
        '
        Me.rtbWhatsNew.BackColor = System.Drawing.Color.White
        Me.rtbWhatsNew.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbWhatsNew.ContextMenuStrip = Me.cmsMain
        Me.rtbWhatsNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbWhatsNew.Location = New System.Drawing.Point(0, 0)
        Me.rtbWhatsNew.Name = bt.ant(865363381)
        Me.rtbWhatsNew.ReadOnly = True
        Me.rtbWhatsNew.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbWhatsNew.Size = New System.Drawing.Size(649, 475)
        Me.rtbWhatsNew.TabIndex = 1
        Me.rtbWhatsNew.Text = String.Empty
        '
        'WhatsNew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(649, 475)
        Me.Controls.Add(Me.rtbWhatsNew)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject(bt.ant(865380265)), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = bt.ant(865363367)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = bt.ant(865363412)
        TextExtra = String.Empty
        Me.cmsMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmsMain As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rtbWhatsNew As System.Windows.Forms.RichTextBox
End Class
