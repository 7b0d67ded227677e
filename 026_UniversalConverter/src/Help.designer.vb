Partial Class Help
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Help))
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem29 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem30 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem31 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem32 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip23 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem33 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip24 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem34 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip25 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem35 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip26 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem36 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip27 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem37 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip28 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem38 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem39 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem40 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem41 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem42 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem43 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip21 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem44 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip22 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem45 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip29 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem47 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip30 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem48 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip31 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem49 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip32 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem50 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip33 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem51 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip34 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem52 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip35 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem53 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip36 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem54 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip37 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem55 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip38 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem56 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip39 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem57 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip40 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem58 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip41 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem59 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip42 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem60 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip43 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem46 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865398076), 1, 2)
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865398066), 1, 2)
        Dim TreeNode23 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865398104), 1, 2)
        Dim TreeNode34 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865398088), 1, 2)
        Dim TreeNode38 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865398132), 3, 3, New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode12, TreeNode23, TreeNode34})
        Dim TreeNode39 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865382888), 1, 2)
        Dim TreeNode40 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865398113), 1, 2)
        Dim TreeNode41 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865398411), 3, 3, New System.Windows.Forms.TreeNode() {TreeNode39, TreeNode40})
        Dim TreeNode42 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865398439), 1, 2)
        Dim TreeNode43 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865398478), 1, 2)
        Dim TreeNode44 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865398512), 3, 3, New System.Windows.Forms.TreeNode() {TreeNode42, TreeNode43})
        Dim TreeNode45 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865398289), 1, 2)
        Dim TreeNode46 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865398334), 1, 2)
        Dim TreeNode47 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865398311), 1, 2)
        Dim TreeNode48 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865376116), 3, 3, New System.Windows.Forms.TreeNode() {TreeNode45, TreeNode46, TreeNode47})
        Dim TreeNode49 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865398347), 3, 3, New System.Windows.Forms.TreeNode() {TreeNode44, TreeNode48})
        Dim TreeNode50 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865398386), 1, 2)
        Dim TreeNode51 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865398682), 1, 2)
        Dim TreeNode52 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865398709), 3, 3, New System.Windows.Forms.TreeNode() {TreeNode50, TreeNode51})
        Dim TreeNode53 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865398690), 1, 2)
        Dim TreeNode54 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865398733), 1, 2)
        Dim TreeNode55 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865388519), 1, 2)
        Dim TreeNode56 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865382423), 1, 2)
        Dim TreeNode57 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865398777), 1, 2)
        Dim TreeNode58 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865387863), 1, 2)
        Dim TreeNode59 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865398752), 1, 2)
        Dim TreeNode60 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865398533), 1, 2)
        Dim TreeNode61 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865397181), 1, 2)
        Dim TreeNode62 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865398578), 1, 2)
        Dim TreeNode63 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865398619), 3, 3, New System.Windows.Forms.TreeNode() {TreeNode58, TreeNode59, TreeNode60, TreeNode61, TreeNode62})
        Dim TreeNode64 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865398598), 1, 2)
        Dim TreeNode65 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865398650), 1, 2)
        Dim TreeNode66 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865398635), 1, 2)
        Dim TreeNode67 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865398925), 1, 2)
        Dim TreeNode68 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865375200), 3, 3, New System.Windows.Forms.TreeNode() {TreeNode65, TreeNode66, TreeNode67})
        Dim TreeNode69 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865398964), 1, 2)
        Dim TreeNode70 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865399000), New System.Windows.Forms.TreeNode() {TreeNode53, TreeNode54, TreeNode55, TreeNode56, TreeNode57, TreeNode63, TreeNode64, TreeNode68, TreeNode69})
        Dim TreeNode71 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865398986), 1, 2)
        Dim TreeNode72 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865388408), 3, 3, New System.Windows.Forms.TreeNode() {TreeNode71})
        Dim TreeNode73 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(bt.ant(865399022), New System.Windows.Forms.TreeNode() {TreeNode38, TreeNode41, TreeNode49, TreeNode52, TreeNode70, TreeNode72})
        Me.imgMain = New System.Windows.Forms.ImageList(Me.components)
        Me.btnSearch = New DevExpress.XtraEditors.SimpleButton
        Me.btnBack = New DevExpress.XtraEditors.SimpleButton
        Me.btnForward = New DevExpress.XtraEditors.SimpleButton
        Me.btnPrintGS = New DevExpress.XtraEditors.SimpleButton
        Me.btnGS = New DevExpress.XtraEditors.SimpleButton
        Me.btnPrintFR = New DevExpress.XtraEditors.SimpleButton
        Me.btnPrintCR = New DevExpress.XtraEditors.SimpleButton
        Me.btnPrintRS = New DevExpress.XtraEditors.SimpleButton
        Me.btnPrintCalc = New DevExpress.XtraEditors.SimpleButton
        Me.btnPrintDO = New DevExpress.XtraEditors.SimpleButton
        Me.btnPrintTS = New DevExpress.XtraEditors.SimpleButton
        Me.btnPrintSN = New DevExpress.XtraEditors.SimpleButton
        Me.btnPrintRound = New DevExpress.XtraEditors.SimpleButton
        Me.btnPrintCD = New DevExpress.XtraEditors.SimpleButton
        Me.btnPrintAB = New DevExpress.XtraEditors.SimpleButton
        Me.btnPrintRFL = New DevExpress.XtraEditors.SimpleButton
        Me.btnPrintCS = New DevExpress.XtraEditors.SimpleButton
        Me.btnPrintSC = New DevExpress.XtraEditors.SimpleButton
        Me.btnPrintLicense = New DevExpress.XtraEditors.SimpleButton
        Me.KryptonButton2 = New DevExpress.XtraEditors.SimpleButton
        Me.btnPrintChangeInfo = New DevExpress.XtraEditors.SimpleButton
        Me.btnViewingInformation = New DevExpress.XtraEditors.SimpleButton
        Me.btnGeneratingReports = New DevExpress.XtraEditors.SimpleButton
        Me.btnPrintURV = New DevExpress.XtraEditors.SimpleButton
        Me.btnPrintAddTemplates = New DevExpress.XtraEditors.SimpleButton
        Me.rtbCopyTechInfo = New DevExpress.XtraEditors.SimpleButton
        Me.btnPrintTechnicalInfo = New DevExpress.XtraEditors.SimpleButton
        Me.btnPrintExtraTags = New DevExpress.XtraEditors.SimpleButton
        Me.btnPrintUsingEditor = New DevExpress.XtraEditors.SimpleButton
        Me.btnPrintChangeSettings = New DevExpress.XtraEditors.SimpleButton
        Me.btnPrintIE = New DevExpress.XtraEditors.SimpleButton
        Me.btnPrintCC = New DevExpress.XtraEditors.SimpleButton
        Me.btnPrintBR = New DevExpress.XtraEditors.SimpleButton
        Me.pnlSearch = New DevExpress.XtraEditors.GroupControl
        Me.tbSearch = New DevExpress.XtraEditors.TextEdit
        Me.pnlHelpTopics = New DevExpress.XtraEditors.GroupControl
        Me.treeMain = New System.Windows.Forms.TreeView
        Me.pnlSearchResults = New DevExpress.XtraEditors.GroupControl
        Me.linkResult10 = New System.Windows.Forms.LinkLabel
        Me.linkResult9 = New System.Windows.Forms.LinkLabel
        Me.linkResult8 = New System.Windows.Forms.LinkLabel
        Me.linkResult7 = New System.Windows.Forms.LinkLabel
        Me.linkResult6 = New System.Windows.Forms.LinkLabel
        Me.linkResult5 = New System.Windows.Forms.LinkLabel
        Me.linkResult4 = New System.Windows.Forms.LinkLabel
        Me.linkResult3 = New System.Windows.Forms.LinkLabel
        Me.linkResult2 = New System.Windows.Forms.LinkLabel
        Me.linkResult1 = New System.Windows.Forms.LinkLabel
        Me.lblNoMatches = New System.Windows.Forms.Label
        Me.pnlNavigation = New System.Windows.Forms.Panel
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.Label55 = New System.Windows.Forms.Label
        Me.KryptonRichTextBox1 = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.pnlAmountBox = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.rtbAmountBox = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.pnlConvDetails = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.rtbConvDetails = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.pnlConvShortcuts = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.Label10 = New System.Windows.Forms.Label
        Me.rtbConvShortcuts = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.pnlSelectConv = New DevExpress.XtraEditors.GroupControl
        Me.Label79 = New System.Windows.Forms.Label
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.Label1 = New System.Windows.Forms.Label
        Me.rtbSelectConvs = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.pnlReset = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.Label3 = New System.Windows.Forms.Label
        Me.rtbReset = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.pnlCalculation = New DevExpress.XtraEditors.GroupControl
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.Label2 = New System.Windows.Forms.Label
        Me.rtbCalculation = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.pnlDocOptions = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.Label42 = New System.Windows.Forms.Label
        Me.rtbDocOptions = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.pnlThousandSeparator = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.Label37 = New System.Windows.Forms.Label
        Me.rtbThousandSeparator = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.pnlScientific = New DevExpress.XtraEditors.GroupControl
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.Label32 = New System.Windows.Forms.Label
        Me.rtbScientific = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.pnlRounding = New DevExpress.XtraEditors.GroupControl
        Me.Label19 = New System.Windows.Forms.Label
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.Label38 = New System.Windows.Forms.Label
        Me.rtbRounding = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.pnlSearched = New DevExpress.XtraEditors.GroupControl
        Me.Label46 = New System.Windows.Forms.Label
        Me.TabControlMain = New DevExpress.XtraTab.XtraTabControl
        Me.LinkPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.tbPage1 = New System.Windows.Forms.TextBox
        Me.lblPage1Location = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.lblPage1Name = New System.Windows.Forms.Label
        Me.LinkPage2 = New DevExpress.XtraTab.XtraTabPage
        Me.tbPage2 = New System.Windows.Forms.TextBox
        Me.LblPage2Location = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.lblPage2Name = New System.Windows.Forms.Label
        Me.LinkPage3 = New DevExpress.XtraTab.XtraTabPage
        Me.tbPage3 = New System.Windows.Forms.TextBox
        Me.lblPage3Location = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.lblPage3Name = New System.Windows.Forms.Label
        Me.LinkPage4 = New DevExpress.XtraTab.XtraTabPage
        Me.tbPage4 = New System.Windows.Forms.TextBox
        Me.lblPage4Location = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.lblPage4Name = New System.Windows.Forms.Label
        Me.LinkPage5 = New DevExpress.XtraTab.XtraTabPage
        Me.tbPage5 = New System.Windows.Forms.TextBox
        Me.lblPage5Location = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.lblPage5Name = New System.Windows.Forms.Label
        Me.LinkPage6 = New DevExpress.XtraTab.XtraTabPage
        Me.tbPage6 = New System.Windows.Forms.TextBox
        Me.lblPage6Location = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.lblPage6Name = New System.Windows.Forms.Label
        Me.LinkPage7 = New DevExpress.XtraTab.XtraTabPage
        Me.tbPage7 = New System.Windows.Forms.TextBox
        Me.lblPage7Location = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.lblPage7Name = New System.Windows.Forms.Label
        Me.LinkPage8 = New DevExpress.XtraTab.XtraTabPage
        Me.tbPage8 = New System.Windows.Forms.TextBox
        Me.lblPage8Location = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.lblPage8Name = New System.Windows.Forms.Label
        Me.LinkPage9 = New DevExpress.XtraTab.XtraTabPage
        Me.tbPage9 = New System.Windows.Forms.TextBox
        Me.lblPage9Location = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.lblPage9Name = New System.Windows.Forms.Label
        Me.LinkPage10 = New DevExpress.XtraTab.XtraTabPage
        Me.tbPage10 = New System.Windows.Forms.TextBox
        Me.lblPage10Location = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.lblPage10Name = New System.Windows.Forms.Label
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.pnlWelcome = New DevExpress.XtraEditors.GroupControl
        Me.lblCopyright = New System.Windows.Forms.Label
        Me.lblContact2 = New System.Windows.Forms.Label
        Me.lblContact1 = New System.Windows.Forms.Label
        Me.lblAppName = New System.Windows.Forms.Label
        Me.picAppLogo = New System.Windows.Forms.PictureBox
        Me.lblIntro = New System.Windows.Forms.Label
        Me.lblMainTitle = New System.Windows.Forms.Label
        Me.pnlRecentFiles = New DevExpress.XtraEditors.GroupControl
        Me.Label28 = New System.Windows.Forms.Label
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.Label18 = New System.Windows.Forms.Label
        Me.rtbRecentFiles = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.pnlConvRequest = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.Label34 = New System.Windows.Forms.Label
        Me.rtbConvRequest = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.pnlFeatureRequest = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.Label41 = New System.Windows.Forms.Label
        Me.rtbFeatureRequest = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.pnlGettingStarted = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.Label44 = New System.Windows.Forms.Label
        Me.rtbGettingStarted = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.pnlLicensing = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.rtbLicensing = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
        Me.pnlContactingMe = New DevExpress.XtraEditors.GroupControl
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.pnlChangeInformation = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl
        Me.Label85 = New System.Windows.Forms.Label
        Me.rtbChangeInformation = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
        Me.Label86 = New System.Windows.Forms.Label
        Me.pnlViewingInformation = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl
        Me.Label87 = New System.Windows.Forms.Label
        Me.rtbViewingInformation = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.pnlGeneratingReports = New DevExpress.XtraEditors.GroupControl
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl
        Me.Label89 = New System.Windows.Forms.Label
        Me.rtbGeneratingReports = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
        Me.pnlUsingReportViewer = New DevExpress.XtraEditors.GroupControl
        Me.Label90 = New System.Windows.Forms.Label
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl
        Me.Label98 = New System.Windows.Forms.Label
        Me.rtbUsingReportViewer = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
        Me.Label99 = New System.Windows.Forms.Label
        Me.pnlAddingTemplates = New DevExpress.XtraEditors.GroupControl
        Me.Label100 = New System.Windows.Forms.Label
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl
        Me.Label101 = New System.Windows.Forms.Label
        Me.rtbAddingTemplates = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
        Me.Label102 = New System.Windows.Forms.Label
        Me.pnlTechnicalInfo = New DevExpress.XtraEditors.GroupControl
        Me.TabTechInfo = New DevExpress.XtraTab.XtraTabControl
        Me.TabPageApp = New DevExpress.XtraTab.XtraTabPage
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.lblWorkingSet = New System.Windows.Forms.Label
        Me.Label114 = New System.Windows.Forms.Label
        Me.lblDirPath = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.lblUCVersion = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.lblCompiledOn = New System.Windows.Forms.Label
        Me.TabDetails = New DevExpress.XtraTab.XtraTabPage
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.lblLanguage = New System.Windows.Forms.Label
        Me.Label127 = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.Label126 = New System.Windows.Forms.Label
        Me.lblPlatform = New System.Windows.Forms.Label
        Me.Label120 = New System.Windows.Forms.Label
        Me.lblTVM = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.lblTPM = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.lblAVM = New System.Windows.Forms.Label
        Me.Label113 = New System.Windows.Forms.Label
        Me.lblOSFullName = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.lblOSName = New System.Windows.Forms.Label
        Me.lblAPM = New System.Windows.Forms.Label
        Me.Label122 = New System.Windows.Forms.Label
        Me.Label124 = New System.Windows.Forms.Label
        Me.TabTimeDate = New DevExpress.XtraTab.XtraTabPage
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.lblDate = New System.Windows.Forms.Label
        Me.Label131 = New System.Windows.Forms.Label
        Me.lblTime = New System.Windows.Forms.Label
        Me.Label136 = New System.Windows.Forms.Label
        Me.TabFileSystem = New DevExpress.XtraTab.XtraTabPage
        Me.XtraScrollableControl4 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.lblCurrentDir = New System.Windows.Forms.Label
        Me.Label128 = New System.Windows.Forms.Label
        Me.lblTemp = New System.Windows.Forms.Label
        Me.Label125 = New System.Windows.Forms.Label
        Me.lblPrograms = New System.Windows.Forms.Label
        Me.Label123 = New System.Windows.Forms.Label
        Me.Label117 = New System.Windows.Forms.Label
        Me.lblProgramFiles = New System.Windows.Forms.Label
        Me.Label121 = New System.Windows.Forms.Label
        Me.lblMyDocs = New System.Windows.Forms.Label
        Me.Label119 = New System.Windows.Forms.Label
        Me.lblDesktop = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.lblCUAD = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me.lblAUAD = New System.Windows.Forms.Label
        Me.Label134 = New System.Windows.Forms.Label
        Me.lblDriveNames = New System.Windows.Forms.Label
        Me.lblDriveCount = New System.Windows.Forms.Label
        Me.Label138 = New System.Windows.Forms.Label
        Me.Label139 = New System.Windows.Forms.Label
        Me.TabKeyboard = New DevExpress.XtraTab.XtraTabPage
        Me.XtraScrollableControl5 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.lblScrollLock = New System.Windows.Forms.Label
        Me.Label140 = New System.Windows.Forms.Label
        Me.lblNumLock = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.lblCapsLock = New System.Windows.Forms.Label
        Me.Label133 = New System.Windows.Forms.Label
        Me.lblShiftDown = New System.Windows.Forms.Label
        Me.Label130 = New System.Windows.Forms.Label
        Me.lblCtrlDown = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.lblAltDown = New System.Windows.Forms.Label
        Me.Label132 = New System.Windows.Forms.Label
        Me.TabMouse = New DevExpress.XtraTab.XtraTabPage
        Me.XtraScrollableControl6 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.lblWheelScrollLines = New System.Windows.Forms.Label
        Me.lblWheelExists = New System.Windows.Forms.Label
        Me.lblButtonsSwapped = New System.Windows.Forms.Label
        Me.Label146 = New System.Windows.Forms.Label
        Me.Label148 = New System.Windows.Forms.Label
        Me.Label150 = New System.Windows.Forms.Label
        Me.TabNetwork = New DevExpress.XtraTab.XtraTabPage
        Me.XtraScrollableControl7 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.lblNetworkAvailable = New System.Windows.Forms.Label
        Me.Label144 = New System.Windows.Forms.Label
        Me.TabPorts = New DevExpress.XtraTab.XtraTabPage
        Me.XtraScrollableControl8 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.lblPortNames = New System.Windows.Forms.Label
        Me.Label142 = New System.Windows.Forms.Label
        Me.lblPortCount = New System.Windows.Forms.Label
        Me.Label145 = New System.Windows.Forms.Label
        Me.TabScreen = New DevExpress.XtraTab.XtraTabPage
        Me.XtraScrollableControl9 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.lblWidth = New System.Windows.Forms.Label
        Me.lblHeight = New System.Windows.Forms.Label
        Me.lblY = New System.Windows.Forms.Label
        Me.lblX = New System.Windows.Forms.Label
        Me.lblRight = New System.Windows.Forms.Label
        Me.Label163 = New System.Windows.Forms.Label
        Me.lblIsEmpty = New System.Windows.Forms.Label
        Me.Label166 = New System.Windows.Forms.Label
        Me.Label168 = New System.Windows.Forms.Label
        Me.Label170 = New System.Windows.Forms.Label
        Me.Label162 = New System.Windows.Forms.Label
        Me.Label149 = New System.Windows.Forms.Label
        Me.Label152 = New System.Windows.Forms.Label
        Me.Label154 = New System.Windows.Forms.Label
        Me.lblLeft = New System.Windows.Forms.Label
        Me.Label156 = New System.Windows.Forms.Label
        Me.lblBottom = New System.Windows.Forms.Label
        Me.Label158 = New System.Windows.Forms.Label
        Me.lblTop = New System.Windows.Forms.Label
        Me.Label160 = New System.Windows.Forms.Label
        Me.Label147 = New System.Windows.Forms.Label
        Me.lblPrimary = New System.Windows.Forms.Label
        Me.Label143 = New System.Windows.Forms.Label
        Me.lblRightBound = New System.Windows.Forms.Label
        Me.Label141 = New System.Windows.Forms.Label
        Me.lblLeftBound = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.lblBottomBound = New System.Windows.Forms.Label
        Me.Label137 = New System.Windows.Forms.Label
        Me.lblTopBound = New System.Windows.Forms.Label
        Me.Label161 = New System.Windows.Forms.Label
        Me.lblBitsPerPixel = New System.Windows.Forms.Label
        Me.Label164 = New System.Windows.Forms.Label
        Me.rtbTechnicalInformation = New ExtRTB.AdvRTB
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl
        Me.Label105 = New System.Windows.Forms.Label
        Me.pnlUsingExtraTags = New DevExpress.XtraEditors.GroupControl
        Me.Label157 = New System.Windows.Forms.Label
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl
        Me.Label159 = New System.Windows.Forms.Label
        Me.rtbUsingExtraTags = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
        Me.Label165 = New System.Windows.Forms.Label
        Me.pnlUsingTemplateEditor = New DevExpress.XtraEditors.GroupControl
        Me.Label167 = New System.Windows.Forms.Label
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl
        Me.Label169 = New System.Windows.Forms.Label
        Me.rtbUsingTemplateEditor = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
        Me.Label171 = New System.Windows.Forms.Label
        Me.pnlChangingSettings = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl
        Me.Label173 = New System.Windows.Forms.Label
        Me.rtbChangingSettings = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
        Me.Label174 = New System.Windows.Forms.Label
        Me.pnlImportExportSettings = New DevExpress.XtraEditors.GroupControl
        Me.Label176 = New System.Windows.Forms.Label
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl
        Me.Label172 = New System.Windows.Forms.Label
        Me.rtbImportExportSettings = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
        Me.Label175 = New System.Windows.Forms.Label
        Me.pnlConversionCodes = New DevExpress.XtraEditors.GroupControl
        Me.Label177 = New System.Windows.Forms.Label
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl
        Me.Label178 = New System.Windows.Forms.Label
        Me.rtbConversionCodes = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
        Me.Label179 = New System.Windows.Forms.Label
        Me.pnlBugReporting = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl
        Me.Label181 = New System.Windows.Forms.Label
        Me.rtbBugReporting = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
        Me.Label182 = New System.Windows.Forms.Label
        CType(Me.pnlSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSearch.SuspendLayout()
        CType(Me.tbSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlHelpTopics, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHelpTopics.SuspendLayout()
        CType(Me.pnlSearchResults, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSearchResults.SuspendLayout()
        Me.pnlNavigation.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.pnlAmountBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAmountBox.SuspendLayout()
        CType(Me.pnlConvDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlConvDetails.SuspendLayout()
        CType(Me.pnlConvShortcuts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlConvShortcuts.SuspendLayout()
        CType(Me.pnlSelectConv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSelectConv.SuspendLayout()
        CType(Me.pnlReset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlReset.SuspendLayout()
        CType(Me.pnlCalculation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCalculation.SuspendLayout()
        CType(Me.pnlDocOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDocOptions.SuspendLayout()
        CType(Me.pnlThousandSeparator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlThousandSeparator.SuspendLayout()
        CType(Me.pnlScientific, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlScientific.SuspendLayout()
        CType(Me.pnlRounding, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRounding.SuspendLayout()
        CType(Me.pnlSearched, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSearched.SuspendLayout()
        CType(Me.TabControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlMain.SuspendLayout()
        Me.LinkPage1.SuspendLayout()
        Me.LinkPage2.SuspendLayout()
        Me.LinkPage3.SuspendLayout()
        Me.LinkPage4.SuspendLayout()
        Me.LinkPage5.SuspendLayout()
        Me.LinkPage6.SuspendLayout()
        Me.LinkPage7.SuspendLayout()
        Me.LinkPage8.SuspendLayout()
        Me.LinkPage9.SuspendLayout()
        Me.LinkPage10.SuspendLayout()
        CType(Me.pnlWelcome, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWelcome.SuspendLayout()
        CType(Me.picAppLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlRecentFiles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRecentFiles.SuspendLayout()
        CType(Me.pnlConvRequest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlConvRequest.SuspendLayout()
        CType(Me.pnlFeatureRequest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFeatureRequest.SuspendLayout()
        CType(Me.pnlGettingStarted, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGettingStarted.SuspendLayout()
        CType(Me.pnlLicensing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLicensing.SuspendLayout()
        CType(Me.pnlContactingMe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlContactingMe.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlChangeInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlChangeInformation.SuspendLayout()
        CType(Me.pnlViewingInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlViewingInformation.SuspendLayout()
        CType(Me.pnlGeneratingReports, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGeneratingReports.SuspendLayout()
        CType(Me.pnlUsingReportViewer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlUsingReportViewer.SuspendLayout()
        CType(Me.pnlAddingTemplates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAddingTemplates.SuspendLayout()
        CType(Me.pnlTechnicalInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTechnicalInfo.SuspendLayout()
        CType(Me.TabTechInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabTechInfo.SuspendLayout()
        Me.TabPageApp.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        Me.TabDetails.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        Me.TabTimeDate.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        Me.TabFileSystem.SuspendLayout()
        Me.XtraScrollableControl4.SuspendLayout()
        Me.TabKeyboard.SuspendLayout()
        Me.XtraScrollableControl5.SuspendLayout()
        Me.TabMouse.SuspendLayout()
        Me.XtraScrollableControl6.SuspendLayout()
        Me.TabNetwork.SuspendLayout()
        Me.XtraScrollableControl7.SuspendLayout()
        Me.TabPorts.SuspendLayout()
        Me.XtraScrollableControl8.SuspendLayout()
        Me.TabScreen.SuspendLayout()
        Me.XtraScrollableControl9.SuspendLayout()
        CType(Me.pnlUsingExtraTags, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlUsingExtraTags.SuspendLayout()
        CType(Me.pnlUsingTemplateEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlUsingTemplateEditor.SuspendLayout()
        CType(Me.pnlChangingSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlChangingSettings.SuspendLayout()
        CType(Me.pnlImportExportSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlImportExportSettings.SuspendLayout()
        CType(Me.pnlConversionCodes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlConversionCodes.SuspendLayout()
        CType(Me.pnlBugReporting, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBugReporting.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgMain
        '
        Me.imgMain.ImageStream = CType(resources.GetObject(bt.ant(865398808)), System.Windows.Forms.ImageListStreamer)
        ' The strip's images are not to be had (a resource can hold no image list here): five blank placeholders.
        Me.imgMain.Images.AddRange(Enumerable.Repeat(Of Image)(New Bitmap(16, 16), 5).ToArray())
        Me.imgMain.TransparentColor = System.Drawing.Color.Transparent
        Me.imgMain.Images.SetKeyName(0, bt.ant(865398786))
        Me.imgMain.Images.SetKeyName(1, bt.ant(865398835))
        Me.imgMain.Images.SetKeyName(2, bt.ant(865398876))
        Me.imgMain.Images.SetKeyName(3, bt.ant(865398858))
        Me.imgMain.Images.SetKeyName(4, bt.ant(865398899))
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(110, 37)
        Me.btnSearch.Name = bt.ant(865399193)
        Me.btnSearch.Size = New System.Drawing.Size(42, 23)
        ToolTipItem29.Text = bt.ant(865399177)
        SuperToolTip14.Items.Add(ToolTipItem29)
        Me.btnSearch.SuperTip = SuperToolTip14
        Me.btnSearch.TabIndex = 0
        Me.btnSearch.Text = bt.ant(865384885)
        '
        'btnBack
        '
        Me.btnBack.Enabled = False
        Me.btnBack.Location = New System.Drawing.Point(44, 6)
        Me.btnBack.Name = bt.ant(865399217)
        Me.btnBack.Size = New System.Drawing.Size(38, 23)
        ToolTipItem30.Text = bt.ant(865399207)
        SuperToolTip15.Items.Add(ToolTipItem30)
        Me.btnBack.SuperTip = SuperToolTip15
        Me.btnBack.TabIndex = 0
        Me.btnBack.Text = bt.ant(865399245)
        '
        'btnForward
        '
        Me.btnForward.Location = New System.Drawing.Point(84, 6)
        Me.btnForward.Name = bt.ant(865399236)
        Me.btnForward.Size = New System.Drawing.Size(38, 23)
        ToolTipItem31.Text = bt.ant(865399287)
        SuperToolTip7.Items.Add(ToolTipItem31)
        Me.btnForward.SuperTip = SuperToolTip7
        Me.btnForward.TabIndex = 1
        Me.btnForward.Text = bt.ant(865399266)
        '
        'btnPrintGS
        '
        Me.btnPrintGS.Location = New System.Drawing.Point(422, 25)
        Me.btnPrintGS.Name = bt.ant(865399061)
        Me.btnPrintGS.Size = New System.Drawing.Size(22, 22)
        Me.btnPrintGS.TabIndex = 25
        '
        'btnGS
        '
        Me.btnGS.Image = Global.Universal_Converter.My.Resources.Resources.Print
        Me.btnGS.Location = New System.Drawing.Point(420, 25)
        Me.btnGS.Name = bt.ant(865399044)
        Me.btnGS.Size = New System.Drawing.Size(25, 25)
        ToolTipItem32.Text = bt.ant(865399096)
        SuperToolTip13.Items.Add(ToolTipItem32)
        Me.btnGS.SuperTip = SuperToolTip13
        Me.btnGS.TabIndex = 26
        '
        'btnPrintFR
        '
        Me.btnPrintFR.Image = Global.Universal_Converter.My.Resources.Resources.Print
        Me.btnPrintFR.Location = New System.Drawing.Point(420, 25)
        Me.btnPrintFR.Name = bt.ant(865399073)
        Me.btnPrintFR.Size = New System.Drawing.Size(25, 25)
        ToolTipItem33.Text = bt.ant(865399096)
        SuperToolTip23.Items.Add(ToolTipItem33)
        Me.btnPrintFR.SuperTip = SuperToolTip23
        Me.btnPrintFR.TabIndex = 27
        '
        'btnPrintCR
        '
        Me.btnPrintCR.Image = Global.Universal_Converter.My.Resources.Resources.Print
        Me.btnPrintCR.Location = New System.Drawing.Point(420, 25)
        Me.btnPrintCR.Name = bt.ant(865399120)
        Me.btnPrintCR.Size = New System.Drawing.Size(25, 25)
        ToolTipItem34.Text = bt.ant(865399096)
        SuperToolTip24.Items.Add(ToolTipItem34)
        Me.btnPrintCR.SuperTip = SuperToolTip24
        Me.btnPrintCR.TabIndex = 28
        '
        'btnPrintRS
        '
        Me.btnPrintRS.Image = Global.Universal_Converter.My.Resources.Resources.Print
        Me.btnPrintRS.Location = New System.Drawing.Point(420, 25)
        Me.btnPrintRS.Name = bt.ant(865399107)
        Me.btnPrintRS.Size = New System.Drawing.Size(25, 25)
        ToolTipItem35.Text = bt.ant(865399096)
        SuperToolTip25.Items.Add(ToolTipItem35)
        Me.btnPrintRS.SuperTip = SuperToolTip25
        Me.btnPrintRS.TabIndex = 29
        '
        'btnPrintCalc
        '
        Me.btnPrintCalc.Image = Global.Universal_Converter.My.Resources.Resources.Print
        Me.btnPrintCalc.Location = New System.Drawing.Point(420, 25)
        Me.btnPrintCalc.Name = bt.ant(865399154)
        Me.btnPrintCalc.Size = New System.Drawing.Size(25, 25)
        ToolTipItem36.Text = bt.ant(865399096)
        SuperToolTip26.Items.Add(ToolTipItem36)
        Me.btnPrintCalc.SuperTip = SuperToolTip26
        Me.btnPrintCalc.TabIndex = 30
        '
        'btnPrintDO
        '
        Me.btnPrintDO.Image = Global.Universal_Converter.My.Resources.Resources.Print
        Me.btnPrintDO.Location = New System.Drawing.Point(420, 25)
        Me.btnPrintDO.Name = bt.ant(865399455)
        Me.btnPrintDO.Size = New System.Drawing.Size(25, 25)
        ToolTipItem37.Text = bt.ant(865399096)
        SuperToolTip27.Items.Add(ToolTipItem37)
        Me.btnPrintDO.SuperTip = SuperToolTip27
        Me.btnPrintDO.TabIndex = 32
        '
        'btnPrintTS
        '
        Me.btnPrintTS.Image = Global.Universal_Converter.My.Resources.Resources.Print
        Me.btnPrintTS.Location = New System.Drawing.Point(420, 25)
        Me.btnPrintTS.Name = bt.ant(865399438)
        Me.btnPrintTS.Size = New System.Drawing.Size(25, 25)
        ToolTipItem38.Text = bt.ant(865399096)
        SuperToolTip28.Items.Add(ToolTipItem38)
        Me.btnPrintTS.SuperTip = SuperToolTip28
        Me.btnPrintTS.TabIndex = 35
        '
        'btnPrintSN
        '
        Me.btnPrintSN.Image = Global.Universal_Converter.My.Resources.Resources.Print
        Me.btnPrintSN.Location = New System.Drawing.Point(420, 25)
        Me.btnPrintSN.Name = bt.ant(865399481)
        Me.btnPrintSN.Size = New System.Drawing.Size(25, 25)
        ToolTipItem39.Text = bt.ant(865399096)
        SuperToolTip16.Items.Add(ToolTipItem39)
        Me.btnPrintSN.SuperTip = SuperToolTip16
        Me.btnPrintSN.TabIndex = 39
        '
        'btnPrintRound
        '
        Me.btnPrintRound.Image = Global.Universal_Converter.My.Resources.Resources.Print
        Me.btnPrintRound.Location = New System.Drawing.Point(420, 25)
        Me.btnPrintRound.Name = bt.ant(865399464)
        Me.btnPrintRound.Size = New System.Drawing.Size(25, 25)
        ToolTipItem40.Text = bt.ant(865399096)
        SuperToolTip17.Items.Add(ToolTipItem40)
        Me.btnPrintRound.SuperTip = SuperToolTip17
        Me.btnPrintRound.TabIndex = 43
        '
        'btnPrintCD
        '
        Me.btnPrintCD.Image = Global.Universal_Converter.My.Resources.Resources.Print
        Me.btnPrintCD.Location = New System.Drawing.Point(420, 25)
        Me.btnPrintCD.Name = bt.ant(865399508)
        Me.btnPrintCD.Size = New System.Drawing.Size(25, 25)
        ToolTipItem41.Text = bt.ant(865399096)
        SuperToolTip18.Items.Add(ToolTipItem41)
        Me.btnPrintCD.SuperTip = SuperToolTip18
        Me.btnPrintCD.TabIndex = 44
        '
        'btnPrintAB
        '
        Me.btnPrintAB.Image = Global.Universal_Converter.My.Resources.Resources.Print
        Me.btnPrintAB.Location = New System.Drawing.Point(420, 25)
        Me.btnPrintAB.Name = bt.ant(865399495)
        Me.btnPrintAB.Size = New System.Drawing.Size(25, 25)
        ToolTipItem42.Text = bt.ant(865399096)
        SuperToolTip19.Items.Add(ToolTipItem42)
        Me.btnPrintAB.SuperTip = SuperToolTip19
        Me.btnPrintAB.TabIndex = 45
        '
        'btnPrintRFL
        '
        Me.btnPrintRFL.Image = Global.Universal_Converter.My.Resources.Resources.Print
        Me.btnPrintRFL.Location = New System.Drawing.Point(420, 25)
        Me.btnPrintRFL.Name = bt.ant(865399542)
        Me.btnPrintRFL.Size = New System.Drawing.Size(25, 25)
        ToolTipItem43.Text = bt.ant(865399096)
        SuperToolTip20.Items.Add(ToolTipItem43)
        Me.btnPrintRFL.SuperTip = SuperToolTip20
        Me.btnPrintRFL.TabIndex = 46
        '
        'btnPrintCS
        '
        Me.btnPrintCS.Image = Global.Universal_Converter.My.Resources.Resources.Print
        Me.btnPrintCS.Location = New System.Drawing.Point(420, 25)
        Me.btnPrintCS.Name = bt.ant(865399520)
        Me.btnPrintCS.Size = New System.Drawing.Size(25, 25)
        ToolTipItem44.Text = bt.ant(865399096)
        SuperToolTip21.Items.Add(ToolTipItem44)
        Me.btnPrintCS.SuperTip = SuperToolTip21
        Me.btnPrintCS.TabIndex = 47
        '
        'btnPrintSC
        '
        Me.btnPrintSC.Image = Global.Universal_Converter.My.Resources.Resources.Print
        Me.btnPrintSC.Location = New System.Drawing.Point(420, 25)
        Me.btnPrintSC.Name = bt.ant(865399315)
        Me.btnPrintSC.Size = New System.Drawing.Size(25, 25)
        ToolTipItem45.Text = bt.ant(865399096)
        SuperToolTip22.Items.Add(ToolTipItem45)
        Me.btnPrintSC.SuperTip = SuperToolTip22
        Me.btnPrintSC.TabIndex = 48
        '
        'btnPrintLicense
        '
        Me.btnPrintLicense.Image = Global.Universal_Converter.My.Resources.Resources.Print
        Me.btnPrintLicense.Location = New System.Drawing.Point(420, 25)
        Me.btnPrintLicense.Name = bt.ant(865399298)
        Me.btnPrintLicense.Size = New System.Drawing.Size(25, 25)
        ToolTipItem47.Text = bt.ant(865399096)
        SuperToolTip29.Items.Add(ToolTipItem47)
        Me.btnPrintLicense.SuperTip = SuperToolTip29
        Me.btnPrintLicense.TabIndex = 26
        '
        'KryptonButton2
        '
        Me.KryptonButton2.Location = New System.Drawing.Point(422, 25)
        Me.KryptonButton2.Name = bt.ant(865399336)
        Me.KryptonButton2.Size = New System.Drawing.Size(22, 22)
        Me.KryptonButton2.TabIndex = 25
        '
        'btnPrintChangeInfo
        '
        Me.btnPrintChangeInfo.Image = Global.Universal_Converter.My.Resources.Resources.Print
        Me.btnPrintChangeInfo.Location = New System.Drawing.Point(420, 25)
        Me.btnPrintChangeInfo.Name = bt.ant(865399383)
        Me.btnPrintChangeInfo.Size = New System.Drawing.Size(25, 25)
        ToolTipItem48.Text = bt.ant(865399096)
        SuperToolTip30.Items.Add(ToolTipItem48)
        Me.btnPrintChangeInfo.SuperTip = SuperToolTip30
        Me.btnPrintChangeInfo.TabIndex = 27
        '
        'btnViewingInformation
        '
        Me.btnViewingInformation.Image = Global.Universal_Converter.My.Resources.Resources.Print
        Me.btnViewingInformation.Location = New System.Drawing.Point(420, 25)
        Me.btnViewingInformation.Name = bt.ant(865399422)
        Me.btnViewingInformation.Size = New System.Drawing.Size(25, 25)
        ToolTipItem49.Text = bt.ant(865399096)
        SuperToolTip31.Items.Add(ToolTipItem49)
        Me.btnViewingInformation.SuperTip = SuperToolTip31
        Me.btnViewingInformation.TabIndex = 27
        '
        'btnGeneratingReports
        '
        Me.btnGeneratingReports.Image = Global.Universal_Converter.My.Resources.Resources.Print
        Me.btnGeneratingReports.Location = New System.Drawing.Point(420, 25)
        Me.btnGeneratingReports.Name = bt.ant(865399394)
        Me.btnGeneratingReports.Size = New System.Drawing.Size(25, 25)
        ToolTipItem50.Text = bt.ant(865399096)
        SuperToolTip32.Items.Add(ToolTipItem50)
        Me.btnGeneratingReports.SuperTip = SuperToolTip32
        Me.btnGeneratingReports.TabIndex = 27
        '
        'btnPrintURV
        '
        Me.btnPrintURV.Image = Global.Universal_Converter.My.Resources.Resources.Print
        Me.btnPrintURV.Location = New System.Drawing.Point(420, 25)
        Me.btnPrintURV.Name = bt.ant(865399687)
        Me.btnPrintURV.Size = New System.Drawing.Size(25, 25)
        ToolTipItem51.Text = bt.ant(865399096)
        SuperToolTip33.Items.Add(ToolTipItem51)
        Me.btnPrintURV.SuperTip = SuperToolTip33
        Me.btnPrintURV.TabIndex = 27
        '
        'btnPrintAddTemplates
        '
        Me.btnPrintAddTemplates.Image = Global.Universal_Converter.My.Resources.Resources.Print
        Me.btnPrintAddTemplates.Location = New System.Drawing.Point(420, 25)
        Me.btnPrintAddTemplates.Name = bt.ant(865399729)
        Me.btnPrintAddTemplates.Size = New System.Drawing.Size(25, 25)
        ToolTipItem52.Text = bt.ant(865399096)
        SuperToolTip34.Items.Add(ToolTipItem52)
        Me.btnPrintAddTemplates.SuperTip = SuperToolTip34
        Me.btnPrintAddTemplates.TabIndex = 27
        '
        'rtbCopyTechInfo
        '
        Me.rtbCopyTechInfo.Image = Global.Universal_Converter.My.Resources.Resources.Copy
        Me.rtbCopyTechInfo.Location = New System.Drawing.Point(394, 25)
        Me.rtbCopyTechInfo.Name = bt.ant(865399770)
        Me.rtbCopyTechInfo.Size = New System.Drawing.Size(25, 25)
        ToolTipItem53.Text = bt.ant(865399744)
        SuperToolTip35.Items.Add(ToolTipItem53)
        Me.rtbCopyTechInfo.SuperTip = SuperToolTip35
        Me.rtbCopyTechInfo.TabIndex = 31
        '
        'btnPrintTechnicalInfo
        '
        Me.btnPrintTechnicalInfo.Image = Global.Universal_Converter.My.Resources.Resources.Print
        Me.btnPrintTechnicalInfo.Location = New System.Drawing.Point(420, 25)
        Me.btnPrintTechnicalInfo.Name = bt.ant(865399785)
        Me.btnPrintTechnicalInfo.Size = New System.Drawing.Size(25, 25)
        ToolTipItem54.Text = bt.ant(865399096)
        SuperToolTip36.Items.Add(ToolTipItem54)
        Me.btnPrintTechnicalInfo.SuperTip = SuperToolTip36
        Me.btnPrintTechnicalInfo.TabIndex = 27
        '
        'btnPrintExtraTags
        '
        Me.btnPrintExtraTags.Image = Global.Universal_Converter.My.Resources.Resources.Print
        Me.btnPrintExtraTags.Location = New System.Drawing.Point(420, 25)
        Me.btnPrintExtraTags.Name = bt.ant(865399565)
        Me.btnPrintExtraTags.Size = New System.Drawing.Size(25, 25)
        ToolTipItem55.Text = bt.ant(865399096)
        SuperToolTip37.Items.Add(ToolTipItem55)
        Me.btnPrintExtraTags.SuperTip = SuperToolTip37
        Me.btnPrintExtraTags.TabIndex = 27
        '
        'btnPrintUsingEditor
        '
        Me.btnPrintUsingEditor.Image = Global.Universal_Converter.My.Resources.Resources.Print
        Me.btnPrintUsingEditor.Location = New System.Drawing.Point(420, 25)
        Me.btnPrintUsingEditor.Name = bt.ant(865399605)
        Me.btnPrintUsingEditor.Size = New System.Drawing.Size(25, 25)
        ToolTipItem56.Text = bt.ant(865399096)
        SuperToolTip38.Items.Add(ToolTipItem56)
        Me.btnPrintUsingEditor.SuperTip = SuperToolTip38
        Me.btnPrintUsingEditor.TabIndex = 27
        '
        'btnPrintChangeSettings
        '
        Me.btnPrintChangeSettings.Image = Global.Universal_Converter.My.Resources.Resources.Print
        Me.btnPrintChangeSettings.Location = New System.Drawing.Point(420, 25)
        Me.btnPrintChangeSettings.Name = bt.ant(865399647)
        Me.btnPrintChangeSettings.Size = New System.Drawing.Size(25, 25)
        ToolTipItem57.Text = bt.ant(865399096)
        SuperToolTip39.Items.Add(ToolTipItem57)
        Me.btnPrintChangeSettings.SuperTip = SuperToolTip39
        Me.btnPrintChangeSettings.TabIndex = 27
        '
        'btnPrintIE
        '
        Me.btnPrintIE.Image = Global.Universal_Converter.My.Resources.Resources.Print
        Me.btnPrintIE.Location = New System.Drawing.Point(420, 25)
        Me.btnPrintIE.Name = bt.ant(865399618)
        Me.btnPrintIE.Size = New System.Drawing.Size(25, 25)
        ToolTipItem58.Text = bt.ant(865399096)
        SuperToolTip40.Items.Add(ToolTipItem58)
        Me.btnPrintIE.SuperTip = SuperToolTip40
        Me.btnPrintIE.TabIndex = 27
        '
        'btnPrintCC
        '
        Me.btnPrintCC.Image = Global.Universal_Converter.My.Resources.Resources.Print
        Me.btnPrintCC.Location = New System.Drawing.Point(420, 25)
        Me.btnPrintCC.Name = bt.ant(865399661)
        Me.btnPrintCC.Size = New System.Drawing.Size(25, 25)
        ToolTipItem59.Text = bt.ant(865399096)
        SuperToolTip41.Items.Add(ToolTipItem59)
        Me.btnPrintCC.SuperTip = SuperToolTip41
        Me.btnPrintCC.TabIndex = 27
        '
        'btnPrintBR
        '
        Me.btnPrintBR.Image = Global.Universal_Converter.My.Resources.Resources.Print
        Me.btnPrintBR.Location = New System.Drawing.Point(420, 25)
        Me.btnPrintBR.Name = bt.ant(865399964)
        Me.btnPrintBR.Size = New System.Drawing.Size(25, 25)
        ToolTipItem60.Text = bt.ant(865399096)
        SuperToolTip42.Items.Add(ToolTipItem60)
        Me.btnPrintBR.SuperTip = SuperToolTip42
        Me.btnPrintBR.TabIndex = 27
        '
        'pnlSearch
        '
        Me.pnlSearch.Controls.Add(Me.tbSearch)
        Me.pnlSearch.Controls.Add(Me.btnSearch)
        Me.pnlSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSearch.Location = New System.Drawing.Point(0, 0)
        Me.pnlSearch.Name = bt.ant(865399951)
        Me.pnlSearch.Size = New System.Drawing.Size(167, 79)
        Me.pnlSearch.TabIndex = 12
        Me.pnlSearch.Text = bt.ant(865399999)
        '
        'tbSearch
        '
        Me.tbSearch.Location = New System.Drawing.Point(15, 38)
        Me.tbSearch.Name = bt.ant(865399986)
        Me.tbSearch.Properties.Mask.EditMask = bt.ant(865399971)
        Me.tbSearch.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.tbSearch.Properties.MaxLength = 50
        Me.tbSearch.Size = New System.Drawing.Size(89, 20)
        ToolTipTitleItem9.Text = bt.ant(865400013)
        ToolTipItem46.LeftIndent = 6
        ToolTipItem46.Text = bt.ant(865400056)
        SuperToolTip43.Items.Add(ToolTipTitleItem9)
        SuperToolTip43.Items.Add(ToolTipItem46)
        Me.tbSearch.SuperTip = SuperToolTip43
        Me.tbSearch.TabIndex = 7
        Me.tbSearch.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.tbSearch.ToolTipTitle = bt.ant(865399855)
        '
        'pnlHelpTopics
        '
        Me.pnlHelpTopics.Appearance.BackColor = System.Drawing.Color.White
        Me.pnlHelpTopics.Appearance.BackColor2 = System.Drawing.Color.White
        Me.pnlHelpTopics.Appearance.Options.UseBackColor = True
        Me.pnlHelpTopics.Controls.Add(Me.treeMain)
        Me.pnlHelpTopics.Location = New System.Drawing.Point(0, 76)
        Me.pnlHelpTopics.Name = bt.ant(865399902)
        Me.pnlHelpTopics.Size = New System.Drawing.Size(167, 346)
        Me.pnlHelpTopics.TabIndex = 13
        Me.pnlHelpTopics.Text = bt.ant(865399882)
        '
        'treeMain
        '
        Me.treeMain.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.treeMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeMain.Font = New System.Drawing.Font(bt.ant(865380859), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.treeMain.ImageIndex = 0
        Me.treeMain.ImageList = Me.imgMain
        Me.treeMain.Indent = 19
        Me.treeMain.ItemHeight = 19
        Me.treeMain.Location = New System.Drawing.Point(2, 20)
        Me.treeMain.Name = bt.ant(865399925)
        TreeNode1.ImageIndex = 1
        TreeNode1.Name = bt.ant(865399914)
        TreeNode1.SelectedImageIndex = 2
        TreeNode1.Text = bt.ant(865398076)
        TreeNode12.ImageIndex = 1
        TreeNode12.Name = bt.ant(865400212)
        TreeNode12.SelectedImageIndex = 2
        TreeNode12.Text = bt.ant(865398066)
        TreeNode23.ImageIndex = 1
        TreeNode23.Name = bt.ant(865400255)
        TreeNode23.SelectedImageIndex = 2
        TreeNode23.Text = bt.ant(865398104)
        TreeNode34.ImageIndex = 1
        TreeNode34.Name = bt.ant(865400235)
        TreeNode34.SelectedImageIndex = 2
        TreeNode34.Text = bt.ant(865398088)
        TreeNode38.ImageIndex = 3
        TreeNode38.Name = bt.ant(865400272)
        TreeNode38.SelectedImageIndex = 3
        TreeNode38.Text = bt.ant(865398132)
        TreeNode39.ImageIndex = 1
        TreeNode39.Name = bt.ant(865400313)
        TreeNode39.SelectedImageIndex = 2
        TreeNode39.Text = bt.ant(865382888)
        TreeNode40.ImageIndex = 1
        TreeNode40.Name = bt.ant(865400093)
        TreeNode40.SelectedImageIndex = 2
        TreeNode40.Text = bt.ant(865398113)
        TreeNode41.ImageIndex = 3
        TreeNode41.Name = bt.ant(865400075)
        TreeNode41.SelectedImageIndex = 3
        TreeNode41.Text = bt.ant(865398411)
        TreeNode42.ImageIndex = 1
        TreeNode42.Name = bt.ant(865400116)
        TreeNode42.SelectedImageIndex = 2
        TreeNode42.Text = bt.ant(865398439)
        TreeNode43.ImageIndex = 1
        TreeNode43.Name = bt.ant(865400152)
        TreeNode43.SelectedImageIndex = 2
        TreeNode43.Text = bt.ant(865398478)
        TreeNode44.ImageIndex = 3
        TreeNode44.Name = bt.ant(865400188)
        TreeNode44.SelectedImageIndex = 3
        TreeNode44.Text = bt.ant(865398512)
        TreeNode45.ImageIndex = 1
        TreeNode45.Name = bt.ant(865400165)
        TreeNode45.SelectedImageIndex = 2
        TreeNode45.Text = bt.ant(865398289)
        TreeNode46.ImageIndex = 1
        TreeNode46.Name = bt.ant(865400463)
        TreeNode46.SelectedImageIndex = 2
        TreeNode46.Text = bt.ant(865398334)
        TreeNode47.ImageIndex = 1
        TreeNode47.Name = bt.ant(865400502)
        TreeNode47.SelectedImageIndex = 2
        TreeNode47.Text = bt.ant(865398311)
        TreeNode48.ImageIndex = 3
        TreeNode48.Name = bt.ant(865400532)
        TreeNode48.SelectedImageIndex = 3
        TreeNode48.Text = bt.ant(865376116)
        TreeNode49.ImageIndex = 3
        TreeNode49.Name = bt.ant(865400575)
        TreeNode49.SelectedImageIndex = 3
        TreeNode49.Text = bt.ant(865398347)
        TreeNode50.ImageIndex = 1
        TreeNode50.Name = bt.ant(865400547)
        TreeNode50.SelectedImageIndex = 2
        TreeNode50.Text = bt.ant(865398386)
        TreeNode51.ImageIndex = 1
        TreeNode51.Name = bt.ant(865400324)
        TreeNode51.SelectedImageIndex = 2
        TreeNode51.Text = bt.ant(865398682)
        TreeNode52.ImageIndex = 3
        TreeNode52.Name = bt.ant(865400365)
        TreeNode52.SelectedImageIndex = 3
        TreeNode52.Text = bt.ant(865398709)
        TreeNode53.ImageIndex = 1
        TreeNode53.Name = bt.ant(865400409)
        TreeNode53.SelectedImageIndex = 2
        TreeNode53.Text = bt.ant(865398690)
        TreeNode54.ImageIndex = 1
        TreeNode54.Name = bt.ant(865400389)
        TreeNode54.SelectedImageIndex = 2
        TreeNode54.Text = bt.ant(865398733)
        TreeNode55.ImageIndex = 1
        TreeNode55.Name = bt.ant(865392509)
        TreeNode55.SelectedImageIndex = 2
        TreeNode55.Text = bt.ant(865388519)
        TreeNode56.ImageIndex = 1
        TreeNode56.Name = bt.ant(865400434)
        TreeNode56.SelectedImageIndex = 2
        TreeNode56.Text = bt.ant(865382423)
        TreeNode57.ImageIndex = 1
        TreeNode57.Name = bt.ant(865400724)
        TreeNode57.SelectedImageIndex = 2
        TreeNode57.Text = bt.ant(865398777)
        TreeNode58.ImageIndex = 1
        TreeNode58.Name = bt.ant(865400706)
        TreeNode58.SelectedImageIndex = 2
        TreeNode58.Text = bt.ant(865387863)
        TreeNode59.ImageIndex = 1
        TreeNode59.Name = bt.ant(865400744)
        TreeNode59.SelectedImageIndex = 2
        TreeNode59.Text = bt.ant(865398752)
        TreeNode60.ImageIndex = 1
        TreeNode60.Name = bt.ant(865400784)
        TreeNode60.SelectedImageIndex = 2
        TreeNode60.Text = bt.ant(865398533)
        TreeNode61.ImageIndex = 1
        TreeNode61.Name = bt.ant(865400829)
        TreeNode61.SelectedImageIndex = 2
        TreeNode61.Text = bt.ant(865397181)
        TreeNode62.ImageIndex = 1
        TreeNode62.Name = bt.ant(865400804)
        TreeNode62.SelectedImageIndex = 2
        TreeNode62.Text = bt.ant(865398578)
        TreeNode63.ImageIndex = 3
        TreeNode63.Name = bt.ant(865400594)
        TreeNode63.SelectedImageIndex = 3
        TreeNode63.Text = bt.ant(865398619)
        TreeNode64.ImageIndex = 1
        TreeNode64.Name = bt.ant(865400578)
        TreeNode64.SelectedImageIndex = 2
        TreeNode64.Text = bt.ant(865398598)
        TreeNode65.ImageIndex = 1
        TreeNode65.Name = bt.ant(865400626)
        TreeNode65.SelectedImageIndex = 2
        TreeNode65.Text = bt.ant(865398650)
        TreeNode66.ImageIndex = 1
        TreeNode66.Name = bt.ant(865400671)
        TreeNode66.SelectedImageIndex = 2
        TreeNode66.Text = bt.ant(865398635)
        TreeNode67.ImageIndex = 1
        TreeNode67.Name = bt.ant(865400650)
        TreeNode67.SelectedImageIndex = 2
        TreeNode67.Text = bt.ant(865398925)
        TreeNode68.ImageIndex = 3
        TreeNode68.Name = bt.ant(865400690)
        TreeNode68.SelectedImageIndex = 3
        TreeNode68.Text = bt.ant(865375200)
        TreeNode69.ImageIndex = 1
        TreeNode69.Name = bt.ant(865400989)
        TreeNode69.SelectedImageIndex = 2
        TreeNode69.Tag = bt.ant(865398964)
        TreeNode69.Text = bt.ant(865398964)
        TreeNode70.ImageIndex = 3
        TreeNode70.Name = bt.ant(865400968)
        TreeNode70.SelectedImageKey = bt.ant(865398858)
        TreeNode70.Tag = bt.ant(865399000)
        TreeNode70.Text = bt.ant(865399000)
        TreeNode71.ImageIndex = 1
        TreeNode71.Name = bt.ant(865401018)
        TreeNode71.SelectedImageIndex = 2
        TreeNode71.Text = bt.ant(865398986)
        TreeNode72.ImageIndex = 3
        TreeNode72.Name = bt.ant(865392738)
        TreeNode72.SelectedImageIndex = 3
        TreeNode72.Text = bt.ant(865388408)
        TreeNode73.ImageIndex = 0
        TreeNode73.Name = bt.ant(865400994)
        TreeNode73.SelectedImageKey = bt.ant(865398786)
        TreeNode73.Tag = bt.ant(865399022)
        TreeNode73.Text = bt.ant(865399022)
        Me.treeMain.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode73})
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub
End Class
