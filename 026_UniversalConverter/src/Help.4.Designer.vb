Partial Class Help
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()

        '
        'LabelControl12
        '
        Me.LabelControl12.Size = New System.Drawing.Size(138, 26)
        Me.LabelControl12.TabIndex = 23
        Me.LabelControl12.Text = bt.ant(865398578)
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(22, 67)
        Me.Label18.Name = bt.ant(865384025)
        Me.Label18.Size = New System.Drawing.Size(103, 17)
        Me.Label18.TabIndex = 21
        Me.Label18.Text = bt.ant(865401768)
        '
        'rtbRecentFiles
        '
        Me.rtbRecentFiles.AcceptsTab = True
        Me.rtbRecentFiles.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Standalone
        Me.rtbRecentFiles.Location = New System.Drawing.Point(14, 168)
        Me.rtbRecentFiles.Name = bt.ant(865340501)
        Me.rtbRecentFiles.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Inherit
        Me.rtbRecentFiles.ReadOnly = True
        Me.rtbRecentFiles.Size = New System.Drawing.Size(423, 276)
        Me.rtbRecentFiles.TabIndex = 20
        Me.rtbRecentFiles.Text = bt.ant(865401852)
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(49, 92)
        Me.Label21.Name = bt.ant(865389661)
        Me.Label21.Size = New System.Drawing.Size(95, 17)
        Me.Label21.TabIndex = 17
        Me.Label21.Text = bt.ant(865402366)
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(49, 114)
        Me.Label25.Name = bt.ant(865389786)
        Me.Label25.Size = New System.Drawing.Size(132, 17)
        Me.Label25.TabIndex = 18
        Me.Label25.Text = bt.ant(865340480)
        '
        'pnlConvRequest
        '
        Me.pnlConvRequest.Controls.Add(Me.btnPrintCR)
        Me.pnlConvRequest.Controls.Add(Me.LabelControl13)
        Me.pnlConvRequest.Controls.Add(Me.Label34)
        Me.pnlConvRequest.Controls.Add(Me.rtbConvRequest)
        Me.pnlConvRequest.Controls.Add(Me.Label40)
        Me.pnlConvRequest.Location = New System.Drawing.Point(168, 1)
        Me.pnlConvRequest.Name = bt.ant(865340815)
        Me.pnlConvRequest.Size = New System.Drawing.Size(451, 455)
        Me.pnlConvRequest.TabIndex = 35
        Me.pnlConvRequest.Text = bt.ant(865387863)
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font(bt.ant(865380859), 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Location = New System.Drawing.Point(140, 30)
        Me.LabelControl13.Name = bt.ant(865340858)
        Me.LabelControl13.Size = New System.Drawing.Size(171, 26)
        Me.LabelControl13.TabIndex = 23
        Me.LabelControl13.Text = bt.ant(865387863)
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(22, 67)
        Me.Label34.Name = bt.ant(865383843)
        Me.Label34.Size = New System.Drawing.Size(103, 17)
        Me.Label34.TabIndex = 21
        Me.Label34.Text = bt.ant(865401768)
        '
        'rtbConvRequest
        '
        Me.rtbConvRequest.AcceptsTab = True
        Me.rtbConvRequest.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Standalone
        Me.rtbConvRequest.Location = New System.Drawing.Point(14, 168)
        Me.rtbConvRequest.Name = bt.ant(865340833)
        Me.rtbConvRequest.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Inherit
        Me.rtbConvRequest.ReadOnly = True
        Me.rtbConvRequest.Size = New System.Drawing.Size(423, 276)
        Me.rtbConvRequest.TabIndex = 20
        Me.rtbConvRequest.Text = bt.ant(865401852)
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(49, 92)
        Me.Label40.Name = bt.ant(865383487)
        Me.Label40.Size = New System.Drawing.Size(148, 17)
        Me.Label40.TabIndex = 17
        Me.Label40.Text = bt.ant(865340876)
        '
        'pnlFeatureRequest
        '
        Me.pnlFeatureRequest.Controls.Add(Me.btnPrintFR)
        Me.pnlFeatureRequest.Controls.Add(Me.LabelControl14)
        Me.pnlFeatureRequest.Controls.Add(Me.Label41)
        Me.pnlFeatureRequest.Controls.Add(Me.rtbFeatureRequest)
        Me.pnlFeatureRequest.Controls.Add(Me.Label43)
        Me.pnlFeatureRequest.Location = New System.Drawing.Point(168, 1)
        Me.pnlFeatureRequest.Name = bt.ant(865340695)
        Me.pnlFeatureRequest.Size = New System.Drawing.Size(451, 455)
        Me.pnlFeatureRequest.TabIndex = 36
        Me.pnlFeatureRequest.Text = bt.ant(865397181)
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font(bt.ant(865380859), 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Location = New System.Drawing.Point(151, 30)
        Me.LabelControl14.Name = bt.ant(865340735)
        Me.LabelControl14.Size = New System.Drawing.Size(148, 26)
        Me.LabelControl14.TabIndex = 23
        Me.LabelControl14.Text = bt.ant(865397181)
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(22, 67)
        Me.Label41.Name = bt.ant(865340714)
        Me.Label41.Size = New System.Drawing.Size(103, 17)
        Me.Label41.TabIndex = 21
        Me.Label41.Text = bt.ant(865401768)
        '
        'rtbFeatureRequest
        '
        Me.rtbFeatureRequest.AcceptsTab = True
        Me.rtbFeatureRequest.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Standalone
        Me.rtbFeatureRequest.Location = New System.Drawing.Point(14, 168)
        Me.rtbFeatureRequest.Name = bt.ant(865340760)
        Me.rtbFeatureRequest.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Inherit
        Me.rtbFeatureRequest.ReadOnly = True
        Me.rtbFeatureRequest.Size = New System.Drawing.Size(423, 276)
        Me.rtbFeatureRequest.TabIndex = 20
        Me.rtbFeatureRequest.Text = bt.ant(865401852)
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(49, 92)
        Me.Label43.Name = bt.ant(865340736)
        Me.Label43.Size = New System.Drawing.Size(132, 17)
        Me.Label43.TabIndex = 17
        Me.Label43.Text = bt.ant(865340790)
        '
        'pnlGettingStarted
        '
        Me.pnlGettingStarted.Controls.Add(Me.btnGS)
        Me.pnlGettingStarted.Controls.Add(Me.btnPrintGS)
        Me.pnlGettingStarted.Controls.Add(Me.LabelControl15)
        Me.pnlGettingStarted.Controls.Add(Me.Label44)
        Me.pnlGettingStarted.Controls.Add(Me.rtbGettingStarted)
        Me.pnlGettingStarted.Controls.Add(Me.Label45)
        Me.pnlGettingStarted.Location = New System.Drawing.Point(168, 1)
        Me.pnlGettingStarted.Name = bt.ant(865341059)
        Me.pnlGettingStarted.Size = New System.Drawing.Size(451, 455)
        Me.pnlGettingStarted.TabIndex = 37
        Me.pnlGettingStarted.Text = bt.ant(865398066)
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font(bt.ant(865380859), 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Location = New System.Drawing.Point(154, 30)
        Me.LabelControl15.Name = bt.ant(865341099)
        Me.LabelControl15.Size = New System.Drawing.Size(142, 26)
        Me.LabelControl15.TabIndex = 23
        Me.LabelControl15.Text = bt.ant(865398066)
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(22, 67)
        Me.Label44.Name = bt.ant(865383591)
        Me.Label44.Size = New System.Drawing.Size(103, 17)
        Me.Label44.TabIndex = 21
        Me.Label44.Text = bt.ant(865401768)
        '
        'rtbGettingStarted
        '
        Me.rtbGettingStarted.AcceptsTab = True
        Me.rtbGettingStarted.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Standalone
        Me.rtbGettingStarted.Location = New System.Drawing.Point(14, 168)
        Me.rtbGettingStarted.Name = bt.ant(865341142)
        Me.rtbGettingStarted.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Inherit
        Me.rtbGettingStarted.ReadOnly = True
        Me.rtbGettingStarted.Size = New System.Drawing.Size(423, 276)
        Me.rtbGettingStarted.TabIndex = 20
        Me.rtbGettingStarted.Text = bt.ant(865401852)
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(49, 92)
        Me.Label45.Name = bt.ant(865341182)
        Me.Label45.Size = New System.Drawing.Size(178, 17)
        Me.Label45.TabIndex = 17
        Me.Label45.Text = bt.ant(865341164)
        '
        'pnlLicensing
        '
        Me.pnlLicensing.Controls.Add(Me.btnPrintLicense)
        Me.pnlLicensing.Controls.Add(Me.KryptonButton2)
        Me.pnlLicensing.Controls.Add(Me.LabelControl16)
        Me.pnlLicensing.Controls.Add(Me.rtbLicensing)
        Me.pnlLicensing.Location = New System.Drawing.Point(168, 1)
        Me.pnlLicensing.Name = bt.ant(865340969)
        Me.pnlLicensing.Size = New System.Drawing.Size(451, 455)
        Me.pnlLicensing.TabIndex = 38
        Me.pnlLicensing.Text = bt.ant(865398104)
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font(bt.ant(865380859), 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Location = New System.Drawing.Point(186, 30)
        Me.LabelControl16.Name = bt.ant(865341018)
        Me.LabelControl16.Size = New System.Drawing.Size(79, 26)
        Me.LabelControl16.TabIndex = 23
        Me.LabelControl16.Text = bt.ant(865398104)
        '
        'rtbLicensing
        '
        Me.rtbLicensing.AcceptsTab = True
        Me.rtbLicensing.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Standalone
        Me.rtbLicensing.Location = New System.Drawing.Point(14, 77)
        Me.rtbLicensing.Name = bt.ant(865340993)
        Me.rtbLicensing.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Inherit
        Me.rtbLicensing.ReadOnly = True
        Me.rtbLicensing.Size = New System.Drawing.Size(423, 367)
        Me.rtbLicensing.TabIndex = 20
        Me.rtbLicensing.Text = bt.ant(865401852)
        '
        'pnlContactingMe
        '
        Me.pnlContactingMe.Controls.Add(Me.Label83)
        Me.pnlContactingMe.Controls.Add(Me.Label48)
        Me.pnlContactingMe.Controls.Add(Me.Label53)
        Me.pnlContactingMe.Controls.Add(Me.PictureBox1)
        Me.pnlContactingMe.Controls.Add(Me.LabelControl17)
        Me.pnlContactingMe.Location = New System.Drawing.Point(168, 1)
        Me.pnlContactingMe.Name = bt.ant(865341042)
        Me.pnlContactingMe.Size = New System.Drawing.Size(451, 455)
        Me.pnlContactingMe.TabIndex = 39
        Me.pnlContactingMe.Text = bt.ant(865398088)
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(108, 164)
        Me.Label83.Name = bt.ant(865341336)
        Me.Label83.Size = New System.Drawing.Size(234, 17)
        Me.Label83.TabIndex = 29
        Me.Label83.Text = bt.ant(865341326)
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(132, 202)
        Me.Label48.Name = bt.ant(865383285)
        Me.Label48.Size = New System.Drawing.Size(186, 17)
        Me.Label48.TabIndex = 27
        Me.Label48.Text = bt.ant(865340385)
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(165, 371)
        Me.Label53.Name = bt.ant(865341406)
        Me.Label53.Size = New System.Drawing.Size(120, 17)
        Me.Label53.TabIndex = 25
        Me.Label53.Text = bt.ant(865374499)
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.Universal_Converter.My.Resources.Resources.at
        Me.PictureBox1.Location = New System.Drawing.Point(209, 321)
        Me.PictureBox1.Name = bt.ant(865341388)
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 24
        Me.PictureBox1.TabStop = False
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font(bt.ant(865380859), 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Location = New System.Drawing.Point(162, 30)
        Me.LabelControl17.Name = bt.ant(865341438)
        Me.LabelControl17.Size = New System.Drawing.Size(126, 26)
        Me.LabelControl17.TabIndex = 23
        Me.LabelControl17.Text = bt.ant(865398088)
        '
        'pnlChangeInformation
        '
        Me.pnlChangeInformation.Controls.Add(Me.btnPrintChangeInfo)
        Me.pnlChangeInformation.Controls.Add(Me.LabelControl18)
        Me.pnlChangeInformation.Controls.Add(Me.Label85)
        Me.pnlChangeInformation.Controls.Add(Me.rtbChangeInformation)
        Me.pnlChangeInformation.Controls.Add(Me.Label86)
        Me.pnlChangeInformation.Location = New System.Drawing.Point(168, 1)
        Me.pnlChangeInformation.Name = bt.ant(865341413)
        Me.pnlChangeInformation.Size = New System.Drawing.Size(451, 455)
        Me.pnlChangeInformation.TabIndex = 40
        Me.pnlChangeInformation.Text = bt.ant(865382888)
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font(bt.ant(865380859), 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Location = New System.Drawing.Point(138, 30)
        Me.LabelControl18.Name = bt.ant(865341198)
        Me.LabelControl18.Size = New System.Drawing.Size(175, 26)
        Me.LabelControl18.TabIndex = 23
        Me.LabelControl18.Text = bt.ant(865382888)
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(22, 67)
        Me.Label85.Name = bt.ant(865341237)
        Me.Label85.Size = New System.Drawing.Size(103, 17)
        Me.Label85.TabIndex = 21
        Me.Label85.Text = bt.ant(865401768)
        '
        'rtbChangeInformation
        '
        Me.rtbChangeInformation.AcceptsTab = True
        Me.rtbChangeInformation.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Standalone
        Me.rtbChangeInformation.Location = New System.Drawing.Point(14, 168)
        Me.rtbChangeInformation.Name = bt.ant(865341227)
        Me.rtbChangeInformation.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Inherit
        Me.rtbChangeInformation.ReadOnly = True
        Me.rtbChangeInformation.Size = New System.Drawing.Size(423, 276)
        Me.rtbChangeInformation.TabIndex = 20
        Me.rtbChangeInformation.Text = bt.ant(865401852)
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(49, 92)
        Me.Label86.Name = bt.ant(865341260)
        Me.Label86.Size = New System.Drawing.Size(148, 17)
        Me.Label86.TabIndex = 17
        Me.Label86.Text = bt.ant(865341250)
        '
        'pnlViewingInformation
        '
        Me.pnlViewingInformation.Controls.Add(Me.btnViewingInformation)
        Me.pnlViewingInformation.Controls.Add(Me.LabelControl19)
        Me.pnlViewingInformation.Controls.Add(Me.Label87)
        Me.pnlViewingInformation.Controls.Add(Me.rtbViewingInformation)
        Me.pnlViewingInformation.Controls.Add(Me.Label88)
        Me.pnlViewingInformation.Location = New System.Drawing.Point(168, 1)
        Me.pnlViewingInformation.Name = bt.ant(865341579)
        Me.pnlViewingInformation.Size = New System.Drawing.Size(451, 455)
        Me.pnlViewingInformation.TabIndex = 41
        Me.pnlViewingInformation.Text = bt.ant(865398113)
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font(bt.ant(865380859), 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Location = New System.Drawing.Point(136, 30)
        Me.LabelControl19.Name = bt.ant(865341615)
        Me.LabelControl19.Size = New System.Drawing.Size(178, 26)
        Me.LabelControl19.TabIndex = 23
        Me.LabelControl19.Text = bt.ant(865398113)
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(22, 67)
        Me.Label87.Name = bt.ant(865341658)
        Me.Label87.Size = New System.Drawing.Size(103, 17)
        Me.Label87.TabIndex = 21
        Me.Label87.Text = bt.ant(865401768)
        '
        'rtbViewingInformation
        '
        Me.rtbViewingInformation.AcceptsTab = True
        Me.rtbViewingInformation.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Standalone
        Me.rtbViewingInformation.Location = New System.Drawing.Point(14, 168)
        Me.rtbViewingInformation.Name = bt.ant(865341640)
        Me.rtbViewingInformation.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Inherit
        Me.rtbViewingInformation.ReadOnly = True
        Me.rtbViewingInformation.Size = New System.Drawing.Size(423, 276)
        Me.rtbViewingInformation.TabIndex = 20
        Me.rtbViewingInformation.Text = bt.ant(865401852)
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(49, 92)
        Me.Label88.Name = bt.ant(865341676)
        Me.Label88.Size = New System.Drawing.Size(130, 17)
        Me.Label88.TabIndex = 17
        Me.Label88.Text = bt.ant(865341666)
        '
        'pnlGeneratingReports
        '
        Me.pnlGeneratingReports.Controls.Add(Me.Label94)
        Me.pnlGeneratingReports.Controls.Add(Me.Label95)
        Me.pnlGeneratingReports.Controls.Add(Me.Label96)
        Me.pnlGeneratingReports.Controls.Add(Me.Label97)
        Me.pnlGeneratingReports.Controls.Add(Me.btnGeneratingReports)
        Me.pnlGeneratingReports.Controls.Add(Me.LabelControl20)
        Me.pnlGeneratingReports.Controls.Add(Me.Label89)
        Me.pnlGeneratingReports.Controls.Add(Me.rtbGeneratingReports)
        Me.pnlGeneratingReports.Location = New System.Drawing.Point(168, 1)
        Me.pnlGeneratingReports.Name = bt.ant(865341485)
        Me.pnlGeneratingReports.Size = New System.Drawing.Size(451, 455)
        Me.pnlGeneratingReports.TabIndex = 42
        Me.pnlGeneratingReports.Text = bt.ant(865398439)
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(50, 92)
        Me.Label94.Name = bt.ant(865341526)
        Me.Label94.Size = New System.Drawing.Size(66, 17)
        Me.Label94.TabIndex = 32
        Me.Label94.Text = bt.ant(865341508)
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(50, 114)
        Me.Label95.Name = bt.ant(865341545)
        Me.Label95.Size = New System.Drawing.Size(68, 17)
        Me.Label95.TabIndex = 33
        Me.Label95.Text = bt.ant(865341855)
        '
        'Label96
        '
        Me.Label96.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.Red
        Me.Label96.Location = New System.Drawing.Point(257, 128)
        Me.Label96.Name = bt.ant(865341824)
        Me.Label96.Size = New System.Drawing.Size(172, 36)
        Me.Label96.TabIndex = 34
        Me.Label96.Text = bt.ant(865341878)
        '
        'Label97
        '
        Me.Label97.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.Red
        Me.Label97.Location = New System.Drawing.Point(257, 90)
        Me.Label97.Name = bt.ant(865341753)
        Me.Label97.Size = New System.Drawing.Size(172, 39)
        Me.Label97.TabIndex = 35
        Me.Label97.Text = bt.ant(865341743)
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font(bt.ant(865380859), 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Location = New System.Drawing.Point(140, 30)
        Me.LabelControl20.Name = bt.ant(865342142)
        Me.LabelControl20.Size = New System.Drawing.Size(171, 26)
        Me.LabelControl20.TabIndex = 23
        Me.LabelControl20.Text = bt.ant(865398439)
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(22, 67)
        Me.Label89.Name = bt.ant(865342117)
        Me.Label89.Size = New System.Drawing.Size(103, 17)
        Me.Label89.TabIndex = 21
        Me.Label89.Text = bt.ant(865401768)
        '
        'rtbGeneratingReports
        '
        Me.rtbGeneratingReports.AcceptsTab = True
        Me.rtbGeneratingReports.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Standalone
        Me.rtbGeneratingReports.Location = New System.Drawing.Point(14, 168)
        Me.rtbGeneratingReports.Name = bt.ant(865342171)
        Me.rtbGeneratingReports.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Inherit
        Me.rtbGeneratingReports.ReadOnly = True
        Me.rtbGeneratingReports.Size = New System.Drawing.Size(423, 276)
        Me.rtbGeneratingReports.TabIndex = 20
        Me.rtbGeneratingReports.Text = bt.ant(865401852)
        '
        'pnlUsingReportViewer
        '
        Me.pnlUsingReportViewer.Controls.Add(Me.Label90)
        Me.pnlUsingReportViewer.Controls.Add(Me.btnPrintURV)
        Me.pnlUsingReportViewer.Controls.Add(Me.LabelControl22)
        Me.pnlUsingReportViewer.Controls.Add(Me.Label98)
        Me.pnlUsingReportViewer.Controls.Add(Me.rtbUsingReportViewer)
        Me.pnlUsingReportViewer.Controls.Add(Me.Label99)
        Me.pnlUsingReportViewer.Location = New System.Drawing.Point(168, 1)
        Me.pnlUsingReportViewer.Name = bt.ant(865342204)
        Me.pnlUsingReportViewer.Size = New System.Drawing.Size(451, 455)
        Me.pnlUsingReportViewer.TabIndex = 44
        Me.pnlUsingReportViewer.Text = bt.ant(865398478)
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(50, 115)
        Me.Label90.Name = bt.ant(865342177)
        Me.Label90.Size = New System.Drawing.Size(84, 17)
        Me.Label90.TabIndex = 28
        Me.Label90.Text = bt.ant(865341975)
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font(bt.ant(865380859), 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Location = New System.Drawing.Point(136, 30)
        Me.LabelControl22.Name = bt.ant(865342006)
        Me.LabelControl22.Size = New System.Drawing.Size(179, 26)
        Me.LabelControl22.TabIndex = 23
        Me.LabelControl22.Text = bt.ant(865398478)
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(22, 67)
        Me.Label98.Name = bt.ant(865342045)
        Me.Label98.Size = New System.Drawing.Size(103, 17)
        Me.Label98.TabIndex = 21
        Me.Label98.Text = bt.ant(865401768)
        '
        'rtbUsingReportViewer
        '
        Me.rtbUsingReportViewer.AcceptsTab = True
        Me.rtbUsingReportViewer.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Standalone
        Me.rtbUsingReportViewer.Location = New System.Drawing.Point(14, 168)
        Me.rtbUsingReportViewer.Name = bt.ant(865342035)
        Me.rtbUsingReportViewer.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Inherit
        Me.rtbUsingReportViewer.ReadOnly = True
        Me.rtbUsingReportViewer.Size = New System.Drawing.Size(423, 276)
        Me.rtbUsingReportViewer.TabIndex = 20
        Me.rtbUsingReportViewer.Text = bt.ant(865401852)
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(49, 92)
        Me.Label99.Name = bt.ant(865342068)
        Me.Label99.Size = New System.Drawing.Size(127, 17)
        Me.Label99.TabIndex = 17
        Me.Label99.Text = bt.ant(865342058)
        '
        'pnlAddingTemplates
        '
        Me.pnlAddingTemplates.Controls.Add(Me.Label100)
        Me.pnlAddingTemplates.Controls.Add(Me.btnPrintAddTemplates)
        Me.pnlAddingTemplates.Controls.Add(Me.LabelControl23)
        Me.pnlAddingTemplates.Controls.Add(Me.Label101)
        Me.pnlAddingTemplates.Controls.Add(Me.rtbAddingTemplates)
        Me.pnlAddingTemplates.Controls.Add(Me.Label102)
        Me.pnlAddingTemplates.Location = New System.Drawing.Point(168, 1)
        Me.pnlAddingTemplates.Name = bt.ant(865342389)
        Me.pnlAddingTemplates.Size = New System.Drawing.Size(451, 455)
        Me.pnlAddingTemplates.TabIndex = 45
        Me.pnlAddingTemplates.Text = bt.ant(865398289)
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(50, 115)
        Me.Label100.Name = bt.ant(865342428)
        Me.Label100.Size = New System.Drawing.Size(123, 17)
        Me.Label100.TabIndex = 28
        Me.Label100.Text = bt.ant(865342413)
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font(bt.ant(865380859), 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.Location = New System.Drawing.Point(146, 30)
        Me.LabelControl23.Name = bt.ant(865342434)
        Me.LabelControl23.Size = New System.Drawing.Size(158, 26)
        Me.LabelControl23.TabIndex = 23
        Me.LabelControl23.Text = bt.ant(865398289)
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(22, 67)
        Me.Label101.Name = bt.ant(865342217)
        Me.Label101.Size = New System.Drawing.Size(103, 17)
        Me.Label101.TabIndex = 21
        Me.Label101.Text = bt.ant(865401768)
        '
        'rtbAddingTemplates
        '
        Me.rtbAddingTemplates.AcceptsTab = True
        Me.rtbAddingTemplates.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Standalone
        Me.rtbAddingTemplates.Location = New System.Drawing.Point(14, 168)
        Me.rtbAddingTemplates.Name = bt.ant(865342270)
        Me.rtbAddingTemplates.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Inherit
        Me.rtbAddingTemplates.ReadOnly = True
        Me.rtbAddingTemplates.Size = New System.Drawing.Size(423, 276)
        Me.rtbAddingTemplates.TabIndex = 20
        Me.rtbAddingTemplates.Text = bt.ant(865401852)
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(49, 92)
        Me.Label102.Name = bt.ant(865342241)
        Me.Label102.Size = New System.Drawing.Size(136, 17)
        Me.Label102.TabIndex = 17
        Me.Label102.Text = bt.ant(865342294)
        '
        'pnlTechnicalInfo
        '
        Me.pnlTechnicalInfo.Controls.Add(Me.TabTechInfo)
        Me.pnlTechnicalInfo.Controls.Add(Me.rtbTechnicalInformation)
        Me.pnlTechnicalInfo.Controls.Add(Me.rtbCopyTechInfo)
        Me.pnlTechnicalInfo.Controls.Add(Me.btnPrintTechnicalInfo)
        Me.pnlTechnicalInfo.Controls.Add(Me.LabelControl24)
        Me.pnlTechnicalInfo.Controls.Add(Me.Label105)
        Me.pnlTechnicalInfo.Location = New System.Drawing.Point(168, 1)
        Me.pnlTechnicalInfo.Name = bt.ant(865342307)
        Me.pnlTechnicalInfo.Size = New System.Drawing.Size(451, 455)
        Me.pnlTechnicalInfo.TabIndex = 46
        Me.pnlTechnicalInfo.Text = bt.ant(865398986)
        '
        'TabTechInfo
        '
        Me.TabTechInfo.Location = New System.Drawing.Point(9, 129)
        Me.TabTechInfo.Name = bt.ant(865342600)
        Me.TabTechInfo.SelectedTabPage = Me.TabPageApp
        Me.TabTechInfo.Size = New System.Drawing.Size(433, 317)
        Me.TabTechInfo.TabIndex = 33
        Me.TabTechInfo.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPageApp, Me.TabDetails, Me.TabTimeDate, Me.TabFileSystem, Me.TabKeyboard, Me.TabMouse, Me.TabNetwork, Me.TabPorts, Me.TabScreen})
        '
        'TabPageApp
        '
        Me.TabPageApp.AutoScroll = True
        Me.TabPageApp.Controls.Add(Me.XtraScrollableControl1)
        Me.TabPageApp.Name = bt.ant(865342650)
        Me.TabPageApp.Size = New System.Drawing.Size(424, 286)
        Me.TabPageApp.Text = bt.ant(865342629)
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.lblWorkingSet)
        Me.XtraScrollableControl1.Controls.Add(Me.Label114)
        Me.XtraScrollableControl1.Controls.Add(Me.lblDirPath)
        Me.XtraScrollableControl1.Controls.Add(Me.Label112)
        Me.XtraScrollableControl1.Controls.Add(Me.lblUCVersion)
        Me.XtraScrollableControl1.Controls.Add(Me.Label104)
        Me.XtraScrollableControl1.Controls.Add(Me.lblCompiledOn)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl1.Name = bt.ant(865342679)
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(424, 286)
        Me.XtraScrollableControl1.TabIndex = 51
        '
        'lblWorkingSet
        '
        Me.lblWorkingSet.AutoSize = True
        Me.lblWorkingSet.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWorkingSet.Location = New System.Drawing.Point(192, 149)
        Me.lblWorkingSet.Name = bt.ant(865342714)
        Me.lblWorkingSet.Size = New System.Drawing.Size(74, 17)
        Me.lblWorkingSet.TabIndex = 66
        Me.lblWorkingSet.Text = bt.ant(865342694)
        Me.lblWorkingSet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.Location = New System.Drawing.Point(6, 149)
        Me.Label114.Name = bt.ant(865342481)
        Me.Label114.Size = New System.Drawing.Size(78, 17)
        Me.Label114.TabIndex = 65
        Me.Label114.Text = bt.ant(865342470)
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDirPath
        '
        Me.lblDirPath.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDirPath.Location = New System.Drawing.Point(6, 90)
        Me.lblDirPath.Name = bt.ant(865342512)
        Me.lblDirPath.Size = New System.Drawing.Size(418, 51)
        Me.lblDirPath.TabIndex = 64
        Me.lblDirPath.Text = bt.ant(865342499)
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.Location = New System.Drawing.Point(6, 71)
        Me.Label112.Name = bt.ant(865342538)
        Me.Label112.Size = New System.Drawing.Size(95, 17)
        Me.Label112.TabIndex = 63
        Me.Label112.Text = bt.ant(865342587)
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUCVersion
        '
        Me.lblUCVersion.AutoSize = True
        Me.lblUCVersion.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUCVersion.Location = New System.Drawing.Point(192, 43)
        Me.lblUCVersion.Name = bt.ant(865342561)
        Me.lblUCVersion.Size = New System.Drawing.Size(66, 17)
        Me.lblUCVersion.TabIndex = 54
        Me.lblUCVersion.Text = bt.ant(865342866)
        Me.lblUCVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(6, 43)
        Me.Label104.Name = bt.ant(865342850)
        Me.Label104.Size = New System.Drawing.Size(170, 17)
        Me.Label104.TabIndex = 53
        Me.Label104.Text = bt.ant(865342899)
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCompiledOn
        '
        Me.lblCompiledOn.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompiledOn.Location = New System.Drawing.Point(3, 9)
        Me.lblCompiledOn.Name = bt.ant(865342924)
        Me.lblCompiledOn.Size = New System.Drawing.Size(419, 19)
        Me.lblCompiledOn.TabIndex = 52
        Me.lblCompiledOn.Text = bt.ant(865342968)
        Me.lblCompiledOn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabDetails
        '
        Me.TabDetails.Appearance.PageClient.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabDetails.Appearance.PageClient.Options.UseForeColor = True
        Me.TabDetails.AutoScroll = True
        Me.TabDetails.Controls.Add(Me.XtraScrollableControl2)
        Me.TabDetails.Name = bt.ant(865342741)
        Me.TabDetails.Size = New System.Drawing.Size(424, 286)
        Me.TabDetails.Text = bt.ant(865383148)
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.lblLanguage)
        Me.XtraScrollableControl2.Controls.Add(Me.Label127)
        Me.XtraScrollableControl2.Controls.Add(Me.lblVersion)
        Me.XtraScrollableControl2.Controls.Add(Me.Label126)
        Me.XtraScrollableControl2.Controls.Add(Me.lblPlatform)
        Me.XtraScrollableControl2.Controls.Add(Me.Label120)
        Me.XtraScrollableControl2.Controls.Add(Me.lblTVM)
        Me.XtraScrollableControl2.Controls.Add(Me.Label116)
        Me.XtraScrollableControl2.Controls.Add(Me.lblTPM)
        Me.XtraScrollableControl2.Controls.Add(Me.Label118)
        Me.XtraScrollableControl2.Controls.Add(Me.lblAVM)
        Me.XtraScrollableControl2.Controls.Add(Me.Label113)
        Me.XtraScrollableControl2.Controls.Add(Me.lblOSFullName)
        Me.XtraScrollableControl2.Controls.Add(Me.Label106)
        Me.XtraScrollableControl2.Controls.Add(Me.lblOSName)
        Me.XtraScrollableControl2.Controls.Add(Me.lblAPM)
        Me.XtraScrollableControl2.Controls.Add(Me.Label122)
        Me.XtraScrollableControl2.Controls.Add(Me.Label124)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl2.Name = bt.ant(865342724)
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(424, 286)
        Me.XtraScrollableControl2.TabIndex = 52
        '
        'lblLanguage
        '
        Me.lblLanguage.AutoSize = True
        Me.lblLanguage.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLanguage.Location = New System.Drawing.Point(192, 262)
        Me.lblLanguage.Name = bt.ant(865342763)
        Me.lblLanguage.Size = New System.Drawing.Size(57, 17)
        Me.lblLanguage.TabIndex = 81
        Me.lblLanguage.Text = bt.ant(865371872)
        Me.lblLanguage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.Location = New System.Drawing.Point(6, 262)
        Me.Label127.Name = bt.ant(865342805)
        Me.Label127.Size = New System.Drawing.Size(106, 17)
        Me.Label127.TabIndex = 80
        Me.Label127.Text = bt.ant(865342794)
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
