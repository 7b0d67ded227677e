Partial Class Customise
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        resources = New System.ComponentModel.ComponentResourceManager(GetType(Customise))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(Global.Universal_Converter.My.Resources.Resources.General)
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(Global.Universal_Converter.My.Resources.Resources.UpdateSettings)
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(Global.Universal_Converter.My.Resources.Resources.LayoutAndFonts)
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(Global.Universal_Converter.My.Resources.Resources.User_Interface, New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3})
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(Global.Universal_Converter.My.Resources.Resources.LblFormattingAndPreferences)
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(Global.Universal_Converter.My.Resources.Resources.Behavior, New System.Windows.Forms.TreeNode() {TreeNode5})
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(Global.Universal_Converter.My.Resources.Resources.Misc)
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(Global.Universal_Converter.My.Resources.Resources.Settings, New System.Windows.Forms.TreeNode() {TreeNode4, TreeNode6, TreeNode7})
        Me.Label6 = New System.Windows.Forms.Label
        Me.KryptonPanel7 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEdit12 = New DevExpress.XtraEditors.CheckEdit
        Me.btnResetToDefaultSettings = New DevExpress.XtraEditors.SimpleButton
        Me.cboStartUpPage = New DevExpress.XtraEditors.ComboBoxEdit
        Me.NumStartNumPad = New DevExpress.XtraEditors.SpinEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label130 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.KryptonPanel10 = New System.Windows.Forms.Panel
        Me.btnSaveSettings = New DevExpress.XtraEditors.SimpleButton
        Me.btnCancelSettings = New DevExpress.XtraEditors.SimpleButton
        Me.KryptonPanel9 = New System.Windows.Forms.Panel
        Me.Label51 = New System.Windows.Forms.Label
        Me.txtBugs = New DevExpress.XtraEditors.MemoEdit
        Me.KryptonPanel2 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.btnOther = New DevExpress.XtraEditors.SimpleButton
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label017 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label014 = New System.Windows.Forms.Label
        Me.Label013 = New System.Windows.Forms.Label
        Me.Label012 = New System.Windows.Forms.Label
        Me.cboTempOvenTemp = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cboFractionDecimal = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cboSpeed = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cboVolumeInchesMillimeters = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cboArea = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cboLength = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cboWeight = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cboTemperature = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cboAcceleration = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cboCurrency = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cboFuel = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cboAngles = New DevExpress.XtraEditors.ComboBoxEdit
        Me.KryptonPanel3 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.btnGenerateNewColors = New DevExpress.XtraEditors.SimpleButton
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label30 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.KryptonPanel13 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.Label38 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.KryptonPanel14 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.KryptonPanel8 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.KryptonPanel4 = New DevExpress.XtraEditors.CheckEdit
        Me.KryptonPanel12 = New System.Windows.Forms.Panel
        Me.CheckEdit11 = New DevExpress.XtraEditors.CheckEdit
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.KryptonTextBox1 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.btnUpdateForThisVersion = New DevExpress.XtraEditors.SimpleButton
        Me.CheckEdit10 = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEdit4 = New DevExpress.XtraEditors.CheckEdit
        Me.KryptonGroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtVersion_install = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.Label4444 = New System.Windows.Forms.Label
        Me.Label44444 = New System.Windows.Forms.Label
        Me.NumBackupCardDays = New DevExpress.XtraEditors.SpinEdit
        Me.KryptonPanel5 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.Label7866 = New System.Windows.Forms.Label
        Me.Label667 = New System.Windows.Forms.Label
        Me.Label668 = New System.Windows.Forms.Label
        Me.btnOKSettings = New DevExpress.XtraEditors.SimpleButton
        Me.CheckEdit9 = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEdit3 = New DevExpress.XtraEditors.CheckEdit
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.KryptonPanel1 = New System.Windows.Forms.Panel
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton
        Me.treatOptions = New System.Windows.Forms.TreeView
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Label711 = New System.Windows.Forms.Label
        Me.KryptonPanel7.SuspendLayout()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStartUpPage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumStartNumPad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel10.SuspendLayout()
        Me.KryptonPanel9.SuspendLayout()
        CType(Me.txtBugs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel2.SuspendLayout()
        CType(Me.cboTempOvenTemp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFractionDecimal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSpeed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboVolumeInchesMillimeters.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboArea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboWeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTemperature.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboAcceleration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFuel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboAngles.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel3.SuspendLayout()
        Me.KryptonPanel13.SuspendLayout()
        Me.KryptonPanel14.SuspendLayout()
        Me.KryptonPanel8.SuspendLayout()
        CType(Me.KryptonPanel4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel12.SuspendLayout()
        CType(Me.CheckEdit11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox1.SuspendLayout()
        CType(Me.NumBackupCardDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel5.SuspendLayout()
        CType(Me.CheckEdit9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(77, 63)
        Me.Label6.Name = Global.Universal_Converter.My.Resources.Resources.NewLanguagePack
        Me.Label6.Size = New System.Drawing.Size(129, 13)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = Global.Universal_Converter.My.Resources.Resources.NewLanguagePack
        '
        'KryptonPanel7
        '
        Me.KryptonPanel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KryptonPanel7.Appearance.BackColor = System.Drawing.Color.White
        Me.KryptonPanel7.Appearance.Options.UseBackColor = True
        Me.KryptonPanel7.Controls.Add(Me.CheckEdit1)
        Me.KryptonPanel7.Controls.Add(Me.CheckEdit12)
        Me.KryptonPanel7.Controls.Add(Me.btnResetToDefaultSettings)
        Me.KryptonPanel7.Controls.Add(Me.cboStartUpPage)
        Me.KryptonPanel7.Controls.Add(Me.NumStartNumPad)
        Me.KryptonPanel7.Controls.Add(Me.Label1)
        Me.KryptonPanel7.Controls.Add(Me.Label11)
        Me.KryptonPanel7.Controls.Add(Me.Label7)
        Me.KryptonPanel7.Controls.Add(Me.Label130)
        Me.KryptonPanel7.Controls.Add(Me.Label5)
        Me.KryptonPanel7.Controls.Add(Me.Label6)
        Me.KryptonPanel7.Controls.Add(Me.Label4)
        Me.KryptonPanel7.Controls.Add(Me.Label3)
        Me.KryptonPanel7.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel7.Name = Global.Universal_Converter.My.Resources.Resources.Misc
        Me.KryptonPanel7.Size = New System.Drawing.Size(441, 273)
        Me.KryptonPanel7.TabIndex = 1
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Location = New System.Drawing.Point(32, 273)
        Me.CheckEdit1.Name = Global.Universal_Converter.My.Resources.Resources.CheckForUpdatesWhenIOpenTheProgram
        Me.CheckEdit1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckEdit1.Properties.Appearance.Options.UseFont = True
        Me.CheckEdit1.Properties.Caption = Global.Universal_Converter.My.Resources.Resources.CheckForUpdatesWhenIOpenTheProgram
        Me.CheckEdit1.Size = New System.Drawing.Size(219, 19)
        Me.CheckEdit1.TabIndex = 32
        '
        'CheckEdit12
        '
        Me.CheckEdit12.Location = New System.Drawing.Point(32, 202)
        Me.CheckEdit12.Name = Global.Universal_Converter.My.Resources.Resources.BackupCard
        Me.CheckEdit12.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckEdit12.Properties.Appearance.Options.UseFont = True
        Me.CheckEdit12.Properties.Caption = "Backup Card"
        Me.CheckEdit12.Size = New System.Drawing.Size(169, 19)
        Me.CheckEdit12.TabIndex = 31
        '
        'btnResetToDefaultSettings
        '
        Me.btnResetToDefaultSettings.Location = New System.Drawing.Point(315, 6)
        Me.btnResetToDefaultSettings.Name = Global.Universal_Converter.My.Resources.Resources.btnResetToDefaultSettings
        Me.btnResetToDefaultSettings.Size = New System.Drawing.Size(102, 23)
        Me.btnResetToDefaultSettings.TabIndex = 30
        Me.btnResetToDefaultSettings.Text = "Other settings"
        Me.btnResetToDefaultSettings.ToolTip = Global.Universal_Converter.My.Resources.Resources.btnResetToDefaultToolTip
        Me.btnResetToDefaultSettings.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'cboStartUpPage
        '
        Me.cboStartUpPage.Location = New System.Drawing.Point(33, 130)
        Me.cboStartUpPage.Name = Global.Universal_Converter.My.Resources.Resources.cboStartUpPage
        Me.cboStartUpPage.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboStartUpPage.Properties.Items.AddRange(New Object() {Global.Universal_Converter.My.Resources.Resources.Automatic, Global.Universal_Converter.My.Resources.Resources.Manual})
        Me.cboStartUpPage.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboStartUpPage.Size = New System.Drawing.Size(38, 20)
        Me.cboStartUpPage.TabIndex = 12
        '
        'NumStartNumPad
        '
        Me.NumStartNumPad.EditValue = New Decimal(New Integer() {6, 0, 0, 0})
        Me.NumStartNumPad.Location = New System.Drawing.Point(32, 60)
        Me.NumStartNumPad.Name = Global.Universal_Converter.My.Resources.Resources.NumStartNumPad
        Me.NumStartNumPad.Properties.Appearance.Options.UseTextOptions = True
        Me.NumStartNumPad.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.NumStartNumPad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.NumStartNumPad.Properties.Mask.EditMask = Global.Universal_Converter.My.Resources.Resources.CustomiseDialog_NumStartNumPad_Properties_Mask_EditMask
        Me.NumStartNumPad.Properties.MaxValue = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NumStartNumPad.Size = New System.Drawing.Size(39, 20)
        Me.NumStartNumPad.TabIndex = 29
        Me.NumStartNumPad.ToolTip = Global.Universal_Converter.My.Resources.Resources.ChooseHowLongYourCalculatorScreenDisplayProgramInstructionsADe
        Me.NumStartNumPad.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(2, 329)
        Me.Label1.Name = Global.Universal_Converter.My.Resources.Resources.Label1
        Me.Label1.Size = New System.Drawing.Size(10, 13)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "."
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(31, 295)
        Me.Label11.Name = Global.Universal_Converter.My.Resources.Resources.Label11
        Me.Label11.Size = New System.Drawing.Size(381, 31)
        Me.Label11.TabIndex = 27
        Me.Label11.Text = Global.Universal_Converter.My.Resources.Resources.CheckForUpdatesEachTimeYouOpenTheProgramToSeeIfThereIsANewUp
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(31, 225)
        Me.Label7.Name = Global.Universal_Converter.My.Resources.Resources.Label7
        Me.Label7.Size = New System.Drawing.Size(381, 31)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = Global.Universal_Converter.My.Resources.Resources.KeepACopyOfTheCardOnYourPCAndEveryTimeYouOpenTheCardWillAppea
        '
        'Label130
        '
        Me.Label130.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.Location = New System.Drawing.Point(31, 157)
        Me.Label130.Name = Global.Universal_Converter.My.Resources.Resources.Label130
        Me.Label130.Size = New System.Drawing.Size(381, 31)
        Me.Label130.TabIndex = 22
        Me.Label130.Text = Global.Universal_Converter.My.Resources.Resources.ChooseWhichCardYouWouldLikeToAppearFirstWhenYouOpenTheProgr
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(77, 133)
        Me.Label5.Name = Global.Universal_Converter.My.Resources.Resources.StartupCard
        Me.Label5.Size = New System.Drawing.Size(172, 13)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Start-up Card: (e.g. Length)"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(31, 83)
        Me.Label4.Name = Global.Universal_Converter.My.Resources.Resources.LblLanguagePack
        Me.Label4.Size = New System.Drawing.Size(381, 31)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = Global.Universal_Converter.My.Resources.Resources.TypeInNewLanguagePackNameBelow
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(168, 16)
        Me.Label3.Name = Global.Universal_Converter.My.Resources.Resources.MiscellaneousSettings
        Me.Label3.Size = New System.Drawing.Size(88, 17)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = Global.Universal_Converter.My.Resources.Resources.General
        '
        'Timer4
        '
        Me.Timer4.Interval = 1200
        '
        'KryptonPanel10
        '
        Me.KryptonPanel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.KryptonPanel10.Controls.Add(Me.btnSaveSettings)
        Me.KryptonPanel10.Controls.Add(Me.btnCancelSettings)
        Me.KryptonPanel10.Controls.Add(Me.KryptonPanel9)
        Me.KryptonPanel10.Controls.Add(Me.KryptonPanel2)
        Me.KryptonPanel10.Controls.Add(Me.KryptonPanel3)
        Me.KryptonPanel10.Controls.Add(Me.KryptonPanel13)
        Me.KryptonPanel10.Controls.Add(Me.KryptonPanel14)
        Me.KryptonPanel10.Controls.Add(Me.KryptonPanel8)
        Me.KryptonPanel10.Controls.Add(Me.KryptonPanel5)
        Me.KryptonPanel10.Controls.Add(Me.KryptonPanel7)
        Me.KryptonPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel10.Location = New System.Drawing.Point(203, 0)
        Me.KryptonPanel10.Name = Global.Universal_Converter.My.Resources.Resources.KryptonPanel10
        Me.KryptonPanel10.Size = New System.Drawing.Size(442, 307)
        Me.KryptonPanel10.TabIndex = 11
        '
        'btnSaveSettings
        '
        Me.btnSaveSettings.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnSaveSettings.Location = New System.Drawing.Point(362, 278)
        Me.btnSaveSettings.Name = Global.Universal_Converter.My.Resources.Resources.btnCancel
        Me.btnSaveSettings.Size = New System.Drawing.Size(75, 23)
        ToolTipItem1.Text = ""
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnSaveSettings.SuperTip = SuperToolTip1
        Me.btnSaveSettings.TabIndex = 2
        Me.btnSaveSettings.Text = Global.Universal_Converter.My.Resources.Resources.btnCancel
        Me.btnSaveSettings.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'btnCancelSettings
        '
        Me.btnCancelSettings.Location = New System.Drawing.Point(6, 278)
        Me.btnCancelSettings.Name = Global.Universal_Converter.My.Resources.Resources.btnOK
        Me.btnCancelSettings.Size = New System.Drawing.Size(134, 23)
        ToolTipItem2.Text = Global.Universal_Converter.My.Resources.Resources.btnCancelToolTipItem
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnCancelSettings.SuperTip = SuperToolTip2
        Me.btnCancelSettings.TabIndex = 1
        Me.btnCancelSettings.Text = Global.Universal_Converter.My.Resources.Resources.ResetToDefaultSettings
        Me.btnCancelSettings.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'KryptonPanel9
        '
        Me.KryptonPanel9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonPanel9.AutoScroll = True
        Me.KryptonPanel9.Controls.Add(Me.Label51)
        Me.KryptonPanel9.Controls.Add(Me.txtBugs)
        Me.KryptonPanel9.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel9.Name = Global.Universal_Converter.My.Resources.Resources.KryptonPanel9
        Me.KryptonPanel9.Size = New System.Drawing.Size(440, 273)
        Me.KryptonPanel9.TabIndex = 20
        '
        'Label51
        '
        Me.Label51.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(179, 16)
        Me.Label51.Name = Global.Universal_Converter.My.Resources.Resources.BugsSuggestionsAndOther
        Me.Label51.Size = New System.Drawing.Size(82, 17)
        Me.Label51.TabIndex = 1
        Me.Label51.Text = Global.Universal_Converter.My.Resources.Resources.ChangeSettings
        '
        'txtBugs
        '
        Me.txtBugs.EditValue = Global.Universal_Converter.My.Resources.Resources.Contact
        Me.txtBugs.Location = New System.Drawing.Point(23, 41)
        Me.txtBugs.Name = Global.Universal_Converter.My.Resources.Resources.txtBugs
        Me.txtBugs.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBugs.Properties.Appearance.Options.UseFont = True
        Me.txtBugs.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtBugs.Size = New System.Drawing.Size(404, 214)
        Me.txtBugs.TabIndex = 8
        '
        'KryptonPanel2
        '
        Me.KryptonPanel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonPanel2.Appearance.BackColor = System.Drawing.Color.White
        Me.KryptonPanel2.Appearance.Options.UseBackColor = True
        Me.KryptonPanel2.Controls.Add(Me.btnOther)
        Me.KryptonPanel2.Controls.Add(Me.Label27)
        Me.KryptonPanel2.Controls.Add(Me.Label26)
        Me.KryptonPanel2.Controls.Add(Me.Label25)
        Me.KryptonPanel2.Controls.Add(Me.Label24)
        Me.KryptonPanel2.Controls.Add(Me.Label23)
        Me.KryptonPanel2.Controls.Add(Me.Label22)
        Me.KryptonPanel2.Controls.Add(Me.Label21)
        Me.KryptonPanel2.Controls.Add(Me.Label20)
        Me.KryptonPanel2.Controls.Add(Me.Label18)
        Me.KryptonPanel2.Controls.Add(Me.Label017)
        Me.KryptonPanel2.Controls.Add(Me.Label16)
        Me.KryptonPanel2.Controls.Add(Me.Label15)
        Me.KryptonPanel2.Controls.Add(Me.Label014)
        Me.KryptonPanel2.Controls.Add(Me.Label013)
        Me.KryptonPanel2.Controls.Add(Me.Label012)
        Me.KryptonPanel2.Controls.Add(Me.cboTempOvenTemp)
        Me.KryptonPanel2.Controls.Add(Me.cboFractionDecimal)
        Me.KryptonPanel2.Controls.Add(Me.cboSpeed)
        Me.KryptonPanel2.Controls.Add(Me.cboVolumeInchesMillimeters)
        Me.KryptonPanel2.Controls.Add(Me.cboArea)
        Me.KryptonPanel2.Controls.Add(Me.cboLength)
        Me.KryptonPanel2.Controls.Add(Me.cboWeight)
        Me.KryptonPanel2.Controls.Add(Me.cboTemperature)
        Me.KryptonPanel2.Controls.Add(Me.cboAcceleration)
        Me.KryptonPanel2.Controls.Add(Me.cboCurrency)
        Me.KryptonPanel2.Controls.Add(Me.cboFuel)
        Me.KryptonPanel2.Controls.Add(Me.cboAngles)
        Me.KryptonPanel2.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel2.Name = Global.Universal_Converter.My.Resources.Resources.KryptonPanel2
        Me.KryptonPanel2.Size = New System.Drawing.Size(440, 273)
        Me.KryptonPanel2.TabIndex = 21
        '
        'btnOther
        '
        Me.btnOther.Location = New System.Drawing.Point(315, 6)
        Me.btnOther.Name = Global.Universal_Converter.My.Resources.Resources.btnOther
        Me.btnOther.Size = New System.Drawing.Size(102, 23)
        Me.btnOther.TabIndex = 49
        Me.btnOther.Text = "Other settings"
        Me.btnOther.ToolTip = "Click this button to access other available settings for formatting"
        Me.btnOther.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(376, 496)
        Me.Label27.Name = Global.Universal_Converter.My.Resources.Resources.label62
        Me.Label27.Size = New System.Drawing.Size(0, 13)
        Me.Label27.TabIndex = 36
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(55, 436)
        Me.Label26.Name = Global.Universal_Converter.My.Resources.Resources.label61
        Me.Label26.Size = New System.Drawing.Size(40, 20)
        Me.Label26.TabIndex = 34
        Me.Label26.Text = "Area"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(55, 467)
        Me.Label25.Name = Global.Universal_Converter.My.Resources.Resources.label60
        Me.Label25.Size = New System.Drawing.Size(40, 20)
        Me.Label25.TabIndex = 32
        Me.Label25.Text = "Angles"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(55, 405)
        Me.Label24.Name = Global.Universal_Converter.My.Resources.Resources.label59
        Me.Label24.Size = New System.Drawing.Size(40, 20)
        Me.Label24.TabIndex = 30
        Me.Label24.Text = "Fuel"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(55, 374)
        Me.Label23.Name = Global.Universal_Converter.My.Resources.Resources.label58
        Me.Label23.Size = New System.Drawing.Size(30, 20)
        Me.Label23.TabIndex = 28
        Me.Label23.Text = "Oven"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(55, 343)
        Me.Label22.Name = Global.Universal_Converter.My.Resources.Resources.label57
        Me.Label22.Size = New System.Drawing.Size(30, 20)
        Me.Label22.TabIndex = 26
        Me.Label22.Text = "Fract"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(55, 312)
        Me.Label21.Name = Global.Universal_Converter.My.Resources.Resources.label56
        Me.Label21.Size = New System.Drawing.Size(30, 20)
        Me.Label21.TabIndex = 24
        Me.Label21.Text = "Vol"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(55, 250)
        Me.Label20.Name = Global.Universal_Converter.My.Resources.Resources.label54
        Me.Label20.Size = New System.Drawing.Size(30, 20)
        Me.Label20.TabIndex = 22
        Me.Label20.Text = "Acc"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(55, 281)
        Me.Label18.Name = Global.Universal_Converter.My.Resources.Resources.label53
        Me.Label18.Size = New System.Drawing.Size(30, 20)
        Me.Label18.TabIndex = 20
        Me.Label18.Text = "Spd"
        '
        'Label017
        '
        Me.Label017.AutoSize = True
        Me.Label017.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label017.Location = New System.Drawing.Point(55, 219)
        Me.Label017.Name = Global.Universal_Converter.My.Resources.Resources.label49
        Me.Label017.Size = New System.Drawing.Size(30, 20)
        Me.Label017.TabIndex = 18
        Me.Label017.Text = "Area"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(55, 188)
        Me.Label16.Name = Global.Universal_Converter.My.Resources.Resources.label47
        Me.Label16.Size = New System.Drawing.Size(30, 20)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "Len"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(55, 157)
        Me.Label15.Name = Global.Universal_Converter.My.Resources.Resources.label45
        Me.Label15.Size = New System.Drawing.Size(30, 20)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "Wgt"
        '
        'Label014
        '
        Me.Label014.AutoSize = True
        Me.Label014.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label014.Location = New System.Drawing.Point(55, 126)
        Me.Label014.Name = Global.Universal_Converter.My.Resources.Resources.label44
        Me.Label014.Size = New System.Drawing.Size(30, 20)
        Me.Label014.TabIndex = 12
        Me.Label014.Text = "Tem"
        '
        'Label013
        '
        Me.Label013.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label013.Location = New System.Drawing.Point(33, 56)
        Me.Label013.Name = Global.Universal_Converter.My.Resources.Resources.label38
        Me.Label013.Size = New System.Drawing.Size(381, 48)
        Me.Label013.TabIndex = 11
        Me.Label013.Text = Global.Universal_Converter.My.Resources.Resources.SelectYourPreferredFormatForYourCalculatorClickOnTheColour
        '
        'Label012
        '
        Me.Label012.AutoSize = True
        Me.Label012.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label012.Location = New System.Drawing.Point(165, 16)
        Me.Label012.Name = Global.Universal_Converter.My.Resources.Resources.LayoutAndFonts
        Me.Label012.Size = New System.Drawing.Size(110, 17)
        Me.Label012.TabIndex = 1
        Me.Label012.Text = Global.Universal_Converter.My.Resources.Resources.LayoutAndFonts
        '
        'cboTempOvenTemp
        '
        Me.cboTempOvenTemp.Location = New System.Drawing.Point(200, 125)
        Me.cboTempOvenTemp.Name = Global.Universal_Converter.My.Resources.Resources.cboTempOvenTemp
        Me.cboTempOvenTemp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTempOvenTemp.Properties.Sorted = True
        Me.cboTempOvenTemp.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboTempOvenTemp.Size = New System.Drawing.Size(138, 20)
        Me.cboTempOvenTemp.TabIndex = 0
        '
        'cboFractionDecimal
        '
        Me.cboFractionDecimal.Location = New System.Drawing.Point(200, 156)
        Me.cboFractionDecimal.Name = Global.Universal_Converter.My.Resources.Resources.cboFractionDecimal
        Me.cboFractionDecimal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboFractionDecimal.Properties.Sorted = True
        Me.cboFractionDecimal.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboFractionDecimal.Size = New System.Drawing.Size(138, 20)
        Me.cboFractionDecimal.TabIndex = 1
        '
        'cboSpeed
        '
        Me.cboSpeed.Location = New System.Drawing.Point(200, 187)
        Me.cboSpeed.Name = Global.Universal_Converter.My.Resources.Resources.cboSpeed
        Me.cboSpeed.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSpeed.Properties.Sorted = True
        Me.cboSpeed.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboSpeed.Size = New System.Drawing.Size(138, 20)
        Me.cboSpeed.TabIndex = 3
        '
        'cboVolumeInchesMillimeters
        '
        Me.cboVolumeInchesMillimeters.Location = New System.Drawing.Point(200, 218)
        Me.cboVolumeInchesMillimeters.Name = Global.Universal_Converter.My.Resources.Resources.cboVolumeInchesMillimeters
        Me.cboVolumeInchesMillimeters.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboVolumeInchesMillimeters.Properties.Sorted = True
        Me.cboVolumeInchesMillimeters.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboVolumeInchesMillimeters.Size = New System.Drawing.Size(138, 20)
        Me.cboVolumeInchesMillimeters.TabIndex = 4
        '
        'cboArea
        '
        Me.cboArea.Location = New System.Drawing.Point(200, 249)
        Me.cboArea.Name = Global.Universal_Converter.My.Resources.Resources.cboArea
        Me.cboArea.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboArea.Properties.Sorted = True
        Me.cboArea.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboArea.Size = New System.Drawing.Size(138, 20)
        Me.cboArea.TabIndex = 5
        '
        'cboLength
        '
        Me.cboLength.Location = New System.Drawing.Point(200, 280)
        Me.cboLength.Name = Global.Universal_Converter.My.Resources.Resources.cboLength
        Me.cboLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboLength.Properties.Sorted = True
        Me.cboLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboLength.Size = New System.Drawing.Size(138, 20)
        Me.cboLength.TabIndex = 6
        '
        'cboWeight
        '
        Me.cboWeight.Location = New System.Drawing.Point(200, 311)
        Me.cboWeight.Name = Global.Universal_Converter.My.Resources.Resources.cboWeight
        Me.cboWeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboWeight.Properties.Sorted = True
        Me.cboWeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboWeight.Size = New System.Drawing.Size(138, 20)
        Me.cboWeight.TabIndex = 7
        '
        'cboTemperature
        '
        Me.cboTemperature.Location = New System.Drawing.Point(200, 342)
        Me.cboTemperature.Name = Global.Universal_Converter.My.Resources.Resources.cboTemperature
        Me.cboTemperature.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTemperature.Properties.Sorted = True
        Me.cboTemperature.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboTemperature.Size = New System.Drawing.Size(138, 20)
        Me.cboTemperature.TabIndex = 8
        '
        'cboAcceleration
        '
        Me.cboAcceleration.Location = New System.Drawing.Point(200, 373)
        Me.cboAcceleration.Name = Global.Universal_Converter.My.Resources.Resources.cboAcceleration
        Me.cboAcceleration.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboAcceleration.Properties.Sorted = True
        Me.cboAcceleration.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboAcceleration.Size = New System.Drawing.Size(138, 20)
        Me.cboAcceleration.TabIndex = 9
        '
        'cboCurrency
        '
        Me.cboCurrency.Location = New System.Drawing.Point(200, 404)
        Me.cboCurrency.Name = Global.Universal_Converter.My.Resources.Resources.cboCurrency
        Me.cboCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboCurrency.Properties.Sorted = True
        Me.cboCurrency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboCurrency.Size = New System.Drawing.Size(138, 20)
        Me.cboCurrency.TabIndex = 10
        '
        'cboFuel
        '
        Me.cboFuel.Location = New System.Drawing.Point(200, 435)
        Me.cboFuel.Name = Global.Universal_Converter.My.Resources.Resources.cboFuel
        Me.cboFuel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboFuel.Properties.Sorted = True
        Me.cboFuel.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboFuel.Size = New System.Drawing.Size(138, 20)
        Me.cboFuel.TabIndex = 11
        '
        'cboAngles
        '
        Me.cboAngles.Location = New System.Drawing.Point(200, 466)
        Me.cboAngles.Name = "cboAngles"
        Me.cboAngles.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboAngles.Properties.Sorted = True
        Me.cboAngles.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboAngles.Size = New System.Drawing.Size(138, 20)
        Me.cboAngles.TabIndex = 12
        '
        'KryptonPanel3
        '
        Me.KryptonPanel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonPanel3.Appearance.BackColor = System.Drawing.Color.White
        Me.KryptonPanel3.Appearance.Options.UseBackColor = True
        Me.KryptonPanel3.Controls.Add(Me.btnGenerateNewColors)
        Me.KryptonPanel3.Controls.Add(Me.Button3)
        Me.KryptonPanel3.Controls.Add(Me.Label30)
        Me.KryptonPanel3.Controls.Add(Me.Button2)
        Me.KryptonPanel3.Controls.Add(Me.Label33)
        Me.KryptonPanel3.Controls.Add(Me.Label32)
        Me.KryptonPanel3.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel3.Name = Global.Universal_Converter.My.Resources.Resources.CustomiseDialog_KryptonPanel12_Name
        Me.KryptonPanel3.Size = New System.Drawing.Size(440, 273)
        Me.KryptonPanel3.TabIndex = 20
        '
        'btnGenerateNewColors
        '
        Me.btnGenerateNewColors.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGenerateNewColors.Location = New System.Drawing.Point(332, 6)
        Me.btnGenerateNewColors.Name = Global.Universal_Converter.My.Resources.Resources.btnGenerateNewColours
        Me.btnGenerateNewColors.Size = New System.Drawing.Size(102, 23)
        Me.btnGenerateNewColors.TabIndex = 50
        Me.btnGenerateNewColors.Text = "Other settings"
        Me.btnGenerateNewColors.ToolTip = "Click this button to access other available settings for formatting"
        Me.btnGenerateNewColors.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button3.BackColor = System.Drawing.Color.White
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(33, 135)
        Me.Button3.Name = Global.Universal_Converter.My.Resources.Resources.btnChangeBackgroundColour
        Me.Button3.Size = New System.Drawing.Size(134, 25)
        Me.Button3.TabIndex = 12
        Me.Button3.Text = Global.Universal_Converter.My.Resources.Resources.ChangeBackgroundColour
        Me.ToolTip1.SetToolTip(Me.Button3, "This option might not work " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on customized and older computers.")
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Label30
        '
        Me.Label30.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(30, 165)
        Me.Label30.Name = Global.Universal_Converter.My.Resources.Resources.Label30
        Me.Label30.Size = New System.Drawing.Size(381, 33)
        Me.Label30.TabIndex = 11
        Me.Label30.Text = Global.Universal_Converter.My.Resources.Resources.ClickOnTheButtonToGenerateNewColoursChangeBackgroundColour
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(33, 57)
        Me.Button2.Name = Global.Universal_Converter.My.Resources.Resources.btnGenerateNewColors
        Me.Button2.Size = New System.Drawing.Size(134, 25)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = Global.Universal_Converter.My.Resources.Resources.GenerateNewColours
        Me.ToolTip1.SetToolTip(Me.Button2, Global.Universal_Converter.My.Resources.Resources.GenerateNewColorsWillChangeTheAppearanceOfYourComputerCalculator)
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(30, 85)
        Me.Label33.Name = Global.Universal_Converter.My.Resources.Resources.Label27
        Me.Label33.Size = New System.Drawing.Size(381, 31)
        Me.Label33.TabIndex = 8
        Me.Label33.Text = "If you do not like the colors on the screen you can generate new colors and images" & _
            " on the background."
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(150, 16)
        Me.Label32.Name = Global.Universal_Converter.My.Resources.Resources.LblFormattingAndPreferences
        Me.Label32.Size = New System.Drawing.Size(140, 17)
        Me.Label32.TabIndex = 1
        Me.Label32.Text = Global.Universal_Converter.My.Resources.Resources.LblFormattingAndPreferences
        '
        'KryptonPanel13
        '
        Me.KryptonPanel13.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonPanel13.Appearance.BackColor = System.Drawing.Color.White
        Me.KryptonPanel13.Appearance.Options.UseBackColor = True
        Me.KryptonPanel13.Controls.Add(Me.Label38)
        Me.KryptonPanel13.Controls.Add(Me.TextBox1)
        Me.KryptonPanel13.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel13.Name = Global.Universal_Converter.My.Resources.Resources.KryptonPanel15
        Me.KryptonPanel13.Size = New System.Drawing.Size(440, 273)
        Me.KryptonPanel13.TabIndex = 20
        '
        'Label38
        '
        Me.Label38.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(186, 16)
        Me.Label38.Name = Global.Universal_Converter.My.Resources.Resources.userInterface
        Me.Label38.Size = New System.Drawing.Size(69, 17)
        Me.Label38.TabIndex = 1
        Me.Label38.Text = Global.Universal_Converter.My.Resources.Resources.User_Interface
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(18, 46)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = Global.Universal_Converter.My.Resources.Resources.TextBox1
        Me.TextBox1.Size = New System.Drawing.Size(404, 209)
        Me.TextBox1.TabIndex = 9
        Me.TextBox1.Text = Global.Universal_Converter.My.Resources.Resources.CustomiseDialog_TextBox1_Text
        '
        'KryptonPanel14
        '
        Me.KryptonPanel14.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonPanel14.Appearance.BackColor = System.Drawing.Color.White
        Me.KryptonPanel14.Appearance.Options.UseBackColor = True
        Me.KryptonPanel14.Controls.Add(Me.TextBox7)
        Me.KryptonPanel14.Controls.Add(Me.Label44)
        Me.KryptonPanel14.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel14.Name = Global.Universal_Converter.My.Resources.Resources.KryptonPanel16
        Me.KryptonPanel14.Size = New System.Drawing.Size(440, 273)
        Me.KryptonPanel14.TabIndex = 19
        '
        'TextBox7
        '
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(18, 46)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = Global.Universal_Converter.My.Resources.Resources.TextBox7
        Me.TextBox7.Size = New System.Drawing.Size(404, 209)
        Me.TextBox7.TabIndex = 9
        Me.TextBox7.Text = Global.Universal_Converter.My.Resources.Resources.CustomiseDialog_TextBox7_Text
        '
        'Label44
        '
        Me.Label44.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(194, 16)
        Me.Label44.Name = Global.Universal_Converter.My.Resources.Resources.SideBar
        Me.Label44.Size = New System.Drawing.Size(52, 17)
        Me.Label44.TabIndex = 1
        Me.Label44.Text = Global.Universal_Converter.My.Resources.Resources.Behavior
        '
        'KryptonPanel8
        '
        Me.KryptonPanel8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonPanel8.Appearance.BackColor = System.Drawing.Color.White
        Me.KryptonPanel8.Appearance.Options.UseBackColor = True
        Me.KryptonPanel8.Controls.Add(Me.Label41)
        Me.KryptonPanel8.Controls.Add(Me.Label39)
        Me.KryptonPanel8.Controls.Add(Me.KryptonPanel4)
        Me.KryptonPanel8.Controls.Add(Me.KryptonPanel12)
        Me.KryptonPanel8.Controls.Add(Me.Label54)
        Me.KryptonPanel8.Controls.Add(Me.Label52)
        Me.KryptonPanel8.Controls.Add(Me.Label37)
        Me.KryptonPanel8.Controls.Add(Me.Label34)
        Me.KryptonPanel8.Controls.Add(Me.Label47)
        Me.KryptonPanel8.Controls.Add(Me.Label46)
        Me.KryptonPanel8.Controls.Add(Me.Label45)
        Me.KryptonPanel8.Controls.Add(Me.Label43)
        Me.KryptonPanel8.Controls.Add(Me.KryptonTextBox1)
        Me.KryptonPanel8.Controls.Add(Me.btnUpdateForThisVersion)
        Me.KryptonPanel8.Controls.Add(Me.CheckEdit10)
        Me.KryptonPanel8.Controls.Add(Me.CheckEdit4)
        Me.KryptonPanel8.Controls.Add(Me.KryptonGroupBox1)
        Me.KryptonPanel8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonPanel8.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel8.Name = Global.Universal_Converter.My.Resources.Resources.KryptonPanel8
        Me.KryptonPanel8.Size = New System.Drawing.Size(441, 273)
        Me.KryptonPanel8.TabIndex = 19
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(3, 526)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(10, 16)
        Me.Label41.TabIndex = 58
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(29, 496)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(381, 31)
        Me.Label39.TabIndex = 56
        Me.Label39.Text = ""
        '
        'KryptonPanel4
        '
        Me.KryptonPanel4.Location = New System.Drawing.Point(30, 471)
        Me.KryptonPanel4.Name = Global.Universal_Converter.My.Resources.Resources.KryptonPanel4
        Me.KryptonPanel4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.KryptonPanel4.Properties.Appearance.Options.UseFont = True
        Me.KryptonPanel4.Properties.Caption = Global.Universal_Converter.My.Resources.Resources.AutomaticallyApplyTheCleanerPrettierDesign
        Me.KryptonPanel4.Size = New System.Drawing.Size(231, 19)
        Me.KryptonPanel4.TabIndex = 57
        '
        'KryptonPanel12
        '
        Me.KryptonPanel12.Controls.Add(Me.CheckEdit11)
        Me.KryptonPanel12.Location = New System.Drawing.Point(44, 210)
        Me.KryptonPanel12.Name = Global.Universal_Converter.My.Resources.Resources.KryptonPanel12
        Me.KryptonPanel12.Size = New System.Drawing.Size(82, 19)
        Me.KryptonPanel12.TabIndex = 55
        '
        'CheckEdit11
        '
        Me.CheckEdit11.Location = New System.Drawing.Point(0, 0)
        Me.CheckEdit11.Name = Global.Universal_Converter.My.Resources.Resources.CheckEdit11
        Me.CheckEdit11.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CheckEdit11.Properties.Appearance.Options.UseFont = True
        Me.CheckEdit11.Properties.Caption = Global.Universal_Converter.My.Resources.Resources.WarnMeWhenIWantToClearCalculatorScreen
        Me.CheckEdit11.Size = New System.Drawing.Size(81, 19)
        Me.CheckEdit11.TabIndex = 54
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(28, 402)
        Me.Label54.Name = Global.Universal_Converter.My.Resources.Resources.Label54
        Me.Label54.Size = New System.Drawing.Size(380, 48)
        Me.Label54.TabIndex = 24
        Me.Label54.Text = Global.Universal_Converter.My.Resources.Resources.ITISHIGHLYRECOMMENDEDTHATYOUKEEPTHESEOPTIONSENABLEDSOTHATOT
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(121, 378)
        Me.Label52.Name = Global.Universal_Converter.My.Resources.Resources.Label52
        Me.Label52.Size = New System.Drawing.Size(82, 13)
        Me.Label52.TabIndex = 23
        Me.Label52.Text = "Regional time"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(220, 454)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(0, 15)
        Me.Label37.TabIndex = 21
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(199, 353)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(0, 15)
        Me.Label34.TabIndex = 20
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(29, 304)
        Me.Label47.Name = Global.Universal_Converter.My.Resources.Resources.Label47
        Me.Label47.Size = New System.Drawing.Size(380, 48)
        Me.Label47.TabIndex = 19
        Me.Label47.Text = Global.Universal_Converter.My.Resources.Resources.ThisFeatureIsHighlyRecommendedWhenEnabledForViewingYourPreso
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(29, 160)
        Me.Label46.Name = Global.Universal_Converter.My.Resources.Resources.Label46
        Me.Label46.Size = New System.Drawing.Size(381, 31)
        Me.Label46.TabIndex = 14
        Me.Label46.Text = Global.Universal_Converter.My.Resources.Resources.ChooseForHowLongUntilUniversalConverterBacksUpItselfOnYourComp
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(31, 86)
        Me.Label45.Name = Global.Universal_Converter.My.Resources.Resources.Label45
        Me.Label45.Size = New System.Drawing.Size(381, 31)
        Me.Label45.TabIndex = 6
        Me.Label45.Text = Global.Universal_Converter.My.Resources.Resources.BackupYourDataToCaptureBackupYourDataActCodeInfoAndApplicatio
        '
        'Label43
        '
        Me.Label43.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(188, 16)
        Me.Label43.Name = Global.Universal_Converter.My.Resources.Resources.FeaturesAndOptions
        Me.Label43.Size = New System.Drawing.Size(49, 17)
        Me.Label43.TabIndex = 1
        Me.Label43.Text = Global.Universal_Converter.My.Resources.Resources.Misc
        '
        'KryptonTextBox1
        '
        Me.KryptonTextBox1.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Standalone
        Me.KryptonTextBox1.Location = New System.Drawing.Point(31, 372)
        Me.KryptonTextBox1.Name = Global.Universal_Converter.My.Resources.Resources.TimeZoneTextBox
        Me.KryptonTextBox1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonTextBox1.Size = New System.Drawing.Size(84, 22)
        Me.KryptonTextBox1.TabIndex = 17
        Me.KryptonTextBox1.Text = Global.Universal_Converter.My.Resources.Resources.GMTEDT1
        Me.ToolTip1.SetToolTip(Me.KryptonTextBox1, Global.Universal_Converter.My.Resources.Resources.CustomiseDialog_TimeZoneTextBox_ToolTip)
        Me.KryptonTextBox1.WordWrap = False
        '
        'btnUpdateForThisVersion
        '
        Me.btnUpdateForThisVersion.Location = New System.Drawing.Point(315, 6)
        Me.btnUpdateForThisVersion.Name = Global.Universal_Converter.My.Resources.Resources.btnUpdateForThisVersion
        Me.btnUpdateForThisVersion.Size = New System.Drawing.Size(102, 23)
        Me.btnUpdateForThisVersion.TabIndex = 51
        Me.btnUpdateForThisVersion.Text = "Other settings"
        Me.btnUpdateForThisVersion.ToolTip = "Click this button to access other available settings for formatting"
        Me.btnUpdateForThisVersion.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'CheckEdit10
        '
        Me.CheckEdit10.Location = New System.Drawing.Point(30, 62)
        Me.CheckEdit10.Name = Global.Universal_Converter.My.Resources.Resources.CheckEdit10
        Me.CheckEdit10.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CheckEdit10.Properties.Appearance.Options.UseFont = True
        Me.CheckEdit10.Properties.Caption = Global.Universal_Converter.My.Resources.Resources.CheckEdit10_Properties_Caption
        Me.CheckEdit10.Size = New System.Drawing.Size(196, 19)
        Me.CheckEdit10.TabIndex = 52
        '
        'CheckEdit4
        '
        Me.CheckEdit4.Location = New System.Drawing.Point(30, 135)
        Me.CheckEdit4.Name = Global.Universal_Converter.My.Resources.Resources.AutomaticallyBackupOptionsForDataBacking
        Me.CheckEdit4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CheckEdit4.Properties.Appearance.Options.UseFont = True
        Me.CheckEdit4.Properties.Caption = Global.Universal_Converter.My.Resources.Resources.CheckEdit4_Properties_Caption
        Me.CheckEdit4.Size = New System.Drawing.Size(132, 19)
        Me.CheckEdit4.TabIndex = 53
        '
        'KryptonGroupBox1
        '
        Me.KryptonGroupBox1.Controls.Add(Me.txtVersion_install)
        Me.KryptonGroupBox1.Controls.Add(Me.Label4444)
        Me.KryptonGroupBox1.Controls.Add(Me.Label44444)
        Me.KryptonGroupBox1.Controls.Add(Me.NumBackupCardDays)
        Me.KryptonGroupBox1.Location = New System.Drawing.Point(31, 213)
        Me.KryptonGroupBox1.Name = Global.Universal_Converter.My.Resources.Resources.KryptonGroupBox1
        Me.KryptonGroupBox1.Size = New System.Drawing.Size(377, 85)
        Me.KryptonGroupBox1.TabIndex = 18
        Me.KryptonGroupBox1.TabStop = False
        '
        'txtVersion_install
        '
        Me.txtVersion_install.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Standalone
        Me.txtVersion_install.Location = New System.Drawing.Point(67, 27)
        Me.txtVersion_install.Name = Global.Universal_Converter.My.Resources.Resources.txtVersion_install
        Me.txtVersion_install.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.txtVersion_install.Size = New System.Drawing.Size(181, 22)
        Me.txtVersion_install.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.txtVersion_install, "This option might not work on customized computers")
        Me.txtVersion_install.WordWrap = False
        '
        'Label4444
        '
        Me.Label4444.AutoSize = True
        Me.Label4444.Location = New System.Drawing.Point(12, 58)
        Me.Label4444.Name = Global.Universal_Converter.My.Resources.Resources.Label4444
        Me.Label4444.Size = New System.Drawing.Size(32, 15)
        Me.Label4444.TabIndex = 14
        Me.Label4444.Text = Global.Universal_Converter.My.Resources.Resources.Days
        '
        'Label44444
        '
        Me.Label44444.AutoSize = True
        Me.Label44444.Location = New System.Drawing.Point(12, 29)
        Me.Label44444.Name = Global.Universal_Converter.My.Resources.Resources.Label44444
        Me.Label44444.Size = New System.Drawing.Size(54, 15)
        Me.Label44444.TabIndex = 12
        Me.Label44444.Text = Global.Universal_Converter.My.Resources.Resources.Runs
        '
        'NumBackupCardDays
        '
        Me.NumBackupCardDays.EditValue = New Decimal(New Integer() {80, 0, 0, 0})
        Me.NumBackupCardDays.Location = New System.Drawing.Point(67, 55)
        Me.NumBackupCardDays.Name = Global.Universal_Converter.My.Resources.Resources.NumBackupCardDays
        Me.NumBackupCardDays.Properties.Appearance.Options.UseTextOptions = True
        Me.NumBackupCardDays.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.NumBackupCardDays.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.NumBackupCardDays.Properties.Mask.EditMask = Global.Universal_Converter.My.Resources.Resources.CustomiseDialog_NumStartNumPad_Properties_Mask_EditMask
        Me.NumBackupCardDays.Properties.MaxValue = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumBackupCardDays.Size = New System.Drawing.Size(59, 20)
        Me.NumBackupCardDays.TabIndex = 17
        '
        'KryptonPanel5
        '
        Me.KryptonPanel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KryptonPanel5.Appearance.BackColor = System.Drawing.Color.White
        Me.KryptonPanel5.Appearance.Options.UseBackColor = True
        Me.KryptonPanel5.Controls.Add(Me.Label7866)
        Me.KryptonPanel5.Controls.Add(Me.Label667)
        Me.KryptonPanel5.Controls.Add(Me.Label668)
        Me.KryptonPanel5.Controls.Add(Me.btnOKSettings)
        Me.KryptonPanel5.Controls.Add(Me.CheckEdit9)
        Me.KryptonPanel5.Controls.Add(Me.CheckEdit3)
        Me.KryptonPanel5.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel5.Name = Global.Universal_Converter.My.Resources.Resources.KryptonPanel5
        Me.KryptonPanel5.Size = New System.Drawing.Size(442, 274)
        Me.KryptonPanel5.TabIndex = 20
        '
        'Label7866
        '
        Me.Label7866.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label7866.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7866.Location = New System.Drawing.Point(31, 156)
        Me.Label7866.Name = Global.Universal_Converter.My.Resources.Resources.Label7866
        Me.Label7866.Size = New System.Drawing.Size(381, 31)
        Me.Label7866.TabIndex = 21
        Me.Label7866.Text = Global.Universal_Converter.My.Resources.Resources.Days
        '
        'Label667
        '
        Me.Label667.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label667.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label667.Location = New System.Drawing.Point(30, 88)
        Me.Label667.Name = Global.Universal_Converter.My.Resources.Resources.Label667
        Me.Label667.Size = New System.Drawing.Size(381, 31)
        Me.Label667.TabIndex = 6
        Me.Label667.Text = Global.Universal_Converter.My.Resources.Resources.Runs
        '
        'Label668
        '
        Me.Label668.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label668.AutoSize = True
        Me.Label668.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label668.Location = New System.Drawing.Point(173, 16)
        Me.Label668.Name = Global.Universal_Converter.My.Resources.Resources.Advanced
        Me.Label668.Size = New System.Drawing.Size(97, 17)
        Me.Label668.TabIndex = 1
        Me.Label668.Text = Global.Universal_Converter.My.Resources.Resources.UpdateSettings
        '
        'btnOKSettings
        '
        Me.btnOKSettings.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOKSettings.Location = New System.Drawing.Point(332, 6)
        Me.btnOKSettings.Name = Global.Universal_Converter.My.Resources.Resources.btnUpdateCurrentVersion
        Me.btnOKSettings.Size = New System.Drawing.Size(102, 23)
        Me.btnOKSettings.TabIndex = 52
        Me.btnOKSettings.Text = "Other settings"
        Me.btnOKSettings.ToolTip = "Click this button to access other available settings for formatting"
        Me.btnOKSettings.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'CheckEdit9
        '
        Me.CheckEdit9.Location = New System.Drawing.Point(32, 66)
        Me.CheckEdit9.Name = Global.Universal_Converter.My.Resources.Resources.Update
        Me.CheckEdit9.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckEdit9.Properties.Appearance.Options.UseFont = True
        Me.CheckEdit9.Properties.Caption = Global.Universal_Converter.My.Resources.Resources.UpdateSettingsDialog_Update
        Me.CheckEdit9.Size = New System.Drawing.Size(193, 19)
        Me.CheckEdit9.TabIndex = 53
        '
        'CheckEdit3
        '
        Me.CheckEdit3.Location = New System.Drawing.Point(32, 133)
        Me.CheckEdit3.Name = Global.Universal_Converter.My.Resources.Resources.CheckEdit3
        Me.CheckEdit3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckEdit3.Properties.Appearance.Options.UseFont = True
        Me.CheckEdit3.Properties.Caption = Global.Universal_Converter.My.Resources.Resources.Note_Beta_Version_can_also_be_very_buggy_
        Me.CheckEdit3.Size = New System.Drawing.Size(173, 19)
        Me.CheckEdit3.TabIndex = 54
        '
        'ColorDialog1
        '
        Me.ColorDialog1.AnyColor = True
        Me.ColorDialog1.Color = System.Drawing.Color.WhiteSmoke
        '
        'FontDialog1
        '
        Me.FontDialog1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.FontDialog1.FontMustExist = True
        Me.FontDialog1.ShowHelp = True
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.KryptonPanel1.Controls.Add(Me.btnCancel)
        Me.KryptonPanel1.Controls.Add(Me.btnOK)
        Me.KryptonPanel1.Controls.Add(Me.treatOptions)
        Me.KryptonPanel1.Controls.Add(Me.PictureBox3)
        Me.KryptonPanel1.Controls.Add(Me.Label711)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel1.Name = Global.Universal_Converter.My.Resources.Resources.CustomiseDialog_KryptonPanel4_Name
        Me.KryptonPanel1.Size = New System.Drawing.Size(203, 307)
        Me.KryptonPanel1.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(103, 278)
        Me.btnCancel.Name = Global.Universal_Converter.My.Resources.Resources.btnResetToDefaultSettings
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        ToolTipItem3.Text = Global.Universal_Converter.My.Resources.Resources.btnResetToDefaultItem
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.btnCancel.SuperTip = SuperToolTip3
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = Global.Universal_Converter.My.Resources.Resources.btnResetToDefaultText
        Me.btnCancel.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(22, 278)
        Me.btnOK.Name = Global.Universal_Converter.My.Resources.Resources.btnSaveSettings
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        ToolTipItem4.Text = "This button is confusing so I'll just say it.  After you have changed settings, " & _
            "click here to save and apply settings"
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.btnOK.SuperTip = SuperToolTip4
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = Global.Universal_Converter.My.Resources.Resources.Save_Settings
        Me.btnOK.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'treatOptions
        '
        Me.treatOptions.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.treatOptions.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.treatOptions.Location = New System.Drawing.Point(6, 41)
        Me.treatOptions.Name = Global.Universal_Converter.My.Resources.Resources.treatOptions
        TreeNode1.Name = Global.Universal_Converter.My.Resources.Resources.General
        TreeNode1.Text = Global.Universal_Converter.My.Resources.Resources.General
        TreeNode1.ToolTipText = Global.Universal_Converter.My.Resources.Resources.SettingsForYourCalculatorAndGeneralComputerFormatting
        TreeNode2.Name = Global.Universal_Converter.My.Resources.Resources.UpdateSettings
        TreeNode2.Text = Global.Universal_Converter.My.Resources.Resources.UpdateSettings
        TreeNode2.ToolTipText = Global.Universal_Converter.My.Resources.Resources.GoToHereToUpdateTheProgramEvenIfYouDontNormallyUseAutoM
        TreeNode3.Name = Global.Universal_Converter.My.Resources.Resources.LayoutAndFonts
        TreeNode3.Text = Global.Universal_Converter.My.Resources.Resources.LayoutAndFonts
        TreeNode3.ToolTipText = Global.Universal_Converter.My.Resources.Resources.ThisIsForFormattingYourComputerAndSoftware
        TreeNode4.Name = Global.Universal_Converter.My.Resources.Resources.User_Interface
        TreeNode4.Text = Global.Universal_Converter.My.Resources.Resources.User_Interface
        TreeNode4.ToolTipText = Global.Universal_Converter.My.Resources.Resources.OptionsHow
        TreeNode5.Name = Global.Universal_Converter.My.Resources.Resources.Formats
        TreeNode5.Text = Global.Universal_Converter.My.Resources.Resources.LblFormattingAndPreferences
        TreeNode5.ToolTipText = Global.Universal_Converter.My.Resources.Resources.ChooseYourPreferredFormatForYourCalculator
        TreeNode6.Name = Global.Universal_Converter.My.Resources.Resources.Behavior
        TreeNode6.Text = Global.Universal_Converter.My.Resources.Resources.Behavior
        TreeNode6.ToolTipText = Global.Universal_Converter.My.Resources.Resources.FormatHowYourUniversalConvertWorks
        TreeNode7.Name = Global.Universal_Converter.My.Resources.Resources.OperatingSystem
        TreeNode7.Text = Global.Universal_Converter.My.Resources.Resources.Misc
        TreeNode7.ToolTipText = Global.Universal_Converter.My.Resources.Resources.ThisIsYourOperatingSystemClickHereForSystemSettings
        TreeNode8.Name = Global.Universal_Converter.My.Resources.Resources.Settings
        TreeNode8.Text = Global.Universal_Converter.My.Resources.Resources.Settings
        TreeNode8.ToolTipText = ""
        Me.treatOptions.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode8})
        Me.treatOptions.ShowNodeToolTips = True
        Me.treatOptions.Size = New System.Drawing.Size(191, 225)
        Me.treatOptions.TabIndex = 12
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.Image = Global.Universal_Converter.My.Resources.Resources.Gear
        Me.PictureBox3.Location = New System.Drawing.Point(4, 281)
        Me.PictureBox3.Name = Global.Universal_Converter.My.Resources.Resources.PictureBox3
        Me.PictureBox3.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 9
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Visible = False
        '
        'Label711
        '
        Me.Label711.AutoSize = True
        Me.Label711.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label711.Location = New System.Drawing.Point(81, 16)
        Me.Label711.Name = Global.Universal_Converter.My.Resources.Resources.LblSettings
        Me.Label711.Size = New System.Drawing.Size(38, 17)
        Me.Label711.TabIndex = 0
        Me.Label711.Text = Global.Universal_Converter.My.Resources.Resources.LblSettings
        '
        'Customise
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(645, 307)
        Me.Controls.Add(Me.KryptonPanel10)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = Global.Universal_Converter.My.Resources.Resources.ChangeSettings
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = Global.Universal_Converter.My.Resources.Resources.ChangeSettings
        Me.KryptonPanel7.ResumeLayout(False)
        Me.KryptonPanel7.PerformLayout()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStartUpPage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumStartNumPad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel10.ResumeLayout(False)
        Me.KryptonPanel9.ResumeLayout(False)
        Me.KryptonPanel9.PerformLayout()
        CType(Me.txtBugs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel2.ResumeLayout(False)
        Me.KryptonPanel2.PerformLayout()
        CType(Me.cboTempOvenTemp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFractionDecimal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSpeed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboVolumeInchesMillimeters.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboArea.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboWeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTemperature.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboAcceleration.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFuel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboAngles.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel3.ResumeLayout(False)
        Me.KryptonPanel3.PerformLayout()
        Me.KryptonPanel13.ResumeLayout(False)
        Me.KryptonPanel13.PerformLayout()
        Me.KryptonPanel14.ResumeLayout(False)
        Me.KryptonPanel14.PerformLayout()
        Me.KryptonPanel8.ResumeLayout(False)
        Me.KryptonPanel8.PerformLayout()
        CType(Me.KryptonPanel4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel12.ResumeLayout(False)
        CType(Me.CheckEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.ResumeLayout(False)
        Me.KryptonGroupBox1.PerformLayout()
        CType(Me.NumBackupCardDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel5.ResumeLayout(False)
        Me.KryptonPanel5.PerformLayout()
        CType(Me.CheckEdit9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.KryptonPanel1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend KryptonPanel7 As DevExpress.XtraEditors.XtraScrollableControl
    Friend CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend CheckEdit12 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnResetToDefaultSettings As DevExpress.XtraEditors.SimpleButton
    Friend cboStartUpPage As DevExpress.XtraEditors.ComboBoxEdit
    Friend NumStartNumPad As DevExpress.XtraEditors.SpinEdit
    Friend Label130 As System.Windows.Forms.Label
    Friend Timer4 As System.Windows.Forms.Timer
    Friend KryptonPanel10 As System.Windows.Forms.Panel
    Friend btnSaveSettings As DevExpress.XtraEditors.SimpleButton
    Friend btnCancelSettings As DevExpress.XtraEditors.SimpleButton
    Friend KryptonPanel9 As System.Windows.Forms.Panel
    Friend Label51 As System.Windows.Forms.Label
    Friend txtBugs As DevExpress.XtraEditors.MemoEdit
    Friend KryptonPanel2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend btnOther As DevExpress.XtraEditors.SimpleButton
    Friend Label017 As System.Windows.Forms.Label
    Friend Label014 As System.Windows.Forms.Label
    Friend Label013 As System.Windows.Forms.Label
    Friend Label012 As System.Windows.Forms.Label
    Friend cboTempOvenTemp As DevExpress.XtraEditors.ComboBoxEdit
    Friend cboFractionDecimal As DevExpress.XtraEditors.ComboBoxEdit
    Friend cboSpeed As DevExpress.XtraEditors.ComboBoxEdit
    Friend cboVolumeInchesMillimeters As DevExpress.XtraEditors.ComboBoxEdit
    Friend cboArea As DevExpress.XtraEditors.ComboBoxEdit
    Friend cboLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend cboWeight As DevExpress.XtraEditors.ComboBoxEdit
    Friend cboTemperature As DevExpress.XtraEditors.ComboBoxEdit
    Friend cboAcceleration As DevExpress.XtraEditors.ComboBoxEdit
    Friend cboCurrency As DevExpress.XtraEditors.ComboBoxEdit
    Friend cboFuel As DevExpress.XtraEditors.ComboBoxEdit
    Friend cboAngles As DevExpress.XtraEditors.ComboBoxEdit
    Friend KryptonPanel3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend btnGenerateNewColors As DevExpress.XtraEditors.SimpleButton
    Friend Button3 As System.Windows.Forms.Button
    Friend Button2 As System.Windows.Forms.Button
    Friend KryptonPanel13 As DevExpress.XtraEditors.XtraScrollableControl
    Friend KryptonPanel14 As DevExpress.XtraEditors.XtraScrollableControl
    Friend TextBox7 As System.Windows.Forms.TextBox
    Friend Label44 As System.Windows.Forms.Label
    Friend KryptonPanel8 As DevExpress.XtraEditors.XtraScrollableControl
    Friend KryptonPanel4 As DevExpress.XtraEditors.CheckEdit
    Friend KryptonPanel12 As System.Windows.Forms.Panel
    Friend CheckEdit11 As DevExpress.XtraEditors.CheckEdit
    Friend Label54 As System.Windows.Forms.Label
    Friend Label52 As System.Windows.Forms.Label
    Friend Label47 As System.Windows.Forms.Label
    Friend Label46 As System.Windows.Forms.Label
    Friend Label45 As System.Windows.Forms.Label
    Friend KryptonTextBox1 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend btnUpdateForThisVersion As DevExpress.XtraEditors.SimpleButton
    Friend CheckEdit10 As DevExpress.XtraEditors.CheckEdit
    Friend CheckEdit4 As DevExpress.XtraEditors.CheckEdit
    Friend KryptonGroupBox1 As System.Windows.Forms.GroupBox
    Friend txtVersion_install As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend Label4444 As System.Windows.Forms.Label
    Friend Label44444 As System.Windows.Forms.Label
    Friend NumBackupCardDays As DevExpress.XtraEditors.SpinEdit
    Friend KryptonPanel5 As DevExpress.XtraEditors.XtraScrollableControl
    Friend Label7866 As System.Windows.Forms.Label
    Friend Label667 As System.Windows.Forms.Label
    Friend Label668 As System.Windows.Forms.Label
    Friend btnOKSettings As DevExpress.XtraEditors.SimpleButton
    Friend CheckEdit9 As DevExpress.XtraEditors.CheckEdit
    Friend CheckEdit3 As DevExpress.XtraEditors.CheckEdit
    Friend ToolTip1 As System.Windows.Forms.ToolTip
    Friend KryptonPanel1 As System.Windows.Forms.Panel
    Friend btnOK As DevExpress.XtraEditors.SimpleButton
    Friend treatOptions As System.Windows.Forms.TreeView
    Friend PictureBox3 As System.Windows.Forms.PictureBox
    Friend Label711 As System.Windows.Forms.Label

End Class
