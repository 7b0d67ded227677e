Partial Class Help
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim CharStyle4 As ExtRTB.AdvRTB.CharStyle = New ExtRTB.AdvRTB.CharStyle
        Dim ParaLineSpacing5 As ExtRTB.AdvRTB.ParaLineSpacing = New ExtRTB.AdvRTB.ParaLineSpacing
        Dim ParaListStyle5 As ExtRTB.AdvRTB.ParaListStyle = New ExtRTB.AdvRTB.ParaListStyle
        'lblWidth
        '
        Me.lblWidth.TabIndex = 117
        Me.lblWidth.Text = bt.ant(865345580)
        Me.lblWidth.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHeight
        '
        Me.lblHeight.AutoSize = True
        Me.lblHeight.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeight.Location = New System.Drawing.Point(188, 346)
        Me.lblHeight.Name = bt.ant(865345568)
        Me.lblHeight.Size = New System.Drawing.Size(45, 17)
        Me.lblHeight.TabIndex = 116
        Me.lblHeight.Text = bt.ant(865345616)
        Me.lblHeight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblY
        '
        Me.lblY.AutoSize = True
        Me.lblY.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblY.Location = New System.Drawing.Point(188, 322)
        Me.lblY.Name = bt.ant(865345607)
        Me.lblY.Size = New System.Drawing.Size(16, 17)
        Me.lblY.TabIndex = 115
        Me.lblY.Text = bt.ant(865345656)
        Me.lblY.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblX
        '
        Me.lblX.AutoSize = True
        Me.lblX.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblX.Location = New System.Drawing.Point(188, 298)
        Me.lblX.Name = bt.ant(865345648)
        Me.lblX.Size = New System.Drawing.Size(17, 17)
        Me.lblX.TabIndex = 114
        Me.lblX.Text = bt.ant(865345637)
        Me.lblX.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRight
        '
        Me.lblRight.AutoSize = True
        Me.lblRight.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRight.Location = New System.Drawing.Point(188, 274)
        Me.lblRight.Name = bt.ant(865345949)
        Me.lblRight.Size = New System.Drawing.Size(37, 17)
        Me.lblRight.TabIndex = 113
        Me.lblRight.Text = bt.ant(865345938)
        Me.lblRight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label163.Location = New System.Drawing.Point(1, 394)
        Me.Label163.Name = bt.ant(865345926)
        Me.Label163.Size = New System.Drawing.Size(59, 17)
        Me.Label163.TabIndex = 112
        Me.Label163.Text = bt.ant(865345975)
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIsEmpty
        '
        Me.lblIsEmpty.AutoSize = True
        Me.lblIsEmpty.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIsEmpty.Location = New System.Drawing.Point(187, 394)
        Me.lblIsEmpty.Name = bt.ant(865345956)
        Me.lblIsEmpty.Size = New System.Drawing.Size(55, 17)
        Me.lblIsEmpty.TabIndex = 111
        Me.lblIsEmpty.Text = bt.ant(865346007)
        Me.lblIsEmpty.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.Location = New System.Drawing.Point(1, 370)
        Me.Label166.Name = bt.ant(865345989)
        Me.Label166.Size = New System.Drawing.Size(46, 17)
        Me.Label166.TabIndex = 110
        Me.Label166.Text = bt.ant(865346042)
        Me.Label166.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.Location = New System.Drawing.Point(1, 346)
        Me.Label168.Name = bt.ant(865346025)
        Me.Label168.Size = New System.Drawing.Size(49, 17)
        Me.Label168.TabIndex = 108
        Me.Label168.Text = bt.ant(865345822)
        Me.Label168.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label170.Location = New System.Drawing.Point(1, 322)
        Me.Label170.Name = bt.ant(865345804)
        Me.Label170.Size = New System.Drawing.Size(20, 17)
        Me.Label170.TabIndex = 106
        Me.Label170.Text = bt.ant(865345853)
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.Location = New System.Drawing.Point(-1, 401)
        Me.Label162.Name = bt.ant(865345844)
        Me.Label162.Size = New System.Drawing.Size(11, 17)
        Me.Label162.TabIndex = 104
        Me.Label162.Text = bt.ant(865389047)
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label162.Visible = False
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.Location = New System.Drawing.Point(2, 298)
        Me.Label149.Name = bt.ant(865345829)
        Me.Label149.Size = New System.Drawing.Size(21, 17)
        Me.Label149.TabIndex = 103
        Me.Label149.Text = bt.ant(865345882)
        Me.Label149.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label152.Location = New System.Drawing.Point(2, 274)
        Me.Label152.Name = bt.ant(865345869)
        Me.Label152.Size = New System.Drawing.Size(41, 17)
        Me.Label152.TabIndex = 101
        Me.Label152.Text = bt.ant(865345858)
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.Location = New System.Drawing.Point(2, 250)
        Me.Label154.Name = bt.ant(865345905)
        Me.Label154.Size = New System.Drawing.Size(37, 17)
        Me.Label154.TabIndex = 99
        Me.Label154.Text = bt.ant(865345894)
        Me.Label154.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLeft
        '
        Me.lblLeft.AutoSize = True
        Me.lblLeft.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeft.Location = New System.Drawing.Point(188, 250)
        Me.lblLeft.Name = bt.ant(865346202)
        Me.lblLeft.Size = New System.Drawing.Size(33, 17)
        Me.lblLeft.TabIndex = 98
        Me.lblLeft.Text = bt.ant(865346184)
        Me.lblLeft.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label156.Location = New System.Drawing.Point(2, 226)
        Me.Label156.Name = bt.ant(865346237)
        Me.Label156.Size = New System.Drawing.Size(52, 17)
        Me.Label156.TabIndex = 97
        Me.Label156.Text = bt.ant(865346226)
        Me.Label156.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBottom
        '
        Me.lblBottom.AutoSize = True
        Me.lblBottom.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBottom.Location = New System.Drawing.Point(188, 226)
        Me.lblBottom.Name = bt.ant(865346208)
        Me.lblBottom.Size = New System.Drawing.Size(48, 17)
        Me.lblBottom.TabIndex = 96
        Me.lblBottom.Text = bt.ant(865346256)
        Me.lblBottom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label158.Location = New System.Drawing.Point(2, 202)
        Me.Label158.Name = bt.ant(865346247)
        Me.Label158.Size = New System.Drawing.Size(32, 17)
        Me.Label158.TabIndex = 95
        Me.Label158.Text = bt.ant(865346292)
        Me.Label158.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTop
        '
        Me.lblTop.AutoSize = True
        Me.lblTop.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTop.Location = New System.Drawing.Point(188, 202)
        Me.lblTop.Name = bt.ant(865346281)
        Me.lblTop.Size = New System.Drawing.Size(28, 17)
        Me.lblTop.TabIndex = 94
        Me.lblTop.Text = bt.ant(865346076)
        Me.lblTop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.Location = New System.Drawing.Point(4, 183)
        Me.Label160.Name = bt.ant(865346070)
        Me.Label160.Size = New System.Drawing.Size(84, 17)
        Me.Label160.TabIndex = 93
        Me.Label160.Text = bt.ant(865346055)
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.Location = New System.Drawing.Point(4, 152)
        Me.Label147.Name = bt.ant(865346096)
        Me.Label147.Size = New System.Drawing.Size(54, 17)
        Me.Label147.TabIndex = 92
        Me.Label147.Text = bt.ant(865346081)
        Me.Label147.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPrimary
        '
        Me.lblPrimary.AutoSize = True
        Me.lblPrimary.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrimary.Location = New System.Drawing.Point(190, 152)
        Me.lblPrimary.Name = bt.ant(865346134)
        Me.lblPrimary.Size = New System.Drawing.Size(50, 17)
        Me.lblPrimary.TabIndex = 91
        Me.lblPrimary.Text = bt.ant(865346113)
        Me.lblPrimary.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.Location = New System.Drawing.Point(4, 128)
        Me.Label143.Name = bt.ant(865346167)
        Me.Label143.Size = New System.Drawing.Size(77, 17)
        Me.Label143.TabIndex = 90
        Me.Label143.Text = bt.ant(865346148)
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRightBound
        '
        Me.lblRightBound.AutoSize = True
        Me.lblRightBound.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRightBound.Location = New System.Drawing.Point(190, 128)
        Me.lblRightBound.Name = bt.ant(865346449)
        Me.lblRightBound.Size = New System.Drawing.Size(69, 17)
        Me.lblRightBound.TabIndex = 89
        Me.lblRightBound.Text = bt.ant(865346493)
        Me.lblRightBound.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.Location = New System.Drawing.Point(4, 104)
        Me.Label141.Name = bt.ant(865346476)
        Me.Label141.Size = New System.Drawing.Size(73, 17)
        Me.Label141.TabIndex = 88
        Me.Label141.Text = bt.ant(865346525)
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLeftBound
        '
        Me.lblLeftBound.AutoSize = True
        Me.lblLeftBound.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeftBound.Location = New System.Drawing.Point(190, 104)
        Me.lblLeftBound.Name = bt.ant(865346511)
        Me.lblLeftBound.Size = New System.Drawing.Size(65, 17)
        Me.lblLeftBound.TabIndex = 87
        Me.lblLeftBound.Text = bt.ant(865346552)
        Me.lblLeftBound.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(4, 80)
        Me.Label103.Name = bt.ant(865346536)
        Me.Label103.Size = New System.Drawing.Size(88, 17)
        Me.Label103.TabIndex = 86
        Me.Label103.Text = bt.ant(865346329)
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBottomBound
        '
        Me.lblBottomBound.AutoSize = True
        Me.lblBottomBound.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBottomBound.Location = New System.Drawing.Point(190, 80)
        Me.lblBottomBound.Name = bt.ant(865346309)
        Me.lblBottomBound.Size = New System.Drawing.Size(80, 17)
        Me.lblBottomBound.TabIndex = 85
        Me.lblBottomBound.Text = bt.ant(865346352)
        Me.lblBottomBound.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.Location = New System.Drawing.Point(4, 56)
        Me.Label137.Name = bt.ant(865346338)
        Me.Label137.Size = New System.Drawing.Size(68, 17)
        Me.Label137.TabIndex = 84
        Me.Label137.Text = bt.ant(865346387)
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTopBound
        '
        Me.lblTopBound.AutoSize = True
        Me.lblTopBound.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTopBound.Location = New System.Drawing.Point(190, 56)
        Me.lblTopBound.Name = bt.ant(865346370)
        Me.lblTopBound.Size = New System.Drawing.Size(60, 17)
        Me.lblTopBound.TabIndex = 83
        Me.lblTopBound.Text = bt.ant(865346412)
        Me.lblTopBound.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.Location = New System.Drawing.Point(6, 37)
        Me.Label161.Name = bt.ant(865346717)
        Me.Label161.Size = New System.Drawing.Size(76, 17)
        Me.Label161.TabIndex = 82
        Me.Label161.Text = bt.ant(865346706)
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBitsPerPixel
        '
        Me.lblBitsPerPixel.AutoSize = True
        Me.lblBitsPerPixel.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBitsPerPixel.Location = New System.Drawing.Point(192, 11)
        Me.lblBitsPerPixel.Name = bt.ant(865346748)
        Me.lblBitsPerPixel.Size = New System.Drawing.Size(77, 17)
        Me.lblBitsPerPixel.TabIndex = 56
        Me.lblBitsPerPixel.Text = bt.ant(865346730)
        Me.lblBitsPerPixel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.Location = New System.Drawing.Point(6, 11)
        Me.Label164.Name = bt.ant(865346775)
        Me.Label164.Size = New System.Drawing.Size(89, 17)
        Me.Label164.TabIndex = 55
        Me.Label164.Text = bt.ant(865346756)
        Me.Label164.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rtbTechnicalInformation
        '
        Me.rtbTechnicalInformation.BackColor = System.Drawing.Color.White
        Me.rtbTechnicalInformation.Location = New System.Drawing.Point(5, 24)
        Me.rtbTechnicalInformation.Name = bt.ant(865346802)
        Me.rtbTechnicalInformation.PrinterSettings = Nothing
        Me.rtbTechnicalInformation.ReadOnly = True
        CharStyle4.Bold = False
        CharStyle4.Italic = False
        CharStyle4.Link = False
        CharStyle4.Strikeout = False
        CharStyle4.Underline = False
        Me.rtbTechnicalInformation.SelectionCharStyle = CharStyle4
        Me.rtbTechnicalInformation.SelectionFont2 = New System.Drawing.Font(bt.ant(865379670), 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        ParaLineSpacing5.ExactSpacing = 0
        ParaLineSpacing5.SpacingStyle = ExtRTB.AdvRTB.ParaLineSpacing.LineSpacingStyle.MultipleLines
        Me.rtbTechnicalInformation.SelectionLineSpacing = ParaLineSpacing5
        ParaListStyle5.BulletCharCode = CType(0, Short)
        ParaListStyle5.NumberingStart = CType(0, Short)
        ParaListStyle5.Style = ExtRTB.AdvRTB.ParaListStyle.ListStyle.NoBullet
        ParaListStyle5.Type = ExtRTB.AdvRTB.ParaListStyle.ListType.NoList
        Me.rtbTechnicalInformation.SelectionListType = ParaListStyle5
        Me.rtbTechnicalInformation.SelectionSpaceAfter = 0
        Me.rtbTechnicalInformation.SelectionSpaceBefore = 0
        Me.rtbTechnicalInformation.SelectionSubScript = False
        Me.rtbTechnicalInformation.SelectionSuperScript = False
        Me.rtbTechnicalInformation.Size = New System.Drawing.Size(62, 26)
        Me.rtbTechnicalInformation.TabIndex = 32
        Me.rtbTechnicalInformation.Text = String.Empty
        Me.rtbTechnicalInformation.Visible = False
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font(bt.ant(865380859), 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.Location = New System.Drawing.Point(127, 30)
        Me.LabelControl24.Name = bt.ant(865346576)
        Me.LabelControl24.Size = New System.Drawing.Size(196, 26)
        Me.LabelControl24.TabIndex = 23
        Me.LabelControl24.Text = bt.ant(865398986)
        '
        'Label105
        '
        Me.Label105.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(62, 69)
        Me.Label105.Name = bt.ant(865346623)
        Me.Label105.Size = New System.Drawing.Size(326, 44)
        Me.Label105.TabIndex = 17
        Me.Label105.Text = bt.ant(865346604)
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlUsingExtraTags
        '
        Me.pnlUsingExtraTags.Controls.Add(Me.Label157)
        Me.pnlUsingExtraTags.Controls.Add(Me.btnPrintExtraTags)
        Me.pnlUsingExtraTags.Controls.Add(Me.LabelControl26)
        Me.pnlUsingExtraTags.Controls.Add(Me.Label159)
        Me.pnlUsingExtraTags.Controls.Add(Me.rtbUsingExtraTags)
        Me.pnlUsingExtraTags.Controls.Add(Me.Label165)
        Me.pnlUsingExtraTags.Location = New System.Drawing.Point(168, 1)
        Me.pnlUsingExtraTags.Name = bt.ant(865346945)
        Me.pnlUsingExtraTags.Size = New System.Drawing.Size(451, 455)
        Me.pnlUsingExtraTags.TabIndex = 48
        Me.pnlUsingExtraTags.Text = bt.ant(865398334)
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label157.Location = New System.Drawing.Point(50, 115)
        Me.Label157.Name = bt.ant(865346985)
        Me.Label157.Size = New System.Drawing.Size(111, 17)
        Me.Label157.TabIndex = 28
        Me.Label157.Text = bt.ant(865347038)
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font(bt.ant(865380859), 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.Location = New System.Drawing.Point(148, 30)
        Me.LabelControl26.Name = bt.ant(865347059)
        Me.LabelControl26.Size = New System.Drawing.Size(154, 26)
        Me.LabelControl26.TabIndex = 23
        Me.LabelControl26.Text = bt.ant(865398334)
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.Location = New System.Drawing.Point(22, 67)
        Me.Label159.Name = bt.ant(865346846)
        Me.Label159.Size = New System.Drawing.Size(103, 17)
        Me.Label159.TabIndex = 21
        Me.Label159.Text = bt.ant(865401768)
        '
        'rtbUsingExtraTags
        '
        Me.rtbUsingExtraTags.AcceptsTab = True
        Me.rtbUsingExtraTags.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Standalone
        Me.rtbUsingExtraTags.Location = New System.Drawing.Point(14, 168)
        Me.rtbUsingExtraTags.Name = bt.ant(865346831)
        Me.rtbUsingExtraTags.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Inherit
        Me.rtbUsingExtraTags.ReadOnly = True
        Me.rtbUsingExtraTags.Size = New System.Drawing.Size(423, 276)
        Me.rtbUsingExtraTags.TabIndex = 20
        Me.rtbUsingExtraTags.Text = bt.ant(865401852)
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.Location = New System.Drawing.Point(49, 92)
        Me.Label165.Name = bt.ant(865346871)
        Me.Label165.Size = New System.Drawing.Size(138, 17)
        Me.Label165.TabIndex = 17
        Me.Label165.Text = bt.ant(865346852)
        '
        'pnlUsingTemplateEditor
        '
        Me.pnlUsingTemplateEditor.Controls.Add(Me.Label167)
        Me.pnlUsingTemplateEditor.Controls.Add(Me.btnPrintUsingEditor)
        Me.pnlUsingTemplateEditor.Controls.Add(Me.LabelControl27)
        Me.pnlUsingTemplateEditor.Controls.Add(Me.Label169)
        Me.pnlUsingTemplateEditor.Controls.Add(Me.rtbUsingTemplateEditor)
        Me.pnlUsingTemplateEditor.Controls.Add(Me.Label171)
        Me.pnlUsingTemplateEditor.Location = New System.Drawing.Point(168, 1)
        Me.pnlUsingTemplateEditor.Name = bt.ant(865346929)
        Me.pnlUsingTemplateEditor.Size = New System.Drawing.Size(451, 455)
        Me.pnlUsingTemplateEditor.TabIndex = 49
        Me.pnlUsingTemplateEditor.Text = bt.ant(865398311)
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.Location = New System.Drawing.Point(50, 115)
        Me.Label167.Name = bt.ant(865347220)
        Me.Label167.Size = New System.Drawing.Size(84, 17)
        Me.Label167.TabIndex = 28
        Me.Label167.Text = bt.ant(865341975)
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.Font = New System.Drawing.Font(bt.ant(865380859), 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl27.Appearance.Options.UseFont = True
        Me.LabelControl27.Location = New System.Drawing.Point(127, 30)
        Me.LabelControl27.Name = bt.ant(865347205)
        Me.LabelControl27.Size = New System.Drawing.Size(196, 26)
        Me.LabelControl27.TabIndex = 23
        Me.LabelControl27.Text = bt.ant(865398311)
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label169.Location = New System.Drawing.Point(22, 67)
        Me.Label169.Name = bt.ant(865347248)
        Me.Label169.Size = New System.Drawing.Size(103, 17)
        Me.Label169.TabIndex = 21
        Me.Label169.Text = bt.ant(865401768)
        '
        'rtbUsingTemplateEditor
        '
        Me.rtbUsingTemplateEditor.AcceptsTab = True
        Me.rtbUsingTemplateEditor.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Standalone
        Me.rtbUsingTemplateEditor.Location = New System.Drawing.Point(14, 168)
        Me.rtbUsingTemplateEditor.Name = bt.ant(865347233)
        Me.rtbUsingTemplateEditor.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Inherit
        Me.rtbUsingTemplateEditor.ReadOnly = True
        Me.rtbUsingTemplateEditor.Size = New System.Drawing.Size(423, 276)
        Me.rtbUsingTemplateEditor.TabIndex = 20
        Me.rtbUsingTemplateEditor.Text = bt.ant(865401852)
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label171.Location = New System.Drawing.Point(49, 92)
        Me.Label171.Name = bt.ant(865347268)
        Me.Label171.Size = New System.Drawing.Size(127, 17)
        Me.Label171.TabIndex = 17
        Me.Label171.Text = bt.ant(865342058)
        '
        'pnlChangingSettings
        '
        Me.pnlChangingSettings.Controls.Add(Me.btnPrintChangeSettings)
        Me.pnlChangingSettings.Controls.Add(Me.LabelControl28)
        Me.pnlChangingSettings.Controls.Add(Me.Label173)
        Me.pnlChangingSettings.Controls.Add(Me.rtbChangingSettings)
        Me.pnlChangingSettings.Controls.Add(Me.Label174)
        Me.pnlChangingSettings.Location = New System.Drawing.Point(168, 1)
        Me.pnlChangingSettings.Name = bt.ant(865347317)
        Me.pnlChangingSettings.Size = New System.Drawing.Size(451, 455)
        Me.pnlChangingSettings.TabIndex = 50
        Me.pnlChangingSettings.Text = bt.ant(865398386)
        '
        'LabelControl28
        '
        Me.LabelControl28.Appearance.Font = New System.Drawing.Font(bt.ant(865380859), 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl28.Appearance.Options.UseFont = True
        Me.LabelControl28.Location = New System.Drawing.Point(147, 30)
        Me.LabelControl28.Name = bt.ant(865347103)
        Me.LabelControl28.Size = New System.Drawing.Size(156, 26)
        Me.LabelControl28.TabIndex = 23
        Me.LabelControl28.Text = bt.ant(865398386)
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label173.Location = New System.Drawing.Point(22, 67)
        Me.Label173.Name = bt.ant(865347082)
        Me.Label173.Size = New System.Drawing.Size(103, 17)
        Me.Label173.TabIndex = 21
        Me.Label173.Text = bt.ant(865401768)
        '
        'rtbChangingSettings
        '
        Me.rtbChangingSettings.AcceptsTab = True
        Me.rtbChangingSettings.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Standalone
        Me.rtbChangingSettings.Location = New System.Drawing.Point(14, 168)
        Me.rtbChangingSettings.Name = bt.ant(865347131)
        Me.rtbChangingSettings.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Inherit
        Me.rtbChangingSettings.ReadOnly = True
        Me.rtbChangingSettings.Size = New System.Drawing.Size(423, 276)
        Me.rtbChangingSettings.TabIndex = 20
        Me.rtbChangingSettings.Text = bt.ant(865401852)
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label174.Location = New System.Drawing.Point(49, 92)
        Me.Label174.Name = bt.ant(865347165)
        Me.Label174.Size = New System.Drawing.Size(146, 17)
        Me.Label174.TabIndex = 17
        Me.Label174.Text = bt.ant(865347154)
        '
        'pnlImportExportSettings
        '
        Me.pnlImportExportSettings.Controls.Add(Me.Label176)
        Me.pnlImportExportSettings.Controls.Add(Me.btnPrintIE)
        Me.pnlImportExportSettings.Controls.Add(Me.LabelControl29)
        Me.pnlImportExportSettings.Controls.Add(Me.Label172)
        Me.pnlImportExportSettings.Controls.Add(Me.rtbImportExportSettings)
        Me.pnlImportExportSettings.Controls.Add(Me.Label175)
        Me.pnlImportExportSettings.Location = New System.Drawing.Point(168, 1)
        Me.pnlImportExportSettings.Name = bt.ant(865347483)
        Me.pnlImportExportSettings.Size = New System.Drawing.Size(451, 455)
        Me.pnlImportExportSettings.TabIndex = 51
        Me.pnlImportExportSettings.Text = bt.ant(865398682)
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label176.Location = New System.Drawing.Point(48, 114)
        Me.Label176.Name = bt.ant(865347513)
        Me.Label176.Size = New System.Drawing.Size(124, 17)
        Me.Label176.TabIndex = 28
        Me.Label176.Text = bt.ant(865347502)
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.Font = New System.Drawing.Font(bt.ant(865380859), 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl29.Appearance.Options.UseFont = True
        Me.LabelControl29.Location = New System.Drawing.Point(102, 30)
        Me.LabelControl29.Name = bt.ant(865347583)
        Me.LabelControl29.Size = New System.Drawing.Size(246, 26)
        Me.LabelControl29.TabIndex = 23
        Me.LabelControl29.Text = bt.ant(865398682)
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label172.Location = New System.Drawing.Point(22, 67)
        Me.Label172.Name = bt.ant(865347562)
        Me.Label172.Size = New System.Drawing.Size(103, 17)
        Me.Label172.TabIndex = 21
        Me.Label172.Text = bt.ant(865401768)
        '
        'rtbImportExportSettings
        '
        Me.rtbImportExportSettings.AcceptsTab = True
        Me.rtbImportExportSettings.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Standalone
        Me.rtbImportExportSettings.Location = New System.Drawing.Point(14, 168)
        Me.rtbImportExportSettings.Name = bt.ant(865347355)
        Me.rtbImportExportSettings.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Inherit
        Me.rtbImportExportSettings.ReadOnly = True
        Me.rtbImportExportSettings.Size = New System.Drawing.Size(423, 276)
        Me.rtbImportExportSettings.TabIndex = 20
        Me.rtbImportExportSettings.Text = bt.ant(865401852)
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label175.Location = New System.Drawing.Point(49, 92)
        Me.Label175.Name = bt.ant(865347385)
        Me.Label175.Size = New System.Drawing.Size(124, 17)
        Me.Label175.TabIndex = 17
        Me.Label175.Text = bt.ant(865347374)
        '
        'pnlConversionCodes
        '
        Me.pnlConversionCodes.Controls.Add(Me.Label177)
        Me.pnlConversionCodes.Controls.Add(Me.btnPrintCC)
        Me.pnlConversionCodes.Controls.Add(Me.LabelControl30)
        Me.pnlConversionCodes.Controls.Add(Me.Label178)
        Me.pnlConversionCodes.Controls.Add(Me.rtbConversionCodes)
        Me.pnlConversionCodes.Controls.Add(Me.Label179)
        Me.pnlConversionCodes.Location = New System.Drawing.Point(168, 1)
        Me.pnlConversionCodes.Name = bt.ant(865347455)
        Me.pnlConversionCodes.Size = New System.Drawing.Size(451, 455)
        Me.pnlConversionCodes.TabIndex = 52
        Me.pnlConversionCodes.Text = bt.ant(865382423)
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label177.Location = New System.Drawing.Point(48, 114)
        Me.Label177.Name = bt.ant(865347430)
        Me.Label177.Size = New System.Drawing.Size(99, 17)
        Me.Label177.TabIndex = 28
        Me.Label177.Text = bt.ant(865347735)
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.Font = New System.Drawing.Font(bt.ant(865380859), 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl30.Appearance.Options.UseFont = True
        Me.LabelControl30.Location = New System.Drawing.Point(149, 30)
        Me.LabelControl30.Name = bt.ant(865347756)
        Me.LabelControl30.Size = New System.Drawing.Size(152, 26)
        Me.LabelControl30.TabIndex = 23
        Me.LabelControl30.Text = bt.ant(865382423)
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label178.Location = New System.Drawing.Point(22, 67)
        Me.Label178.Name = bt.ant(865347803)
        Me.Label178.Size = New System.Drawing.Size(103, 17)
        Me.Label178.TabIndex = 21
        Me.Label178.Text = bt.ant(865401768)
        '
        'rtbConversionCodes
        '
        Me.rtbConversionCodes.AcceptsTab = True
        Me.rtbConversionCodes.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Standalone
        Me.rtbConversionCodes.Location = New System.Drawing.Point(14, 168)
        Me.rtbConversionCodes.Name = bt.ant(865347784)
        Me.rtbConversionCodes.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Inherit
        Me.rtbConversionCodes.ReadOnly = True
        Me.rtbConversionCodes.Size = New System.Drawing.Size(423, 276)
        Me.rtbConversionCodes.TabIndex = 20
        Me.rtbConversionCodes.Text = bt.ant(865401852)
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label179.Location = New System.Drawing.Point(49, 92)
        Me.Label179.Name = bt.ant(865347827)
        Me.Label179.Size = New System.Drawing.Size(90, 17)
        Me.Label179.TabIndex = 17
        Me.Label179.Text = bt.ant(865347808)
        '
        'pnlBugReporting
        '
        Me.pnlBugReporting.Controls.Add(Me.btnPrintBR)
        Me.pnlBugReporting.Controls.Add(Me.LabelControl31)
        Me.pnlBugReporting.Controls.Add(Me.Label181)
        Me.pnlBugReporting.Controls.Add(Me.rtbBugReporting)
        Me.pnlBugReporting.Controls.Add(Me.Label182)
        Me.pnlBugReporting.Location = New System.Drawing.Point(168, 1)
        Me.pnlBugReporting.Name = bt.ant(865347647)
        Me.pnlBugReporting.Size = New System.Drawing.Size(451, 455)
        Me.pnlBugReporting.TabIndex = 53
        Me.pnlBugReporting.Text = bt.ant(865398733)
        '
        'LabelControl31
        '
        Me.LabelControl31.Appearance.Font = New System.Drawing.Font(bt.ant(865380859), 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl31.Appearance.Options.UseFont = True
        Me.LabelControl31.Location = New System.Drawing.Point(164, 30)
        Me.LabelControl31.Name = bt.ant(865347621)
        Me.LabelControl31.Size = New System.Drawing.Size(123, 26)
        Me.LabelControl31.TabIndex = 23
        Me.LabelControl31.Text = bt.ant(865398733)
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label181.Location = New System.Drawing.Point(22, 67)
        Me.Label181.Name = bt.ant(865347664)
        Me.Label181.Size = New System.Drawing.Size(103, 17)
        Me.Label181.TabIndex = 21
        Me.Label181.Text = bt.ant(865401768)
        '
        'rtbBugReporting
        '
        Me.rtbBugReporting.AcceptsTab = True
        Me.rtbBugReporting.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Standalone
        Me.rtbBugReporting.Location = New System.Drawing.Point(14, 168)
        Me.rtbBugReporting.Name = bt.ant(865347649)
        Me.rtbBugReporting.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Inherit
        Me.rtbBugReporting.ReadOnly = True
        Me.rtbBugReporting.Size = New System.Drawing.Size(423, 276)
        Me.rtbBugReporting.TabIndex = 20
        Me.rtbBugReporting.Text = bt.ant(865401852)
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label182.Location = New System.Drawing.Point(49, 92)
        Me.Label182.Name = bt.ant(865347695)
        Me.Label182.Size = New System.Drawing.Size(98, 17)
        Me.Label182.TabIndex = 17
    End Sub

End Class
