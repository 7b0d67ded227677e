<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddPreset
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddPreset))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Me.btnBrowse = New DevExpress.XtraEditors.SimpleButton
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.pnlWindow = New DevExpress.XtraEditors.PanelControl
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton
        Me.radImport = New DevExpress.XtraEditors.CheckEdit
        Me.radNewDoc = New DevExpress.XtraEditors.CheckEdit
        Me.radCurrent = New DevExpress.XtraEditors.CheckEdit
        Me.tbFileName = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.pnlWindow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWindow.SuspendLayout()
        CType(Me.radImport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radNewDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radCurrent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(287, 330)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(30, 23)
        ToolTipTitleItem2.Text = "Browse for a file"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Browse for a file"
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        SuperToolTip1.Items.Add(ToolTipItem2)
        Me.btnBrowse.SuperTip = SuperToolTip1
        Me.btnBrowse.TabIndex = 4
        Me.btnBrowse.Text = "..."
        Me.btnBrowse.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.DefaultExt = "txt"
        Me.OpenFileDialog.Filter = "XML Files (*.xml)|*.xml|Text documents (*.txt)|*.txt|All Files (*.*)|*.*"
        Me.OpenFileDialog.Title = "Choose a file"
        '
        'pnlWindow
        '
        Me.pnlWindow.Controls.Add(Me.btnCancel)
        Me.pnlWindow.Controls.Add(Me.btnOK)
        Me.pnlWindow.Controls.Add(Me.btnBrowse)
        Me.pnlWindow.Controls.Add(Me.radImport)
        Me.pnlWindow.Controls.Add(Me.radNewDoc)
        Me.pnlWindow.Controls.Add(Me.radCurrent)
        Me.pnlWindow.Controls.Add(Me.tbFileName)
        Me.pnlWindow.Controls.Add(Me.Label5)
        Me.pnlWindow.Controls.Add(Me.Label4)
        Me.pnlWindow.Controls.Add(Me.Label3)
        Me.pnlWindow.Controls.Add(Me.Label2)
        Me.pnlWindow.Controls.Add(Me.Label1)
        Me.pnlWindow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlWindow.Location = New System.Drawing.Point(0, 0)
        Me.pnlWindow.Name = "pnlWindow"
        Me.pnlWindow.Size = New System.Drawing.Size(459, 409)
        Me.pnlWindow.TabIndex = 18
        Me.pnlWindow.TabStop = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(370, 372)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(78, 23)
        ToolTipItem3.Text = "Cancel addition of preset"
        SuperToolTip2.Items.Add(ToolTipItem3)
        Me.btnCancel.SuperTip = SuperToolTip2
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(287, 372)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(78, 23)
        ToolTipItem4.Text = "Add the preset to the current list of presets"
        SuperToolTip3.Items.Add(ToolTipItem4)
        Me.btnOK.SuperTip = SuperToolTip3
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        Me.btnOK.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'radImport
        '
        Me.radImport.Location = New System.Drawing.Point(11, 277)
        Me.radImport.Name = "radImport"
        Me.radImport.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.radImport.Properties.Appearance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radImport.Properties.Appearance.Options.UseFont = True
        Me.radImport.Properties.Appearance.Options.UseForeColor = True
        Me.radImport.Properties.Caption = "Import from file"
        Me.radImport.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radImport.Properties.RadioGroupIndex = 0
        Me.radImport.Size = New System.Drawing.Size(154, 19)
        Me.radImport.TabIndex = 2
        '
        'radNewDoc
        '
        Me.radNewDoc.Location = New System.Drawing.Point(11, 178)
        Me.radNewDoc.Name = "radNewDoc"
        Me.radNewDoc.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.radNewDoc.Properties.Appearance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radNewDoc.Properties.Appearance.Options.UseFont = True
        Me.radNewDoc.Properties.Appearance.Options.UseForeColor = True
        Me.radNewDoc.Properties.Caption = "Create a new default document"
        Me.radNewDoc.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radNewDoc.Properties.RadioGroupIndex = 0
        Me.radNewDoc.Size = New System.Drawing.Size(154, 19)
        Me.radNewDoc.TabIndex = 1
        '
        'radCurrent
        '
        Me.radCurrent.EditValue = True
        Me.radCurrent.Location = New System.Drawing.Point(11, 92)
        Me.radCurrent.Name = "radCurrent"
        Me.radCurrent.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.radCurrent.Properties.Appearance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radCurrent.Properties.Appearance.Options.UseFont = True
        Me.radCurrent.Properties.Appearance.Options.UseForeColor = True
        Me.radCurrent.Properties.Caption = "From current document"
        Me.radCurrent.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radCurrent.Properties.RadioGroupIndex = 0
        Me.radCurrent.Size = New System.Drawing.Size(154, 19)
        Me.radCurrent.TabIndex = 0
        '
        'tbFileName
        '
        Me.tbFileName.Enabled = False
        Me.tbFileName.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Standalone
        Me.tbFileName.Location = New System.Drawing.Point(45, 330)
        Me.tbFileName.Name = "tbFileName"
        Me.tbFileName.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.tbFileName.ReadOnly = True
        Me.tbFileName.Size = New System.Drawing.Size(236, 22)
        Me.tbFileName.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(42, 305)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(401, 18)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Or import it from a presets file (you can import several!):"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(39, 204)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(409, 53)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Create whole new document. This will hide everything and then import the updated " & _
            "language file. It will strip ALL translations for ALL languages."
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(36, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(407, 37)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Update from the current language file without stripping translations. Because ther" & _
            "e might be menu items not yet in this language file, they will be added to the c" & _
            "urrent language file."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(430, 17)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Choose whether to update from a language file, update current values or create a n" & _
            "ew default file."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(183, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 23)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Add Preset"
        '
        'AddPreset
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(459, 409)
        Me.Controls.Add(Me.pnlWindow)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AddPreset"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Preset"
        CType(Me.pnlWindow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWindow.ResumeLayout(False)
        Me.pnlWindow.PerformLayout()
        CType(Me.radImport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radNewDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radCurrent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents pnlWindow As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBrowse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents radImport As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radNewDoc As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radCurrent As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents tbFileName As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
