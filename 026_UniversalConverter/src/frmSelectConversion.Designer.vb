<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectConversion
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
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelectConversion))
        Me.pnlAtoZ = New DevExpress.XtraEditors.PanelControl()
        Me.tabConversionTypes = New DevExpress.XtraTab.XtraTabControl()
        Me.lblExplanation = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlControls = New DevExpress.XtraEditors.PanelControl()
        Me.radList = New DevExpress.XtraEditors.CheckEdit()
        Me.radAtoZ = New DevExpress.XtraEditors.CheckEdit()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.lblViews = New System.Windows.Forms.Label()
        Me.pnlList = New DevExpress.XtraEditors.PanelControl()
        Me.lstConversionTypes = New OwnerDrawListView()
        Me.clhConversionName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clhNeedsInternet = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clhExamples = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        CType(Me.pnlAtoZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAtoZ.SuspendLayout()
        CType(Me.tabConversionTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlControls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlControls.SuspendLayout()
        CType(Me.radList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radAtoZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlList.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlAtoZ
        '
        Me.pnlAtoZ.Controls.Add(Me.tabConversionTypes)
        Me.pnlAtoZ.Controls.Add(Me.lblExplanation)
        Me.pnlAtoZ.Controls.Add(Me.Label1)
        Me.pnlAtoZ.Location = New System.Drawing.Point(0, 0)
        Me.pnlAtoZ.Name = "pnlAtoZ"
        Me.pnlAtoZ.Size = New System.Drawing.Size(600, 408)
        Me.pnlAtoZ.TabIndex = 40
        '
        'tabConversionTypes
        '
        Me.tabConversionTypes.Location = New System.Drawing.Point(9, 88)
        Me.tabConversionTypes.Name = "tabConversionTypes"
        Me.tabConversionTypes.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.tabConversionTypes.Size = New System.Drawing.Size(585, 311)
        Me.tabConversionTypes.TabIndex = 24
        '
        'lblExplanation
        '
        Me.lblExplanation.BackColor = System.Drawing.Color.Transparent
        Me.lblExplanation.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExplanation.Location = New System.Drawing.Point(131, 34)
        Me.lblExplanation.Name = "lblExplanation"
        Me.lblExplanation.Size = New System.Drawing.Size(341, 42)
        Me.lblExplanation.TabIndex = 23
        Me.lblExplanation.Text = "Universal Converter allows to convert from one unit to another in a selected conv" & _
            "ersion type."
        Me.lblExplanation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(227, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(146, 18)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Conversion Types"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(227, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(146, 18)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Conversion Types"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(107, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(386, 44)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "You can choose which template to use when selecting new units to convert to. Pleas" & _
            "e note that some conversion templates may require internet connection."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlControls
        '
        Me.pnlControls.Controls.Add(Me.radList)
        Me.pnlControls.Controls.Add(Me.radAtoZ)
        Me.pnlControls.Controls.Add(Me.btnCancel)
        Me.pnlControls.Controls.Add(Me.btnOK)
        Me.pnlControls.Controls.Add(Me.lblViews)
        Me.pnlControls.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlControls.Location = New System.Drawing.Point(0, 408)
        Me.pnlControls.LookAndFeel.SkinName = "Caramel"
        Me.pnlControls.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlControls.Name = "pnlControls"
        Me.pnlControls.Size = New System.Drawing.Size(600, 39)
        Me.pnlControls.TabIndex = 41
        '
        'radList
        '
        Me.radList.Location = New System.Drawing.Point(145, 10)
        Me.radList.Name = "radList"
        Me.radList.Properties.Caption = "List"
        Me.radList.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radList.Properties.RadioGroupIndex = 0
        Me.radList.Size = New System.Drawing.Size(41, 19)
        Me.radList.TabIndex = 39
        Me.radList.TabStop = False
        '
        'radAtoZ
        '
        Me.radAtoZ.EditValue = True
        Me.radAtoZ.Location = New System.Drawing.Point(71, 10)
        Me.radAtoZ.Name = "radAtoZ"
        Me.radAtoZ.Properties.Appearance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radAtoZ.Properties.Appearance.Options.UseForeColor = True
        Me.radAtoZ.Properties.Caption = "By Category"
        Me.radAtoZ.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radAtoZ.Properties.RadioGroupIndex = 0
        Me.radAtoZ.Size = New System.Drawing.Size(56, 19)
        Me.radAtoZ.TabIndex = 38
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(511, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(79, 23)
        ToolTipItem1.Text = "Go back to the conversion screen without changing templates."
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnCancel.SuperTip = SuperToolTip1
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(426, 8)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(79, 23)
        ToolTipItem2.Text = "Go back to the conversion screen with the new conversion template."
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnOK.SuperTip = SuperToolTip2
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "&OK"
        Me.btnOK.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.btnOK.Visible = False
        '
        'lblViews
        '
        Me.lblViews.BackColor = System.Drawing.Color.Transparent
        Me.lblViews.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblViews.Location = New System.Drawing.Point(14, 10)
        Me.lblViews.Name = "lblViews"
        Me.lblViews.Size = New System.Drawing.Size(53, 19)
        Me.lblViews.TabIndex = 35
        Me.lblViews.Text = "Views:"
        Me.lblViews.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlList
        '
        Me.pnlList.Controls.Add(Me.lstConversionTypes)
        Me.pnlList.Controls.Add(Me.Label2)
        Me.pnlList.Controls.Add(Me.Label3)
        Me.pnlList.Location = New System.Drawing.Point(0, 0)
        Me.pnlList.Name = "pnlList"
        Me.pnlList.Size = New System.Drawing.Size(600, 408)
        Me.pnlList.TabIndex = 42
        '
        'lstConversionTypes
        '
        Me.lstConversionTypes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clhConversionName, Me.clhNeedsInternet, Me.clhExamples})
        Me.lstConversionTypes.SetDrawDividers(False)
        Me.lstConversionTypes.SetSortOnColumnClick(True)
        Me.lstConversionTypes.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstConversionTypes.SetShowSortArrows(False)
        Me.lstConversionTypes.FullRowSelect = True
        Me.lstConversionTypes.Location = New System.Drawing.Point(11, 88)
        Me.lstConversionTypes.MultiSelect = False
        Me.lstConversionTypes.Name = "lstConversionTypes"
        Me.lstConversionTypes.OwnerDraw = True
        Me.lstConversionTypes.SetHoverHighlight(False)
        Me.lstConversionTypes.SetUseFullRowSelect(True)
        Me.lstConversionTypes.Size = New System.Drawing.Size(581, 305)
        Me.lstConversionTypes.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lstConversionTypes.TabIndex = 24
        Me.lstConversionTypes.UseCompatibleStateImageBehavior = False
        Me.lstConversionTypes.SetAllowColumnReorder(False)
        Me.lstConversionTypes.View = System.Windows.Forms.View.Details
        '
        'clhConversionName
        '
        Me.clhConversionName.Text = "Conversion Name"
        Me.clhConversionName.Width = 200
        '
        'clhNeedsInternet
        '
        Me.clhNeedsInternet.Text = "Needs Internet"
        Me.clhNeedsInternet.Width = 100
        '
        'clhExamples
        '
        Me.clhExamples.Text = "Examples"
        Me.clhExamples.Width = 277
        '
        'frmSelectConversion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 447)
        Me.Controls.Add(Me.pnlControls)
        Me.Controls.Add(Me.pnlAtoZ)
        Me.Controls.Add(Me.pnlList)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(606, 475)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(606, 475)
        Me.Name = "frmSelectConversion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Conversion Types"
        CType(Me.pnlAtoZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAtoZ.ResumeLayout(False)
        Me.pnlAtoZ.PerformLayout()
        CType(Me.tabConversionTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlControls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlControls.ResumeLayout(False)
        CType(Me.radList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radAtoZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlList.ResumeLayout(False)
        Me.pnlList.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlAtoZ As DevExpress.XtraEditors.PanelControl
    Friend WithEvents tabConversionTypes As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents lblExplanation As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pnlControls As DevExpress.XtraEditors.PanelControl
    Friend WithEvents radList As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radAtoZ As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblViews As System.Windows.Forms.Label
    Friend WithEvents pnlList As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lstConversionTypes As OwnerDrawListView
    Friend WithEvents clhConversionName As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhNeedsInternet As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhExamples As System.Windows.Forms.ColumnHeader
End Class
