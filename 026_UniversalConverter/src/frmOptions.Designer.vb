Partial Class frmOptions
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(StringTable.ns(-1266416920))
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(StringTable.ns(-1266416930))
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(StringTable.ns(-1266416948))
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(StringTable.ns(-1266416976), New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3})
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(StringTable.ns(-1266416990))
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(StringTable.ns(-1266417014), New System.Windows.Forms.TreeNode() {TreeNode5})
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(StringTable.ns(-1266417017))
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(StringTable.ns(-1266417293), New System.Windows.Forms.TreeNode() {TreeNode4, TreeNode6, TreeNode7})
        Me.Label03 = New System.Windows.Forms.Label
        Me.ScrollHost02 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.TextEdit72 = New DevExpress.XtraEditors.TextEdit
        Me.CheckEdit62 = New DevExpress.XtraEditors.CheckEdit
        Me.SimpleButton44 = New DevExpress.XtraEditors.SimpleButton
        Me.SpinEdit43 = New DevExpress.XtraEditors.SpinEdit
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label04 = New System.Windows.Forms.Label
        Me.Label01 = New System.Windows.Forms.Label
        Me.Timer05 = New System.Windows.Forms.Timer(Me._components)
        Me.Panel08 = New System.Windows.Forms.Panel
        Me.SimpleButton73 = New DevExpress.XtraEditors.SimpleButton
        Me.ImportSettingsButton = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton42 = New DevExpress.XtraEditors.SimpleButton
        Me.Panel09 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.MemoEdit3 = New DevExpress.XtraEditors.MemoEdit
        Me.ScrollHost20 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.SimpleButton45 = New DevExpress.XtraEditors.SimpleButton
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.ComboBox46 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ComboBox47 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ComboBox48 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ComboBox49 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ComboBox50 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ComboBox51 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ComboBox52 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ComboBox53 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ComboBox54 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ComboBox55 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ComboBox56 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ComboBox57 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ScrollHost11 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.SimpleButton58 = New DevExpress.XtraEditors.SimpleButton
        Me.Label122 = New System.Windows.Forms.Label
        Me.Button18 = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.ScrollHost13 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.Label14 = New System.Windows.Forms.Label
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit
        Me.ScrollHost06 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.Label07 = New System.Windows.Forms.Label
        Me.MemoEdit2 = New DevExpress.XtraEditors.MemoEdit
        Me.ScrollHost15 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.NumOfRecentFilesSpin = New DevExpress.XtraEditors.SpinEdit
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.ThemeComboBox = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.CheckEdit71 = New DevExpress.XtraEditors.CheckEdit
        Me.Label16 = New System.Windows.Forms.Label
        Me.SimpleButton59 = New DevExpress.XtraEditors.SimpleButton
        Me.ScrollHost36 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.SimpleButton60 = New DevExpress.XtraEditors.SimpleButton
        Me.CheckEdit61 = New DevExpress.XtraEditors.CheckEdit
        Me.FontDialog17 = New System.Windows.Forms.FontDialog
        Me.Panel63 = New System.Windows.Forms.Panel
        Me.SimpleButton64 = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton65 = New DevExpress.XtraEditors.SimpleButton
        Me.TreeView66 = New System.Windows.Forms.TreeView
        Me.PictureBox67 = New System.Windows.Forms.PictureBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.ScrollHost02.SuspendLayout()
        CType(Me.TextEdit72.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit62.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit43.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel08.SuspendLayout()
        Me.Panel09.SuspendLayout()
        CType(Me.MemoEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ScrollHost20.SuspendLayout()
        CType(Me.ComboBox46.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBox47.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBox48.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBox49.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBox50.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBox51.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBox52.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBox53.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBox54.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBox55.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBox56.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBox57.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ScrollHost11.SuspendLayout()
        Me.ScrollHost13.SuspendLayout()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ScrollHost06.SuspendLayout()
        CType(Me.MemoEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ScrollHost15.SuspendLayout()
        CType(Me.NumOfRecentFilesSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThemeComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit71.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ScrollHost36.SuspendLayout()
        CType(Me.CheckEdit61.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel63.SuspendLayout()
        CType(Me.PictureBox67, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label03
        '
        Me.Label03.AutoSize = True
        Me.Label03.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label03.Location = New System.Drawing.Point(77, 63)
        Me.Label03.Name = StringTable.ns(-1266401116)
        Me.Label03.Size = New System.Drawing.Size(129, 13)
        Me.Label03.TabIndex = 7
        Me.Label03.Text = StringTable.ns(-1266417303)
        '
        'ScrollHost02
        '
        Me.ScrollHost02.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ScrollHost02.Appearance.BackColor = System.Drawing.Color.White
        Me.ScrollHost02.Appearance.Options.UseBackColor = True
        Me.ScrollHost02.Controls.Add(Me.TextEdit72)
        Me.ScrollHost02.Controls.Add(Me.CheckEdit62)
        Me.ScrollHost02.Controls.Add(Me.SimpleButton44)
        Me.ScrollHost02.Controls.Add(Me.SpinEdit43)
        Me.ScrollHost02.Controls.Add(Me.Label41)
        Me.ScrollHost02.Controls.Add(Me.Label39)
        Me.ScrollHost02.Controls.Add(Me.Label40)
        Me.ScrollHost02.Controls.Add(Me.Label03)
        Me.ScrollHost02.Controls.Add(Me.Label04)
        Me.ScrollHost02.Controls.Add(Me.Label01)
        Me.ScrollHost02.Location = New System.Drawing.Point(0, 0)
        Me.ScrollHost02.Name = StringTable.ns(-1266417324)
        Me.ScrollHost02.Size = New System.Drawing.Size(440, 273)
        Me.ScrollHost02.TabIndex = 1
        '
        'TextEdit72
        '
        Me.TextEdit72.Location = New System.Drawing.Point(32, 129)
        Me.TextEdit72.Name = StringTable.ns(-1266417351)
        Me.TextEdit72.Properties.Mask.EditMask = StringTable.ns(-1266417370)
        Me.TextEdit72.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextEdit72.Properties.MaxLength = 3
        Me.TextEdit72.Size = New System.Drawing.Size(39, 20)
        Me.TextEdit72.TabIndex = 32
        '
        'CheckEdit62
        '
        Me.CheckEdit62.Location = New System.Drawing.Point(32, 202)
        Me.CheckEdit62.Name = StringTable.ns(-1266417387)
        Me.CheckEdit62.Properties.Appearance.Font = New System.Drawing.Font(StringTable.ns(-1266328276), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckEdit62.Properties.Appearance.Options.UseFont = True
        Me.CheckEdit62.Properties.Caption = StringTable.ns(-1266417155)
        Me.CheckEdit62.Size = New System.Drawing.Size(169, 18)
        Me.CheckEdit62.TabIndex = 31
        '
        'SimpleButton44
        '
        Me.SimpleButton44.Location = New System.Drawing.Point(330, 6)
        Me.SimpleButton44.Name = StringTable.ns(-1266417198)
        Me.SimpleButton44.Size = New System.Drawing.Size(102, 23)
        ToolTipItem1.Text = StringTable.ns(-1266417209)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.SimpleButton44.SuperTip = SuperToolTip1
        Me.SimpleButton44.TabIndex = 30
        Me.SimpleButton44.Text = StringTable.ns(-1266417262)
        Me.SimpleButton44.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'SpinEdit43
        '
        Me.SpinEdit43.EditValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.SpinEdit43.Location = New System.Drawing.Point(32, 60)
        Me.SpinEdit43.Name = StringTable.ns(-1266408584)
        Me.SpinEdit43.Properties.Appearance.Options.UseTextOptions = True
        Me.SpinEdit43.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.SpinEdit43.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.SpinEdit43.Properties.Mask.EditMask = StringTable.ns(-1266408594)
        Me.SpinEdit43.Properties.MaxValue = New Decimal(New Integer() {15, 0, 0, 0})
        Me.SpinEdit43.Size = New System.Drawing.Size(39, 20)
        Me.SpinEdit43.TabIndex = 29
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(31, 225)
        Me.Label41.Name = StringTable.ns(-1266417275)
        Me.Label41.Size = New System.Drawing.Size(381, 31)
        Me.Label41.TabIndex = 24
        Me.Label41.Text = StringTable.ns(-1266417545)
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(31, 157)
        Me.Label39.Name = StringTable.ns(-1266417651)
        Me.Label39.Size = New System.Drawing.Size(381, 31)
        Me.Label39.TabIndex = 22
        Me.Label39.Text = StringTable.ns(-1266417409)
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(77, 133)
        Me.Label40.Name = StringTable.ns(-1266417506)
        Me.Label40.Size = New System.Drawing.Size(152, 13)
        Me.Label40.TabIndex = 21
        Me.Label40.Text = StringTable.ns(-1266417528)
        '
        'Label04
        '
        Me.Label04.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label04.Location = New System.Drawing.Point(31, 83)
        Me.Label04.Name = StringTable.ns(-1266397366)
        Me.Label04.Size = New System.Drawing.Size(381, 31)
        Me.Label04.TabIndex = 6
        Me.Label04.Text = StringTable.ns(-1266413719)
        '
        'Label01
        '
        Me.Label01.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label01.AutoSize = True
        Me.Label01.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label01.Location = New System.Drawing.Point(176, 16)
        Me.Label01.Name = StringTable.ns(-1266397614)
        Me.Label01.Size = New System.Drawing.Size(88, 17)
        Me.Label01.TabIndex = 1
        Me.Label01.Text = StringTable.ns(-1266416920)
        '
        'Timer05
        '
        Me.Timer05.Interval = 1200
        '
        'Panel08
        '
        Me.Panel08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel08.Controls.Add(Me.ScrollHost15)
        Me.Panel08.Controls.Add(Me.SimpleButton73)
        Me.Panel08.Controls.Add(Me.ImportSettingsButton)
        Me.Panel08.Controls.Add(Me.SimpleButton42)
        Me.Panel08.Controls.Add(Me.Panel09)
        Me.Panel08.Controls.Add(Me.ScrollHost20)
        Me.Panel08.Controls.Add(Me.ScrollHost11)
        Me.Panel08.Controls.Add(Me.ScrollHost13)
        Me.Panel08.Controls.Add(Me.ScrollHost06)
        Me.Panel08.Controls.Add(Me.ScrollHost36)
        Me.Panel08.Controls.Add(Me.ScrollHost02)
        Me.Panel08.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel08.Location = New System.Drawing.Point(203, 0)
        Me.Panel08.Name = StringTable.ns(-1266413797)
        Me.Panel08.Size = New System.Drawing.Size(442, 307)
        Me.Panel08.TabIndex = 11
        '
        'SimpleButton73
        '
        Me.SimpleButton73.Location = New System.Drawing.Point(118, 278)
        Me.SimpleButton73.Name = StringTable.ns(-1266413811)
        Me.SimpleButton73.Size = New System.Drawing.Size(107, 23)
        ToolTipItem2.Text = StringTable.ns(-1266413579)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.SimpleButton73.SuperTip = SuperToolTip2
        Me.SimpleButton73.TabIndex = 23
        Me.SimpleButton73.Text = StringTable.ns(-1266413616)
        Me.SimpleButton73.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'ImportSettingsButton
        '
        Me.ImportSettingsButton.Location = New System.Drawing.Point(6, 278)
        Me.ImportSettingsButton.Name = StringTable.ns(-1266413637)
        Me.ImportSettingsButton.Size = New System.Drawing.Size(107, 23)
        ToolTipItem3.Text = StringTable.ns(-1266413661)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.ImportSettingsButton.SuperTip = SuperToolTip3
        Me.ImportSettingsButton.TabIndex = 22
        Me.ImportSettingsButton.Text = StringTable.ns(-1266413682)
        Me.ImportSettingsButton.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'SimpleButton42
        '
        Me.SimpleButton42.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SimpleButton42.Location = New System.Drawing.Point(358, 277)
        Me.SimpleButton42.Name = StringTable.ns(-1266320101)
        Me.SimpleButton42.Size = New System.Drawing.Size(75, 23)
        ToolTipItem4.Text = StringTable.ns(-1266320117)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.SimpleButton42.SuperTip = SuperToolTip4
        Me.SimpleButton42.TabIndex = 2
        Me.SimpleButton42.Text = StringTable.ns(-1266319887)
        Me.SimpleButton42.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'Panel09
        '
        Me.Panel09.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel09.AutoScroll = True
        Me.Panel09.Controls.Add(Me.Label10)
        Me.Panel09.Controls.Add(Me.MemoEdit3)
        Me.Panel09.Location = New System.Drawing.Point(0, 0)
        Me.Panel09.Name = StringTable.ns(-1266413967)
        Me.Panel09.Size = New System.Drawing.Size(440, 273)
        Me.Panel09.TabIndex = 20
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(188, 16)
        Me.Label10.Name = StringTable.ns(-1266409091)
        Me.Label10.Size = New System.Drawing.Size(64, 17)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = StringTable.ns(-1266413982)
        '
        'MemoEdit3
        '
        Me.MemoEdit3.EditValue = resources.GetString(StringTable.ns(-1266413988))
        Me.MemoEdit3.Location = New System.Drawing.Point(23, 47)
        Me.MemoEdit3.Name = StringTable.ns(-1266414022)
        Me.MemoEdit3.Properties.Appearance.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MemoEdit3.Properties.Appearance.Options.UseFont = True
        Me.MemoEdit3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.MemoEdit3.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.MemoEdit3.Size = New System.Drawing.Size(404, 209)
        Me.MemoEdit3.TabIndex = 12
        '
        'ScrollHost20
        '
        Me.ScrollHost20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ScrollHost20.Appearance.BackColor = System.Drawing.Color.White
        Me.ScrollHost20.Appearance.Options.UseBackColor = True
        Me.ScrollHost20.Controls.Add(Me.SimpleButton45)
        Me.ScrollHost20.Controls.Add(Me.Label29)
        Me.ScrollHost20.Controls.Add(Me.Label30)
        Me.ScrollHost20.Controls.Add(Me.Label31)
        Me.ScrollHost20.Controls.Add(Me.Label32)
        Me.ScrollHost20.Controls.Add(Me.Label33)
        Me.ScrollHost20.Controls.Add(Me.Label34)
        Me.ScrollHost20.Controls.Add(Me.Label35)
        Me.ScrollHost20.Controls.Add(Me.Label23)
        Me.ScrollHost20.Controls.Add(Me.Label24)
        Me.ScrollHost20.Controls.Add(Me.Label25)
        Me.ScrollHost20.Controls.Add(Me.Label26)
        Me.ScrollHost20.Controls.Add(Me.Label27)
        Me.ScrollHost20.Controls.Add(Me.Label28)
        Me.ScrollHost20.Controls.Add(Me.Label21)
        Me.ScrollHost20.Controls.Add(Me.Label22)
        Me.ScrollHost20.Controls.Add(Me.ComboBox46)
        Me.ScrollHost20.Controls.Add(Me.ComboBox47)
        Me.ScrollHost20.Controls.Add(Me.ComboBox48)
        Me.ScrollHost20.Controls.Add(Me.ComboBox49)
        Me.ScrollHost20.Controls.Add(Me.ComboBox50)
        Me.ScrollHost20.Controls.Add(Me.ComboBox51)
        Me.ScrollHost20.Controls.Add(Me.ComboBox52)
        Me.ScrollHost20.Controls.Add(Me.ComboBox53)
        Me.ScrollHost20.Controls.Add(Me.ComboBox54)
        Me.ScrollHost20.Controls.Add(Me.ComboBox55)
        Me.ScrollHost20.Controls.Add(Me.ComboBox56)
        Me.ScrollHost20.Controls.Add(Me.ComboBox57)
        Me.ScrollHost20.Location = New System.Drawing.Point(0, 0)
        Me.ScrollHost20.Name = StringTable.ns(-1266414038)
        Me.ScrollHost20.Size = New System.Drawing.Size(440, 273)
        Me.ScrollHost20.TabIndex = 21
        '
        'SimpleButton45
        '
        Me.SimpleButton45.Location = New System.Drawing.Point(315, 6)
        Me.SimpleButton45.Name = StringTable.ns(-1266414052)
        Me.SimpleButton45.Size = New System.Drawing.Size(102, 23)
        ToolTipItem5.Text = StringTable.ns(-1266414079)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.SimpleButton45.SuperTip = SuperToolTip5
        Me.SimpleButton45.TabIndex = 49
        Me.SimpleButton45.Text = StringTable.ns(-1266417262)
        Me.SimpleButton45.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(376, 496)
        Me.Label29.Name = StringTable.ns(-1266413870)
        Me.Label29.Size = New System.Drawing.Size(0, 13)
        Me.Label29.TabIndex = 36
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(55, 436)
        Me.Label30.Name = StringTable.ns(-1266413876)
        Me.Label30.Size = New System.Drawing.Size(40, 20)
        Me.Label30.TabIndex = 34
        Me.Label30.Text = StringTable.ns(-1266413890)
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(55, 467)
        Me.Label31.Name = StringTable.ns(-1266413900)
        Me.Label31.Size = New System.Drawing.Size(40, 20)
        Me.Label31.TabIndex = 32
        Me.Label31.Text = StringTable.ns(-1266413914)
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(55, 405)
        Me.Label32.Name = StringTable.ns(-1266413924)
        Me.Label32.Size = New System.Drawing.Size(40, 20)
        Me.Label32.TabIndex = 30
        Me.Label32.Text = StringTable.ns(-1266413938)
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(55, 374)
        Me.Label33.Name = StringTable.ns(-1266413948)
        Me.Label33.Size = New System.Drawing.Size(30, 20)
        Me.Label33.TabIndex = 28
        Me.Label33.Text = StringTable.ns(-1266414218)
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(55, 343)
        Me.Label34.Name = StringTable.ns(-1266414225)
        Me.Label34.Size = New System.Drawing.Size(30, 20)
        Me.Label34.TabIndex = 26
        Me.Label34.Text = StringTable.ns(-1266414247)
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(55, 312)
        Me.Label35.Name = StringTable.ns(-1266414250)
        Me.Label35.Size = New System.Drawing.Size(30, 20)
        Me.Label35.TabIndex = 24
        Me.Label35.Text = StringTable.ns(-1266414272)
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(55, 250)
        Me.Label23.Name = StringTable.ns(-1266414279)
        Me.Label23.Size = New System.Drawing.Size(30, 20)
        Me.Label23.TabIndex = 22
        Me.Label23.Text = StringTable.ns(-1266414293)
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(55, 281)
        Me.Label24.Name = StringTable.ns(-1266414304)
        Me.Label24.Size = New System.Drawing.Size(30, 20)
        Me.Label24.TabIndex = 20
        Me.Label24.Text = StringTable.ns(-1266414318)
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(55, 219)
        Me.Label25.Name = StringTable.ns(-1266414325)
        Me.Label25.Size = New System.Drawing.Size(30, 20)
        Me.Label25.TabIndex = 18
        Me.Label25.Text = StringTable.ns(-1266414331)
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(55, 188)
        Me.Label26.Name = StringTable.ns(-1266414094)
        Me.Label26.Size = New System.Drawing.Size(30, 20)
        Me.Label26.TabIndex = 16
        Me.Label26.Text = StringTable.ns(-1266414100)
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(55, 157)
        Me.Label27.Name = StringTable.ns(-1266414107)
        Me.Label27.Size = New System.Drawing.Size(30, 20)
        Me.Label27.TabIndex = 14
        Me.Label27.Text = StringTable.ns(-1266414121)
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(55, 126)
        Me.Label28.Name = StringTable.ns(-1266414132)
        Me.Label28.Size = New System.Drawing.Size(30, 20)
        Me.Label28.TabIndex = 12
        Me.Label28.Text = StringTable.ns(-1266414146)
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(33, 56)
        Me.Label21.Name = StringTable.ns(-1266414153)
        Me.Label21.Size = New System.Drawing.Size(381, 48)
        Me.Label21.TabIndex = 11
        Me.Label21.Text = StringTable.ns(-1266414175)
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(165, 16)
        Me.Label22.Name = StringTable.ns(-1266414360)
        Me.Label22.Size = New System.Drawing.Size(110, 17)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = StringTable.ns(-1266416948)
        '
        'ComboBox46
        '
        Me.ComboBox46.Location = New System.Drawing.Point(200, 125)
        Me.ComboBox46.Name = StringTable.ns(-1266414374)
        Me.ComboBox46.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBox46.Properties.Sorted = True
        Me.ComboBox46.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBox46.Size = New System.Drawing.Size(138, 20)
        Me.ComboBox46.TabIndex = 0
        '
        'ComboBox47
        '
        Me.ComboBox47.Location = New System.Drawing.Point(200, 156)
        Me.ComboBox47.Name = StringTable.ns(-1266414378)
        Me.ComboBox47.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBox47.Properties.Sorted = True
        Me.ComboBox47.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBox47.Size = New System.Drawing.Size(138, 20)
        Me.ComboBox47.TabIndex = 1
        '
        'ComboBox48
        '
        Me.ComboBox48.Location = New System.Drawing.Point(200, 187)
        Me.ComboBox48.Name = StringTable.ns(-1266414398)
        Me.ComboBox48.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBox48.Properties.Sorted = True
        Me.ComboBox48.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBox48.Size = New System.Drawing.Size(138, 20)
        Me.ComboBox48.TabIndex = 3
        '
        'ComboBox49
        '
        Me.ComboBox49.Location = New System.Drawing.Point(200, 218)
        Me.ComboBox49.Name = StringTable.ns(-1266414402)
        Me.ComboBox49.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBox49.Properties.Sorted = True
        Me.ComboBox49.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBox49.Size = New System.Drawing.Size(138, 20)
        Me.ComboBox49.TabIndex = 4
        '
        'ComboBox50
        '
        Me.ComboBox50.Location = New System.Drawing.Point(200, 249)
        Me.ComboBox50.Name = StringTable.ns(-1266414422)
        Me.ComboBox50.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBox50.Properties.Sorted = True
        Me.ComboBox50.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBox50.Size = New System.Drawing.Size(138, 20)
        Me.ComboBox50.TabIndex = 5
        '
        'ComboBox51
        '
        Me.ComboBox51.Location = New System.Drawing.Point(200, 280)
        Me.ComboBox51.Name = StringTable.ns(-1266414426)
        Me.ComboBox51.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBox51.Properties.Sorted = True
        Me.ComboBox51.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBox51.Size = New System.Drawing.Size(138, 20)
        Me.ComboBox51.TabIndex = 6
        '
        'ComboBox52
        '
        Me.ComboBox52.Location = New System.Drawing.Point(200, 311)
        Me.ComboBox52.Name = StringTable.ns(-1266414446)
        Me.ComboBox52.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBox52.Properties.Sorted = True
        Me.ComboBox52.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBox52.Size = New System.Drawing.Size(138, 20)
        Me.ComboBox52.TabIndex = 7
        '
        'ComboBox53
        '
        Me.ComboBox53.Location = New System.Drawing.Point(200, 342)
        Me.ComboBox53.Name = StringTable.ns(-1266414450)
        Me.ComboBox53.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBox53.Properties.Sorted = True
        Me.ComboBox53.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBox53.Size = New System.Drawing.Size(138, 20)
        Me.ComboBox53.TabIndex = 8
        '
        'ComboBox54
        '
        Me.ComboBox54.Location = New System.Drawing.Point(200, 373)
        Me.ComboBox54.Name = StringTable.ns(-1266414726)
        Me.ComboBox54.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBox54.Properties.Sorted = True
        Me.ComboBox54.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBox54.Size = New System.Drawing.Size(138, 20)
        Me.ComboBox54.TabIndex = 9
        '
        'ComboBox55
        '
        Me.ComboBox55.Location = New System.Drawing.Point(200, 404)
        Me.ComboBox55.Name = StringTable.ns(-1266414730)
        Me.ComboBox55.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBox55.Properties.Sorted = True
        Me.ComboBox55.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBox55.Size = New System.Drawing.Size(138, 20)
        Me.ComboBox55.TabIndex = 10
        '
        'ComboBox56
        '
        Me.ComboBox56.Location = New System.Drawing.Point(200, 435)
        Me.ComboBox56.Name = StringTable.ns(-1266414749)
        Me.ComboBox56.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBox56.Properties.Sorted = True
        Me.ComboBox56.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBox56.Size = New System.Drawing.Size(138, 20)
        Me.ComboBox56.TabIndex = 11
        '
        'ComboBox57
        '
        Me.ComboBox57.Location = New System.Drawing.Point(200, 466)
        Me.ComboBox57.Name = StringTable.ns(-1266414756)
        Me.ComboBox57.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBox57.Properties.Sorted = True
        Me.ComboBox57.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBox57.Size = New System.Drawing.Size(138, 20)
        Me.ComboBox57.TabIndex = 12
        '
        'ScrollHost11
        '
        Me.ScrollHost11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ScrollHost11.Appearance.BackColor = System.Drawing.Color.White
        Me.ScrollHost11.Appearance.Options.UseBackColor = True
        Me.ScrollHost11.Controls.Add(Me.SimpleButton58)
        Me.ScrollHost11.Controls.Add(Me.Label12)
        Me.ScrollHost11.Controls.Add(Me.Button18)
        Me.ScrollHost11.Controls.Add(Me.Label19)
        Me.ScrollHost11.Location = New System.Drawing.Point(0, 0)
        Me.ScrollHost11.Name = StringTable.ns(-1266414775)
        Me.ScrollHost11.Size = New System.Drawing.Size(440, 273)
        Me.ScrollHost11.TabIndex = 20
        '
        'SimpleButton58
        '
        Me.SimpleButton58.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton58.Location = New System.Drawing.Point(330, 6)
        Me.SimpleButton58.Name = StringTable.ns(-1266414794)
        Me.SimpleButton58.Size = New System.Drawing.Size(102, 23)
        ToolTipItem6.Text = StringTable.ns(-1266414824)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.SimpleButton58.SuperTip = SuperToolTip6
        Me.SimpleButton58.TabIndex = 50
        Me.SimpleButton58.Text = StringTable.ns(-1266417262)
        Me.SimpleButton58.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(150, 16)
        Me.Label12.Name = StringTable.ns(-1266399058)
        Me.Label12.Size = New System.Drawing.Size(140, 17)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = StringTable.ns(-1266416990)
        '
        'Button18
        '
        Me.Button18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button18.BackColor = System.Drawing.Color.White
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.Location = New System.Drawing.Point(33, 57)
        Me.Button18.Name = StringTable.ns(-1266414613)
        Me.Button18.Size = New System.Drawing.Size(134, 25)
        Me.Button18.TabIndex = 12
        Me.Button18.Text = StringTable.ns(-1266414625)
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label19.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(30, 87)
        Me.Label19.Name = StringTable.ns(-1266414654)
        Me.Label19.Size = New System.Drawing.Size(381, 33)
        Me.Label19.TabIndex = 11
        Me.Label19.Text = StringTable.ns(-1266414660)
        '
        'ScrollHost13
        '
        Me.ScrollHost13.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ScrollHost13.Appearance.BackColor = System.Drawing.Color.White
        Me.ScrollHost13.Appearance.Options.UseBackColor = True
        Me.ScrollHost13.Controls.Add(Me.Label14)
        Me.ScrollHost13.Controls.Add(Me.MemoEdit1)
        Me.ScrollHost13.Location = New System.Drawing.Point(0, 0)
        Me.ScrollHost13.Name = StringTable.ns(-1266415015)
        Me.ScrollHost13.Size = New System.Drawing.Size(440, 273)
        Me.ScrollHost13.TabIndex = 20
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(186, 16)
        Me.Label14.Name = StringTable.ns(-1266408283)
        Me.Label14.Size = New System.Drawing.Size(69, 17)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = StringTable.ns(-1266416976)
        '
        'MemoEdit1
        '
        Me.MemoEdit1.EditValue = StringTable.ns(-1266415026)
        Me.MemoEdit1.Location = New System.Drawing.Point(18, 46)
        Me.MemoEdit1.Name = StringTable.ns(-1266400331)
        Me.MemoEdit1.Properties.Appearance.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MemoEdit1.Properties.Appearance.Options.UseFont = True
        Me.MemoEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.MemoEdit1.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.MemoEdit1.Size = New System.Drawing.Size(404, 209)
        Me.MemoEdit1.TabIndex = 10
        '
        'ScrollHost06
        '
        Me.ScrollHost06.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ScrollHost06.Appearance.BackColor = System.Drawing.Color.White
        Me.ScrollHost06.Appearance.Options.UseBackColor = True
        Me.ScrollHost06.Controls.Add(Me.Label07)
        Me.ScrollHost06.Controls.Add(Me.MemoEdit2)
        Me.ScrollHost06.Location = New System.Drawing.Point(0, 0)
        Me.ScrollHost06.Name = StringTable.ns(-1266414886)
        Me.ScrollHost06.Size = New System.Drawing.Size(440, 273)
        Me.ScrollHost06.TabIndex = 19
        '
        'Label07
        '
        Me.Label07.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label07.AutoSize = True
        Me.Label07.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label07.Location = New System.Drawing.Point(194, 16)
        Me.Label07.Name = StringTable.ns(-1266399030)
        Me.Label07.Size = New System.Drawing.Size(52, 17)
        Me.Label07.TabIndex = 1
        Me.Label07.Text = StringTable.ns(-1266417014)
        '
        'MemoEdit2
        '
        Me.MemoEdit2.EditValue = StringTable.ns(-1266414902)
        Me.MemoEdit2.Location = New System.Drawing.Point(18, 46)
        Me.MemoEdit2.Name = StringTable.ns(-1266415249)
        Me.MemoEdit2.Properties.Appearance.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MemoEdit2.Properties.Appearance.Options.UseFont = True
        Me.MemoEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.MemoEdit2.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.MemoEdit2.Size = New System.Drawing.Size(404, 209)
        Me.MemoEdit2.TabIndex = 11
        '
        'ScrollHost15
        '
        Me.ScrollHost15.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ScrollHost15.Appearance.BackColor = System.Drawing.Color.White
        Me.ScrollHost15.Appearance.Options.UseBackColor = True
        Me.ScrollHost15.Controls.Add(Me.Label13)
        Me.ScrollHost15.Controls.Add(Me.Label122)
        Me.ScrollHost15.Controls.Add(Me.NumOfRecentFilesSpin)
        Me.ScrollHost15.Controls.Add(Me.Label11)
        Me.ScrollHost15.Controls.Add(Me.Label3)
        Me.ScrollHost15.Controls.Add(Me.ThemeComboBox)
        Me.ScrollHost15.Controls.Add(Me.Label69)
        Me.ScrollHost15.Controls.Add(Me.Label70)
        Me.ScrollHost15.Controls.Add(Me.CheckEdit71)
        Me.ScrollHost15.Controls.Add(Me.Label16)
        Me.ScrollHost15.Controls.Add(Me.SimpleButton59)
        Me.ScrollHost15.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScrollHost15.Location = New System.Drawing.Point(0, 0)
        Me.ScrollHost15.Name = StringTable.ns(-1266415265)
        Me.ScrollHost15.Size = New System.Drawing.Size(440, 273)
        Me.ScrollHost15.TabIndex = 19
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(172, 191)
        Me.Label13.Name = StringTable.ns(-1266415282)
        Me.Label13.Size = New System.Drawing.Size(45, 13)
        Me.Label13.TabIndex = 64
        Me.Label13.Text = StringTable.ns(-1266415304)
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.Location = New System.Drawing.Point(79, 123)
        Me.Label122.Name = StringTable.ns(-1266415308)
        Me.Label122.Size = New System.Drawing.Size(142, 13)
        Me.Label122.TabIndex = 63
        Me.Label122.Text = StringTable.ns(-1266415322)
        '
        'NumOfRecentFilesSpin
        '
        Me.NumOfRecentFilesSpin.EditValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumOfRecentFilesSpin.Location = New System.Drawing.Point(33, 119)
        Me.NumOfRecentFilesSpin.Name = StringTable.ns(-1266415357)
        Me.NumOfRecentFilesSpin.Properties.Appearance.Options.UseTextOptions = True
        Me.NumOfRecentFilesSpin.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.NumOfRecentFilesSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.NumOfRecentFilesSpin.Properties.Mask.EditMask = StringTable.ns(-1266408594)
        Me.NumOfRecentFilesSpin.Properties.MaxValue = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NumOfRecentFilesSpin.Size = New System.Drawing.Size(39, 20)
        Me.NumOfRecentFilesSpin.TabIndex = 62
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(29, 145)
        Me.Label11.Name = StringTable.ns(-1266415127)
        Me.Label11.Size = New System.Drawing.Size(381, 31)
        Me.Label11.TabIndex = 61
        Me.Label11.Text = StringTable.ns(-1266415141)
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(29, 214)
        Me.Label3.Name = StringTable.ns(-1266397201)
        Me.Label3.Size = New System.Drawing.Size(381, 31)
        Me.Label3.TabIndex = 60
        Me.Label3.Text = StringTable.ns(-1266415221)
        '
        'ThemeComboBox
        '
        Me.ThemeComboBox.Location = New System.Drawing.Point(32, 187)
        Me.ThemeComboBox.Name = StringTable.ns(-1266415515)
        Me.ThemeComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ThemeComboBox.Properties.Sorted = True
        Me.ThemeComboBox.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ThemeComboBox.Size = New System.Drawing.Size(134, 20)
        Me.ThemeComboBox.TabIndex = 59
        '
        'Label69
        '
        Me.Label69.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(3, 81)
        Me.Label69.Name = StringTable.ns(-1266415532)
        Me.Label69.Size = New System.Drawing.Size(10, 16)
        Me.Label69.TabIndex = 58
        '
        'Label70
        '
        Me.Label70.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(29, 79)
        Me.Label70.Name = StringTable.ns(-1266399095)
        Me.Label70.Size = New System.Drawing.Size(381, 31)
        Me.Label70.TabIndex = 56
        Me.Label70.Text = StringTable.ns(-1266415546)
        '
        'CheckEdit71
        '
        Me.CheckEdit71.Location = New System.Drawing.Point(30, 54)
        Me.CheckEdit71.Name = StringTable.ns(-1266415368)
        Me.CheckEdit71.Properties.Appearance.Font = New System.Drawing.Font(StringTable.ns(-1266328276), 8.25!, System.Drawing.FontStyle.Bold)
        Me.CheckEdit71.Properties.Appearance.Options.UseFont = True
        Me.CheckEdit71.Properties.Caption = StringTable.ns(-1266415391)
        Me.CheckEdit71.Size = New System.Drawing.Size(231, 18)
        Me.CheckEdit71.TabIndex = 57
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(196, 16)
        Me.Label16.Name = StringTable.ns(-1266415410)
        Me.Label16.Size = New System.Drawing.Size(49, 17)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = StringTable.ns(-1266417017)
        '
        'SimpleButton59
        '
        Me.SimpleButton59.Location = New System.Drawing.Point(330, 6)
        Me.SimpleButton59.Name = StringTable.ns(-1266415432)
        Me.SimpleButton59.Size = New System.Drawing.Size(102, 23)
        ToolTipItem7.Text = StringTable.ns(-1266415454)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.SimpleButton59.SuperTip = SuperToolTip7
        Me.SimpleButton59.TabIndex = 51
        Me.SimpleButton59.Text = StringTable.ns(-1266417262)
        Me.SimpleButton59.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'ScrollHost36
        '
        Me.ScrollHost36.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ScrollHost36.Appearance.BackColor = System.Drawing.Color.White
        Me.ScrollHost36.Appearance.Options.UseBackColor = True
        Me.ScrollHost36.Controls.Add(Me.Label37)
        Me.ScrollHost36.Controls.Add(Me.Label38)
        Me.ScrollHost36.Controls.Add(Me.SimpleButton60)
        Me.ScrollHost36.Controls.Add(Me.CheckEdit61)
        Me.ScrollHost36.Location = New System.Drawing.Point(0, 0)
        Me.ScrollHost36.Name = StringTable.ns(-1266415473)
        Me.ScrollHost36.Size = New System.Drawing.Size(440, 273)
        Me.ScrollHost36.TabIndex = 20
        '
        'Label37
        '
        Me.Label37.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label37.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(29, 85)
        Me.Label37.Name = StringTable.ns(-1266354320)
        Me.Label37.Size = New System.Drawing.Size(381, 31)
        Me.Label37.TabIndex = 6
        Me.Label37.Text = StringTable.ns(-1266354334)
        '
        'Label38
        '
        Me.Label38.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(172, 16)
        Me.Label38.Name = StringTable.ns(-1266354422)
        Me.Label38.Size = New System.Drawing.Size(97, 17)
        Me.Label38.TabIndex = 1
        Me.Label38.Text = StringTable.ns(-1266416930)
        '
        'SimpleButton60
        '
        Me.SimpleButton60.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton60.Location = New System.Drawing.Point(330, 6)
        Me.SimpleButton60.Name = StringTable.ns(-1266354428)
        Me.SimpleButton60.Size = New System.Drawing.Size(102, 23)
        ToolTipItem8.Text = StringTable.ns(-1266354199)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.SimpleButton60.SuperTip = SuperToolTip8
        Me.SimpleButton60.TabIndex = 52
        Me.SimpleButton60.Text = StringTable.ns(-1266417262)
        Me.SimpleButton60.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'CheckEdit61
        '
        Me.CheckEdit61.Location = New System.Drawing.Point(32, 63)
        Me.CheckEdit61.Name = StringTable.ns(-1266354233)
        Me.CheckEdit61.Properties.Appearance.Font = New System.Drawing.Font(StringTable.ns(-1266328276), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckEdit61.Properties.Appearance.Options.UseFont = True
        Me.CheckEdit61.Properties.Caption = StringTable.ns(-1266354268)
        Me.CheckEdit61.Size = New System.Drawing.Size(193, 18)
        Me.CheckEdit61.TabIndex = 53
        '
        'FontDialog17
        '
        Me.FontDialog17.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 9.0!, System.Drawing.FontStyle.Bold)
        Me.FontDialog17.FontMustExist = True
        Me.FontDialog17.ShowHelp = True
        '
        'Panel63
        '
        Me.Panel63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel63.Controls.Add(Me.SimpleButton64)
        Me.Panel63.Controls.Add(Me.SimpleButton65)
        Me.Panel63.Controls.Add(Me.TreeView66)
        Me.Panel63.Controls.Add(Me.PictureBox67)
        Me.Panel63.Controls.Add(Me.Label68)
        Me.Panel63.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel63.Location = New System.Drawing.Point(0, 0)
        Me.Panel63.Name = StringTable.ns(-1266354299)
        Me.Panel63.Size = New System.Drawing.Size(203, 307)
        Me.Panel63.TabIndex = 0
        '
        'SimpleButton64
        '
        Me.SimpleButton64.Location = New System.Drawing.Point(103, 278)
        Me.SimpleButton64.Name = StringTable.ns(-1266354572)
        Me.SimpleButton64.Size = New System.Drawing.Size(75, 23)
        ToolTipItem9.Text = StringTable.ns(-1266354598)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.SimpleButton64.SuperTip = SuperToolTip9
        Me.SimpleButton64.TabIndex = 1
        Me.SimpleButton64.Text = StringTable.ns(-1266354630)
        Me.SimpleButton64.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'SimpleButton65
        '
        Me.SimpleButton65.Location = New System.Drawing.Point(22, 278)
        Me.SimpleButton65.Name = StringTable.ns(-1266354645)
        Me.SimpleButton65.Size = New System.Drawing.Size(75, 23)
        ToolTipItem10.Text = StringTable.ns(-1266354662)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.SimpleButton65.SuperTip = SuperToolTip10
        Me.SimpleButton65.TabIndex = 0
        Me.SimpleButton65.Text = StringTable.ns(-1266354685)
        Me.SimpleButton65.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'TreeView66
        '
        Me.TreeView66.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TreeView66.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeView66.Location = New System.Drawing.Point(6, 41)
        Me.TreeView66.Name = StringTable.ns(-1266354436)
        TreeNode1.Name = StringTable.ns(-1266354452)
        TreeNode1.Text = StringTable.ns(-1266416920)
        TreeNode1.ToolTipText = StringTable.ns(-1266354474)
        TreeNode2.Name = StringTable.ns(-1266354499)
        TreeNode2.Text = StringTable.ns(-1266416930)
        TreeNode2.ToolTipText = StringTable.ns(-1266354521)
        TreeNode3.Name = StringTable.ns(-1266411199)
        TreeNode3.Text = StringTable.ns(-1266416948)
        TreeNode3.ToolTipText = StringTable.ns(-1266354547)
        TreeNode4.Name = StringTable.ns(-1266354839)
        TreeNode4.Text = StringTable.ns(-1266416976)
        TreeNode4.ToolTipText = StringTable.ns(-1266354856)
        TreeNode5.Name = StringTable.ns(-1266354877)
        TreeNode5.Text = StringTable.ns(-1266416990)
        TreeNode5.ToolTipText = StringTable.ns(-1266354903)
        TreeNode6.Name = StringTable.ns(-1266354936)
        TreeNode6.Text = StringTable.ns(-1266417014)
        TreeNode6.ToolTipText = StringTable.ns(-1266354695)
        TreeNode7.Name = StringTable.ns(-1266354717)
        TreeNode7.Text = StringTable.ns(-1266417017)
        TreeNode7.ToolTipText = StringTable.ns(-1266354733)
        TreeNode8.Name = StringTable.ns(-1266354748)
        TreeNode8.Text = StringTable.ns(-1266417293)
        TreeNode8.ToolTipText = StringTable.ns(-1266354762)
        Me.TreeView66.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode8})
        Me.TreeView66.ShowNodeToolTips = True
        Me.TreeView66.Size = New System.Drawing.Size(191, 225)
        Me.TreeView66.TabIndex = 12
        '
        'PictureBox67
        '
        Me.PictureBox67.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox67.Image = CType(Resources2.GetBitmap039(), System.Drawing.Image)
        Me.PictureBox67.Location = New System.Drawing.Point(4, 281)
        Me.PictureBox67.Name = StringTable.ns(-1266354779)
        Me.PictureBox67.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox67.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox67.TabIndex = 9
        Me.PictureBox67.TabStop = False
        Me.PictureBox67.Visible = False
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font(StringTable.ns(-1266400062), 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(64, 16)
        Me.Label68.Name = StringTable.ns(-1266400591)
        Me.Label68.Size = New System.Drawing.Size(73, 17)
        Me.Label68.TabIndex = 0
        Me.Label68.Text = StringTable.ns(-1266354793)
        '
        'frmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(645, 307)
        Me.Controls.Add(Me.Panel08)
        Me.Controls.Add(Me.Panel63)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject(StringTable.ns(-1266320450)), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = StringTable.ns(-1266354810)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = StringTable.ns(-1266413982)
        Me.ScrollHost02.ResumeLayout(False)
        Me.ScrollHost02.PerformLayout()
        CType(Me.TextEdit72.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit62.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit43.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel08.ResumeLayout(False)
        Me.Panel09.ResumeLayout(False)
        Me.Panel09.PerformLayout()
        CType(Me.MemoEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ScrollHost20.ResumeLayout(False)
        Me.ScrollHost20.PerformLayout()
        CType(Me.ComboBox46.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBox47.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBox48.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBox49.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBox50.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBox51.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBox52.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBox53.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBox54.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBox55.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBox56.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBox57.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ScrollHost11.ResumeLayout(False)
        Me.ScrollHost11.PerformLayout()
        Me.ScrollHost13.ResumeLayout(False)
        Me.ScrollHost13.PerformLayout()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ScrollHost06.ResumeLayout(False)
        Me.ScrollHost06.PerformLayout()
        CType(Me.MemoEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ScrollHost15.ResumeLayout(False)
        Me.ScrollHost15.PerformLayout()
        CType(Me.NumOfRecentFilesSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThemeComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit71.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ScrollHost36.ResumeLayout(False)
        Me.ScrollHost36.PerformLayout()
        CType(Me.CheckEdit61.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel63.ResumeLayout(False)
        Me.Panel63.PerformLayout()
        CType(Me.PictureBox67, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
