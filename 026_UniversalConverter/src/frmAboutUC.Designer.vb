<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAboutUC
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAboutUC))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Me.TitleBox = New System.Windows.Forms.PictureBox
        Me.MainPanel = New DevExpress.XtraEditors.PanelControl
        Me.LicenseLabel = New System.Windows.Forms.Label
        Me.MoreInfoButton = New DevExpress.XtraEditors.CheckButton
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton
        Me.TotalConversionsLabel = New System.Windows.Forms.Label
        Me.CopyrightPanel = New System.Windows.Forms.Panel
        Me.CopyrightLabel = New System.Windows.Forms.Label
        Me.VersionPanel = New System.Windows.Forms.Panel
        Me.VersionLabel = New System.Windows.Forms.Label
        Me.ProductNamePanel = New System.Windows.Forms.Panel
        Me.ProductNameLabel = New System.Windows.Forms.Label
        Me.InformationTabs = New DevExpress.XtraTab.XtraTabControl
        Me.InfoTab = New DevExpress.XtraTab.XtraTabPage
        Me.InfoMemo = New DevExpress.XtraEditors.MemoEdit
        Me.AssembliesTab = New DevExpress.XtraTab.XtraTabPage
        Me.AssembliesList = New OwnerDrawListView
        Me.AssemblyNameHeader = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.AssemblyVersionHeader = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.PluginsTab = New DevExpress.XtraTab.XtraTabPage
        Me.PluginsList = New OwnerDrawListView
        Me.PluginNameHeader = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.PluginVersionHeader = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.TechnicalTab = New DevExpress.XtraTab.XtraTabPage
        Me.TechnicalList = New OwnerDrawListView
        Me.ItemNameHeader = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ItemValueHeader = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.TitleBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.SuspendLayout()
        Me.CopyrightPanel.SuspendLayout()
        Me.VersionPanel.SuspendLayout()
        Me.ProductNamePanel.SuspendLayout()
        CType(Me.InformationTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InformationTabs.SuspendLayout()
        Me.InfoTab.SuspendLayout()
        CType(Me.InfoMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AssembliesTab.SuspendLayout()
        Me.PluginsTab.SuspendLayout()
        Me.TechnicalTab.SuspendLayout()
        Me.SuspendLayout()
        '
        'TitleBox
        '
        Me.TitleBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TitleBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleBox.Image = CType(resources.GetObject("picTitleMain.Image"), System.Drawing.Image)
        Me.TitleBox.Location = New System.Drawing.Point(0, 0)
        Me.TitleBox.Name = "picTitleMain"
        Me.TitleBox.Size = New System.Drawing.Size(539, 64)
        Me.TitleBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TitleBox.TabIndex = 15
        Me.TitleBox.TabStop = False
        Me.TitleBox.WaitOnLoad = True
        '
        'MainPanel
        '
        Me.MainPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.MainPanel.Controls.Add(Me.LicenseLabel)
        Me.MainPanel.Controls.Add(Me.MoreInfoButton)
        Me.MainPanel.Controls.Add(Me.OkButton)
        Me.MainPanel.Controls.Add(Me.TotalConversionsLabel)
        Me.MainPanel.Controls.Add(Me.CopyrightPanel)
        Me.MainPanel.Controls.Add(Me.VersionPanel)
        Me.MainPanel.Controls.Add(Me.ProductNamePanel)
        Me.MainPanel.Controls.Add(Me.InformationTabs)
        Me.MainPanel.Controls.Add(Me.Label1)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 64)
        Me.MainPanel.Name = "pnlMainConent"
        Me.MainPanel.Size = New System.Drawing.Size(539, 386)
        Me.MainPanel.TabIndex = 21
        '
        'LicenseLabel
        '
        Me.LicenseLabel.BackColor = System.Drawing.Color.Transparent
        Me.LicenseLabel.Location = New System.Drawing.Point(13, 326)
        Me.LicenseLabel.Name = "lblTotalConversions"
        Me.LicenseLabel.Size = New System.Drawing.Size(501, 23)
        Me.LicenseLabel.TabIndex = 40
        Me.LicenseLabel.Text = "Total Conversions: 0"
        '
        'MoreInfoButton
        '
        Me.MoreInfoButton.Location = New System.Drawing.Point(15, 352)
        Me.MoreInfoButton.Name = "btnMoreInfo"
        Me.MoreInfoButton.Size = New System.Drawing.Size(75, 23)
        ToolTipItem1.Text = "Show more information that is related to this version of Universal Converter."
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.MoreInfoButton.SuperTip = SuperToolTip1
        Me.MoreInfoButton.TabIndex = 42
        Me.MoreInfoButton.Text = "More Info"
        '
        'OkButton
        '
        Me.OkButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OkButton.Location = New System.Drawing.Point(451, 352)
        Me.OkButton.Name = "btnOK"
        Me.OkButton.Size = New System.Drawing.Size(75, 23)
        ToolTipItem2.Text = "Close the About window."
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.OkButton.SuperTip = SuperToolTip2
        Me.OkButton.TabIndex = 35
        Me.OkButton.Text = "&OK"
        '
        'TotalConversionsLabel
        '
        Me.TotalConversionsLabel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalConversionsLabel.Location = New System.Drawing.Point(14, 355)
        Me.TotalConversionsLabel.Name = "Label1"
        Me.TotalConversionsLabel.Size = New System.Drawing.Size(512, 15)
        Me.TotalConversionsLabel.TabIndex = 39
        Me.TotalConversionsLabel.Text = "Bluefield Software"
        Me.TotalConversionsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CopyrightPanel
        '
        Me.CopyrightPanel.Controls.Add(Me.CopyrightLabel)
        Me.CopyrightPanel.Location = New System.Drawing.Point(17, 69)
        Me.CopyrightPanel.Name = "Panel3"
        Me.CopyrightPanel.Size = New System.Drawing.Size(489, 18)
        Me.CopyrightPanel.TabIndex = 38
        '
        'CopyrightLabel
        '
        Me.CopyrightLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CopyrightLabel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CopyrightLabel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CopyrightLabel.Location = New System.Drawing.Point(0, 0)
        Me.CopyrightLabel.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.CopyrightLabel.MaximumSize = New System.Drawing.Size(0, 17)
        Me.CopyrightLabel.Name = "LabelCopyright"
        Me.CopyrightLabel.Size = New System.Drawing.Size(489, 17)
        Me.CopyrightLabel.TabIndex = 4
        Me.CopyrightLabel.Text = "Copyright"
        Me.CopyrightLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VersionPanel
        '
        Me.VersionPanel.Controls.Add(Me.VersionLabel)
        Me.VersionPanel.Location = New System.Drawing.Point(17, 41)
        Me.VersionPanel.Name = "Panel2"
        Me.VersionPanel.Size = New System.Drawing.Size(489, 18)
        Me.VersionPanel.TabIndex = 37
        '
        'VersionLabel
        '
        Me.VersionLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VersionLabel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VersionLabel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VersionLabel.Location = New System.Drawing.Point(0, 0)
        Me.VersionLabel.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.VersionLabel.MaximumSize = New System.Drawing.Size(0, 17)
        Me.VersionLabel.Name = "LabelVersion"
        Me.VersionLabel.Size = New System.Drawing.Size(489, 17)
        Me.VersionLabel.TabIndex = 3
        Me.VersionLabel.Text = "Version"
        Me.VersionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProductNamePanel
        '
        Me.ProductNamePanel.Controls.Add(Me.ProductNameLabel)
        Me.ProductNamePanel.Location = New System.Drawing.Point(17, 12)
        Me.ProductNamePanel.Name = "Panel1"
        Me.ProductNamePanel.Size = New System.Drawing.Size(489, 18)
        Me.ProductNamePanel.TabIndex = 36
        '
        'ProductNameLabel
        '
        Me.ProductNameLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProductNameLabel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProductNameLabel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ProductNameLabel.Location = New System.Drawing.Point(0, 0)
        Me.ProductNameLabel.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.ProductNameLabel.MaximumSize = New System.Drawing.Size(0, 17)
        Me.ProductNameLabel.Name = "LabelProductName"
        Me.ProductNameLabel.Size = New System.Drawing.Size(489, 17)
        Me.ProductNameLabel.TabIndex = 2
        Me.ProductNameLabel.Text = "Product Name"
        Me.ProductNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InformationTabs
        '
        Me.InformationTabs.Location = New System.Drawing.Point(14, 100)
        Me.InformationTabs.Name = "tabInformation"
        Me.InformationTabs.SelectedTabPage = Me.InfoTab
        Me.InformationTabs.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.InformationTabs.Size = New System.Drawing.Size(512, 222)
        Me.InformationTabs.TabIndex = 41
        Me.InformationTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.InfoTab, Me.AssembliesTab, Me.PluginsTab, Me.TechnicalTab})
        '
        'InfoTab
        '
        Me.InfoTab.Controls.Add(Me.InfoMemo)
        Me.InfoTab.Name = "tabInfo"
        Me.InfoTab.Size = New System.Drawing.Size(505, 193)
        Me.InfoTab.Text = "General"
        '
        'InfoMemo
        '
        Me.InfoMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InfoMemo.EditValue = resources.GetString("MemoEdit1.EditValue")
        Me.InfoMemo.Location = New System.Drawing.Point(0, 0)
        Me.InfoMemo.Name = "MemoEdit1"
        Me.InfoMemo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.InfoMemo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoMemo.Properties.Appearance.Options.UseBackColor = True
        Me.InfoMemo.Properties.Appearance.Options.UseFont = True
        Me.InfoMemo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.InfoMemo.Properties.ReadOnly = True
        Me.InfoMemo.Size = New System.Drawing.Size(505, 193)
        Me.InfoMemo.TabIndex = 21
        '
        'AssembliesTab
        '
        Me.AssembliesTab.Controls.Add(Me.AssembliesList)
        Me.AssembliesTab.Name = "tabLoadedAssemblies"
        Me.AssembliesTab.Size = New System.Drawing.Size(505, 193)
        Me.AssembliesTab.Text = "Assemblies"
        '
        'AssembliesList
        '
        Me.AssembliesList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AssembliesList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.AssemblyNameHeader, Me.AssemblyVersionHeader})
        Me.AssembliesList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AssembliesList.SetDrawDividers(True)
        Me.AssembliesList.SetSortOnColumnClick(True)
        Me.AssembliesList.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AssembliesList.SetShowSortArrows(False)
        Me.AssembliesList.FullRowSelect = True
        Me.AssembliesList.Location = New System.Drawing.Point(0, 0)
        Me.AssembliesList.MultiSelect = False
        Me.AssembliesList.Name = "lstLoadedAssemblies"
        Me.AssembliesList.OwnerDraw = True
        Me.AssembliesList.SetHoverHighlight(False)
        Me.AssembliesList.SetUseFullRowSelect(True)
        Me.AssembliesList.Size = New System.Drawing.Size(505, 193)
        Me.AssembliesList.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.AssembliesList.TabIndex = 25
        Me.AssembliesList.UseCompatibleStateImageBehavior = False
        Me.AssembliesList.SetAllowColumnReorder(False)
        Me.AssembliesList.View = System.Windows.Forms.View.Details
        '
        'AssemblyNameHeader
        '
        Me.AssemblyNameHeader.Text = "Name"
        Me.AssemblyNameHeader.Width = 350
        '
        'AssemblyVersionHeader
        '
        Me.AssemblyVersionHeader.Text = "Version"
        Me.AssemblyVersionHeader.Width = 150
        '
        'PluginsTab
        '
        Me.PluginsTab.Controls.Add(Me.PluginsList)
        Me.PluginsTab.Name = "tabPlugins"
        Me.PluginsTab.Size = New System.Drawing.Size(505, 193)
        Me.PluginsTab.Text = "Plugins"
        '
        'PluginsList
        '
        Me.PluginsList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PluginsList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.PluginNameHeader, Me.PluginVersionHeader})
        Me.PluginsList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PluginsList.SetDrawDividers(True)
        Me.PluginsList.SetSortOnColumnClick(True)
        Me.PluginsList.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PluginsList.SetShowSortArrows(False)
        Me.PluginsList.FullRowSelect = True
        Me.PluginsList.Location = New System.Drawing.Point(0, 0)
        Me.PluginsList.MultiSelect = False
        Me.PluginsList.Name = "lstPlugins"
        Me.PluginsList.OwnerDraw = True
        Me.PluginsList.SetHoverHighlight(False)
        Me.PluginsList.SetUseFullRowSelect(True)
        Me.PluginsList.Size = New System.Drawing.Size(505, 193)
        Me.PluginsList.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.PluginsList.TabIndex = 26
        Me.PluginsList.UseCompatibleStateImageBehavior = False
        Me.PluginsList.SetAllowColumnReorder(False)
        Me.PluginsList.View = System.Windows.Forms.View.Details
        '
        'PluginNameHeader
        '
        Me.PluginNameHeader.Text = "Name"
        Me.PluginNameHeader.Width = 350
        '
        'PluginVersionHeader
        '
        Me.PluginVersionHeader.Text = "Version"
        Me.PluginVersionHeader.Width = 141
        '
        'TechnicalTab
        '
        Me.TechnicalTab.Controls.Add(Me.TechnicalList)
        Me.TechnicalTab.Name = "tabTechnicalInfo"
        Me.TechnicalTab.Size = New System.Drawing.Size(505, 193)
        Me.TechnicalTab.Text = "Technical"
        '
        'TechnicalList
        '
        Me.TechnicalList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TechnicalList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ItemNameHeader, Me.ItemValueHeader})
        Me.TechnicalList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TechnicalList.SetDrawDividers(True)
        Me.TechnicalList.SetSortOnColumnClick(True)
        Me.TechnicalList.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TechnicalList.SetShowSortArrows(False)
        Me.TechnicalList.FullRowSelect = True
        Me.TechnicalList.Location = New System.Drawing.Point(0, 0)
        Me.TechnicalList.MultiSelect = False
        Me.TechnicalList.Name = "lstTechInfo"
        Me.TechnicalList.OwnerDraw = True
        Me.TechnicalList.SetHoverHighlight(False)
        Me.TechnicalList.SetUseFullRowSelect(True)
        Me.TechnicalList.Size = New System.Drawing.Size(505, 193)
        Me.TechnicalList.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.TechnicalList.TabIndex = 26
        Me.TechnicalList.UseCompatibleStateImageBehavior = False
        Me.TechnicalList.SetAllowColumnReorder(False)
        Me.TechnicalList.View = System.Windows.Forms.View.Details
        '
        'ItemNameHeader
        '
        Me.ItemNameHeader.Text = "Item Name"
        Me.ItemNameHeader.Width = 230
        '
        'ItemValueHeader
        '
        Me.ItemValueHeader.Text = "Value"
        Me.ItemValueHeader.Width = 275
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 306)
        Me.Label1.Name = "lblLicense"
        Me.Label1.Size = New System.Drawing.Size(0, 15)
        Me.Label1.TabIndex = 19
        '
        'frmAboutUC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(539, 450)
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.TitleBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAboutUC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About Universal Converter"
        CType(Me.TitleBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        Me.CopyrightPanel.ResumeLayout(False)
        Me.VersionPanel.ResumeLayout(False)
        Me.ProductNamePanel.ResumeLayout(False)
        CType(Me.InformationTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InformationTabs.ResumeLayout(False)
        Me.InfoTab.ResumeLayout(False)
        CType(Me.InfoMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AssembliesTab.ResumeLayout(False)
        Me.PluginsTab.ResumeLayout(False)
        Me.TechnicalTab.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TitleBox As System.Windows.Forms.PictureBox
    Friend WithEvents MainPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LicenseLabel As System.Windows.Forms.Label
    Friend WithEvents CopyrightPanel As System.Windows.Forms.Panel
    Friend WithEvents CopyrightLabel As System.Windows.Forms.Label
    Friend WithEvents VersionPanel As System.Windows.Forms.Panel
    Friend WithEvents VersionLabel As System.Windows.Forms.Label
    Friend WithEvents ProductNamePanel As System.Windows.Forms.Panel
    Friend WithEvents ProductNameLabel As System.Windows.Forms.Label
    Friend WithEvents InformationTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents InfoTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents InfoMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents AssembliesTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents AssembliesList As OwnerDrawListView
    Friend WithEvents AssemblyNameHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents AssemblyVersionHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents PluginsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PluginsList As OwnerDrawListView
    Friend WithEvents PluginNameHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents PluginVersionHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents TechnicalTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TechnicalList As OwnerDrawListView
    Friend WithEvents ItemNameHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents ItemValueHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents MoreInfoButton As DevExpress.XtraEditors.CheckButton
    Friend WithEvents TotalConversionsLabel As System.Windows.Forms.Label

End Class
