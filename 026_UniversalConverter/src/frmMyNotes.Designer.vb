<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMyNotes
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Form overrides dispose to clean up the component list.
<Global.System.Diagnostics.DebuggerNonUserCode()> _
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
<Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMyNotes))
        Me.grpSavedNotes = New DevExpress.XtraEditors.GroupControl()
        Me.lstNotes = New DevExpress.XtraEditors.ListBoxControl()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbRefresh = New System.Windows.Forms.ToolStripButton()
        Me.tsMain = New System.Windows.Forms.ToolStrip()
        Me.tsbNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSave = New System.Windows.Forms.ToolStripButton()
        Me.tsbDelete = New System.Windows.Forms.ToolStripButton()
        Me.tsbRename = New System.Windows.Forms.ToolStripButton()
        Me.tsbCut = New System.Windows.Forms.ToolStripButton()
        Me.tsbCopy = New System.Windows.Forms.ToolStripButton()
        Me.tsbPaste = New System.Windows.Forms.ToolStripButton()
        Me.pnlMain = New DevExpress.XtraEditors.PanelControl()
        Me.tbNotes = New DevExpress.XtraEditors.MemoEdit()
        CType(Me.grpSavedNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSavedNotes.SuspendLayout()
        CType(Me.lstNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsMain.SuspendLayout()
        CType(Me.pnlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        CType(Me.tbNotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpSavedNotes
        '
        Me.grpSavedNotes.Controls.Add(Me.lstNotes)
        Me.grpSavedNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpSavedNotes.Location = New System.Drawing.Point(0, 25)
        Me.grpSavedNotes.Name = "grpSavedNotes"
        Me.grpSavedNotes.Size = New System.Drawing.Size(212, 422)
        Me.grpSavedNotes.TabIndex = 8
        Me.grpSavedNotes.Text = "My Saved Notes"
        '
        'lstNotes
        '
        Me.lstNotes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lstNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstNotes.Location = New System.Drawing.Point(2, 22)
        Me.lstNotes.Name = "lstNotes"
        Me.lstNotes.Size = New System.Drawing.Size(208, 398)
        Me.lstNotes.TabIndex = 1
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tsbRefresh
        '
        Me.tsbRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbRefresh.Image = Global.Universal_Converter.Resources2.GetBitmap013()
        Me.tsbRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefresh.Name = "tsbRefresh"
        Me.tsbRefresh.Size = New System.Drawing.Size(23, 22)
        Me.tsbRefresh.Text = "Reset"
        '
        'tsMain
        '
        Me.tsMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.tsMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbNew, Me.ToolStripSeparator1, Me.tsbSave, Me.tsbDelete, Me.tsbRename, Me.ToolStripSeparator2, Me.tsbCut, Me.tsbCopy, Me.tsbPaste, Me.ToolStripSeparator3, Me.tsbRefresh})
        Me.tsMain.Location = New System.Drawing.Point(0, 0)
        Me.tsMain.Name = "tsMain"
        Me.tsMain.Size = New System.Drawing.Size(212, 25)
        Me.tsMain.TabIndex = 7
        Me.tsMain.Text = "ToolStrip1"
        '
        'tsbNew
        '
        Me.tsbNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbNew.Image = Global.Universal_Converter.Resources2.GetBitmap068()
        Me.tsbNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbNew.Name = "tsbNew"
        Me.tsbNew.Size = New System.Drawing.Size(23, 22)
        Me.tsbNew.Text = "New Note"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsbSave
        '
        Me.tsbSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSave.Image = Global.Universal_Converter.Resources2.GetBitmap066()
        Me.tsbSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSave.Name = "tsbSave"
        Me.tsbSave.Size = New System.Drawing.Size(23, 22)
        Me.tsbSave.Text = "Save Note"
        '
        'tsbDelete
        '
        Me.tsbDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbDelete.Image = Global.Universal_Converter.Resources2.GetBitmap056()
        Me.tsbDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDelete.Name = "tsbDelete"
        Me.tsbDelete.Size = New System.Drawing.Size(23, 22)
        Me.tsbDelete.Text = "Delete Note"
        '
        'tsbRename
        '
        Me.tsbRename.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbRename.Image = Global.Universal_Converter.Resources2.GetBitmap073()
        Me.tsbRename.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRename.Name = "tsbRename"
        Me.tsbRename.Size = New System.Drawing.Size(23, 22)
        Me.tsbRename.Text = "Rename Note"
        '
        'tsbCut
        '
        Me.tsbCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbCut.Image = Global.Universal_Converter.Resources2.GetBitmap158()
        Me.tsbCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCut.Name = "tsbCut"
        Me.tsbCut.Size = New System.Drawing.Size(23, 22)
        Me.tsbCut.Text = "Cut"
        '
        'tsbCopy
        '
        Me.tsbCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbCopy.Image = Global.Universal_Converter.Resources2.GetBitmap072()
        Me.tsbCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCopy.Name = "tsbCopy"
        Me.tsbCopy.Size = New System.Drawing.Size(23, 22)
        Me.tsbCopy.Text = "Copy"
        '
        'tsbPaste
        '
        Me.tsbPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPaste.Image = Global.Universal_Converter.Resources2.GetBitmap045()
        Me.tsbPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPaste.Name = "tsbPaste"
        Me.tsbPaste.Size = New System.Drawing.Size(23, 22)
        Me.tsbPaste.Text = "Paste"
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.tbNotes)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlMain.Location = New System.Drawing.Point(212, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(402, 447)
        Me.pnlMain.TabIndex = 6
        '
        'tbNotes
        '
        Me.tbNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbNotes.EditValue = String.Empty
        Me.tbNotes.Location = New System.Drawing.Point(2, 2)
        Me.tbNotes.Name = "tbNotes"
        Me.tbNotes.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNotes.Properties.Appearance.Options.UseFont = True
        Me.tbNotes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tbNotes.Size = New System.Drawing.Size(398, 443)
        Me.tbNotes.TabIndex = 1
        '
        'frmMyNotes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(614, 447)
        Me.Controls.Add(Me.grpSavedNotes)
        Me.Controls.Add(Me.tsMain)
        Me.Controls.Add(Me.pnlMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(620, 479)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(620, 479)
        Me.Name = "frmMyNotes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "My Notes"
        CType(Me.grpSavedNotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSavedNotes.ResumeLayout(False)
        CType(Me.lstNotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsMain.ResumeLayout(False)
        Me.tsMain.PerformLayout()
        CType(Me.pnlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        CType(Me.tbNotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsbCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPaste As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbCut As System.Windows.Forms.ToolStripButton
    Friend WithEvents grpSavedNotes As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lstNotes As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsMain As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbRename As System.Windows.Forms.ToolStripButton
    Friend WithEvents pnlMain As DevExpress.XtraEditors.PanelControl
    Friend WithEvents tbNotes As DevExpress.XtraEditors.MemoEdit
End Class
