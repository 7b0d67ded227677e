Partial Class Help
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm
#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Help))
        'Label29
        '
        Me.Label29.TabIndex = 38
        Me.Label29.Text = "Examples:-----"
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Red
        Me.Label24.Location = New System.Drawing.Point(257, 90)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(192, 39)
        Me.Label24.TabIndex = 36
        Me.Label24.Text = "NOTE: Select the relevant unit for each text box. This ensures conversion into t" & _
            "he named SI unit."
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(50, 92)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(156, 17)
        Me.Label27.TabIndex = 35
        Me.Label27.Text = "Select conversion type -----"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(142, 30)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(166, 26)
        Me.LabelControl9.TabIndex = 23
        Me.LabelControl9.Text = " Help Screen"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(22, 67)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(103, 17)
        Me.Label32.TabIndex = 21
        Me.Label32.Text = "Instructions for --"
        '
        'rtbScientific
        '
        Me.rtbScientific.AcceptsTab = True
        Me.rtbScientific.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Standalone
        Me.rtbScientific.Location = New System.Drawing.Point(14, 168)
        Me.rtbScientific.Name = "rtbScientific"
        Me.rtbScientific.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.rtbScientific.ReadOnly = True
        Me.rtbScientific.Size = New System.Drawing.Size(423, 276)
        Me.rtbScientific.TabIndex = 20
        Me.rtbScientific.Text = ""
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label23.Location = New System.Drawing.Point(50, 114)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(186, 17)
        Me.Label23.TabIndex = 37
        Me.Label23.Text = "Select any option from list----"
        '
        'pnlRounding
        '
        Me.pnlRounding.Controls.Add(Me.btnPrintRound)
        Me.pnlRounding.Controls.Add(Me.Label19)
        Me.pnlRounding.Controls.Add(Me.LabelControl10)
        Me.pnlRounding.Controls.Add(Me.Label38)
        Me.pnlRounding.Controls.Add(Me.rtbRounding)
        Me.pnlRounding.Controls.Add(Me.Label14)
        Me.pnlRounding.Controls.Add(Me.Label22)
        Me.pnlRounding.Controls.Add(Me.Label20)
        Me.pnlRounding.Location = New System.Drawing.Point(168, 1)
        Me.pnlRounding.Name = "pnlRounding"
        Me.pnlRounding.Size = New System.Drawing.Size(451, 455)
        Me.pnlRounding.TabIndex = 33
        Me.pnlRounding.Text = "Roundoff"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(52, 92)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(86, 17)
        Me.Label19.TabIndex = 39
        Me.Label19.Text = "Usage-------"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(186, 30)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(79, 26)
        Me.LabelControl10.TabIndex = 23
        Me.LabelControl10.Text = "Roundoff"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(22, 67)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(103, 17)
        Me.Label38.TabIndex = 21
        Me.Label38.Text = "Instructions for --"
        '
        'rtbRounding
        '
        Me.rtbRounding.AcceptsTab = True
        Me.rtbRounding.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Standalone
        Me.rtbRounding.Location = New System.Drawing.Point(14, 168)
        Me.rtbRounding.Name = "rtbRounding"
        Me.rtbRounding.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.rtbRounding.ReadOnly = True
        Me.rtbRounding.Size = New System.Drawing.Size(423, 276)
        Me.rtbRounding.TabIndex = 20
        Me.rtbRounding.Text = ""
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(259, 92)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(192, 54)
        Me.Label14.TabIndex = 41
        Me.Label14.Text = "NOTE: Please see the Options form for Roundoff settings."
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label22.Location = New System.Drawing.Point(52, 136)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(186, 17)
        Me.Label22.TabIndex = 42
        Me.Label22.Text = "Regarding roundoff of numbers------"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(52, 114)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(126, 17)
        Me.Label20.TabIndex = 40
        Me.Label20.Text = "Roundoff function-------"
        '
        'pnlSearched
        '
        Me.pnlSearched.Controls.Add(Me.Label46)
        Me.pnlSearched.Controls.Add(Me.TabControlMain)
        Me.pnlSearched.Controls.Add(Me.LabelControl11)
        Me.pnlSearched.Location = New System.Drawing.Point(168, 1)
        Me.pnlSearched.Name = "pnlSearched"
        Me.pnlSearched.Size = New System.Drawing.Size(451, 455)
        Me.pnlSearched.TabIndex = 24
        Me.pnlSearched.Text = "Search Results"
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(16, 66)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(415, 37)
        Me.Label46.TabIndex = 25
        Me.Label46.Text = "OOPS!! No words were found starting with the string given by you."
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabControlMain
        '
        Me.TabControlMain.HeaderOrientation = DevExpress.XtraTab.TabOrientation.Horizontal
        Me.TabControlMain.Images = Me.imgMain
        Me.TabControlMain.Location = New System.Drawing.Point(5, 120)
        Me.TabControlMain.Name = "TabControlMain"
        Me.TabControlMain.SelectedTabPage = Me.LinkPage1
        Me.TabControlMain.Size = New System.Drawing.Size(442, 332)
        Me.TabControlMain.TabIndex = 24
        Me.TabControlMain.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.LinkPage1, Me.LinkPage2, Me.LinkPage3, Me.LinkPage4, Me.LinkPage5, Me.LinkPage6, Me.LinkPage7, Me.LinkPage8, Me.LinkPage9, Me.LinkPage10})
        '
        'LinkPage1
        '
        Me.LinkPage1.Controls.Add(Me.tbPage1)
        Me.LinkPage1.Controls.Add(Me.lblPage1Location)
        Me.LinkPage1.Controls.Add(Me.Label52)
        Me.LinkPage1.Controls.Add(Me.Label47)
        Me.LinkPage1.Controls.Add(Me.lblPage1Name)
        Me.LinkPage1.ImageIndex = 1
        Me.LinkPage1.Name = "LinkPage1"
        Me.LinkPage1.Size = New System.Drawing.Size(433, 299)
        Me.LinkPage1.Text = "lblPage1Name"
        '
        'tbPage1
        '
        Me.tbPage1.BackColor = System.Drawing.Color.White
        Me.tbPage1.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPage1.Location = New System.Drawing.Point(32, 132)
        Me.tbPage1.Multiline = True
        Me.tbPage1.Name = "tbPage1"
        Me.tbPage1.ReadOnly = True
        Me.tbPage1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbPage1.Size = New System.Drawing.Size(369, 138)
        Me.tbPage1.TabIndex = 5
        '
        'lblPage1Location
        '
        Me.lblPage1Location.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPage1Location.Location = New System.Drawing.Point(82, 52)
        Me.lblPage1Location.Name = "lblPage1Location"
        Me.lblPage1Location.Size = New System.Drawing.Size(339, 35)
        Me.lblPage1Location.TabIndex = 4
        Me.lblPage1Location.Text = "lblPage1Location"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(13, 88)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(84, 15)
        Me.Label52.TabIndex = 2
        Me.Label52.Text = "Instructions:"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(13, 52)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(66, 15)
        Me.Label47.TabIndex = 1
        Me.Label47.Text = "Location:"
        '
        'lblPage1Name
        '
        Me.lblPage1Name.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPage1Name.Location = New System.Drawing.Point(0, 16)
        Me.lblPage1Name.Name = "lblPage1Name"
        Me.lblPage1Name.Size = New System.Drawing.Size(433, 19)
        Me.lblPage1Name.TabIndex = 0
        Me.lblPage1Name.Text = "lblPage1Name"
        Me.lblPage1Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkPage2
        '
        Me.LinkPage2.Controls.Add(Me.tbPage2)
        Me.LinkPage2.Controls.Add(Me.LblPage2Location)
        Me.LinkPage2.Controls.Add(Me.Label60)
        Me.LinkPage2.Controls.Add(Me.Label61)
        Me.LinkPage2.Controls.Add(Me.lblPage2Name)
        Me.LinkPage2.ImageIndex = 1
        Me.LinkPage2.Name = "LinkPage2"
        Me.LinkPage2.Size = New System.Drawing.Size(433, 299)
        Me.LinkPage2.Text = "lblPage2Name"
        '
        'tbPage2
        '
        Me.tbPage2.BackColor = System.Drawing.Color.White
        Me.tbPage2.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPage2.Location = New System.Drawing.Point(32, 132)
        Me.tbPage2.Multiline = True
        Me.tbPage2.Name = "tbPage2"
        Me.tbPage2.ReadOnly = True
        Me.tbPage2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbPage2.Size = New System.Drawing.Size(369, 138)
        Me.tbPage2.TabIndex = 6
        '
        'LblPage2Location
        '
        Me.LblPage2Location.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPage2Location.Location = New System.Drawing.Point(82, 52)
        Me.LblPage2Location.Name = "LblPage2Location"
        Me.LblPage2Location.Size = New System.Drawing.Size(339, 35)
        Me.LblPage2Location.TabIndex = 4
        Me.LblPage2Location.Text = "lblPage1Location"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(13, 88)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(84, 15)
        Me.Label60.TabIndex = 2
        Me.Label60.Text = "Instructions:"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(13, 52)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(66, 15)
        Me.Label61.TabIndex = 1
        Me.Label61.Text = "Location:"
        '
        'lblPage2Name
        '
        Me.lblPage2Name.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPage2Name.Location = New System.Drawing.Point(0, 18)
        Me.lblPage2Name.Name = "lblPage2Name"
        Me.lblPage2Name.Size = New System.Drawing.Size(433, 15)
        Me.lblPage2Name.TabIndex = 0
        Me.lblPage2Name.Text = "lblPage1Name"
        Me.lblPage2Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkPage3
        '
        Me.LinkPage3.Controls.Add(Me.tbPage3)
        Me.LinkPage3.Controls.Add(Me.lblPage3Location)
        Me.LinkPage3.Controls.Add(Me.Label59)
        Me.LinkPage3.Controls.Add(Me.Label62)
        Me.LinkPage3.Controls.Add(Me.lblPage3Name)
        Me.LinkPage3.ImageIndex = 1
        Me.LinkPage3.Name = "LinkPage3"
        Me.LinkPage3.Size = New System.Drawing.Size(433, 299)
        Me.LinkPage3.Text = "lblPage3Name"
        '
        'tbPage3
        '
        Me.tbPage3.BackColor = System.Drawing.Color.White
        Me.tbPage3.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPage3.Location = New System.Drawing.Point(32, 132)
        Me.tbPage3.Multiline = True
        Me.tbPage3.Name = "tbPage3"
        Me.tbPage3.ReadOnly = True
        Me.tbPage3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbPage3.Size = New System.Drawing.Size(369, 138)
        Me.tbPage3.TabIndex = 7
        '
        'lblPage3Location
        '
        Me.lblPage3Location.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPage3Location.Location = New System.Drawing.Point(82, 52)
        Me.lblPage3Location.Name = "lblPage3Location"
        Me.lblPage3Location.Size = New System.Drawing.Size(339, 35)
        Me.lblPage3Location.TabIndex = 4
        Me.lblPage3Location.Text = "lblPage1Location"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(13, 88)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(84, 15)
        Me.Label59.TabIndex = 2
        Me.Label59.Text = "Instructions:"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(13, 52)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(66, 15)
        Me.Label62.TabIndex = 1
        Me.Label62.Text = "Location:"
        '
        'lblPage3Name
        '
        Me.lblPage3Name.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPage3Name.Location = New System.Drawing.Point(0, 18)
        Me.lblPage3Name.Name = "lblPage3Name"
        Me.lblPage3Name.Size = New System.Drawing.Size(433, 15)
        Me.lblPage3Name.TabIndex = 0
        Me.lblPage3Name.Text = "lblPage1Name"
        Me.lblPage3Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkPage4
        '
        Me.LinkPage4.Controls.Add(Me.tbPage4)
        Me.LinkPage4.Controls.Add(Me.lblPage4Location)
        Me.LinkPage4.Controls.Add(Me.Label63)
        Me.LinkPage4.Controls.Add(Me.Label64)
        Me.LinkPage4.Controls.Add(Me.lblPage4Name)
        Me.LinkPage4.ImageIndex = 1
        Me.LinkPage4.Name = "LinkPage4"
        Me.LinkPage4.Size = New System.Drawing.Size(433, 299)
        Me.LinkPage4.Text = "lblPage4Name"
        '
        'tbPage4
        '
        Me.tbPage4.BackColor = System.Drawing.Color.White
        Me.tbPage4.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPage4.Location = New System.Drawing.Point(32, 132)
        Me.tbPage4.Multiline = True
        Me.tbPage4.Name = "tbPage4"
        Me.tbPage4.ReadOnly = True
        Me.tbPage4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbPage4.Size = New System.Drawing.Size(369, 138)
        Me.tbPage4.TabIndex = 7
        '
        'lblPage4Location
        '
        Me.lblPage4Location.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPage4Location.Location = New System.Drawing.Point(82, 52)
        Me.lblPage4Location.Name = "lblPage4Location"
        Me.lblPage4Location.Size = New System.Drawing.Size(339, 35)
        Me.lblPage4Location.TabIndex = 4
        Me.lblPage4Location.Text = "lblPage1Location"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(13, 88)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(84, 15)
        Me.Label63.TabIndex = 2
        Me.Label63.Text = "Instructions:"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(13, 52)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(66, 15)
        Me.Label64.TabIndex = 1
        Me.Label64.Text = "Location:"
        '
        'lblPage4Name
        '
        Me.lblPage4Name.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPage4Name.Location = New System.Drawing.Point(0, 18)
        Me.lblPage4Name.Name = "lblPage4Name"
        Me.lblPage4Name.Size = New System.Drawing.Size(433, 15)
        Me.lblPage4Name.TabIndex = 0
        Me.lblPage4Name.Text = "lblPage1Name"
        Me.lblPage4Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkPage5
        '
        Me.LinkPage5.Controls.Add(Me.tbPage5)
        Me.LinkPage5.Controls.Add(Me.lblPage5Location)
        Me.LinkPage5.Controls.Add(Me.Label65)
        Me.LinkPage5.Controls.Add(Me.Label66)
        Me.LinkPage5.Controls.Add(Me.lblPage5Name)
        Me.LinkPage5.ImageIndex = 1
        Me.LinkPage5.Name = "LinkPage5"
        Me.LinkPage5.Size = New System.Drawing.Size(433, 299)
        Me.LinkPage5.Text = "lblPage5Name"
        '
        'tbPage5
        '
        Me.tbPage5.BackColor = System.Drawing.Color.White
        Me.tbPage5.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPage5.Location = New System.Drawing.Point(32, 132)
        Me.tbPage5.Multiline = True
        Me.tbPage5.Name = "tbPage5"
        Me.tbPage5.ReadOnly = True
        Me.tbPage5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbPage5.Size = New System.Drawing.Size(369, 138)
        Me.tbPage5.TabIndex = 7
        '
        'lblPage5Location
        '
        Me.lblPage5Location.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPage5Location.Location = New System.Drawing.Point(82, 52)
        Me.lblPage5Location.Name = "lblPage5Location"
        Me.lblPage5Location.Size = New System.Drawing.Size(339, 35)
        Me.lblPage5Location.TabIndex = 4
        Me.lblPage5Location.Text = "lblPage1Location"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(13, 88)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(84, 15)
        Me.Label65.TabIndex = 2
        Me.Label65.Text = "Instructions:"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(13, 52)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(66, 15)
        Me.Label66.TabIndex = 1
        Me.Label66.Text = "Location:"
        '
        'lblPage5Name
        '
        Me.lblPage5Name.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPage5Name.Location = New System.Drawing.Point(0, 18)
        Me.lblPage5Name.Name = "lblPage5Name"
        Me.lblPage5Name.Size = New System.Drawing.Size(433, 15)
        Me.lblPage5Name.TabIndex = 0
        Me.lblPage5Name.Text = "lblPage1Name"
        Me.lblPage5Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkPage6
        '
        Me.LinkPage6.Controls.Add(Me.tbPage6)
        Me.LinkPage6.Controls.Add(Me.lblPage6Location)
        Me.LinkPage6.Controls.Add(Me.Label67)
        Me.LinkPage6.Controls.Add(Me.Label68)
        Me.LinkPage6.Controls.Add(Me.lblPage6Name)
        Me.LinkPage6.ImageIndex = 1
        Me.LinkPage6.Name = "LinkPage6"
        Me.LinkPage6.Size = New System.Drawing.Size(433, 299)
        Me.LinkPage6.Text = "lblPage6Name"
        '
        'tbPage6
        '
        Me.tbPage6.BackColor = System.Drawing.Color.White
        Me.tbPage6.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPage6.Location = New System.Drawing.Point(32, 132)
        Me.tbPage6.Multiline = True
        Me.tbPage6.Name = "tbPage6"
        Me.tbPage6.ReadOnly = True
        Me.tbPage6.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbPage6.Size = New System.Drawing.Size(369, 138)
        Me.tbPage6.TabIndex = 7
        '
        'lblPage6Location
        '
        Me.lblPage6Location.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPage6Location.Location = New System.Drawing.Point(82, 52)
        Me.lblPage6Location.Name = "lblPage6Location"
        Me.lblPage6Location.Size = New System.Drawing.Size(339, 35)
        Me.lblPage6Location.TabIndex = 4
        Me.lblPage6Location.Text = "lblPage1Location"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(13, 88)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(84, 15)
        Me.Label67.TabIndex = 2
        Me.Label67.Text = "Instructions:"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(13, 52)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(66, 15)
        Me.Label68.TabIndex = 1
        Me.Label68.Text = "Location:"
        '
        'lblPage6Name
        '
        Me.lblPage6Name.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPage6Name.Location = New System.Drawing.Point(0, 18)
        Me.lblPage6Name.Name = "lblPage6Name"
        Me.lblPage6Name.Size = New System.Drawing.Size(433, 15)
        Me.lblPage6Name.TabIndex = 0
        Me.lblPage6Name.Text = "lblPage1Name"
        Me.lblPage6Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkPage7
        '
        Me.LinkPage7.Controls.Add(Me.tbPage7)
        Me.LinkPage7.Controls.Add(Me.lblPage7Location)
        Me.LinkPage7.Controls.Add(Me.Label69)
        Me.LinkPage7.Controls.Add(Me.Label70)
        Me.LinkPage7.Controls.Add(Me.lblPage7Name)
        Me.LinkPage7.ImageIndex = 1
        Me.LinkPage7.Name = "LinkPage7"
        Me.LinkPage7.Size = New System.Drawing.Size(433, 299)
        Me.LinkPage7.Text = "lblPage7Name"
        '
        'tbPage7
        '
        Me.tbPage7.BackColor = System.Drawing.Color.White
        Me.tbPage7.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPage7.Location = New System.Drawing.Point(32, 132)
        Me.tbPage7.Multiline = True
        Me.tbPage7.Name = "tbPage7"
        Me.tbPage7.ReadOnly = True
        Me.tbPage7.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbPage7.Size = New System.Drawing.Size(369, 138)
        Me.tbPage7.TabIndex = 7
        '
        'lblPage7Location
        '
        Me.lblPage7Location.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPage7Location.Location = New System.Drawing.Point(82, 52)
        Me.lblPage7Location.Name = "lblPage7Location"
        Me.lblPage7Location.Size = New System.Drawing.Size(339, 35)
        Me.lblPage7Location.TabIndex = 4
        Me.lblPage7Location.Text = "lblPage1Location"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(13, 88)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(84, 15)
        Me.Label69.TabIndex = 2
        Me.Label69.Text = "Instructions:"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(13, 52)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(66, 15)
        Me.Label70.TabIndex = 1
        Me.Label70.Text = "Location:"
        '
        'lblPage7Name
        '
        Me.lblPage7Name.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPage7Name.Location = New System.Drawing.Point(0, 18)
        Me.lblPage7Name.Name = "lblPage7Name"
        Me.lblPage7Name.Size = New System.Drawing.Size(433, 15)
        Me.lblPage7Name.TabIndex = 0
        Me.lblPage7Name.Text = "lblPage1Name"
        Me.lblPage7Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkPage8
        '
        Me.LinkPage8.Controls.Add(Me.tbPage8)
        Me.LinkPage8.Controls.Add(Me.lblPage8Location)
        Me.LinkPage8.Controls.Add(Me.Label71)
        Me.LinkPage8.Controls.Add(Me.Label72)
        Me.LinkPage8.Controls.Add(Me.lblPage8Name)
        Me.LinkPage8.ImageIndex = 1
        Me.LinkPage8.Name = "LinkPage8"
        Me.LinkPage8.Size = New System.Drawing.Size(433, 299)
        Me.LinkPage8.Text = "lblPage8Name"
        '
        'tbPage8
        '
        Me.tbPage8.BackColor = System.Drawing.Color.White
        Me.tbPage8.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPage8.Location = New System.Drawing.Point(32, 132)
        Me.tbPage8.Multiline = True
        Me.tbPage8.Name = "tbPage8"
        Me.tbPage8.ReadOnly = True
        Me.tbPage8.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbPage8.Size = New System.Drawing.Size(369, 138)
        Me.tbPage8.TabIndex = 7
        '
        'lblPage8Location
        '
        Me.lblPage8Location.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPage8Location.Location = New System.Drawing.Point(82, 52)
        Me.lblPage8Location.Name = "lblPage8Location"
        Me.lblPage8Location.Size = New System.Drawing.Size(339, 35)
        Me.lblPage8Location.TabIndex = 4
        Me.lblPage8Location.Text = "lblPage1Location"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(13, 88)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(84, 15)
        Me.Label71.TabIndex = 2
        Me.Label71.Text = "Instructions:"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(13, 52)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(66, 15)
        Me.Label72.TabIndex = 1
        Me.Label72.Text = "Location:"
        '
        'lblPage8Name
        '
        Me.lblPage8Name.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPage8Name.Location = New System.Drawing.Point(0, 18)
        Me.lblPage8Name.Name = "lblPage8Name"
        Me.lblPage8Name.Size = New System.Drawing.Size(433, 15)
        Me.lblPage8Name.TabIndex = 0
        Me.lblPage8Name.Text = "lblPage1Name"
        Me.lblPage8Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkPage9
        '
        Me.LinkPage9.Controls.Add(Me.tbPage9)
        Me.LinkPage9.Controls.Add(Me.lblPage9Location)
        Me.LinkPage9.Controls.Add(Me.Label73)
        Me.LinkPage9.Controls.Add(Me.Label74)
        Me.LinkPage9.Controls.Add(Me.lblPage9Name)
        Me.LinkPage9.ImageIndex = 1
        Me.LinkPage9.Name = "LinkPage9"
        Me.LinkPage9.Size = New System.Drawing.Size(433, 299)
        Me.LinkPage9.Text = "lblPage9Name"
        '
        'tbPage9
        '
        Me.tbPage9.BackColor = System.Drawing.Color.White
        Me.tbPage9.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPage9.Location = New System.Drawing.Point(32, 132)
        Me.tbPage9.Multiline = True
        Me.tbPage9.Name = "tbPage9"
        Me.tbPage9.ReadOnly = True
        Me.tbPage9.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbPage9.Size = New System.Drawing.Size(369, 138)
        Me.tbPage9.TabIndex = 7
        '
        'lblPage9Location
        '
        Me.lblPage9Location.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPage9Location.Location = New System.Drawing.Point(82, 52)
        Me.lblPage9Location.Name = "lblPage9Location"
        Me.lblPage9Location.Size = New System.Drawing.Size(339, 35)
        Me.lblPage9Location.TabIndex = 4
        Me.lblPage9Location.Text = "lblPage1Location"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(13, 88)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(84, 15)
        Me.Label73.TabIndex = 2
        Me.Label73.Text = "Instructions:"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(13, 52)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(66, 15)
        Me.Label74.TabIndex = 1
        Me.Label74.Text = "Location:"
        '
        'lblPage9Name
        '
        Me.lblPage9Name.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPage9Name.Location = New System.Drawing.Point(0, 18)
        Me.lblPage9Name.Name = "lblPage9Name"
        Me.lblPage9Name.Size = New System.Drawing.Size(433, 15)
        Me.lblPage9Name.TabIndex = 0
        Me.lblPage9Name.Text = "lblPage1Name"
        Me.lblPage9Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkPage10
        '
        Me.LinkPage10.Controls.Add(Me.tbPage10)
        Me.LinkPage10.Controls.Add(Me.lblPage10Location)
        Me.LinkPage10.Controls.Add(Me.Label75)
        Me.LinkPage10.Controls.Add(Me.Label76)
        Me.LinkPage10.Controls.Add(Me.lblPage10Name)
        Me.LinkPage10.ImageIndex = 1
        Me.LinkPage10.Name = "LinkPage10"
        Me.LinkPage10.Size = New System.Drawing.Size(433, 299)
        Me.LinkPage10.Text = "lblPage10Name"
        '
        'tbPage10
        '
        Me.tbPage10.BackColor = System.Drawing.Color.White
        Me.tbPage10.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPage10.Location = New System.Drawing.Point(32, 132)
        Me.tbPage10.Multiline = True
        Me.tbPage10.Name = "tbPage10"
        Me.tbPage10.ReadOnly = True
        Me.tbPage10.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbPage10.Size = New System.Drawing.Size(369, 138)
        Me.tbPage10.TabIndex = 7
        '
        'lblPage10Location
        '
        Me.lblPage10Location.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPage10Location.Location = New System.Drawing.Point(82, 52)
        Me.lblPage10Location.Name = "lblPage10Location"
        Me.lblPage10Location.Size = New System.Drawing.Size(339, 35)
        Me.lblPage10Location.TabIndex = 4
        Me.lblPage10Location.Text = "lblPage1Location"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(13, 88)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(84, 15)
        Me.Label75.TabIndex = 2
        Me.Label75.Text = "Instructions:"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(13, 52)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(66, 15)
        Me.Label76.TabIndex = 1
        Me.Label76.Text = "Location:"
        '
        'lblPage10Name
        '
        Me.lblPage10Name.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPage10Name.Location = New System.Drawing.Point(0, 18)
        Me.lblPage10Name.Name = "lblPage10Name"
        Me.lblPage10Name.Size = New System.Drawing.Size(433, 15)
        Me.lblPage10Name.TabIndex = 0
        Me.lblPage10Name.Text = "lblPage1Name"
        Me.lblPage10Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(140, 30)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(170, 26)
        Me.LabelControl11.TabIndex = 23
        Me.LabelControl11.Text = "Search Results"
        '
        'pnlWelcome
        '
        Me.pnlWelcome.Controls.Add(Me.lblCopyright)
        Me.pnlWelcome.Controls.Add(Me.lblContact2)
        Me.pnlWelcome.Controls.Add(Me.lblContact1)
        Me.pnlWelcome.Controls.Add(Me.lblAppName)
        Me.pnlWelcome.Controls.Add(Me.picAppLogo)
        Me.pnlWelcome.Controls.Add(Me.lblIntro)
        Me.pnlWelcome.Controls.Add(Me.lblMainTitle)
        Me.pnlWelcome.Location = New System.Drawing.Point(168, 1)
        Me.pnlWelcome.Name = "pnlWelcome"
        Me.pnlWelcome.Size = New System.Drawing.Size(451, 455)
        Me.pnlWelcome.TabIndex = 34
        Me.pnlWelcome.Text = "Welcome"
        '
        'lblCopyright
        '
        Me.lblCopyright.AutoSize = True
        Me.lblCopyright.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyright.Location = New System.Drawing.Point(133, 429)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(184, 15)
        Me.lblCopyright.TabIndex = 13
        Me.lblCopyright.Text = "All Rights Reserved - Alex Doe 2009"
        '
        'lblContact2
        '
        Me.lblContact2.AutoSize = True
        Me.lblContact2.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContact2.Location = New System.Drawing.Point(132, 360)
        Me.lblContact2.Name = "lblContact2"
        Me.lblContact2.Size = New System.Drawing.Size(186, 17)
        Me.lblContact2.TabIndex = 12
        Me.lblContact2.Text = "contact@alexdoe.example"
        '
        'lblContact1
        '
        Me.lblContact1.AutoSize = True
        Me.lblContact1.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContact1.Location = New System.Drawing.Point(185, 336)
        Me.lblContact1.Name = "lblContact1"
        Me.lblContact1.Size = New System.Drawing.Size(81, 17)
        Me.lblContact1.TabIndex = 11
        Me.lblContact1.Text = "Contact Us:"
        '
        'lblAppName
        '
        Me.lblAppName.AutoSize = True
        Me.lblAppName.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAppName.Location = New System.Drawing.Point(165, 313)
        Me.lblAppName.Name = "lblAppName"
        Me.lblAppName.Size = New System.Drawing.Size(120, 17)
        Me.lblAppName.TabIndex = 10
        Me.lblAppName.Text = "Version 1.5.0.1"
        '
        'picAppLogo
        '
        Me.picAppLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picAppLogo.Image = My.Resources.TC
        Me.picAppLogo.Location = New System.Drawing.Point(209, 274)
        Me.picAppLogo.Name = "picAppLogo"
        Me.picAppLogo.Size = New System.Drawing.Size(32, 32)
        Me.picAppLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picAppLogo.TabIndex = 9
        Me.picAppLogo.TabStop = False
        '
        'lblIntro
        '
        Me.lblIntro.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIntro.Location = New System.Drawing.Point(52, 86)
        Me.lblIntro.Name = "lblIntro"
        Me.lblIntro.Size = New System.Drawing.Size(346, 121)
        Me.lblIntro.TabIndex = 8
        Me.lblIntro.Text = resources.GetString("lblIntro.Text")
        Me.lblIntro.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMainTitle
        '
        Me.lblMainTitle.AutoSize = True
        Me.lblMainTitle.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 14.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMainTitle.Location = New System.Drawing.Point(116, 36)
        Me.lblMainTitle.Name = "lblMainTitle"
        Me.lblMainTitle.Size = New System.Drawing.Size(219, 24)
        Me.lblMainTitle.TabIndex = 7
        Me.lblMainTitle.Text = "Welcome to Alex Doe's Converter"
        '
        'pnlRecentFiles
        '
        Me.pnlRecentFiles.Controls.Add(Me.btnPrintRFL)
        Me.pnlRecentFiles.Controls.Add(Me.Label28)
        Me.pnlRecentFiles.Controls.Add(Me.LabelControl12)
        Me.pnlRecentFiles.Controls.Add(Me.Label18)
        Me.pnlRecentFiles.Controls.Add(Me.rtbRecentFiles)
        Me.pnlRecentFiles.Controls.Add(Me.Label21)
        Me.pnlRecentFiles.Controls.Add(Me.Label25)
        Me.pnlRecentFiles.Location = New System.Drawing.Point(168, 1)
        Me.pnlRecentFiles.Name = "pnlRecentFiles"
        Me.pnlRecentFiles.Size = New System.Drawing.Size(451, 455)
        Me.pnlRecentFiles.TabIndex = 27
        Me.pnlRecentFiles.Text = "Recent Files"
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Red
        Me.Label28.Location = New System.Drawing.Point(256, 90)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(151, 39)
        Me.Label28.TabIndex = 32
        Me.Label28.Text = "NOTE: Items can be deleted by selecting and pressing Delete key"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font(My.Resources.FONT_NAME, 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(156, 30)
        Me.LabelControl12.Name = "LabelControl12"
    End Sub
#End Region
End Class
