Partial Class frmMainScreen
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm
    Implements UCPluginBase.Interfaces.IHost

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainScreen))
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
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.PictureBox = New System.Windows.Forms.PictureBox()
        Me.ToolStripContainer = New System.Windows.Forms.ToolStripContainer()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.StatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssMain = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.FirstTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.FirstCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.ThirdCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.FirstLabel = New System.Windows.Forms.Label()
        Me.CountSpinner = New DevExpress.XtraEditors.SpinEdit()
        Me.RunButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OutputMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.OutputTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.InputMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.InputTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.SourceCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SourceLabel = New System.Windows.Forms.Label()
        Me.TemplateButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TargetLabel = New System.Windows.Forms.Label()
        Me.ResultTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SecondaryButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondLabel = New System.Windows.Forms.Label()
        Me.SecondTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.TemplateList = New DevExpress.XtraEditors.ListBoxControl()
        Me.ConversionCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PrimaryButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressPanel = New System.Windows.Forms.Panel()
        Me.ProgressBar1 = New DevExpress.XtraEditors.MarqueeProgressBarControl()
        Me.TextLabel1 = New System.Windows.Forms.Label()
        Me.ActionButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextLabel2 = New System.Windows.Forms.Label()
        Me.ActionButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.ChoiceBox1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ChoiceBox2 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TextLabel3 = New System.Windows.Forms.Label()
        Me.TextLabel4 = New System.Windows.Forms.Label()
        Me.ActionButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextLabel5 = New System.Windows.Forms.Label()
        Me.NotesEditor = New DevExpress.XtraEditors.MemoExEdit()
        Me.ButtonEditor1 = New PlainCalcEdit()
        Me.MainMenuBar = New System.Windows.Forms.MenuStrip()
        Me.MenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem72 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem82 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem102 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem122 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem132 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem152 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemF7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemF9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem212 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem22 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem232 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem242 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem23 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem222 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem252 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem26 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem27 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem282 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem29 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem30 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem31 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.WindowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem52 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem62 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem92 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem25 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem272 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem262 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem112 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem142 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.WebsiteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem172 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolbarButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolbarButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolbarButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolbarSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolbarButton4 = New System.Windows.Forms.ToolStripButton()
        Me.Separator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolbarButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolbarSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolbarButton6 = New System.Windows.Forms.ToolStripButton()
        Me.tslConversion = New System.Windows.Forms.ToolStripLabel()
        Me.ToolbarSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolbarDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.CheckableMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckableMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckableMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckableMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem192 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem202 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem28 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckableMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem32 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolbarSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolbarButton7 = New System.Windows.Forms.ToolStripButton()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.ToolStripContainer.ContentPanel.SuspendLayout()
        Me.ToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.FirstTabPage.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        CType(Me.FirstCheckBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondCheckBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdCheckBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CountSpinner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutputMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutputTabPage.SuspendLayout()
        CType(Me.InputMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InputTabPage.SuspendLayout()
        CType(Me.SourceCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResultTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondTabPage.SuspendLayout()
        CType(Me.TemplateList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConversionCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProgressPanel.SuspendLayout()
        CType(Me.ProgressBar1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChoiceBox1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChoiceBox2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotesEditor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEditor1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainMenuBar.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox
        '
        Me.PictureBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox.Image = CType(resources.GetObject("pbLogo.Image"), System.Drawing.Image)
        Me.PictureBox.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox.Name = "pbLogo"
        Me.PictureBox.Size = New System.Drawing.Size(723, 64)
        Me.PictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox.TabIndex = 1
        Me.PictureBox.TabStop = False
        Me.PictureBox.WaitOnLoad = True
        '
        'ToolStripContainer
        '
        '
        'ToolStripContainer.BottomToolStripPanel
        '
        Me.ToolStripContainer.BottomToolStripPanel.Controls.Add(Me.StatusStrip1)
        '
        'ToolStripContainer.ContentPanel
        '
        Me.ToolStripContainer.ContentPanel.BackColor = System.Drawing.Color.White
        Me.ToolStripContainer.ContentPanel.Controls.Add(Me.Panel1)
        Me.ToolStripContainer.ContentPanel.Size = New System.Drawing.Size(723, 367)
        Me.ToolStripContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer.LeftToolStripPanelVisible = False
        Me.ToolStripContainer.Location = New System.Drawing.Point(0, 64)
        Me.ToolStripContainer.Name = "tsContainer"
        Me.ToolStripContainer.RightToolStripPanelVisible = False
        Me.ToolStripContainer.Size = New System.Drawing.Size(723, 440)
        Me.ToolStripContainer.TabIndex = 2
        Me.ToolStripContainer.Text = "tsContainer"
        '
        'ToolStripContainer.TopToolStripPanel
        '
        Me.ToolStripContainer.TopToolStripPanel.Controls.Add(Me.MainMenuBar)
        Me.ToolStripContainer.TopToolStripPanel.Controls.Add(Me.ToolStrip)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.StatusStrip1.Font = New System.Drawing.Font(StringTable.ns(-1266407760), 9.0!)
        Me.StatusStrip1.GripMargin = New System.Windows.Forms.Padding(0)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel1, Me.tssMain, Me.StatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip1.Name = "stsMain"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me.StatusStrip1.Size = New System.Drawing.Size(723, 24)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 2
        '
        'StatusLabel1
        '
        Me.StatusLabel1.AutoSize = False
        Me.StatusLabel1.BackColor = System.Drawing.SystemColors.Control
        Me.StatusLabel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.StatusLabel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.StatusLabel1.Name = "tssFiller"
        Me.StatusLabel1.Size = New System.Drawing.Size(6, 19)
        '
        'tssMain
        '
        Me.tssMain.BackColor = System.Drawing.SystemColors.Control
        Me.tssMain.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.tssMain.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.tssMain.Name = "tssMain"
        Me.tssMain.Size = New System.Drawing.Size(43, 19)
        Me.tssMain.Text = "Main"
        '
        'StatusLabel2
        '
        Me.StatusLabel2.AutoSize = False
        Me.StatusLabel2.BackColor = System.Drawing.SystemColors.Control
        Me.StatusLabel2.Name = "tssResults"
        Me.StatusLabel2.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.StatusLabel2.Size = New System.Drawing.Size(659, 19)
        Me.StatusLabel2.Spring = True
        Me.StatusLabel2.Text = StringTable.ns(-1266408103)
        Me.StatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.MainTabs)
        Me.Panel1.Controls.Add(Me.ConversionCombo)
        Me.Panel1.Controls.Add(Me.PrimaryButton)
        Me.Panel1.Controls.Add(Me.ProgressPanel)
        Me.Panel1.Controls.Add(Me.TextLabel1)
        Me.Panel1.Controls.Add(Me.ActionButton1)
        Me.Panel1.Controls.Add(Me.TextLabel2)
        Me.Panel1.Controls.Add(Me.ActionButton2)
        Me.Panel1.Controls.Add(Me.ChoiceBox1)
        Me.Panel1.Controls.Add(Me.ChoiceBox2)
        Me.Panel1.Controls.Add(Me.TextLabel3)
        Me.Panel1.Controls.Add(Me.TextLabel4)
        Me.Panel1.Controls.Add(Me.ActionButton3)
        Me.Panel1.Controls.Add(Me.TextLabel5)
        Me.Panel1.Controls.Add(Me.NotesEditor)
        Me.Panel1.Controls.Add(Me.ButtonEditor1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "pnlMain"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(2, 2, 1, 1)
        Me.Panel1.Size = New System.Drawing.Size(723, 367)
        Me.Panel1.TabIndex = 0
        '
        'MainTabs
        '
        Me.MainTabs.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MainTabs.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.[False]
        Me.MainTabs.Location = New System.Drawing.Point(2, 241)
        Me.MainTabs.Name = "XtraTabControl1"
        Me.MainTabs.SelectedTabPage = Me.FirstTabPage
        Me.MainTabs.Size = New System.Drawing.Size(720, 125)
        Me.MainTabs.TabIndex = 1028
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.FirstTabPage, Me.OutputTabPage, Me.InputTabPage, Me.SecondTabPage})
        Me.MainTabs.TabPageWidth = 95
        '
        'FirstTabPage
        '
        Me.FirstTabPage.Appearance.Header.Options.UseTextOptions = True
        Me.FirstTabPage.Appearance.Header.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.FirstTabPage.Appearance.PageClient.BackColor = System.Drawing.Color.White
        Me.FirstTabPage.Appearance.PageClient.Options.UseBackColor = True
        Me.FirstTabPage.Controls.Add(Me.ContentPanel)
        Me.FirstTabPage.Controls.Add(Me.OutputMemo)
        Me.FirstTabPage.Name = "XtraTabPage1"
        Me.FirstTabPage.Size = New System.Drawing.Size(713, 96)
        Me.FirstTabPage.Text = "Welcome"
        '
        'ContentPanel
        '
        Me.ContentPanel.BackColor = System.Drawing.Color.White
        Me.ContentPanel.Controls.Add(Me.FirstCheckBox)
        Me.ContentPanel.Controls.Add(Me.SecondCheckBox)
        Me.ContentPanel.Controls.Add(Me.ThirdCheckBox)
        Me.ContentPanel.Controls.Add(Me.FirstLabel)
        Me.ContentPanel.Controls.Add(Me.CountSpinner)
        Me.ContentPanel.Controls.Add(Me.RunButton)
        Me.ContentPanel.Controls.Add(Me.RefreshButton)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ContentPanel.Location = New System.Drawing.Point(0, 72)
        Me.ContentPanel.Name = "Panel3"
        Me.ContentPanel.Size = New System.Drawing.Size(713, 24)
        Me.ContentPanel.TabIndex = 1022
        '
        'FirstCheckBox
        '
        Me.FirstCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FirstCheckBox.Location = New System.Drawing.Point(486, 4)
        Me.FirstCheckBox.Name = "cbSaveSettingsOnExit"
        Me.FirstCheckBox.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.FirstCheckBox.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.FirstCheckBox.Properties.Appearance.Options.UseBackColor = True
        Me.FirstCheckBox.Properties.Appearance.Options.UseForeColor = True
        Me.FirstCheckBox.Properties.Caption = "Save settings on exit"
        Me.FirstCheckBox.Size = New System.Drawing.Size(137, 19)
        Me.FirstCheckBox.TabIndex = 1010
        Me.FirstCheckBox.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.FirstCheckBox.Visible = False
        '
        'SecondCheckBox
        '
        Me.SecondCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SecondCheckBox.Location = New System.Drawing.Point(363, 4)
        Me.SecondCheckBox.Name = "cbStopTimeoutError"
        Me.SecondCheckBox.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SecondCheckBox.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SecondCheckBox.Properties.Appearance.Options.UseBackColor = True
        Me.SecondCheckBox.Properties.Appearance.Options.UseForeColor = True
        Me.SecondCheckBox.Properties.Caption = "Stop against timeout error"
        Me.SecondCheckBox.Size = New System.Drawing.Size(117, 19)
        ToolTipTitleItem1.Text = "Stop on timeout error"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "When a file fails to convert, should UC continue to process the next file?"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.SecondCheckBox.SuperTip = SuperToolTip1
        Me.SecondCheckBox.TabIndex = 1009
        Me.SecondCheckBox.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'ThirdCheckBox
        '
        Me.ThirdCheckBox.Location = New System.Drawing.Point(227, 4)
        Me.ThirdCheckBox.Name = "cbStopIfOutputExists"
        Me.ThirdCheckBox.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ThirdCheckBox.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.ThirdCheckBox.Properties.Appearance.Options.UseBackColor = True
        Me.ThirdCheckBox.Properties.Appearance.Options.UseForeColor = True
        Me.ThirdCheckBox.Properties.Caption = "Stop if output exists"
        Me.ThirdCheckBox.Size = New System.Drawing.Size(129, 19)
        ToolTipTitleItem2.Text = "Stop if output file exists"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = StringTable.ns(-1266408218)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.ThirdCheckBox.SuperTip = SuperToolTip2
        Me.ThirdCheckBox.TabIndex = 1008
        Me.ThirdCheckBox.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'FirstLabel
        '
        Me.FirstLabel.AutoSize = True
        Me.FirstLabel.BackColor = System.Drawing.Color.Transparent
        Me.FirstLabel.Font = New System.Drawing.Font(StringTable.ns(-1266328276), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstLabel.Location = New System.Drawing.Point(58, 7)
        Me.FirstLabel.Name = "lblError"
        Me.FirstLabel.Size = New System.Drawing.Size(75, 13)
        Me.FirstLabel.TabIndex = 1007
        Me.FirstLabel.Text = "Thread Count"
        '
        'CountSpinner
        '
        Me.CountSpinner.EditValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.CountSpinner.Location = New System.Drawing.Point(1, 2)
        Me.CountSpinner.Name = "spnThreadCount"
        Me.CountSpinner.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.CountSpinner.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.CountSpinner.Properties.Appearance.Options.UseBackColor = True
        Me.CountSpinner.Properties.Appearance.Options.UseForeColor = True
        Me.CountSpinner.Properties.Appearance.Options.UseTextOptions = True
        Me.CountSpinner.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CountSpinner.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CountSpinner.Properties.Mask.EditMask = "00"
        Me.CountSpinner.Properties.MaxValue = New Decimal(New Integer() {15, 0, 0, 0})
        Me.CountSpinner.Size = New System.Drawing.Size(49, 20)
        Me.CountSpinner.TabIndex = 1006
        '
        'RunButton
        '
        Me.RunButton.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RunButton.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.RunButton.Appearance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RunButton.Appearance.Options.UseBackColor = True
        Me.RunButton.Appearance.Options.UseForeColor = True
        Me.RunButton.Location = New System.Drawing.Point(138, 1)
        Me.RunButton.Name = "btnStop"
        Me.RunButton.Size = New System.Drawing.Size(75, 22)
        ToolTipTitleItem3.Text = "Stop/Start Processing"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "This option will stop or start the process depending on the state."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.RunButton.SuperTip = SuperToolTip3
        Me.RunButton.TabIndex = 1005
        Me.RunButton.Text = "Stop"
        Me.RunButton.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'RefreshButton
        '
        Me.RefreshButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RefreshButton.Location = New System.Drawing.Point(636, 1)
        Me.RefreshButton.Name = "btnSave"
        Me.RefreshButton.Size = New System.Drawing.Size(75, 22)
        ToolTipTitleItem4.Text = StringTable.ns(-1266398566)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Save the current errors to an HTML file."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.RefreshButton.SuperTip = SuperToolTip4
        Me.RefreshButton.TabIndex = 0
        Me.RefreshButton.Text = "Save As..."
        Me.RefreshButton.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'OutputMemo
        '
        Me.OutputMemo.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutputMemo.EditValue = ""
        Me.OutputMemo.Location = New System.Drawing.Point(0, 0)
        Me.OutputMemo.Name = "rtfError"
        Me.OutputMemo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.OutputMemo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutputMemo.Properties.Appearance.Options.UseBackColor = True
        Me.OutputMemo.Properties.Appearance.Options.UseFont = True
        Me.OutputMemo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.OutputMemo.Properties.HideSelection = False
        Me.OutputMemo.Properties.ReadOnly = True
        Me.OutputMemo.Size = New System.Drawing.Size(713, 72)
        Me.OutputMemo.TabIndex = 977
        Me.OutputMemo.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'OutputTabPage
        '
        Me.OutputTabPage.Appearance.Header.Options.UseTextOptions = True
        Me.OutputTabPage.Appearance.Header.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.OutputTabPage.Controls.Add(Me.InputMemo)
        Me.OutputTabPage.Name = "XtraTabPage4"
        Me.OutputTabPage.Size = New System.Drawing.Size(713, 96)
        Me.OutputTabPage.Text = "Last Error Log"
        '
        'InputMemo
        '
        Me.InputMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InputMemo.EditValue = ""
        Me.InputMemo.Location = New System.Drawing.Point(0, 0)
        Me.InputMemo.Name = "txtLastErrorLog"
        Me.InputMemo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.InputMemo.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InputMemo.Properties.Appearance.Options.UseBackColor = True
        Me.InputMemo.Properties.Appearance.Options.UseFont = True
        Me.InputMemo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.InputMemo.Properties.ReadOnly = True
        Me.InputMemo.Size = New System.Drawing.Size(713, 96)
        Me.InputMemo.TabIndex = 978
        Me.InputMemo.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'InputTabPage
        '
        Me.InputTabPage.Appearance.Header.Options.UseTextOptions = True
        Me.InputTabPage.Appearance.Header.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.InputTabPage.Controls.Add(Me.SourceCombo)
        Me.InputTabPage.Controls.Add(Me.SourceLabel)
        Me.InputTabPage.Controls.Add(Me.TemplateButton)
        Me.InputTabPage.Controls.Add(Me.TargetLabel)
        Me.InputTabPage.Controls.Add(Me.ResultTextBox)
        Me.InputTabPage.Controls.Add(Me.SecondaryButton)
        Me.InputTabPage.Controls.Add(Me.SecondLabel)
        Me.InputTabPage.Name = "xtpOutput"
        Me.InputTabPage.Size = New System.Drawing.Size(713, 96)
        Me.InputTabPage.Text = "Standard Open"
        '
        'SourceCombo
        '
        Me.SourceCombo.EditValue = ""
        Me.SourceCombo.Location = New System.Drawing.Point(410, 18)
        Me.SourceCombo.Name = "cbOutputFormat"
        Me.SourceCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SourceCombo.Properties.Items.AddRange(New Object() {""})
        Me.SourceCombo.Properties.Sorted = True
        Me.SourceCombo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.SourceCombo.Size = New System.Drawing.Size(180, 20)
        Me.SourceCombo.TabIndex = 991
        '
        'SourceLabel
        '
        Me.SourceLabel.AutoSize = True
        Me.SourceLabel.Location = New System.Drawing.Point(318, 21)
        Me.SourceLabel.Name = "lblOutputFormat"
        Me.SourceLabel.Size = New System.Drawing.Size(86, 13)
        Me.SourceLabel.TabIndex = 990
        Me.SourceLabel.Text = "Output Formats:"
        '
        'TemplateButton
        '
        Me.TemplateButton.Location = New System.Drawing.Point(321, 53)
        Me.TemplateButton.Name = "btnShowOutput"
        Me.TemplateButton.Size = New System.Drawing.Size(119, 23)
        ToolTipTitleItem5.Text = "Open the Output Folder"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Selecting this option will open the output folder as soon as the conversion is f" & _
            "inished."
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.TemplateButton.SuperTip = SuperToolTip5
        Me.TemplateButton.TabIndex = 988
        Me.TemplateButton.Text = "Show After Processing"
        Me.TemplateButton.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'TargetLabel
        '
        Me.TargetLabel.AutoSize = True
        Me.TargetLabel.Location = New System.Drawing.Point(14, 21)
        Me.TargetLabel.Name = "lblOutputFolder"
        Me.TargetLabel.Size = New System.Drawing.Size(73, 13)
        Me.TargetLabel.TabIndex = 987
        Me.TargetLabel.Text = "Output Folder"
        '
        'ResultTextBox
        '
        Me.ResultTextBox.Location = New System.Drawing.Point(93, 18)
        Me.ResultTextBox.Name = "txtOutputFolder"
        Me.ResultTextBox.Properties.Mask.EditMask = "([a-zA-Z]:\\|\\\\).*"
        Me.ResultTextBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.ResultTextBox.Size = New System.Drawing.Size(180, 20)
        Me.ResultTextBox.TabIndex = 984
        '
        'SecondaryButton
        '
        Me.SecondaryButton.Location = New System.Drawing.Point(17, 53)
        Me.SecondaryButton.Name = "btnBrowseOutputFolder"
        Me.SecondaryButton.Size = New System.Drawing.Size(119, 23)
        ToolTipTitleItem6.Text = "Select Output Folder"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Selects or changes the output folder for video conversion."
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.SecondaryButton.SuperTip = SuperToolTip6
        Me.SecondaryButton.TabIndex = 983
        Me.SecondaryButton.Text = "Browse"
        Me.SecondaryButton.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'SecondLabel
        '
        Me.SecondLabel.AutoSize = True
        Me.SecondLabel.Location = New System.Drawing.Point(378, 21)
        Me.SecondLabel.Name = "lblOutputFolderHeader"
        Me.SecondLabel.Size = New System.Drawing.Size(0, 13)
        Me.SecondLabel.TabIndex = 976
        '
        'SecondTabPage
        '
        Me.SecondTabPage.Appearance.Header.Options.UseTextOptions = True
        Me.SecondTabPage.Appearance.Header.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SecondTabPage.Controls.Add(Me.TemplateList)
        Me.SecondTabPage.Name = "XtraTabPage2"
        Me.SecondTabPage.Size = New System.Drawing.Size(713, 96)
        Me.SecondTabPage.Text = "Guided Open"
        '
        'TemplateList
        '
        Me.TemplateList.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.TemplateList.Appearance.Options.UseFont = True
        Me.TemplateList.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TemplateList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TemplateList.ItemHeight = 15
        Me.TemplateList.Location = New System.Drawing.Point(0, 0)
        Me.TemplateList.Name = "lstFiles"
        Me.TemplateList.Size = New System.Drawing.Size(713, 96)
        Me.TemplateList.TabIndex = 0
        '
        'ConversionCombo
        '
        Me.ConversionCombo.EditValue = ""
        Me.ConversionCombo.Location = New System.Drawing.Point(591, 192)
        Me.ConversionCombo.Name = "cbFileFormatFilter"
        Me.ConversionCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ConversionCombo.Properties.DropDownRows = 8
        Me.ConversionCombo.Properties.Sorted = True
        Me.ConversionCombo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.ConversionCombo.Size = New System.Drawing.Size(126, 20)
        Me.ConversionCombo.TabIndex = 1026
        '
        'PrimaryButton
        '
        Me.PrimaryButton.Location = New System.Drawing.Point(565, 130)
        Me.PrimaryButton.Name = "btnRemoveAll"
        Me.PrimaryButton.Size = New System.Drawing.Size(75, 22)
        ToolTipTitleItem7.Text = "Empty out the Queue"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Removes all queued files from the list and resets the list view."
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.PrimaryButton.SuperTip = SuperToolTip7
        Me.PrimaryButton.TabIndex = 1025
        Me.PrimaryButton.Text = "Remove All"
        Me.PrimaryButton.Visible = False
        '
        'ProgressPanel
        '
        Me.ProgressPanel.BackColor = System.Drawing.Color.Transparent
        Me.ProgressPanel.Controls.Add(Me.ProgressBar1)
        Me.ProgressPanel.Location = New System.Drawing.Point(614, 215)
        Me.ProgressPanel.Name = "Panel2"
        Me.ProgressPanel.Padding = New System.Windows.Forms.Padding(2, 2, 0, 0)
        Me.ProgressPanel.Size = New System.Drawing.Size(102, 20)
        Me.ProgressPanel.TabIndex = 1023
        '
        'ProgressBar1
        '
        Me.ProgressBar1.EditValue = 0
        Me.ProgressBar1.Location = New System.Drawing.Point(1, 3)
        Me.ProgressBar1.Name = "progMarquee"
        Me.ProgressBar1.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Broken
        Me.ProgressBar1.Properties.Stopped = True
        Me.ProgressBar1.Size = New System.Drawing.Size(100, 17)
        Me.ProgressBar1.TabIndex = 1022
        '
        'TextLabel1
        '
        Me.TextLabel1.AutoSize = True
        Me.TextLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextLabel1.Location = New System.Drawing.Point(58, 189)
        Me.TextLabel1.Name = "lblFileCountHeader"
        Me.TextLabel1.Size = New System.Drawing.Size(102, 13)
        Me.TextLabel1.TabIndex = 1020
        Me.TextLabel1.Text = "File Count Processed:"
        '
        'ActionButton1
        '
        Me.ActionButton1.Location = New System.Drawing.Point(565, 79)
        Me.ActionButton1.Name = "btnRemoveFromList"
        Me.ActionButton1.Size = New System.Drawing.Size(75, 22)
        ToolTipTitleItem8.Text = "Remove From Queue"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Removes the selected file formats from the queue list."
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.ActionButton1.SuperTip = SuperToolTip8
        Me.ActionButton1.TabIndex = 1021
        Me.ActionButton1.Text = "Remove"
        '
        'TextLabel2
        '
        Me.TextLabel2.AutoSize = True
        Me.TextLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextLabel2.Location = New System.Drawing.Point(58, 136)
        Me.TextLabel2.Name = "lblFileCount"
        Me.TextLabel2.Size = New System.Drawing.Size(85, 13)
        Me.TextLabel2.TabIndex = 1018
        Me.TextLabel2.Text = "File Format List:"
        '
        'ActionButton2
        '
        Me.ActionButton2.Location = New System.Drawing.Point(298, 185)
        Me.ActionButton2.Name = "btnShowLocation"
        Me.ActionButton2.Size = New System.Drawing.Size(126, 22)
        Me.ActionButton2.TabIndex = 4
        Me.ActionButton2.Text = "Show Raw File List"
        Me.ActionButton2.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'ChoiceBox1
        '
        Me.ChoiceBox1.Location = New System.Drawing.Point(389, 80)
        Me.ChoiceBox1.Name = "cbFeedback"
        Me.ChoiceBox1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.ChoiceBox1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ChoiceBox1.Properties.DropDownRows = 8
        Me.ChoiceBox1.Properties.Sorted = True
        Me.ChoiceBox1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.ChoiceBox1.Size = New System.Drawing.Size(149, 20)
        ToolTipTitleItem9.Text = "Change Feedback"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Change the method that progress is reported to the main window."
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.ChoiceBox1.SuperTip = SuperToolTip9
        Me.ChoiceBox1.TabIndex = 2
        '
        'ChoiceBox2
        '
        Me.ChoiceBox2.EditValue = ""
        Me.ChoiceBox2.Location = New System.Drawing.Point(184, 80)
        Me.ChoiceBox2.Name = "cbOrderBy"
        Me.ChoiceBox2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.ChoiceBox2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ChoiceBox2.Properties.DropDownRows = 8
        Me.ChoiceBox2.Properties.Sorted = True
        Me.ChoiceBox2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.ChoiceBox2.Size = New System.Drawing.Size(149, 20)
        ToolTipTitleItem10.Text = "Order Files By"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Determines the order in which files are processed."
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.ChoiceBox2.SuperTip = SuperToolTip10
        Me.ChoiceBox2.TabIndex = 1
        '
        'TextLabel3
        '
        Me.TextLabel3.AutoSize = True
        Me.TextLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextLabel3.Location = New System.Drawing.Point(350, 83)
        Me.TextLabel3.Name = "lblOrderBy"
        Me.TextLabel3.Size = New System.Drawing.Size(22, 13)
        Me.TextLabel3.TabIndex = 1017
        Me.TextLabel3.Text = "By:"
        '
        'TextLabel4
        '
        Me.TextLabel4.AutoSize = True
        Me.TextLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextLabel4.Location = New System.Drawing.Point(58, 83)
        Me.TextLabel4.Name = "lblFeedback"
        Me.TextLabel4.Size = New System.Drawing.Size(98, 13)
        Me.TextLabel4.TabIndex = 1016
        Me.TextLabel4.Text = "Change Feedback:"
        '
        'ActionButton3
        '
        Me.ActionButton3.Location = New System.Drawing.Point(298, 25)
        Me.ActionButton3.Name = "btnValidate"
        Me.ActionButton3.Size = New System.Drawing.Size(126, 22)
        ToolTipItem11.Text = StringTable.ns(-1266405781)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.ActionButton3.SuperTip = SuperToolTip11
        Me.ActionButton3.TabIndex = 0
        Me.ActionButton3.Text = "Validate"
        '
        'TextLabel5
        '
        Me.TextLabel5.AutoSize = True
        Me.TextLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextLabel5.Location = New System.Drawing.Point(58, 30)
        Me.TextLabel5.Name = "lblValidationMessage"
        Me.TextLabel5.Size = New System.Drawing.Size(134, 13)
        Me.TextLabel5.TabIndex = 1015
        Me.TextLabel5.Text = "Validation Result Message:"
        '
        'NotesEditor
        '
        Me.NotesEditor.Location = New System.Drawing.Point(184, 133)
        Me.NotesEditor.Name = "rtePreview"
        Me.NotesEditor.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NotesEditor.Properties.Appearance.Options.UseFont = True
        Me.NotesEditor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.NotesEditor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.NotesEditor.Properties.PopupFormSize = New System.Drawing.Size(450, 120)
        Me.NotesEditor.Properties.ShowIcon = False
        Me.NotesEditor.Size = New System.Drawing.Size(149, 21)
        ToolTipTitleItem11.Text = StringTable.ns(-1266405648)
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "View the Raw file list that was returned from the validation process."
        SuperToolTip12.Items.Add(ToolTipTitleItem11)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.NotesEditor.SuperTip = SuperToolTip12
        Me.NotesEditor.TabIndex = 1024
        Me.NotesEditor.Visible = False
        '
        'ButtonEditor1
        '
        Me.ButtonEditor1.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ButtonEditor1.Location = New System.Drawing.Point(184, 133)
        Me.ButtonEditor1.Name = "mnuContext"
        Me.ButtonEditor1.Properties.Appearance.Font = New System.Drawing.Font(StringTable.ns(-1266328276), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEditor1.Properties.Appearance.Options.UseFont = True
        Me.ButtonEditor1.Properties.Appearance.Options.UseTextOptions = True
        Me.ButtonEditor1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ButtonEditor1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        SerializableAppearanceObject2.Image = Resources2.GetBitmap114()
        SerializableAppearanceObject2.Options.UseImage = True
        ToolTipTitleItem12.Text = "Changes from Folder"
        ToolTipItem13.Appearance.Image = Resources2.GetBitmap114()
        ToolTipItem13.Appearance.Options.UseImage = True
        ToolTipItem13.Image = Resources2.GetBitmap114()
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Changes the detail header to the Folder and the sub-items to the Conversions."
        SuperToolTip13.Items.Add(ToolTipTitleItem12)
        SuperToolTip13.Items.Add(ToolTipItem13)
        SerializableAppearanceObject3.Image = Resources2.GetBitmap157()
        SerializableAppearanceObject3.Options.UseImage = True
        ToolTipTitleItem13.Text = "New Conversion Profile"
        ToolTipItem14.Appearance.Image = Resources2.GetBitmap157()
        ToolTipItem14.Appearance.Options.UseImage = True
        ToolTipItem14.Image = Resources2.GetBitmap157()
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Adds a new Conversion Profile to the current Folder."
        SuperToolTip14.Items.Add(ToolTipTitleItem13)
        SuperToolTip14.Items.Add(ToolTipItem14)
        Me.ButtonEditor1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", "tsddbChangeChanges", Nothing, True), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Resources2.GetBitmap114(), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", "tsmChangesFromFolder", SuperToolTip13, False), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Resources2.GetBitmap157(), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, "", "tsmChangesNewConversionProfile", SuperToolTip14, False)})
        Me.ButtonEditor1.Properties.Mask.BeepOnError = True
        Me.ButtonEditor1.Properties.Mask.EditMask = "(?!000)[0-9]{3}.[0-9]{3}%"
        Me.ButtonEditor1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.ButtonEditor1.Properties.Precision = 15
        Me.ButtonEditor1.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.ButtonEditor1.Size = New System.Drawing.Size(149, 20)
        ToolTipTitleItem14.Text = "Modify Seconds Start Time"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "Only start a conversion after this many seconds."
        SuperToolTip15.Items.Add(ToolTipTitleItem14)
        SuperToolTip15.Items.Add(ToolTipItem15)
        Me.ButtonEditor1.SuperTip = SuperToolTip15
        Me.ButtonEditor1.TabIndex = 3
        '
        'MainMenuBar
        '
        Me.MainMenuBar.Dock = System.Windows.Forms.DockStyle.None
        Me.MainMenuBar.Font = New System.Drawing.Font(StringTable.ns(-1266407760), 9.0!)
        Me.MainMenuBar.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.MainMenuBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem4, Me.MenuItem27, Me.MenuItem2, Me.MenuItem8, Me.MenuItem25, Me.MenuItem112})
        Me.MainMenuBar.Location = New System.Drawing.Point(0, 0)
        Me.MainMenuBar.Name = "MenuStrip1"
        Me.MainMenuBar.Size = New System.Drawing.Size(723, 24)
        Me.MainMenuBar.TabIndex = 1
        Me.MainMenuBar.Text = StringTable.ns(-1266406187)
        '
        'MenuItem4
        '
        Me.MenuItem4.AutoToolTip = True
        Me.MenuItem4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem5, Me.MenuSeparator4, Me.MenuItem6, Me.MenuItem72, Me.MenuItem82, Me.NewMenuItem, Me.MenuSeparator7, Me.MenuItem9, Me.MenuSeparator5, Me.MenuItem232, Me.MenuItem242, Me.MenuSeparator8, Me.MenuItem23, Me.MenuItem222, Me.MenuItem24, Me.Separator11, Me.MenuItem252, Me.MenuItem26})
        Me.MenuItem4.Name = "mnuFile"
        Me.MenuItem4.Size = New System.Drawing.Size(37, 20)
        Me.MenuItem4.Text = "File"
        '
        'MenuItem5
        '
        Me.MenuItem5.Image = Resources2.GetBitmap068()
        Me.MenuItem5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MenuItem5.Name = "mnuNew"
        Me.MenuItem5.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.MenuItem5.Size = New System.Drawing.Size(232, 22)
        Me.MenuItem5.Text = "New"
        Me.MenuItem5.ToolTipText = "Create a new video conversion."
        '
        'MenuSeparator4
        '
        Me.MenuSeparator4.Name = "ToolStripSeparator8"
        Me.MenuSeparator4.Size = New System.Drawing.Size(229, 6)
        '
        'MenuItem6
        '
        Me.MenuItem6.Image = Resources2.GetBitmap109()
        Me.MenuItem6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MenuItem6.Name = "mnuOpen"
        Me.MenuItem6.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.MenuItem6.Size = New System.Drawing.Size(232, 22)
        Me.MenuItem6.Text = "Open Video..."
        Me.MenuItem6.ToolTipText = "Open an existing video for conversion."
        '
        'MenuItem72
        '
        Me.MenuItem72.Image = Resources2.GetBitmap066()
        Me.MenuItem72.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MenuItem72.Name = "mnuSave"
        Me.MenuItem72.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.MenuItem72.Size = New System.Drawing.Size(232, 22)
        Me.MenuItem72.Text = "Save"
        Me.MenuItem72.ToolTipText = "Save the currently selected video format."
        '
        'MenuItem82
        '
        Me.MenuItem82.Image = Resources2.GetBitmap067()
        Me.MenuItem82.Name = "mnuSaveAs"
        Me.MenuItem82.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                        Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.MenuItem82.Size = New System.Drawing.Size(232, 22)
        Me.MenuItem82.Text = "Save As"
        Me.MenuItem82.ToolTipText = "Save the currently selected video format as a new format."
        '
        'NewMenuItem
        '
        Me.NewMenuItem.Enabled = False
        Me.NewMenuItem.Name = "mnuSaveAll"
        Me.NewMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.NewMenuItem.Text = "Save All"
        Me.NewMenuItem.ToolTipText = "Save all open video formats."
        '
        'MenuSeparator7
        '
        Me.MenuSeparator7.Name = "ToolStripSeparator1"
        Me.MenuSeparator7.Size = New System.Drawing.Size(229, 6)
        '
        'MenuItem9
        '
        Me.MenuItem9.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem102, Me.MenuItem11, Me.MenuItem122, Me.MenuItem132, Me.MenuItem14, Me.MenuItem152, Me.MenuItemF7, Me.MenuItem17, Me.MenuItemF9, Me.MenuItem19, Me.MenuItem20, Me.MenuItem212, Me.MenuSeparator6, Me.MenuItem22})
        Me.MenuItem9.Name = StringTable.ns(-1266406824)
        Me.MenuItem9.Size = New System.Drawing.Size(232, 22)
        Me.MenuItem9.Text = StringTable.ns(-1266406843)
        '
        'MenuItem102
        '
        Me.MenuItem102.Name = StringTable.ns(-1266406879)
        Me.MenuItem102.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.MenuItem102.Size = New System.Drawing.Size(207, 22)
        Me.MenuItem102.Text = StringTable.ns(-1266324988)
        Me.MenuItem102.ToolTipText = StringTable.ns(-1266406892)
        '
        'MenuItem11
        '
        Me.MenuItem11.Name = StringTable.ns(-1266406661)
        Me.MenuItem11.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.MenuItem11.Size = New System.Drawing.Size(207, 22)
        Me.MenuItem11.Text = StringTable.ns(-1266324988)
        Me.MenuItem11.ToolTipText = StringTable.ns(-1266406892)
        '
        'MenuItem122
        '
        Me.MenuItem122.Name = StringTable.ns(-1266406674)
        Me.MenuItem122.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.MenuItem122.Size = New System.Drawing.Size(207, 22)
        Me.MenuItem122.Text = StringTable.ns(-1266324988)
        Me.MenuItem122.ToolTipText = StringTable.ns(-1266406892)
        '
        'MenuItem132
        '
        Me.MenuItem132.Name = StringTable.ns(-1266406691)
        Me.MenuItem132.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.MenuItem132.Size = New System.Drawing.Size(207, 22)
        Me.MenuItem132.Text = StringTable.ns(-1266324988)
        Me.MenuItem132.ToolTipText = StringTable.ns(-1266406892)
        '
        'MenuItem14
        '
        Me.MenuItem14.Name = StringTable.ns(-1266406720)
        Me.MenuItem14.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.MenuItem14.Size = New System.Drawing.Size(207, 22)
        Me.MenuItem14.Text = StringTable.ns(-1266324988)
        Me.MenuItem14.ToolTipText = StringTable.ns(-1266406892)
        '
        'MenuItem152
        '
        Me.MenuItem152.Name = StringTable.ns(-1266406729)
        Me.MenuItem152.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.MenuItem152.Size = New System.Drawing.Size(207, 22)
        Me.MenuItem152.Text = StringTable.ns(-1266324988)
        Me.MenuItem152.ToolTipText = StringTable.ns(-1266406892)
        '
        'MenuItemF7
        '
        Me.MenuItemF7.Name = StringTable.ns(-1266406758)
        Me.MenuItemF7.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.MenuItemF7.Size = New System.Drawing.Size(207, 22)
        Me.MenuItemF7.Text = StringTable.ns(-1266324988)
        Me.MenuItemF7.ToolTipText = StringTable.ns(-1266406892)
        '
        'MenuItem17
        '
        Me.MenuItem17.Name = StringTable.ns(-1266406775)
        Me.MenuItem17.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.MenuItem17.Size = New System.Drawing.Size(207, 22)
        Me.MenuItem17.Text = StringTable.ns(-1266324988)
        Me.MenuItem17.ToolTipText = StringTable.ns(-1266406892)
        '
        'MenuItemF9
        '
        Me.MenuItemF9.Name = StringTable.ns(-1266407044)
        Me.MenuItemF9.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.MenuItemF9.Size = New System.Drawing.Size(207, 22)
        Me.MenuItemF9.Text = StringTable.ns(-1266324988)
        Me.MenuItemF9.ToolTipText = StringTable.ns(-1266406892)
        '
        'MenuItem19
        '
        Me.MenuItem19.Name = StringTable.ns(-1266407069)
        Me.MenuItem19.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.MenuItem19.Size = New System.Drawing.Size(207, 22)
        Me.MenuItem19.Text = StringTable.ns(-1266324988)
        Me.MenuItem19.ToolTipText = StringTable.ns(-1266406892)
        '
        'MenuItem20
        '
        Me.MenuItem20.Name = StringTable.ns(-1266407081)
        Me.MenuItem20.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.MenuItem20.Size = New System.Drawing.Size(207, 22)
        Me.MenuItem20.Text = StringTable.ns(-1266324988)
        Me.MenuItem20.ToolTipText = StringTable.ns(-1266406892)
        '
        'MenuItem212
        '
        Me.MenuItem212.Name = StringTable.ns(-1266407109)
        Me.MenuItem212.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.MenuItem212.Size = New System.Drawing.Size(207, 22)
        Me.MenuItem212.Text = StringTable.ns(-1266324988)
        Me.MenuItem212.ToolTipText = StringTable.ns(-1266406892)
        '
        'MenuSeparator6
        '
        Me.MenuSeparator6.Name = StringTable.ns(-1266407121)
        Me.MenuSeparator6.Size = New System.Drawing.Size(204, 6)
        '
        'MenuItem22
        '
        Me.MenuItem22.Name = StringTable.ns(-1266407147)
        Me.MenuItem22.Size = New System.Drawing.Size(207, 22)
        Me.MenuItem22.Text = StringTable.ns(-1266406926)
        Me.MenuItem22.ToolTipText = StringTable.ns(-1266406957)
        '
        'MenuSeparator5
        '
        Me.MenuSeparator5.Name = StringTable.ns(-1266407034)
        Me.MenuSeparator5.Size = New System.Drawing.Size(229, 6)
        '
        'MenuItem232
        '
        Me.MenuItem232.Image = Resources2.GetBitmap167()
        Me.MenuItem232.Name = StringTable.ns(-1266407316)
        Me.MenuItem232.Size = New System.Drawing.Size(232, 22)
        Me.MenuItem232.Text = "Show Raw File List"
        Me.MenuItem232.ToolTipText = StringTable.ns(-1266407342)
        '
        'MenuItem242
        '
        Me.MenuItem242.Name = StringTable.ns(-1266407348)
        Me.MenuItem242.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.MenuItem242.Size = New System.Drawing.Size(232, 22)
        Me.MenuItem242.Text = "Save As..."
        Me.MenuItem242.ToolTipText = StringTable.ns(-1266407361)
        '
        'MenuSeparator8
        '
        Me.MenuSeparator8.Name = StringTable.ns(-1266407380)
        Me.MenuSeparator8.Size = New System.Drawing.Size(229, 6)
        '
        'MenuItem23
        '
        Me.MenuItem23.Enabled = False
        Me.MenuItem23.Image = Resources2.GetBitmap010()
        Me.MenuItem23.Name = StringTable.ns(-1266407414)
        Me.MenuItem23.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Left), System.Windows.Forms.Keys)
        Me.MenuItem23.Size = New System.Drawing.Size(232, 22)
        Me.MenuItem23.Text = StringTable.ns(-1266407175)
        Me.MenuItem23.ToolTipText = StringTable.ns(-1266407196)
        '
        'MenuItem222
        '
        Me.MenuItem222.Enabled = False
        Me.MenuItem222.Image = Resources2.GetBitmap008()
        Me.MenuItem222.Name = StringTable.ns(-1266407251)
        Me.MenuItem222.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Right), System.Windows.Forms.Keys)
        Me.MenuItem222.Size = New System.Drawing.Size(232, 22)
        Me.MenuItem222.Text = StringTable.ns(-1266407268)
        Me.MenuItem222.ToolTipText = StringTable.ns(-1266407289)
        '
        'MenuItem24
        '
        Me.MenuItem24.Enabled = False
        Me.MenuItem24.Image = Resources2.GetBitmap055()
        Me.MenuItem24.Name = StringTable.ns(-1266411704)
        Me.MenuItem24.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.MenuItem24.Size = New System.Drawing.Size(232, 22)
        Me.MenuItem24.Text = StringTable.ns(-1266411727)
        Me.MenuItem24.ToolTipText = StringTable.ns(-1266411751)
        '
        'Separator11
        '
        Me.Separator11.Name = StringTable.ns(-1266411532)
        Me.Separator11.Size = New System.Drawing.Size(229, 6)
        '
        'MenuItem252
        '
        Me.MenuItem252.Name = StringTable.ns(-1266411566)
        Me.MenuItem252.Size = New System.Drawing.Size(232, 22)
        Me.MenuItem252.Text = StringTable.ns(-1266411577)
        Me.MenuItem252.ToolTipText = StringTable.ns(-1266411605)
        '
        'MenuItem26
        '
        Me.MenuItem26.Name = StringTable.ns(-1266411631)
        Me.MenuItem26.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.MenuItem26.Size = New System.Drawing.Size(232, 22)
        Me.MenuItem26.Text = StringTable.ns(-1266411645)
        Me.MenuItem26.ToolTipText = StringTable.ns(-1266411905)
        '
        'MenuItem27
        '
        Me.MenuItem27.AutoToolTip = True
        Me.MenuItem27.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem282, Me.MenuSeparator9, Me.MenuItem31})
        Me.MenuItem27.Name = "mnuView"
        Me.MenuItem27.Size = New System.Drawing.Size(44, 20)
        Me.MenuItem27.Text = "View"
        '
        'MenuItem282
        '
        Me.MenuItem282.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem29, Me.MenuItem30})
        Me.MenuItem282.Name = StringTable.ns(-1266411982)
        Me.MenuItem282.Size = New System.Drawing.Size(148, 22)
        Me.MenuItem282.Text = StringTable.ns(-1266412000)
        '
        'MenuItem29
        '
        Me.MenuItem29.Checked = True
        Me.MenuItem29.CheckOnClick = True
        Me.MenuItem29.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MenuItem29.Name = "mnuToolbar"
        Me.MenuItem29.Size = New System.Drawing.Size(133, 22)
        Me.MenuItem29.Text = "&Toolbar"
        '
        'MenuItem30
        '
        Me.MenuItem30.Checked = True
        Me.MenuItem30.CheckOnClick = True
        Me.MenuItem30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MenuItem30.Name = "mnuStatusBar"
        Me.MenuItem30.Size = New System.Drawing.Size(133, 22)
        Me.MenuItem30.Text = "&Status Bar"
        '
        'MenuSeparator9
        '
        Me.MenuSeparator9.Name = "ToolStripSeparator5"
        Me.MenuSeparator9.Size = New System.Drawing.Size(145, 6)
        '
        'MenuItem31
        '
        Me.MenuItem31.CheckOnClick = True
        Me.MenuItem31.Name = StringTable.ns(-1266411871)
        Me.MenuItem31.Size = New System.Drawing.Size(148, 22)
        Me.MenuItem31.Text = StringTable.ns(-1266411893)
        Me.MenuItem31.ToolTipText = StringTable.ns(-1266412164)
        '
        'MenuItem2
        '
        Me.MenuItem2.AutoToolTip = True
        Me.MenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem3, Me.Separator1, Me.WindowMenuItem, Me.MenuItem52, Me.Separator3, Me.MenuItem62, Me.Separator2, Me.MenuItem7})
        Me.MenuItem2.Name = "mnuWindow"
        Me.MenuItem2.Size = New System.Drawing.Size(48, 20)
        Me.MenuItem2.Text = "Win&dow"
        '
        'MenuItem3
        '
        Me.MenuItem3.Image = Resources2.GetBitmap023()
        Me.MenuItem3.Name = "mnuNewWindow"
        Me.MenuItem3.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.K), System.Windows.Forms.Keys)
        Me.MenuItem3.Size = New System.Drawing.Size(229, 22)
        Me.MenuItem3.Text = "&New Window"
        Me.MenuItem3.ToolTipText = "Create a new instance of the video conversion plugin."
        '
        'Separator1
        '
        Me.Separator1.Name = "ToolStripSeparator4"
        Me.Separator1.Size = New System.Drawing.Size(226, 6)
        '
        'WindowMenuItem
        '
        Me.WindowMenuItem.Name = "mnuCascade"
        Me.WindowMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.WindowMenuItem.Text = "Cascade"
        Me.WindowMenuItem.ToolTipText = "Arrange all windows in a cascading view."
        '
        'MenuItem52
        '
        Me.MenuItem52.Name = StringTable.ns(-1266412436)
        Me.MenuItem52.Size = New System.Drawing.Size(229, 22)
        Me.MenuItem52.Text = StringTable.ns(-1266412460)
        Me.MenuItem52.ToolTipText = StringTable.ns(-1266412491)
        '
        'Separator3
        '
        Me.Separator3.Name = StringTable.ns(-1266412542)
        Me.Separator3.Size = New System.Drawing.Size(226, 6)
        '
        'MenuItem62
        '
        Me.MenuItem62.Image = Resources2.GetBitmap128()
        Me.MenuItem62.ImageTransparentColor = System.Drawing.Color.White
        Me.MenuItem62.Name = "mnuCloseAllWindows"
        Me.MenuItem62.Size = New System.Drawing.Size(229, 22)
        Me.MenuItem62.Text = "Close All Windows"
        Me.MenuItem62.ToolTipText = "Close all child forms."
        '
        'Separator2
        '
        Me.Separator2.Name = StringTable.ns(-1266412673)
        Me.Separator2.Size = New System.Drawing.Size(226, 6)
        '
        'MenuItem7
        '
        Me.MenuItem7.Image = Resources2.GetBitmap080()
        Me.MenuItem7.Name = StringTable.ns(-1266412699)
        Me.MenuItem7.ShortcutKeyDisplayString = ""
        Me.MenuItem7.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
                        Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.MenuItem7.Size = New System.Drawing.Size(229, 22)
        Me.MenuItem7.Text = StringTable.ns(-1266412726)
        Me.MenuItem7.ToolTipText = StringTable.ns(-1266412731)
        '
        'MenuItem8
        '
        Me.MenuItem8.AutoToolTip = True
        Me.MenuItem8.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem92, Me.MenuItem10})
        Me.MenuItem8.Name = StringTable.ns(-1266412783)
        Me.MenuItem8.Size = New System.Drawing.Size(71, 20)
        Me.MenuItem8.Text = StringTable.ns(-1266412554)
        '
        'MenuItem92
        '
        Me.MenuItem92.Image = Resources2.GetBitmap141()
        Me.MenuItem92.Name = StringTable.ns(-1266412569)
        Me.MenuItem92.Size = New System.Drawing.Size(210, 22)
        Me.MenuItem92.Text = StringTable.ns(-1266412599)
        Me.MenuItem92.ToolTipText = StringTable.ns(-1266412631)
        '
        'MenuItem10
        '
        Me.MenuItem10.Image = Resources2.GetBitmap025()
        Me.MenuItem10.Name = StringTable.ns(-1266412671)
        Me.MenuItem10.Size = New System.Drawing.Size(210, 22)
        Me.MenuItem10.Text = StringTable.ns(-1266412951)
        Me.MenuItem10.ToolTipText = StringTable.ns(-1266412981)
        '
        'MenuItem25
        '
        Me.MenuItem25.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem272, Me.Separator12, Me.MenuItem262})
        Me.MenuItem25.Name = StringTable.ns(-1266413022)
        Me.MenuItem25.Size = New System.Drawing.Size(73, 20)
        Me.MenuItem25.Text = StringTable.ns(-1266413054)
        '
        'MenuItem272
        '
        Me.MenuItem272.Image = Resources2.GetBitmap034()
        Me.MenuItem272.Name = StringTable.ns(-1266412813)
        Me.MenuItem272.Size = New System.Drawing.Size(175, 22)
        Me.MenuItem272.Text = StringTable.ns(-1266412837)
        Me.MenuItem272.ToolTipText = StringTable.ns(-1266412858)
        '
        'Separator12
        '
        Me.Separator12.Name = StringTable.ns(-1266412884)
        Me.Separator12.Size = New System.Drawing.Size(172, 6)
        '
        'MenuItem262
        '
        Me.MenuItem262.Image = Resources2.GetBitmap169()
        Me.MenuItem262.Name = StringTable.ns(-1266412907)
        Me.MenuItem262.Size = New System.Drawing.Size(175, 22)
        Me.MenuItem262.Text = StringTable.ns(-1266413198)
        Me.MenuItem262.ToolTipText = StringTable.ns(-1266413221)
        '
        'MenuItem112
        '
        Me.MenuItem112.AutoToolTip = True
        Me.MenuItem112.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem12, Me.HelpSeparator1, Me.MenuItem13, Me.MenuItem142, Me.Separator5, Me.WebsiteMenuItem, Me.MenuItem15, Me.MenuItem16, Me.Separator6, Me.MenuItem172, Me.Separator7, Me.MenuItem18})
        Me.MenuItem112.Name = "mnuHelp"
        Me.MenuItem112.Size = New System.Drawing.Size(44, 20)
        Me.MenuItem112.Text = "Help"
        '
        'MenuItem12
        '
        Me.MenuItem12.Image = Resources2.GetBitmap148()
        Me.MenuItem12.Name = "mnuIndex"
        Me.MenuItem12.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.MenuItem12.Size = New System.Drawing.Size(215, 22)
        Me.MenuItem12.Text = "Help"
        Me.MenuItem12.ToolTipText = "Display the help file for the active window."
        '
        'HelpSeparator1
        '
        Me.HelpSeparator1.Name = "ToolStripSeparator7"
        Me.HelpSeparator1.Size = New System.Drawing.Size(212, 6)
        '
        'MenuItem13
        '
        Me.MenuItem13.Image = Resources2.GetBitmap130()
        Me.MenuItem13.Name = StringTable.ns(-1266413117)
        Me.MenuItem13.Size = New System.Drawing.Size(215, 22)
        Me.MenuItem13.Text = StringTable.ns(-1266413144)
        Me.MenuItem13.ToolTipText = StringTable.ns(-1266413168)
        '
        'MenuItem142
        '
        Me.MenuItem142.Image = Resources2.GetBitmap011()
        Me.MenuItem142.Name = StringTable.ns(-1266413462)
        Me.MenuItem142.Size = New System.Drawing.Size(215, 22)
        Me.MenuItem142.Text = StringTable.ns(-1266413485)
        Me.MenuItem142.ToolTipText = StringTable.ns(-1266413512)
        '
        'Separator5
        '
        Me.Separator5.Name = StringTable.ns(-1266413544)
        Me.Separator5.Size = New System.Drawing.Size(212, 6)
        '
        'WebsiteMenuItem
        '
        Me.WebsiteMenuItem.Image = Resources2.GetBitmap022()
        Me.WebsiteMenuItem.Name = StringTable.ns(-1266413561)
        Me.WebsiteMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.WebsiteMenuItem.Text = StringTable.ns(-1266413324)
        Me.WebsiteMenuItem.ToolTipText = StringTable.ns(-1266413355)
        '
        'MenuItem15
        '
        Me.MenuItem15.Image = Resources2.GetBitmap104()
        Me.MenuItem15.Name = StringTable.ns(-1266413405)
        Me.MenuItem15.Size = New System.Drawing.Size(215, 22)
        Me.MenuItem15.Text = StringTable.ns(-1266413418)
        Me.MenuItem15.ToolTipText = StringTable.ns(-1266409606)
        '
        'MenuItem16
        '
        Me.MenuItem16.Image = Resources2.GetBitmap044()
        Me.MenuItem16.Name = StringTable.ns(-1266409623)
        Me.MenuItem16.Size = New System.Drawing.Size(215, 22)
        Me.MenuItem16.Text = StringTable.ns(-1266409647)
        Me.MenuItem16.ToolTipText = StringTable.ns(-1266409665)
        '
        'Separator6
        '
        Me.Separator6.Name = StringTable.ns(-1266409482)
        Me.Separator6.Size = New System.Drawing.Size(212, 6)
        '
        'MenuItem172
        '
        Me.MenuItem172.Name = StringTable.ns(-1266409505)
        Me.MenuItem172.Size = New System.Drawing.Size(215, 22)
        Me.MenuItem172.Text = StringTable.ns(-1266409523)
        Me.MenuItem172.ToolTipText = StringTable.ns(-1266409565)
        '
        'Separator7
        '
        Me.Separator7.Name = StringTable.ns(-1266409860)
        Me.Separator7.Size = New System.Drawing.Size(212, 6)
        '
        'MenuItem18
        '
        Me.MenuItem18.Image = Resources2.GetBitmap178()
        Me.MenuItem18.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.MenuItem18.Name = StringTable.ns(-1266409894)
        Me.MenuItem18.Size = New System.Drawing.Size(215, 22)
        Me.MenuItem18.Text = StringTable.ns(-1266409909)
        Me.MenuItem18.ToolTipText = StringTable.ns(-1266400621)
        '
        'ToolStrip
        '
        Me.ToolStrip.AllowItemReorder = True
        Me.ToolStrip.AutoSize = False
        Me.ToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip.Font = New System.Drawing.Font(StringTable.ns(-1266407760), 9.0!)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolbarButton1, Me.ToolbarButton2, Me.ToolbarButton3, Me.ToolbarSeparator1, Me.ToolbarButton4, Me.Separator8, Me.ToolButton1, Me.ToolButton2, Me.ToolbarButton5, Me.ToolbarSeparator2, Me.ToolbarButton6, Me.tslConversion, Me.ToolbarSeparator4, Me.ToolbarDropDownButton, Me.Separator13, Me.ToolLabel1, Me.ToolbarSeparator3, Me.ToolbarButton7})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip1"
        Me.ToolStrip.Size = New System.Drawing.Size(723, 25)
        Me.ToolStrip.Stretch = True
        Me.ToolStrip.TabIndex = 2
        Me.ToolStrip.Text = StringTable.ns(-1266409947)
        '
        'ToolbarButton1
        '
        Me.ToolbarButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolbarButton1.Image = Resources2.GetBitmap068()
        Me.ToolbarButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolbarButton1.Name = "tsbAnalyze"
        Me.ToolbarButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolbarButton1.Text = "Create a new video conversion."
        '
        'ToolbarButton2
        '
        Me.ToolbarButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolbarButton2.Image = Resources2.GetBitmap109()
        Me.ToolbarButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolbarButton2.Name = "tsbRenameVideos"
        Me.ToolbarButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolbarButton2.Text = "Open an existing video for conversion."
        '
        'ToolbarButton3
        '
        Me.ToolbarButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolbarButton3.Image = Resources2.GetBitmap066()
        Me.ToolbarButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolbarButton3.Name = "tsbCheckLatest"
        Me.ToolbarButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolbarButton3.Text = "Save the currently selected video format."
        '
        'ToolbarSeparator1
        '
        Me.ToolbarSeparator1.Name = "ToolStripSeparator9"
        Me.ToolbarSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolbarButton4
        '
        Me.ToolbarButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolbarButton4.Image = Resources2.GetBitmap166()
        Me.ToolbarButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolbarButton4.Margin = New System.Windows.Forms.Padding(1, 1, 0, 2)
        Me.ToolbarButton4.Name = "tsbSettings"
        Me.ToolbarButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolbarButton4.Text = StringTable.ns(-1266407342)
        '
        'Separator8
        '
        Me.Separator8.Name = "ToolStripSeparator6"
        Me.Separator8.Size = New System.Drawing.Size(6, 25)
        '
        'ToolButton1
        '
        Me.ToolButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolButton1.Enabled = False
        Me.ToolButton1.Image = Resources2.GetBitmap010()
        Me.ToolButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolButton1.Name = "tsbConvert"
        Me.ToolButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolButton1.Text = "Start Video Conversion Process"
        '
        'ToolButton2
        '
        Me.ToolButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolButton2.Enabled = False
        Me.ToolButton2.Image = Resources2.GetBitmap008()
        Me.ToolButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolButton2.Name = "tsbStopProcess"
        Me.ToolButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolButton2.Text = "Stop Video Conversion Process"
        '
        'ToolbarButton5
        '
        Me.ToolbarButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolbarButton5.Enabled = False
        Me.ToolbarButton5.Image = Resources2.GetBitmap055()
        Me.ToolbarButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolbarButton5.Margin = New System.Windows.Forms.Padding(0, 1, 1, 2)
        Me.ToolbarButton5.Name = "tsbMakeFirst"
        Me.ToolbarButton5.Size = New System.Drawing.Size(23, 22)
        Me.ToolbarButton5.Text = "Move file to the Top of the list."
        '
        'ToolbarSeparator2
        '
        Me.ToolbarSeparator2.Name = StringTable.ns(-1266410202)
        Me.ToolbarSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolbarButton6
        '
        Me.ToolbarButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolbarButton6.Image = Resources2.GetBitmap127()
        Me.ToolbarButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolbarButton6.Margin = New System.Windows.Forms.Padding(1, 1, 0, 2)
        Me.ToolbarButton6.Name = "tsbMakeSecond"
        Me.ToolbarButton6.Size = New System.Drawing.Size(23, 22)
        Me.ToolbarButton6.Text = "Make Item Second"
        Me.ToolbarButton6.ToolTipText = "Make Item Second"
        '
        'tslConversion
        '
        Me.tslConversion.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tslConversion.AutoSize = False
        Me.tslConversion.Margin = New System.Windows.Forms.Padding(2, 1, 0, 2)
        Me.tslConversion.Name = "tsbMovetoTemp"
        Me.tslConversion.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.tslConversion.Size = New System.Drawing.Size(170, 22)
        Me.tslConversion.Text = "Video Browsing"
        '
        'ToolbarSeparator4
        '
        Me.ToolbarSeparator4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolbarSeparator4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolbarSeparator4.Margin = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.ToolbarSeparator4.Name = "tsbMovefromTemp"
        Me.ToolbarSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolbarDropDownButton
        '
        Me.ToolbarDropDownButton.AutoSize = False
        Me.ToolbarDropDownButton.AutoToolTip = False
        Me.ToolbarDropDownButton.BackColor = System.Drawing.Color.White
        Me.ToolbarDropDownButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolbarDropDownButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CheckableMenuItem1, Me.CheckableMenuItem2, Me.CheckableMenuItem3, Me.MenuSeparator1, Me.CheckableMenuItem4, Me.MenuSeparator2, Me.MenuItem192, Me.MenuItem202, Me.MenuItem21, Me.Separator9, Me.MenuItem1, Me.Separator14, Me.MenuItem28, Me.MenuSeparator3, Me.CheckableMenuItem5, Me.Separator10, Me.MenuItem32})
        Me.ToolbarDropDownButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolbarDropDownButton.Name = "tslConversion"
        Me.ToolbarDropDownButton.Overflow = System.Windows.Forms.ToolStripItemOverflow.Always
        Me.ToolbarDropDownButton.Size = New System.Drawing.Size(145, 22)
        Me.ToolbarDropDownButton.Text = "View Options"
        '
        'CheckableMenuItem1
        '
        Me.CheckableMenuItem1.Checked = True
        Me.CheckableMenuItem1.CheckOnClick = True
        Me.CheckableMenuItem1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckableMenuItem1.Name = StringTable.ns(-1266410094)
        Me.CheckableMenuItem1.Size = New System.Drawing.Size(200, 22)
        Me.CheckableMenuItem1.Text = "New"
        '
        'CheckableMenuItem2
        '
        Me.CheckableMenuItem2.Checked = True
        Me.CheckableMenuItem2.CheckOnClick = True
        Me.CheckableMenuItem2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckableMenuItem2.Name = StringTable.ns(-1266410099)
        Me.CheckableMenuItem2.Size = New System.Drawing.Size(200, 22)
        Me.CheckableMenuItem2.Text = "Open Video..."
        '
        'CheckableMenuItem3
        '
        Me.CheckableMenuItem3.Checked = True
        Me.CheckableMenuItem3.CheckOnClick = True
        Me.CheckableMenuItem3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckableMenuItem3.Name = StringTable.ns(-1266410371)
        Me.CheckableMenuItem3.Size = New System.Drawing.Size(200, 22)
        Me.CheckableMenuItem3.Text = "Save"
        '
        'MenuSeparator1
        '
        Me.MenuSeparator1.Name = StringTable.ns(-1266410387)
        Me.MenuSeparator1.Size = New System.Drawing.Size(197, 6)
        '
        'CheckableMenuItem4
        '
        Me.CheckableMenuItem4.Checked = True
        Me.CheckableMenuItem4.CheckOnClick = True
        Me.CheckableMenuItem4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckableMenuItem4.Name = StringTable.ns(-1266410422)
        Me.CheckableMenuItem4.Size = New System.Drawing.Size(200, 22)
        Me.CheckableMenuItem4.Text = "Show Raw File List"
        '
        'MenuSeparator2
        '
        Me.MenuSeparator2.Name = StringTable.ns(-1266410439)
        Me.MenuSeparator2.Size = New System.Drawing.Size(197, 6)
        '
        'MenuItem192
        '
        Me.MenuItem192.Checked = True
        Me.MenuItem192.CheckOnClick = True
        Me.MenuItem192.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MenuItem192.Name = StringTable.ns(-1266410458)
        Me.MenuItem192.Size = New System.Drawing.Size(200, 22)
        Me.MenuItem192.Text = StringTable.ns(-1266407175)
        '
        'MenuItem202
        '
        Me.MenuItem202.Checked = True
        Me.MenuItem202.CheckOnClick = True
        Me.MenuItem202.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MenuItem202.Name = StringTable.ns(-1266410486)
        Me.MenuItem202.Size = New System.Drawing.Size(200, 22)
        Me.MenuItem202.Text = StringTable.ns(-1266410246)
        '
        'MenuItem21
        '
        Me.MenuItem21.Checked = True
        Me.MenuItem21.CheckOnClick = True
        Me.MenuItem21.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MenuItem21.Name = StringTable.ns(-1266410259)
        Me.MenuItem21.Size = New System.Drawing.Size(200, 22)
        Me.MenuItem21.Text = StringTable.ns(-1266410293)
        '
        'Separator9
        '
        Me.Separator9.Name = StringTable.ns(-1266410317)
        Me.Separator9.Size = New System.Drawing.Size(197, 6)
        '
        'MenuItem1
        '
        Me.MenuItem1.Checked = True
        Me.MenuItem1.CheckOnClick = True
        Me.MenuItem1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MenuItem1.Name = StringTable.ns(-1266410343)
        Me.MenuItem1.Size = New System.Drawing.Size(200, 22)
        Me.MenuItem1.Text = StringTable.ns(-1266410355)
        '
        'Separator14
        '
        Me.Separator14.Name = StringTable.ns(-1266410641)
        Me.Separator14.Size = New System.Drawing.Size(197, 6)
        '
        'MenuItem28
        '
        Me.MenuItem28.Checked = True
        Me.MenuItem28.CheckOnClick = True
        Me.MenuItem28.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MenuItem28.Name = StringTable.ns(-1266410667)
        Me.MenuItem28.Size = New System.Drawing.Size(200, 22)
        Me.MenuItem28.Text = StringTable.ns(-1266410692)
        '
        'MenuSeparator3
        '
        Me.MenuSeparator3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MenuSeparator3.Name = StringTable.ns(-1266410720)
        Me.MenuSeparator3.Size = New System.Drawing.Size(197, 6)
        '
        'CheckableMenuItem5
        '
        Me.CheckableMenuItem5.Checked = True
        Me.CheckableMenuItem5.CheckOnClick = True
        Me.CheckableMenuItem5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckableMenuItem5.Name = StringTable.ns(-1266410738)
        Me.CheckableMenuItem5.Size = New System.Drawing.Size(200, 22)
        Me.CheckableMenuItem5.Text = "Help"
        '
        'Separator10
        '
        Me.Separator10.Name = StringTable.ns(-1266410498)
        Me.Separator10.Size = New System.Drawing.Size(197, 6)
        '
        'MenuItem32
        '
        Me.MenuItem32.Checked = True
        Me.MenuItem32.CheckOnClick = True
        Me.MenuItem32.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MenuItem32.Name = StringTable.ns(-1266410523)
        Me.MenuItem32.Size = New System.Drawing.Size(200, 22)
        Me.MenuItem32.Text = StringTable.ns(-1266410548)
        '
        'Separator13
        '
        Me.Separator13.Name = StringTable.ns(-1266410582)
        Me.Separator13.Size = New System.Drawing.Size(6, 25)
        '
        'ToolLabel1
        '
        Me.ToolLabel1.Name = "tssToolbar"
        Me.ToolLabel1.Size = New System.Drawing.Size(75, 22)
        Me.ToolLabel1.Text = "Child Window"
        '
        'ToolbarSeparator3
        '
        Me.ToolbarSeparator3.Name = "ToolStripSeparator14"
        Me.ToolbarSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolbarButton7
        '
        Me.ToolbarButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolbarButton7.Image = Resources2.GetBitmap148()
        Me.ToolbarButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolbarButton7.Name = "tsbLaunch"
        Me.ToolbarButton7.Size = New System.Drawing.Size(23, 22)
        Me.ToolbarButton7.Text = "Display the help file for the active window."
        Me.ToolbarButton7.ToolTipText = "Display the help file for the active window."
        '
        'frmMainScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(723, 504)
        Me.Controls.Add(Me.ToolStripContainer)
        Me.Controls.Add(Me.PictureBox)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(729, 532)
        Me.MinimumSize = New System.Drawing.Size(729, 532)
        Me.Name = "frmMainScreen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Universal Converter"
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripContainer.BottomToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer.BottomToolStripPanel.PerformLayout()
        Me.ToolStripContainer.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer.ResumeLayout(False)
        Me.ToolStripContainer.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.FirstTabPage.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        Me.ContentPanel.PerformLayout()
        CType(Me.FirstCheckBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondCheckBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdCheckBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CountSpinner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutputMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutputTabPage.ResumeLayout(False)
        CType(Me.InputMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InputTabPage.ResumeLayout(False)
        Me.InputTabPage.PerformLayout()
        CType(Me.SourceCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResultTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondTabPage.ResumeLayout(False)
        CType(Me.TemplateList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConversionCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProgressPanel.ResumeLayout(False)
        CType(Me.ProgressBar1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChoiceBox1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChoiceBox2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotesEditor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEditor1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainMenuBar.ResumeLayout(False)
        Me.MainMenuBar.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripContainer As System.Windows.Forms.ToolStripContainer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents FirstTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents FirstCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ThirdCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FirstLabel As System.Windows.Forms.Label
    Friend WithEvents CountSpinner As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents RunButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OutputMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents OutputTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents InputMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents InputTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SourceCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SourceLabel As System.Windows.Forms.Label
    Friend WithEvents TemplateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TargetLabel As System.Windows.Forms.Label
    Friend WithEvents ResultTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondaryButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondLabel As System.Windows.Forms.Label
    Friend WithEvents SecondTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TemplateList As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents ConversionCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PrimaryButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressPanel As System.Windows.Forms.Panel
    Friend WithEvents ProgressBar1 As DevExpress.XtraEditors.MarqueeProgressBarControl
    Friend WithEvents TextLabel1 As System.Windows.Forms.Label
    Friend WithEvents ActionButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextLabel2 As System.Windows.Forms.Label
    Friend WithEvents ActionButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ChoiceBox1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ChoiceBox2 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TextLabel3 As System.Windows.Forms.Label
    Friend WithEvents TextLabel4 As System.Windows.Forms.Label
    Friend WithEvents ActionButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextLabel5 As System.Windows.Forms.Label
    Friend WithEvents NotesEditor As DevExpress.XtraEditors.MemoExEdit
    Friend WithEvents ButtonEditor1 As PlainCalcEdit
    Friend WithEvents MainMenuBar As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem72 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem82 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem102 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem122 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem132 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem152 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemF7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemF9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem212 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem232 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem242 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem23 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem222 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem252 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem26 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem282 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem31 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents WindowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem52 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem62 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem92 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem272 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem262 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem112 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem142 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents WebsiteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem172 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolbarButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolbarButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolbarButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolbarSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolbarButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Separator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolbarButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolbarSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolbarButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolbarSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolbarDropDownButton As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents CheckableMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckableMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckableMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckableMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem192 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem202 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckableMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem32 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolbarSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolbarButton7 As System.Windows.Forms.ToolStripButton

End Class
