<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSearchUCOnline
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
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSearchUCOnline))
        Me.lblThemeMatchesFound = New DevExpress.XtraEditors.LabelControl()
        Me.label5 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSortThemesBy = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.grpThemes = New DevExpress.XtraEditors.GroupControl()
        Me.btnDisplayAllThemes = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbThemesPage = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.tabResults = New DevExpress.XtraTab.XtraTabControl()
        Me.tabThemesResults = New DevExpress.XtraTab.XtraTabPage()
        Me.ThemesGrid = New ThemesGridControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSearchThemes = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.tbSearchTermThemes = New DevExpress.XtraEditors.TextEdit()
        Me.lnkUCOnline = New System.Windows.Forms.LinkLabel()
        Me.pnlMain = New DevExpress.XtraEditors.PanelControl()
        Me.nbcMain = New DevExpress.XtraNavBar.NavBarControl()
        Me.nbgGeneral = New DevExpress.XtraNavBar.NavBarGroup()
        Me.nbiThemes = New DevExpress.XtraNavBar.NavBarItem()
        Me.nbiReportTemplates = New DevExpress.XtraNavBar.NavBarItem()
        Me.nbgPlugins = New DevExpress.XtraNavBar.NavBarGroup()
        Me.nbiCombinationPlugins = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItem1 = New DevExpress.XtraNavBar.NavBarItem()
        Me.nbiConversionPlugins = New DevExpress.XtraNavBar.NavBarItem()
        Me.grpReportTemplates = New DevExpress.XtraEditors.GroupControl()
        Me.btnDisplayAllTemplates = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbTemplatesPage = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.tabResults2 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabTemplatesResults = New DevExpress.XtraTab.XtraTabPage()
        Me.TemplatesGrid = New TemplatesGridControl()
        Me.lblTemplateMatchesFound = New DevExpress.XtraEditors.LabelControl()
        Me.label12 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSortTemplatesBy = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSearchTemplates = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.tbSearchTermTemplates = New DevExpress.XtraEditors.TextEdit()
        Me.grpPlugins = New DevExpress.XtraEditors.GroupControl()
        Me.cmbPluginType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.btnDisplayAllPlugins = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbPluginsPage = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.tsbResults2 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabPluginsResults = New DevExpress.XtraTab.XtraTabPage()
        Me.PluginsGrid = New PluginsGridControl()
        Me.lblPluginMatchesFound = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSortPluginsBy = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSearchPlugins = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.tbSearchTermPlugins = New DevExpress.XtraEditors.TextEdit()
        CType(Me.cmbSortThemesBy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpThemes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpThemes.SuspendLayout()
        CType(Me.cmbThemesPage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabResults, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabResults.SuspendLayout()
        Me.tabThemesResults.SuspendLayout()
        CType(Me.tbSearchTermThemes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        CType(Me.nbcMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpReportTemplates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpReportTemplates.SuspendLayout()
        CType(Me.cmbTemplatesPage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabResults2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabResults2.SuspendLayout()
        Me.tabTemplatesResults.SuspendLayout()
        CType(Me.cmbSortTemplatesBy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbSearchTermTemplates.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPlugins, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPlugins.SuspendLayout()
        CType(Me.cmbPluginType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPluginsPage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tsbResults2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsbResults2.SuspendLayout()
        Me.tabPluginsResults.SuspendLayout()
        CType(Me.cmbSortPluginsBy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbSearchTermPlugins.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblThemeMatchesFound
        '
        Me.lblThemeMatchesFound.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblThemeMatchesFound.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblThemeMatchesFound.Appearance.Options.UseBackColor = True
        Me.lblThemeMatchesFound.Appearance.Options.UseFont = True
        Me.lblThemeMatchesFound.Location = New System.Drawing.Point(87, 493)
        Me.lblThemeMatchesFound.Name = "lblThemeMatchesFound"
        Me.lblThemeMatchesFound.Size = New System.Drawing.Size(0, 13)
        Me.lblThemeMatchesFound.TabIndex = 9
        '
        'label5
        '
        Me.label5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.label5.Appearance.Options.UseBackColor = True
        Me.label5.Location = New System.Drawing.Point(7, 493)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(75, 13)
        Me.label5.TabIndex = 8
        Me.label5.Text = "Search Matches:"
        '
        'cmbSortThemesBy
        '
        Me.cmbSortThemesBy.Location = New System.Drawing.Point(406, 43)
        Me.cmbSortThemesBy.Name = "cmbSortThemesBy"
        Me.cmbSortThemesBy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSortThemesBy.Properties.Sorted = True
        Me.cmbSortThemesBy.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSortThemesBy.Size = New System.Drawing.Size(144, 20)
        Me.cmbSortThemesBy.TabIndex = 2
        '
        'grpThemes
        '
        Me.grpThemes.CaptionImage = ImageResources.GetBitmap006()
        Me.grpThemes.CaptionImagePadding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.grpThemes.Controls.Add(Me.btnDisplayAllThemes)
        Me.grpThemes.Controls.Add(Me.cmbThemesPage)
        Me.grpThemes.Controls.Add(Me.LabelControl3)
        Me.grpThemes.Controls.Add(Me.tabResults)
        Me.grpThemes.Controls.Add(Me.lblThemeMatchesFound)
        Me.grpThemes.Controls.Add(Me.label5)
        Me.grpThemes.Controls.Add(Me.cmbSortThemesBy)
        Me.grpThemes.Controls.Add(Me.LabelControl2)
        Me.grpThemes.Controls.Add(Me.btnSearchThemes)
        Me.grpThemes.Controls.Add(Me.LabelControl1)
        Me.grpThemes.Controls.Add(Me.tbSearchTermThemes)
        Me.grpThemes.Location = New System.Drawing.Point(154, 2)
        Me.grpThemes.Name = "grpThemes"
        Me.grpThemes.Size = New System.Drawing.Size(566, 513)
        Me.grpThemes.TabIndex = 2
        Me.grpThemes.Text = "Themes"
        '
        'btnDisplayAllThemes
        '
        Me.btnDisplayAllThemes.Location = New System.Drawing.Point(253, 488)
        Me.btnDisplayAllThemes.Name = "btnDisplayAllThemes"
        Me.btnDisplayAllThemes.Size = New System.Drawing.Size(75, 23)
        ToolTipTitleItem1.Text = "btnDisplayAllThemes"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Display all themes"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnDisplayAllThemes.SuperTip = SuperToolTip1
        Me.btnDisplayAllThemes.TabIndex = 15
        Me.btnDisplayAllThemes.Text = "btnDisplayAllThemes"
        '
        'cmbThemesPage
        '
        Me.cmbThemesPage.Location = New System.Drawing.Point(498, 489)
        Me.cmbThemesPage.Name = "cmbThemesPage"
        Me.cmbThemesPage.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbThemesPage.Properties.Sorted = True
        Me.cmbThemesPage.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbThemesPage.Size = New System.Drawing.Size(65, 20)
        Me.cmbThemesPage.TabIndex = 13
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(464, 493)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl3.TabIndex = 12
        Me.LabelControl3.Text = "Page:"
        '
        'tabResults
        '
        Me.tabResults.Location = New System.Drawing.Point(2, 84)
        Me.tabResults.Name = "tabResults"
        Me.tabResults.SelectedTabPage = Me.tabThemesResults
        Me.tabResults.Size = New System.Drawing.Size(564, 404)
        Me.tabResults.TabIndex = 11
        Me.tabResults.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabThemesResults})
        '
        'tabThemesResults
        '
        Me.tabThemesResults.Controls.Add(Me.ThemesGrid)
        Me.tabThemesResults.Name = "tabThemesResults"
        Me.tabThemesResults.Size = New System.Drawing.Size(557, 375)
        Me.tabThemesResults.Text = "Results"
        '
        'ThemesGrid
        '
        Me.ThemesGrid.Appearance.BackColor = System.Drawing.Color.White
        Me.ThemesGrid.Appearance.Options.UseBackColor = True
        Me.ThemesGrid.CurrentPage = 1
        Me.ThemesGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ThemesGrid.Location = New System.Drawing.Point(0, 0)
        Me.ThemesGrid.Name = "ThemesGrid"
        Me.ThemesGrid.SearchResults = Nothing
        Me.ThemesGrid.Size = New System.Drawing.Size(557, 375)
        Me.ThemesGrid.CurrentSort = Universal_Converter.UCOnline.SortStyle.NameDescending
        Me.ThemesGrid.TabIndex = 10
        Me.ThemesGrid.PageCount = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(349, 47)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Text = "Sort by:"
        '
        'btnSearchThemes
        '
        Me.btnSearchThemes.Location = New System.Drawing.Point(253, 42)
        Me.btnSearchThemes.Name = "btnSearchThemes"
        Me.btnSearchThemes.Size = New System.Drawing.Size(75, 23)
        ToolTipTitleItem2.Text = "btnSearchThemes"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Search themes"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnSearchThemes.SuperTip = SuperToolTip2
        Me.btnSearchThemes.TabIndex = 1
        Me.btnSearchThemes.Text = "btnSearchThemes"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(21, 47)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Search Term:"
        '
        'tbSearchTermThemes
        '
        Me.tbSearchTermThemes.Location = New System.Drawing.Point(107, 43)
        Me.tbSearchTermThemes.Name = "tbSearchTermThemes"
        Me.tbSearchTermThemes.Properties.Mask.EditMask = "[a-zA-Z \s]*"
        Me.tbSearchTermThemes.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.tbSearchTermThemes.Properties.NullValuePrompt = "Enter search term..."
        Me.tbSearchTermThemes.Properties.NullValuePromptShowForEmptyValue = True
        Me.tbSearchTermThemes.Size = New System.Drawing.Size(126, 20)
        Me.tbSearchTermThemes.TabIndex = 0
        '
        'lnkUCOnline
        '
        Me.lnkUCOnline.AutoSize = True
        Me.lnkUCOnline.BackColor = System.Drawing.Color.Transparent
        Me.lnkUCOnline.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkUCOnline.Location = New System.Drawing.Point(25, 494)
        Me.lnkUCOnline.Name = "lnkUCOnline"
        Me.lnkUCOnline.Size = New System.Drawing.Size(97, 13)
        Me.lnkUCOnline.TabIndex = 14
        Me.lnkUCOnline.TabStop = True
        Me.lnkUCOnline.Text = "ucOnline Website"
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.nbcMain)
        Me.pnlMain.Controls.Add(Me.lnkUCOnline)
        Me.pnlMain.Controls.Add(Me.grpThemes)
        Me.pnlMain.Controls.Add(Me.grpReportTemplates)
        Me.pnlMain.Controls.Add(Me.grpPlugins)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(722, 516)
        Me.pnlMain.TabIndex = 1
        '
        'nbcMain
        '
        Me.nbcMain.ActiveGroup = Me.nbgGeneral
        Me.nbcMain.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.nbgGeneral, Me.nbgPlugins})
        Me.nbcMain.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.nbiConversionPlugins, Me.nbiThemes, Me.nbiReportTemplates, Me.nbiCombinationPlugins, Me.NavBarItem1})
        Me.nbcMain.Location = New System.Drawing.Point(3, 2)
        Me.nbcMain.Name = "nbcMain"
        Me.nbcMain.OptionsNavPane.ExpandedWidth = 140
        Me.nbcMain.Size = New System.Drawing.Size(150, 483)
        Me.nbcMain.TabIndex = 3
        Me.nbcMain.Text = "nbcMain"
        Me.nbcMain.View = New DevExpress.XtraNavBar.ViewInfo.SkinExplorerBarViewInfoRegistrator()
        '
        'nbgGeneral
        '
        Me.nbgGeneral.Caption = "General"
        Me.nbgGeneral.Expanded = True
        Me.nbgGeneral.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.nbiThemes), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbiReportTemplates)})
        Me.nbgGeneral.Name = "nbgGeneral"
        '
        'nbiThemes
        '
        Me.nbiThemes.Caption = "Themes"
        Me.nbiThemes.Name = "nbiThemes"
        Me.nbiThemes.SmallImage = ImageResources.GetBitmap006()
        '
        'nbiReportTemplates
        '
        Me.nbiReportTemplates.Caption = "Report Templates"
        Me.nbiReportTemplates.Name = "nbiReportTemplates"
        Me.nbiReportTemplates.SmallImage = ImageResources.GetBitmap026()
        '
        'nbgPlugins
        '
        Me.nbgPlugins.Caption = "Plugins"
        Me.nbgPlugins.Expanded = True
        Me.nbgPlugins.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.nbiConversionPlugins), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem1), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbiCombinationPlugins)})
        Me.nbgPlugins.Name = "nbgPlugins"
        '
        'nbiCombinationPlugins
        '
        Me.nbiCombinationPlugins.Caption = "Combination Plugins"
        Me.nbiCombinationPlugins.Name = "nbiCombinationPlugins"
        Me.nbiCombinationPlugins.SmallImage = ImageResources.GetBitmap031()
        '
        'NavBarItem1
        '
        Me.NavBarItem1.Caption = "All Plugins"
        Me.NavBarItem1.Enabled = False
        Me.NavBarItem1.Name = "NavBarItem1"
        '
        'nbiConversionPlugins
        '
        Me.nbiConversionPlugins.Caption = "Conversion Plugins"
        Me.nbiConversionPlugins.Name = "nbiConversionPlugins"
        Me.nbiConversionPlugins.SmallImage = ImageResources.GetBitmap033()
        '
        'grpReportTemplates
        '
        Me.grpReportTemplates.CaptionImage = ImageResources.GetBitmap026()
        Me.grpReportTemplates.CaptionImagePadding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.grpReportTemplates.Controls.Add(Me.btnDisplayAllTemplates)
        Me.grpReportTemplates.Controls.Add(Me.cmbTemplatesPage)
        Me.grpReportTemplates.Controls.Add(Me.LabelControl4)
        Me.grpReportTemplates.Controls.Add(Me.tabResults2)
        Me.grpReportTemplates.Controls.Add(Me.lblTemplateMatchesFound)
        Me.grpReportTemplates.Controls.Add(Me.label12)
        Me.grpReportTemplates.Controls.Add(Me.cmbSortTemplatesBy)
        Me.grpReportTemplates.Controls.Add(Me.LabelControl7)
        Me.grpReportTemplates.Controls.Add(Me.btnSearchTemplates)
        Me.grpReportTemplates.Controls.Add(Me.LabelControl8)
        Me.grpReportTemplates.Controls.Add(Me.tbSearchTermTemplates)
        Me.grpReportTemplates.Location = New System.Drawing.Point(154, 2)
        Me.grpReportTemplates.Name = "grpReportTemplates"
        Me.grpReportTemplates.Size = New System.Drawing.Size(566, 513)
        Me.grpReportTemplates.TabIndex = 3
        Me.grpReportTemplates.Text = "Report Templates"
        '
        'btnDisplayAllTemplates
        '
        Me.btnDisplayAllTemplates.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnDisplayAllTemplates.Location = New System.Drawing.Point(253, 488)
        Me.btnDisplayAllTemplates.Name = "btnDisplayAllTemplates"
        Me.btnDisplayAllTemplates.Size = New System.Drawing.Size(75, 23)
        ToolTipTitleItem3.Text = "btnDisplayAllThemes"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Display all themes"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.btnDisplayAllTemplates.SuperTip = SuperToolTip3
        Me.btnDisplayAllTemplates.TabIndex = 15
        Me.btnDisplayAllTemplates.Text = "btnDisplayAllThemes"
        '
        'cmbTemplatesPage
        '
        Me.cmbTemplatesPage.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbTemplatesPage.Location = New System.Drawing.Point(498, 489)
        Me.cmbTemplatesPage.Name = "cmbTemplatesPage"
        Me.cmbTemplatesPage.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTemplatesPage.Properties.Sorted = True
        Me.cmbTemplatesPage.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbTemplatesPage.Size = New System.Drawing.Size(65, 20)
        Me.cmbTemplatesPage.TabIndex = 13
        '
        'LabelControl4
        '
        Me.LabelControl4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Location = New System.Drawing.Point(464, 493)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl4.TabIndex = 12
        Me.LabelControl4.Text = "Page:"
        '
        'tabResults2
        '
        Me.tabResults2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tabResults2.Location = New System.Drawing.Point(2, 84)
        Me.tabResults2.Name = "tabResults2"
        Me.tabResults2.SelectedTabPage = Me.tabTemplatesResults
        Me.tabResults2.Size = New System.Drawing.Size(564, 404)
        Me.tabResults2.TabIndex = 11
        Me.tabResults2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabTemplatesResults})
        '
        'tabTemplatesResults
        '
        Me.tabTemplatesResults.Controls.Add(Me.TemplatesGrid)
        Me.tabTemplatesResults.Name = "tabTemplatesResults"
        Me.tabTemplatesResults.Size = New System.Drawing.Size(557, 375)
        Me.tabTemplatesResults.Text = "Results"
        '
        'TemplatesGrid
        '
        Me.TemplatesGrid.Appearance.BackColor = System.Drawing.Color.White
        Me.TemplatesGrid.Appearance.Options.UseBackColor = True
        Me.TemplatesGrid.SetCurrentPage(1)
        Me.TemplatesGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TemplatesGrid.Location = New System.Drawing.Point(0, 0)
        Me.TemplatesGrid.Name = "TemplatesGrid"
        Me.TemplatesGrid.SetResults(Nothing)
        Me.TemplatesGrid.Size = New System.Drawing.Size(557, 375)
        Me.TemplatesGrid.SetSortStyle(Universal_Converter.UCOnline.SortStyle.NameDescending)
        Me.TemplatesGrid.TabIndex = 0
        Me.TemplatesGrid.SetPageCount(1)
        '
        'lblTemplateMatchesFound
        '
        Me.lblTemplateMatchesFound.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblTemplateMatchesFound.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTemplateMatchesFound.Appearance.Options.UseBackColor = True
        Me.lblTemplateMatchesFound.Appearance.Options.UseFont = True
        Me.lblTemplateMatchesFound.Location = New System.Drawing.Point(87, 493)
        Me.lblTemplateMatchesFound.Name = "lblTemplateMatchesFound"
        Me.lblTemplateMatchesFound.Size = New System.Drawing.Size(0, 13)
        Me.lblTemplateMatchesFound.TabIndex = 9
        '
        'label12
        '
        Me.label12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.label12.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.label12.Appearance.Options.UseBackColor = True
        Me.label12.Location = New System.Drawing.Point(7, 493)
        Me.label12.Name = "label12"
        Me.label12.Size = New System.Drawing.Size(75, 13)
        Me.label12.TabIndex = 8
        Me.label12.Text = "Search Matches:"
        '
        'cmbSortTemplatesBy
        '
        Me.cmbSortTemplatesBy.Location = New System.Drawing.Point(406, 43)
        Me.cmbSortTemplatesBy.Name = "cmbSortTemplatesBy"
        Me.cmbSortTemplatesBy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSortTemplatesBy.Properties.Sorted = True
        Me.cmbSortTemplatesBy.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSortTemplatesBy.Size = New System.Drawing.Size(144, 20)
        Me.cmbSortTemplatesBy.TabIndex = 2
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.Location = New System.Drawing.Point(349, 47)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl7.TabIndex = 4
        Me.LabelControl7.Text = "Sort by:"
        '
        'btnSearchTemplates
        '
        Me.btnSearchTemplates.Location = New System.Drawing.Point(253, 42)
        Me.btnSearchTemplates.Name = "btnSearchTemplates"
        Me.btnSearchTemplates.Size = New System.Drawing.Size(75, 23)
        ToolTipTitleItem4.Text = "btnSearchThemes"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Search themes"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.btnSearchTemplates.SuperTip = SuperToolTip4
        Me.btnSearchTemplates.TabIndex = 1
        Me.btnSearchTemplates.Text = "btnSearchThemes"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(21, 47)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl8.TabIndex = 1
        Me.LabelControl8.Text = "Search Term:"
        '
        'tbSearchTermTemplates
        '
        Me.tbSearchTermTemplates.Location = New System.Drawing.Point(107, 43)
        Me.tbSearchTermTemplates.Name = "tbSearchTermTemplates"
        Me.tbSearchTermTemplates.Properties.Mask.EditMask = "[a-zA-Z \s]*"
        Me.tbSearchTermTemplates.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.tbSearchTermTemplates.Properties.NullValuePrompt = "Enter search term..."
        Me.tbSearchTermTemplates.Properties.NullValuePromptShowForEmptyValue = True
        Me.tbSearchTermTemplates.Size = New System.Drawing.Size(126, 20)
        Me.tbSearchTermTemplates.TabIndex = 0
        '
        'grpPlugins
        '
        Me.grpPlugins.CaptionImage = ImageResources.GetBitmap033()
        Me.grpPlugins.CaptionImagePadding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.grpPlugins.Controls.Add(Me.cmbPluginType)
        Me.grpPlugins.Controls.Add(Me.LabelControl12)
        Me.grpPlugins.Controls.Add(Me.btnDisplayAllPlugins)
        Me.grpPlugins.Controls.Add(Me.cmbPluginsPage)
        Me.grpPlugins.Controls.Add(Me.LabelControl5)
        Me.grpPlugins.Controls.Add(Me.tsbResults2)
        Me.grpPlugins.Controls.Add(Me.lblPluginMatchesFound)
        Me.grpPlugins.Controls.Add(Me.LabelControl9)
        Me.grpPlugins.Controls.Add(Me.cmbSortPluginsBy)
        Me.grpPlugins.Controls.Add(Me.LabelControl10)
        Me.grpPlugins.Controls.Add(Me.btnSearchPlugins)
        Me.grpPlugins.Controls.Add(Me.LabelControl11)
        Me.grpPlugins.Controls.Add(Me.tbSearchTermPlugins)
        Me.grpPlugins.Location = New System.Drawing.Point(154, 2)
        Me.grpPlugins.Name = "grpPlugins"
        Me.grpPlugins.Size = New System.Drawing.Size(566, 513)
        Me.grpPlugins.TabIndex = 4
        Me.grpPlugins.Text = "Plugins"
        '
        'cmbPluginType
        '
        Me.cmbPluginType.Location = New System.Drawing.Point(406, 42)
        Me.cmbPluginType.Name = "cmbPluginType"
        Me.cmbPluginType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPluginType.Properties.Sorted = True
        Me.cmbPluginType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPluginType.Size = New System.Drawing.Size(144, 20)
        Me.cmbPluginType.TabIndex = 16
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl12.Appearance.Options.UseBackColor = True
        Me.LabelControl12.Location = New System.Drawing.Point(349, 46)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl12.TabIndex = 17
        Me.LabelControl12.Text = "Type:"
        '
        'btnDisplayAllPlugins
        '
        Me.btnDisplayAllPlugins.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnDisplayAllPlugins.Location = New System.Drawing.Point(253, 488)
        Me.btnDisplayAllPlugins.Name = "btnDisplayAllPlugins"
        Me.btnDisplayAllPlugins.Size = New System.Drawing.Size(75, 23)
        ToolTipTitleItem5.Text = "btnDisplayAllThemes"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Display all themes"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.btnDisplayAllPlugins.SuperTip = SuperToolTip5
        Me.btnDisplayAllPlugins.TabIndex = 15
        Me.btnDisplayAllPlugins.Text = "btnDisplayAllThemes"
        '
        'cmbPluginsPage
        '
        Me.cmbPluginsPage.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbPluginsPage.Location = New System.Drawing.Point(498, 489)
        Me.cmbPluginsPage.Name = "cmbPluginsPage"
        Me.cmbPluginsPage.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPluginsPage.Properties.Sorted = True
        Me.cmbPluginsPage.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPluginsPage.Size = New System.Drawing.Size(65, 20)
        Me.cmbPluginsPage.TabIndex = 13
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.Location = New System.Drawing.Point(464, 493)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl5.TabIndex = 12
        Me.LabelControl5.Text = "Page:"
        '
        'tsbResults2
        '
        Me.tsbResults2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tsbResults2.Location = New System.Drawing.Point(2, 90)
        Me.tsbResults2.Name = "tsbResults2"
        Me.tsbResults2.SelectedTabPage = Me.tabPluginsResults
        Me.tsbResults2.Size = New System.Drawing.Size(564, 398)
        Me.tsbResults2.TabIndex = 11
        Me.tsbResults2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPluginsResults})
        '
        'tabPluginsResults
        '
        Me.tabPluginsResults.Controls.Add(Me.PluginsGrid)
        Me.tabPluginsResults.Name = "tabPluginsResults"
        Me.tabPluginsResults.Size = New System.Drawing.Size(557, 369)
        Me.tabPluginsResults.Text = "Results"
        '
        'PluginsGrid
        '
        Me.PluginsGrid.Appearance.BackColor = System.Drawing.Color.White
        Me.PluginsGrid.Appearance.Options.UseBackColor = True
        Me.PluginsGrid.SetCurrentPage(1)
        Me.PluginsGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PluginsGrid.Location = New System.Drawing.Point(0, 0)
        Me.PluginsGrid.Name = "PluginsGrid"
        Me.PluginsGrid.SetSearchResults(Nothing)
        Me.PluginsGrid.Size = New System.Drawing.Size(557, 369)
        Me.PluginsGrid.SetSortStyle(Universal_Converter.UCOnline.SortStyle.NameDescending)
        Me.PluginsGrid.TabIndex = 0
        Me.PluginsGrid.SetPageCount(1)
        '
        'lblPluginMatchesFound
        '
        Me.lblPluginMatchesFound.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblPluginMatchesFound.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPluginMatchesFound.Appearance.Options.UseBackColor = True
        Me.lblPluginMatchesFound.Appearance.Options.UseFont = True
        Me.lblPluginMatchesFound.Location = New System.Drawing.Point(87, 493)
        Me.lblPluginMatchesFound.Name = "lblPluginMatchesFound"
        Me.lblPluginMatchesFound.Size = New System.Drawing.Size(0, 13)
        Me.lblPluginMatchesFound.TabIndex = 9
        '
        'LabelControl9
        '
        Me.LabelControl9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.Location = New System.Drawing.Point(7, 493)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl9.TabIndex = 8
        Me.LabelControl9.Text = "Search Matches:"
        '
        'cmbSortPluginsBy
        '
        Me.cmbSortPluginsBy.Location = New System.Drawing.Point(406, 70)
        Me.cmbSortPluginsBy.Name = "cmbSortPluginsBy"
        Me.cmbSortPluginsBy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSortPluginsBy.Properties.Sorted = True
        Me.cmbSortPluginsBy.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSortPluginsBy.Size = New System.Drawing.Size(144, 20)
        Me.cmbSortPluginsBy.TabIndex = 2
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl10.Appearance.Options.UseBackColor = True
        Me.LabelControl10.Location = New System.Drawing.Point(349, 74)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl10.TabIndex = 4
        Me.LabelControl10.Text = "Sort by:"
        '
        'btnSearchPlugins
        '
        Me.btnSearchPlugins.Location = New System.Drawing.Point(253, 42)
        Me.btnSearchPlugins.Name = "btnSearchPlugins"
        Me.btnSearchPlugins.Size = New System.Drawing.Size(75, 23)
        ToolTipTitleItem6.Text = "btnSearchThemes"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Search themes"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.btnSearchPlugins.SuperTip = SuperToolTip6
        Me.btnSearchPlugins.TabIndex = 1
        Me.btnSearchPlugins.Text = "btnSearchThemes"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseBackColor = True
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(21, 47)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl11.TabIndex = 1
        Me.LabelControl11.Text = "Search Term:"
        '
        'tbSearchTermPlugins
        '
        Me.tbSearchTermPlugins.Location = New System.Drawing.Point(107, 43)
        Me.tbSearchTermPlugins.Name = "tbSearchTermPlugins"
        Me.tbSearchTermPlugins.Properties.Mask.EditMask = "[a-zA-Z \s]*"
        Me.tbSearchTermPlugins.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.tbSearchTermPlugins.Properties.NullValuePrompt = "Enter search term..."
        Me.tbSearchTermPlugins.Properties.NullValuePromptShowForEmptyValue = True
        Me.tbSearchTermPlugins.Size = New System.Drawing.Size(126, 20)
        Me.tbSearchTermPlugins.TabIndex = 0
        '
        'frmSearchUCOnline
        '
        Me.AcceptButton = Me.btnSearchThemes
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(722, 516)
        Me.Controls.Add(Me.pnlMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmSearchUCOnline"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ucOnline"
        CType(Me.cmbSortThemesBy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpThemes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpThemes.ResumeLayout(False)
        Me.grpThemes.PerformLayout()
        CType(Me.cmbThemesPage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabResults, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabResults.ResumeLayout(False)
        Me.tabThemesResults.ResumeLayout(False)
        CType(Me.tbSearchTermThemes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.nbcMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpReportTemplates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpReportTemplates.ResumeLayout(False)
        Me.grpReportTemplates.PerformLayout()
        CType(Me.cmbTemplatesPage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabResults2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabResults2.ResumeLayout(False)
        Me.tabTemplatesResults.ResumeLayout(False)
        CType(Me.cmbSortTemplatesBy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbSearchTermTemplates.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPlugins, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPlugins.ResumeLayout(False)
        Me.grpPlugins.PerformLayout()
        CType(Me.cmbPluginType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPluginsPage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tsbResults2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsbResults2.ResumeLayout(False)
        Me.tabPluginsResults.ResumeLayout(False)
        CType(Me.cmbSortPluginsBy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbSearchTermPlugins.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents lblThemeMatchesFound As DevExpress.XtraEditors.LabelControl
    Friend WithEvents label5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSortThemesBy As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents grpThemes As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSearchThemes As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tbSearchTermThemes As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pnlMain As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmbThemesPage As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lnkUCOnline As System.Windows.Forms.LinkLabel
    Friend WithEvents tabResults As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabThemesResults As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ThemesGrid As ThemesGridControl
    Friend WithEvents btnDisplayAllThemes As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents nbcMain As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents nbgPlugins As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents nbiConversionPlugins As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents nbgGeneral As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents nbiThemes As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents nbiReportTemplates As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents grpReportTemplates As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnDisplayAllTemplates As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbTemplatesPage As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tabResults2 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabTemplatesResults As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lblTemplateMatchesFound As DevExpress.XtraEditors.LabelControl
    Friend WithEvents label12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSortTemplatesBy As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSearchTemplates As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tbSearchTermTemplates As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TemplatesGrid As TemplatesGridControl
    Friend WithEvents grpPlugins As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cmbPluginType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnDisplayAllPlugins As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbPluginsPage As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tsbResults2 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabPluginsResults As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lblPluginMatchesFound As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSortPluginsBy As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSearchPlugins As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tbSearchTermPlugins As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PluginsGrid As PluginsGridControl
    Friend WithEvents nbiCombinationPlugins As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItem1 As DevExpress.XtraNavBar.NavBarItem
End Class
