Partial Class Help
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'treeMain
        '
        Me.treeMain.SelectedImageIndex = 2
        Me.treeMain.Size = New System.Drawing.Size(163, 324)
        Me.treeMain.StateImageList = Me.imgMain
        Me.treeMain.TabIndex = 10
        '
        'pnlSearchResults
        '
        Me.pnlSearchResults.Controls.Add(Me.linkResult10)
        Me.pnlSearchResults.Controls.Add(Me.linkResult9)
        Me.pnlSearchResults.Controls.Add(Me.linkResult8)
        Me.pnlSearchResults.Controls.Add(Me.linkResult7)
        Me.pnlSearchResults.Controls.Add(Me.linkResult6)
        Me.pnlSearchResults.Controls.Add(Me.linkResult5)
        Me.pnlSearchResults.Controls.Add(Me.linkResult4)
        Me.pnlSearchResults.Controls.Add(Me.linkResult3)
        Me.pnlSearchResults.Controls.Add(Me.linkResult2)
        Me.pnlSearchResults.Controls.Add(Me.linkResult1)
        Me.pnlSearchResults.Controls.Add(Me.lblNoMatches)
        Me.pnlSearchResults.Location = New System.Drawing.Point(0, 76)
        Me.pnlSearchResults.Name = "pnlSearchResults"
        Me.pnlSearchResults.Size = New System.Drawing.Size(167, 346)
        Me.pnlSearchResults.TabIndex = 14
        Me.pnlSearchResults.Text = "Search Results"
        '
        'linkResult10
        '
        Me.linkResult10.AutoSize = True
        Me.linkResult10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkResult10.Location = New System.Drawing.Point(12, 297)
        Me.linkResult10.Name = "linkResult10"
        Me.linkResult10.Size = New System.Drawing.Size(68, 15)
        Me.linkResult10.TabIndex = 42
        Me.linkResult10.TabStop = True
        Me.linkResult10.Text = "Link Result 2"
        Me.linkResult10.Visible = False
        '
        'linkResult9
        '
        Me.linkResult9.AutoSize = True
        Me.linkResult9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkResult9.Location = New System.Drawing.Point(12, 268)
        Me.linkResult9.Name = "linkResult9"
        Me.linkResult9.Size = New System.Drawing.Size(63, 15)
        Me.linkResult9.TabIndex = 41
        Me.linkResult9.TabStop = True
        Me.linkResult9.Text = "Link Result"
        Me.linkResult9.Visible = False
        '
        'linkResult8
        '
        Me.linkResult8.AutoSize = True
        Me.linkResult8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkResult8.Location = New System.Drawing.Point(12, 239)
        Me.linkResult8.Name = "linkResult8"
        Me.linkResult8.Size = New System.Drawing.Size(63, 15)
        Me.linkResult8.TabIndex = 40
        Me.linkResult8.TabStop = True
        Me.linkResult8.Text = "Link Result"
        Me.linkResult8.Visible = False
        '
        'linkResult7
        '
        Me.linkResult7.AutoSize = True
        Me.linkResult7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkResult7.Location = New System.Drawing.Point(12, 210)
        Me.linkResult7.Name = "linkResult7"
        Me.linkResult7.Size = New System.Drawing.Size(63, 15)
        Me.linkResult7.TabIndex = 39
        Me.linkResult7.TabStop = True
        Me.linkResult7.Text = "Link Result"
        Me.linkResult7.Visible = False
        '
        'linkResult6
        '
        Me.linkResult6.AutoSize = True
        Me.linkResult6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkResult6.Location = New System.Drawing.Point(12, 181)
        Me.linkResult6.Name = "linkResult6"
        Me.linkResult6.Size = New System.Drawing.Size(63, 15)
        Me.linkResult6.TabIndex = 38
        Me.linkResult6.TabStop = True
        Me.linkResult6.Text = "Link Result"
        Me.linkResult6.Visible = False
        '
        'linkResult5
        '
        Me.linkResult5.AutoSize = True
        Me.linkResult5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkResult5.Location = New System.Drawing.Point(12, 152)
        Me.linkResult5.Name = "linkResult5"
        Me.linkResult5.Size = New System.Drawing.Size(63, 15)
        Me.linkResult5.TabIndex = 37
        Me.linkResult5.TabStop = True
        Me.linkResult5.Text = "Link Result"
        Me.linkResult5.Visible = False
        '
        'linkResult4
        '
        Me.linkResult4.AutoSize = True
        Me.linkResult4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkResult4.Location = New System.Drawing.Point(12, 123)
        Me.linkResult4.Name = "linkResult4"
        Me.linkResult4.Size = New System.Drawing.Size(63, 15)
        Me.linkResult4.TabIndex = 36
        Me.linkResult4.TabStop = True
        Me.linkResult4.Text = "Link Result"
        Me.linkResult4.Visible = False
        '
        'linkResult3
        '
        Me.linkResult3.AutoSize = True
        Me.linkResult3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkResult3.Location = New System.Drawing.Point(12, 94)
        Me.linkResult3.Name = "linkResult3"
        Me.linkResult3.Size = New System.Drawing.Size(63, 15)
        Me.linkResult3.TabIndex = 35
        Me.linkResult3.TabStop = True
        Me.linkResult3.Text = "Link Result"
        Me.linkResult3.Visible = False
        '
        'linkResult2
        '
        Me.linkResult2.AutoSize = True
        Me.linkResult2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkResult2.Location = New System.Drawing.Point(12, 65)
        Me.linkResult2.Name = "linkResult2"
        Me.linkResult2.Size = New System.Drawing.Size(63, 15)
        Me.linkResult2.TabIndex = 34
        Me.linkResult2.TabStop = True
        Me.linkResult2.Text = "Link Result"
        Me.linkResult2.Visible = False
        '
        'linkResult1
        '
        Me.linkResult1.AutoSize = True
        Me.linkResult1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkResult1.Location = New System.Drawing.Point(12, 36)
        Me.linkResult1.Name = "linkResult1"
        Me.linkResult1.Size = New System.Drawing.Size(61, 15)
        Me.linkResult1.TabIndex = 32
        Me.linkResult1.TabStop = True
        Me.linkResult1.Text = "Link Result"
        Me.linkResult1.Visible = False
        '
        'lblNoMatches
        '
        Me.lblNoMatches.AutoSize = True
        Me.lblNoMatches.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoMatches.Location = New System.Drawing.Point(29, 50)
        Me.lblNoMatches.Name = "lblNoMatches"
        Me.lblNoMatches.Size = New System.Drawing.Size(106, 17)
        Me.lblNoMatches.TabIndex = 31
        Me.lblNoMatches.Text = "No Matches Found"
        Me.lblNoMatches.Visible = False
        '
        'pnlNavigation
        '
        Me.pnlNavigation.BackColor = System.Drawing.Color.White
        Me.pnlNavigation.Controls.Add(Me.GroupControl1)
        Me.pnlNavigation.Controls.Add(Me.pnlSearch)
        Me.pnlNavigation.Controls.Add(Me.pnlHelpTopics)
        Me.pnlNavigation.Controls.Add(Me.pnlSearchResults)
        Me.pnlNavigation.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlNavigation.Location = New System.Drawing.Point(0, 0)
        Me.pnlNavigation.Name = "pnlNavigation"
        Me.pnlNavigation.Size = New System.Drawing.Size(167, 456)
        Me.pnlNavigation.TabIndex = 9
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.btnBack)
        Me.GroupControl1.Controls.Add(Me.btnForward)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl1.Location = New System.Drawing.Point(0, 422)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.ShowCaption = False
        Me.GroupControl1.Size = New System.Drawing.Size(167, 34)
        Me.GroupControl1.TabIndex = 24
        Me.GroupControl1.Text = "GroupControl1"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(82, 52)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(82, 15)
        Me.Label55.TabIndex = 4
        Me.Label55.Text = "Acceleration"
        '
        'KryptonRichTextBox1
        '
        Me.KryptonRichTextBox1.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Standalone
        Me.KryptonRichTextBox1.Location = New System.Drawing.Point(43, 117)
        Me.KryptonRichTextBox1.Name = "KryptonRichTextBox1"
        Me.KryptonRichTextBox1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonRichTextBox1.Size = New System.Drawing.Size(369, 169)
        Me.KryptonRichTextBox1.TabIndex = 3
        Me.KryptonRichTextBox1.Text = "(JD) Copyright ©Jane Doe 2007 - 2010"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(13, 86)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(84, 15)
        Me.Label56.TabIndex = 2
        Me.Label56.Text = "Contact Us"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(13, 52)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(66, 15)
        Me.Label57.TabIndex = 1
        Me.Label57.Text = "Copyright"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(194, 18)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(45, 15)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "About"
        '
        'pnlAmountBox
        '
        Me.pnlAmountBox.Controls.Add(Me.btnPrintAB)
        Me.pnlAmountBox.Controls.Add(Me.LabelControl1)
        Me.pnlAmountBox.Controls.Add(Me.Label12)
        Me.pnlAmountBox.Controls.Add(Me.Label13)
        Me.pnlAmountBox.Controls.Add(Me.rtbAmountBox)
        Me.pnlAmountBox.Controls.Add(Me.Label15)
        Me.pnlAmountBox.Controls.Add(Me.Label16)
        Me.pnlAmountBox.Location = New System.Drawing.Point(168, 1)
        Me.pnlAmountBox.Name = "pnlAmountBox"
        Me.pnlAmountBox.Size = New System.Drawing.Size(451, 455)
        Me.pnlAmountBox.TabIndex = 17
        Me.pnlAmountBox.Text = "Amount Box"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(171, 30)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(108, 26)
        Me.LabelControl1.TabIndex = 22
        Me.LabelControl1.Text = "Amount Box"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(255, 92)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(181, 39)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "Some Tip"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(21, 67)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(103, 17)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "Things to Note"
        '
        'rtbAmountBox
        '
        Me.rtbAmountBox.AcceptsTab = True
        Me.rtbAmountBox.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Standalone
        Me.rtbAmountBox.Location = New System.Drawing.Point(14, 168)
        Me.rtbAmountBox.Name = "rtbAmountBox"
        Me.rtbAmountBox.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.rtbAmountBox.ReadOnly = True
        Me.rtbAmountBox.Size = New System.Drawing.Size(423, 276)
        Me.rtbAmountBox.TabIndex = 19
        Me.rtbAmountBox.Text = "(JD) Copyright ©Jane Doe 2007 - 2010"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(48, 92)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(123, 17)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "Decimal Point No."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(48, 114)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(130, 17)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "Amount Box Status"
        '
        'pnlConvDetails
        '
        Me.pnlConvDetails.Controls.Add(Me.btnPrintCD)
        Me.pnlConvDetails.Controls.Add(Me.LabelControl2)
        Me.pnlConvDetails.Controls.Add(Me.Label11)
        Me.pnlConvDetails.Controls.Add(Me.Label5)
        Me.pnlConvDetails.Controls.Add(Me.rtbConvDetails)
        Me.pnlConvDetails.Controls.Add(Me.Label6)
        Me.pnlConvDetails.Controls.Add(Me.Label7)
        Me.pnlConvDetails.Controls.Add(Me.Label8)
        Me.pnlConvDetails.Location = New System.Drawing.Point(168, 1)
        Me.pnlConvDetails.Name = "pnlConvDetails"
        Me.pnlConvDetails.Size = New System.Drawing.Size(451, 455)
        Me.pnlConvDetails.TabIndex = 15
        Me.pnlConvDetails.Text = "Conversion Details"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(145, 30)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(161, 26)
        Me.LabelControl2.TabIndex = 23
        Me.LabelControl2.Text = "Conversion Details"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(256, 92)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(181, 39)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Some Tip"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(22, 67)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(103, 17)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Things to Note"
        '
        'rtbConvDetails
        '
        Me.rtbConvDetails.AcceptsTab = True
        Me.rtbConvDetails.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Standalone
        Me.rtbConvDetails.Location = New System.Drawing.Point(14, 168)
        Me.rtbConvDetails.Name = "rtbConvDetails"
        Me.rtbConvDetails.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.rtbConvDetails.ReadOnly = True
        Me.rtbConvDetails.Size = New System.Drawing.Size(423, 276)
        Me.rtbConvDetails.TabIndex = 20
        Me.rtbConvDetails.Text = "(JD) Copyright ©Jane Doe 2007 - 2010"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(49, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(152, 17)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "Conversion Details"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(49, 92)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(186, 17)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Conversion Type Shortcuts"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(49, 114)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(172, 17)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Conversion Type Options"
        '
        'pnlConvShortcuts
        '
        Me.pnlConvShortcuts.Controls.Add(Me.btnPrintCS)
        Me.pnlConvShortcuts.Controls.Add(Me.LabelControl3)
        Me.pnlConvShortcuts.Controls.Add(Me.Label10)
        Me.pnlConvShortcuts.Controls.Add(Me.rtbConvShortcuts)
        Me.pnlConvShortcuts.Controls.Add(Me.Label54)
        Me.pnlConvShortcuts.Controls.Add(Me.Label77)
        Me.pnlConvShortcuts.Location = New System.Drawing.Point(168, 1)
        Me.pnlConvShortcuts.Name = "pnlConvShortcuts"
        Me.pnlConvShortcuts.Size = New System.Drawing.Size(451, 455)
        Me.pnlConvShortcuts.TabIndex = 26
        Me.pnlConvShortcuts.Text = "Conversion Shortcuts"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(131, 30)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(188, 26)
        Me.LabelControl3.TabIndex = 23
        Me.LabelControl3.Text = "Conversion Shortcuts"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(22, 67)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(103, 17)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Things to Note"
        '
        'rtbConvShortcuts
        '
        Me.rtbConvShortcuts.AcceptsTab = True
        Me.rtbConvShortcuts.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Standalone
        Me.rtbConvShortcuts.Location = New System.Drawing.Point(14, 168)
        Me.rtbConvShortcuts.Name = "rtbConvShortcuts"
        Me.rtbConvShortcuts.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.rtbConvShortcuts.ReadOnly = True
        Me.rtbConvShortcuts.Size = New System.Drawing.Size(423, 276)
        Me.rtbConvShortcuts.TabIndex = 20
        Me.rtbConvShortcuts.Text = "(JD) Copyright ©Jane Doe 2007 - 2010"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(49, 92)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(95, 17)
        Me.Label54.TabIndex = 17
        Me.Label54.Text = "Shortcut Table"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(49, 114)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(63, 17)
        Me.Label77.TabIndex = 18
        Me.Label77.Text = "Example"
        '
        'pnlSelectConv
        '
        Me.pnlSelectConv.Controls.Add(Me.btnPrintSC)
        Me.pnlSelectConv.Controls.Add(Me.Label79)
        Me.pnlSelectConv.Controls.Add(Me.LabelControl4)
        Me.pnlSelectConv.Controls.Add(Me.Label1)
        Me.pnlSelectConv.Controls.Add(Me.rtbSelectConvs)
        Me.pnlSelectConv.Controls.Add(Me.Label17)
        Me.pnlSelectConv.Controls.Add(Me.Label78)
        Me.pnlSelectConv.Location = New System.Drawing.Point(168, 1)
        Me.pnlSelectConv.Name = "pnlSelectConv"
        Me.pnlSelectConv.Size = New System.Drawing.Size(451, 455)
        Me.pnlSelectConv.TabIndex = 27
        Me.pnlSelectConv.Text = "Selecting a conversion"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(49, 138)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(111, 17)
        Me.Label79.TabIndex = 24
        Me.Label79.Text = "Decimal Systems"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(130, 30)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(190, 26)
        Me.LabelControl4.TabIndex = 23
        Me.LabelControl4.Text = "Selecting a conversion"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(22, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 17)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Things to Note"
        '
        'rtbSelectConvs
        '
        Me.rtbSelectConvs.AcceptsTab = True
        Me.rtbSelectConvs.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Standalone
        Me.rtbSelectConvs.Location = New System.Drawing.Point(14, 168)
        Me.rtbSelectConvs.Name = "rtbSelectConvs"
        Me.rtbSelectConvs.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.rtbSelectConvs.ReadOnly = True
        Me.rtbSelectConvs.Size = New System.Drawing.Size(423, 276)
        Me.rtbSelectConvs.TabIndex = 20
        Me.rtbSelectConvs.Text = "(JD) Copyright ©Jane Doe 2007 - 2010"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(49, 92)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(152, 17)
        Me.Label17.TabIndex = 17
        Me.Label17.Text = "Conversion Categories"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(49, 115)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(206, 17)
        Me.Label78.TabIndex = 18
        Me.Label78.Text = "Conversion Types and Methods"
        '
        'pnlReset
        '
        Me.pnlReset.Controls.Add(Me.btnPrintRS)
        Me.pnlReset.Controls.Add(Me.LabelControl5)
        Me.pnlReset.Controls.Add(Me.Label3)
        Me.pnlReset.Controls.Add(Me.rtbReset)
        Me.pnlReset.Controls.Add(Me.Label4)
        Me.pnlReset.Controls.Add(Me.Label9)
        Me.pnlReset.Location = New System.Drawing.Point(168, 1)
        Me.pnlReset.Name = "pnlReset"
        Me.pnlReset.Size = New System.Drawing.Size(451, 455)
        Me.pnlReset.TabIndex = 28
        Me.pnlReset.Text = "Reset"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(199, 30)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(53, 26)
        Me.LabelControl5.TabIndex = 23
        Me.LabelControl5.Text = "Reset"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(22, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 17)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Things to Note"
        '
        'rtbReset
        '
        Me.rtbReset.AcceptsTab = True
        Me.rtbReset.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Standalone
        Me.rtbReset.Location = New System.Drawing.Point(14, 168)
        Me.rtbReset.Name = "rtbReset"
        Me.rtbReset.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.rtbReset.ReadOnly = True
        Me.rtbReset.Size = New System.Drawing.Size(423, 276)
        Me.rtbReset.TabIndex = 20
        Me.rtbReset.Text = "(JD) Copyright ©Jane Doe 2007 - 2010"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(49, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 17)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Reset Modes"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(49, 115)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(142, 17)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Performing a Reset"
        '
        'pnlCalculation
        '
        Me.pnlCalculation.Controls.Add(Me.btnPrintCalc)
        Me.pnlCalculation.Controls.Add(Me.Label50)
        Me.pnlCalculation.Controls.Add(Me.Label51)
        Me.pnlCalculation.Controls.Add(Me.LabelControl6)
        Me.pnlCalculation.Controls.Add(Me.Label2)
        Me.pnlCalculation.Controls.Add(Me.rtbCalculation)
        Me.pnlCalculation.Controls.Add(Me.Label80)
        Me.pnlCalculation.Controls.Add(Me.Label81)
        Me.pnlCalculation.Location = New System.Drawing.Point(168, 1)
        Me.pnlCalculation.Name = "pnlCalculation"
        Me.pnlCalculation.Size = New System.Drawing.Size(451, 455)
        Me.pnlCalculation.TabIndex = 29
        Me.pnlCalculation.Text = "Calculation"
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label50.Location = New System.Drawing.Point(256, 90)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(165, 39)
        Me.Label50.TabIndex = 27
        Me.Label50.Text = "Result in red is rounded to negative or the answer is infinite."
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Location = New System.Drawing.Point(49, 136)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(112, 17)
        Me.Label51.TabIndex = 26
        Me.Label51.Text = "An error message"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(178, 30)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(95, 26)
        Me.LabelControl6.TabIndex = 23
        Me.LabelControl6.Text = "Calculation"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(22, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 17)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Things to Note"
        '
        'rtbCalculation
        '
        Me.rtbCalculation.AcceptsTab = True
        Me.rtbCalculation.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Standalone
        Me.rtbCalculation.Location = New System.Drawing.Point(14, 168)
        Me.rtbCalculation.Name = "rtbCalculation"
        Me.rtbCalculation.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.rtbCalculation.ReadOnly = True
        Me.rtbCalculation.Size = New System.Drawing.Size(423, 276)
        Me.rtbCalculation.TabIndex = 20
        Me.rtbCalculation.Text = "(JD) Copyright ©Jane Doe 2007 - 2010"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(49, 92)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(108, 17)
        Me.Label80.TabIndex = 24
        Me.Label80.Text = "Other Situations"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(49, 114)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(170, 17)
        Me.Label81.TabIndex = 25
        Me.Label81.Text = "Calculations with errors"
        '
        'pnlDocOptions
        '
        Me.pnlDocOptions.Controls.Add(Me.btnPrintDO)
        Me.pnlDocOptions.Controls.Add(Me.LabelControl7)
        Me.pnlDocOptions.Controls.Add(Me.Label42)
        Me.pnlDocOptions.Controls.Add(Me.rtbDocOptions)
        Me.pnlDocOptions.Controls.Add(Me.Label31)
        Me.pnlDocOptions.Controls.Add(Me.Label36)
        Me.pnlDocOptions.Controls.Add(Me.Label26)
        Me.pnlDocOptions.Controls.Add(Me.Label39)
        Me.pnlDocOptions.Location = New System.Drawing.Point(168, 1)
        Me.pnlDocOptions.Name = "pnlDocOptions"
        Me.pnlDocOptions.Size = New System.Drawing.Size(451, 455)
        Me.pnlDocOptions.TabIndex = 30
        Me.pnlDocOptions.Text = "Document Options"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(144, 30)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(162, 26)
        Me.LabelControl7.TabIndex = 23
        Me.LabelControl7.Text = "Document Options"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(22, 67)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(103, 17)
        Me.Label42.TabIndex = 21
        Me.Label42.Text = "Things to Note"
        '
        'rtbDocOptions
        '
        Me.rtbDocOptions.AcceptsTab = True
        Me.rtbDocOptions.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Standalone
        Me.rtbDocOptions.Location = New System.Drawing.Point(14, 168)
        Me.rtbDocOptions.Name = "rtbDocOptions"
        Me.rtbDocOptions.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.rtbDocOptions.ReadOnly = True
        Me.rtbDocOptions.Size = New System.Drawing.Size(423, 276)
        Me.rtbDocOptions.TabIndex = 20
        Me.rtbDocOptions.Text = "(JD) Copyright ©Jane Doe 2007 - 2010"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(49, 92)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(103, 17)
        Me.Label31.TabIndex = 28
        Me.Label31.Text = "Margin Options"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(49, 114)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(107, 17)
        Me.Label36.TabIndex = 29
        Me.Label36.Text = "Source Location"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(49, 136)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(112, 17)
        Me.Label26.TabIndex = 30
        Me.Label26.Text = "Destination Size"
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Red
        Me.Label39.Location = New System.Drawing.Point(256, 90)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(151, 39)
        Me.Label39.TabIndex = 31
        Me.Label39.Text = "This option might not be available in certain versions"
        '
        'pnlThousandSeparator
        '
        Me.pnlThousandSeparator.Controls.Add(Me.btnPrintTS)
        Me.pnlThousandSeparator.Controls.Add(Me.LabelControl8)
        Me.pnlThousandSeparator.Controls.Add(Me.Label37)
        Me.pnlThousandSeparator.Controls.Add(Me.rtbThousandSeparator)
        Me.pnlThousandSeparator.Controls.Add(Me.Label33)
        Me.pnlThousandSeparator.Controls.Add(Me.Label35)
        Me.pnlThousandSeparator.Controls.Add(Me.Label30)
        Me.pnlThousandSeparator.Location = New System.Drawing.Point(168, 1)
        Me.pnlThousandSeparator.Name = "pnlThousandSeparator"
        Me.pnlThousandSeparator.Size = New System.Drawing.Size(451, 455)
        Me.pnlThousandSeparator.TabIndex = 31
        Me.pnlThousandSeparator.Text = "Thousand Separator"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(135, 30)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(180, 26)
        Me.LabelControl8.TabIndex = 23
        Me.LabelControl8.Text = "Thousand Separator"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(22, 67)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(103, 17)
        Me.Label37.TabIndex = 21
        Me.Label37.Text = "Things to Note"
        '
        'rtbThousandSeparator
        '
        Me.rtbThousandSeparator.AcceptsTab = True
        Me.rtbThousandSeparator.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Standalone
        Me.rtbThousandSeparator.Location = New System.Drawing.Point(14, 168)
        Me.rtbThousandSeparator.Name = "rtbThousandSeparator"
        Me.rtbThousandSeparator.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.rtbThousandSeparator.ReadOnly = True
        Me.rtbThousandSeparator.Size = New System.Drawing.Size(423, 276)
        Me.rtbThousandSeparator.TabIndex = 20
        Me.rtbThousandSeparator.Text = "(JD) Copyright ©Jane Doe 2007 - 2010"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(49, 92)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(180, 17)
        Me.Label33.TabIndex = 32
        Me.Label33.Text = "Thousand separators"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(49, 114)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(68, 17)
        Me.Label35.TabIndex = 33
        Me.Label35.Text = "Full Stop"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label30.Location = New System.Drawing.Point(49, 136)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(194, 17)
        Me.Label30.TabIndex = 34
        Me.Label30.Text = "Comma as a full stop separator"
        '
        'pnlScientific
        '
        Me.pnlScientific.Controls.Add(Me.btnPrintSN)
        Me.pnlScientific.Controls.Add(Me.Label29)
        Me.pnlScientific.Controls.Add(Me.Label24)
        Me.pnlScientific.Controls.Add(Me.Label27)
        Me.pnlScientific.Controls.Add(Me.LabelControl9)
        Me.pnlScientific.Controls.Add(Me.Label32)
        Me.pnlScientific.Controls.Add(Me.rtbScientific)
        Me.pnlScientific.Controls.Add(Me.Label23)
        Me.pnlScientific.Location = New System.Drawing.Point(168, 1)
        Me.pnlScientific.Name = "pnlScientific"
        Me.pnlScientific.Size = New System.Drawing.Size(451, 455)
        Me.pnlScientific.TabIndex = 32
        Me.pnlScientific.Text = "Scientific Notation"
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Red
        Me.Label29.Location = New System.Drawing.Point(257, 128)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(165, 39)
    End Sub

End Class
