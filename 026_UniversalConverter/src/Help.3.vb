Imports System.Windows.Forms
Imports System.Math
Imports Microsoft.VisualBasic
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraEditors
Imports Microsoft.Win32
Imports DevExpress.XtraTab
Imports System.Web.HttpServerUtility
Imports DevExpress.XtraBars
Imports System.Management
Imports System.Drawing

Partial Public Class Help
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region " System Information Designer "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'lblVersion
        '
        Me.lblVersion.Location = New System.Drawing.Point(192, 239)
        Me.lblVersion.Name = bt.ant(865342834)
        Me.lblVersion.Size = New System.Drawing.Size(50, 17)
        Me.lblVersion.TabIndex = 79
        Me.lblVersion.Text = bt.ant(865380013)
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.Location = New System.Drawing.Point(6, 239)
        Me.Label126.Name = bt.ant(865343133)
        Me.Label126.Size = New System.Drawing.Size(54, 17)
        Me.Label126.TabIndex = 78
        Me.Label126.Text = bt.ant(865343122)
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPlatform
        '
        Me.lblPlatform.AutoSize = True
        Me.lblPlatform.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlatform.Location = New System.Drawing.Point(192, 216)
        Me.lblPlatform.Name = bt.ant(865343107)
        Me.lblPlatform.Size = New System.Drawing.Size(56, 17)
        Me.lblPlatform.TabIndex = 77
        Me.lblPlatform.Text = bt.ant(865343149)
        Me.lblPlatform.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.Location = New System.Drawing.Point(6, 216)
        Me.Label120.Name = bt.ant(865343138)
        Me.Label120.Size = New System.Drawing.Size(60, 17)
        Me.Label120.TabIndex = 76
        Me.Label120.Text = bt.ant(865343187)
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTVM
        '
        Me.lblTVM.AutoSize = True
        Me.lblTVM.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTVM.Location = New System.Drawing.Point(192, 193)
        Me.lblTVM.Name = bt.ant(865343171)
        Me.lblTVM.Size = New System.Drawing.Size(34, 17)
        Me.lblTVM.TabIndex = 75
        Me.lblTVM.Text = bt.ant(865343222)
        Me.lblTVM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.Location = New System.Drawing.Point(6, 193)
        Me.Label116.Name = bt.ant(865343208)
        Me.Label116.Size = New System.Drawing.Size(132, 17)
        Me.Label116.TabIndex = 74
        Me.Label116.Text = bt.ant(865343001)
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTPM
        '
        Me.lblTPM.AutoSize = True
        Me.lblTPM.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTPM.Location = New System.Drawing.Point(192, 170)
        Me.lblTPM.Name = bt.ant(865343037)
        Me.lblTPM.Size = New System.Drawing.Size(32, 17)
        Me.lblTPM.TabIndex = 73
        Me.lblTPM.Text = bt.ant(865343024)
        Me.lblTPM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.Location = New System.Drawing.Point(6, 170)
        Me.Label118.Name = bt.ant(865343018)
        Me.Label118.Size = New System.Drawing.Size(136, 17)
        Me.Label118.TabIndex = 72
        Me.Label118.Text = bt.ant(865343067)
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAVM
        '
        Me.lblAVM.AutoSize = True
        Me.lblAVM.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAVM.Location = New System.Drawing.Point(192, 147)
        Me.lblAVM.Name = bt.ant(865343102)
        Me.lblAVM.Size = New System.Drawing.Size(34, 17)
        Me.lblAVM.TabIndex = 71
        Me.lblAVM.Text = bt.ant(865343085)
        Me.lblAVM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.Location = New System.Drawing.Point(6, 147)
        Me.Label113.Name = bt.ant(865343079)
        Me.Label113.Size = New System.Drawing.Size(152, 17)
        Me.Label113.TabIndex = 70
        Me.Label113.Text = bt.ant(865343380)
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOSFullName
        '
        Me.lblOSFullName.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOSFullName.Location = New System.Drawing.Point(6, 93)
        Me.lblOSFullName.Name = bt.ant(865343412)
        Me.lblOSFullName.Size = New System.Drawing.Size(418, 17)
        Me.lblOSFullName.TabIndex = 69
        Me.lblOSFullName.Text = bt.ant(865343392)
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(6, 74)
        Me.Label106.Name = bt.ant(865343443)
        Me.Label106.Size = New System.Drawing.Size(117, 17)
        Me.Label106.TabIndex = 68
        Me.Label106.Text = bt.ant(865343424)
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOSName
        '
        Me.lblOSName.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOSName.Location = New System.Drawing.Point(6, 30)
        Me.lblOSName.Name = bt.ant(865343466)
        Me.lblOSName.Size = New System.Drawing.Size(418, 35)
        Me.lblOSName.TabIndex = 67
        Me.lblOSName.Text = bt.ant(865343258)
        '
        'lblAPM
        '
        Me.lblAPM.AutoSize = True
        Me.lblAPM.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAPM.Location = New System.Drawing.Point(192, 124)
        Me.lblAPM.Name = bt.ant(865343235)
        Me.lblAPM.Size = New System.Drawing.Size(32, 17)
        Me.lblAPM.TabIndex = 56
        Me.lblAPM.Text = bt.ant(865343286)
        Me.lblAPM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.Location = New System.Drawing.Point(6, 124)
        Me.Label122.Name = bt.ant(865343272)
        Me.Label122.Size = New System.Drawing.Size(156, 17)
        Me.Label122.TabIndex = 55
        Me.Label122.Text = bt.ant(865343321)
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.Location = New System.Drawing.Point(6, 11)
        Me.Label124.Name = bt.ant(865343352)
        Me.Label124.Size = New System.Drawing.Size(93, 17)
        Me.Label124.TabIndex = 53
        Me.Label124.Text = bt.ant(865343337)
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabTimeDate
        '
        Me.TabTimeDate.AutoScroll = True
        Me.TabTimeDate.Controls.Add(Me.XtraScrollableControl3)
        Me.TabTimeDate.Name = bt.ant(865343636)
        Me.TabTimeDate.Size = New System.Drawing.Size(424, 286)
        Me.TabTimeDate.Text = bt.ant(865343622)
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.lblDate)
        Me.XtraScrollableControl3.Controls.Add(Me.Label131)
        Me.XtraScrollableControl3.Controls.Add(Me.lblTime)
        Me.XtraScrollableControl3.Controls.Add(Me.Label136)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl3.Name = bt.ant(865343664)
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(424, 286)
        Me.XtraScrollableControl3.TabIndex = 53
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.Location = New System.Drawing.Point(191, 34)
        Me.lblDate.Name = bt.ant(865343703)
        Me.lblDate.Size = New System.Drawing.Size(35, 17)
        Me.lblDate.TabIndex = 71
        Me.lblDate.Text = bt.ant(865343685)
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.Location = New System.Drawing.Point(5, 34)
        Me.Label131.Name = bt.ant(865343742)
        Me.Label131.Size = New System.Drawing.Size(39, 17)
        Me.Label131.TabIndex = 70
        Me.Label131.Text = bt.ant(865343727)
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.Location = New System.Drawing.Point(191, 11)
        Me.lblTime.Name = bt.ant(865343715)
        Me.lblTime.Size = New System.Drawing.Size(34, 17)
        Me.lblTime.TabIndex = 56
        Me.lblTime.Text = bt.ant(865343505)
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.Location = New System.Drawing.Point(5, 11)
        Me.Label136.Name = bt.ant(865343498)
        Me.Label136.Size = New System.Drawing.Size(38, 17)
        Me.Label136.TabIndex = 55
        Me.Label136.Text = bt.ant(865343547)
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabFileSystem
        '
        Me.TabFileSystem.AutoScroll = True
        Me.TabFileSystem.Controls.Add(Me.XtraScrollableControl4)
        Me.TabFileSystem.Name = bt.ant(865343535)
        Me.TabFileSystem.Size = New System.Drawing.Size(424, 286)
        Me.TabFileSystem.Text = bt.ant(865343579)
        '
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.XtraScrollableControl4.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl4.Controls.Add(Me.lblCurrentDir)
        Me.XtraScrollableControl4.Controls.Add(Me.Label128)
        Me.XtraScrollableControl4.Controls.Add(Me.lblTemp)
        Me.XtraScrollableControl4.Controls.Add(Me.Label125)
        Me.XtraScrollableControl4.Controls.Add(Me.lblPrograms)
        Me.XtraScrollableControl4.Controls.Add(Me.Label123)
        Me.XtraScrollableControl4.Controls.Add(Me.Label117)
        Me.XtraScrollableControl4.Controls.Add(Me.lblProgramFiles)
        Me.XtraScrollableControl4.Controls.Add(Me.Label121)
        Me.XtraScrollableControl4.Controls.Add(Me.lblMyDocs)
        Me.XtraScrollableControl4.Controls.Add(Me.Label119)
        Me.XtraScrollableControl4.Controls.Add(Me.lblDesktop)
        Me.XtraScrollableControl4.Controls.Add(Me.Label115)
        Me.XtraScrollableControl4.Controls.Add(Me.lblCUAD)
        Me.XtraScrollableControl4.Controls.Add(Me.Label110)
        Me.XtraScrollableControl4.Controls.Add(Me.lblAUAD)
        Me.XtraScrollableControl4.Controls.Add(Me.Label134)
        Me.XtraScrollableControl4.Controls.Add(Me.lblDriveNames)
        Me.XtraScrollableControl4.Controls.Add(Me.lblDriveCount)
        Me.XtraScrollableControl4.Controls.Add(Me.Label138)
        Me.XtraScrollableControl4.Controls.Add(Me.Label139)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl4.Name = bt.ant(865343557)
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(424, 286)
        Me.XtraScrollableControl4.TabIndex = 53
        '
        'lblCurrentDir
        '
        Me.lblCurrentDir.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentDir.Location = New System.Drawing.Point(6, 569)
        Me.lblCurrentDir.Name = bt.ant(865343592)
        Me.lblCurrentDir.Size = New System.Drawing.Size(400, 35)
        Me.lblCurrentDir.TabIndex = 99
        Me.lblCurrentDir.Text = bt.ant(865343892)
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.Location = New System.Drawing.Point(6, 550)
        Me.Label128.Name = bt.ant(865343925)
        Me.Label128.Size = New System.Drawing.Size(74, 17)
        Me.Label128.TabIndex = 98
        Me.Label128.Text = bt.ant(865343914)
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTemp
        '
        Me.lblTemp.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTemp.Location = New System.Drawing.Point(6, 503)
        Me.lblTemp.Name = bt.ant(865343956)
        Me.lblTemp.Size = New System.Drawing.Size(400, 35)
        Me.lblTemp.TabIndex = 97
        Me.lblTemp.Text = bt.ant(865343946)
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.Location = New System.Drawing.Point(6, 484)
        Me.Label125.Name = bt.ant(865343991)
        Me.Label125.Size = New System.Drawing.Size(40, 17)
        Me.Label125.TabIndex = 96
        Me.Label125.Text = bt.ant(865343972)
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPrograms
        '
        Me.lblPrograms.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrograms.Location = New System.Drawing.Point(6, 439)
        Me.lblPrograms.Name = bt.ant(865343768)
        Me.lblPrograms.Size = New System.Drawing.Size(400, 35)
        Me.lblPrograms.TabIndex = 95
        Me.lblPrograms.Text = bt.ant(865343754)
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.Location = New System.Drawing.Point(6, 420)
        Me.Label123.Name = bt.ant(865343791)
        Me.Label123.Size = New System.Drawing.Size(62, 17)
        Me.Label123.TabIndex = 94
        Me.Label123.Text = bt.ant(865343836)
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font(bt.ant(865380859), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.Location = New System.Drawing.Point(-4, 597)
        Me.Label117.Name = bt.ant(865343820)
        Me.Label117.Size = New System.Drawing.Size(10, 15)
        Me.Label117.TabIndex = 93
        Me.Label117.Text = bt.ant(865389047)
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label117.Visible = False
        '
        'lblProgramFiles
        '
        Me.lblProgramFiles.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgramFiles.Location = New System.Drawing.Point(6, 374)
        Me.lblProgramFiles.Name = bt.ant(865343869)
        Me.lblProgramFiles.Size = New System.Drawing.Size(400, 35)
        Me.lblProgramFiles.TabIndex = 92
        Me.lblProgramFiles.Text = bt.ant(865343851)
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.Location = New System.Drawing.Point(6, 355)
        Me.Label121.Name = bt.ant(865344132)
        Me.Label121.Size = New System.Drawing.Size(87, 17)
        Me.Label121.TabIndex = 91
        Me.Label121.Text = bt.ant(865344181)
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMyDocs
        '
        Me.lblMyDocs.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMyDocs.Location = New System.Drawing.Point(6, 309)
        Me.lblMyDocs.Name = bt.ant(865344160)
        Me.lblMyDocs.Size = New System.Drawing.Size(400, 35)
        Me.lblMyDocs.TabIndex = 90
        Me.lblMyDocs.Text = bt.ant(865344208)
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.Location = New System.Drawing.Point(6, 290)
        Me.Label119.Name = bt.ant(865344249)
        Me.Label119.Size = New System.Drawing.Size(91, 17)
        Me.Label119.TabIndex = 89
        Me.Label119.Text = bt.ant(865344238)
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesktop
        '
        Me.lblDesktop.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesktop.Location = New System.Drawing.Point(6, 245)
        Me.lblDesktop.Name = bt.ant(865344026)
        Me.lblDesktop.Size = New System.Drawing.Size(400, 35)
        Me.lblDesktop.TabIndex = 87
        Me.lblDesktop.Text = bt.ant(865344005)
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.Location = New System.Drawing.Point(6, 226)
        Me.Label115.Name = bt.ant(865344044)
        Me.Label115.Size = New System.Drawing.Size(57, 17)
        Me.Label115.TabIndex = 86
        Me.Label115.Text = bt.ant(865344093)
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCUAD
        '
        Me.lblCUAD.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCUAD.Location = New System.Drawing.Point(6, 181)
        Me.lblCUAD.Name = bt.ant(865344082)
        Me.lblCUAD.Size = New System.Drawing.Size(400, 35)
        Me.lblCUAD.TabIndex = 85
        Me.lblCUAD.Text = bt.ant(865344064)
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.Location = New System.Drawing.Point(6, 162)
        Me.Label110.Name = bt.ant(865344109)
        Me.Label110.Size = New System.Drawing.Size(141, 17)
        Me.Label110.TabIndex = 84
        Me.Label110.Text = bt.ant(865344098)
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAUAD
        '
        Me.lblAUAD.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAUAD.Location = New System.Drawing.Point(6, 118)
        Me.lblAUAD.Name = bt.ant(865344385)
        Me.lblAUAD.Size = New System.Drawing.Size(400, 35)
        Me.lblAUAD.TabIndex = 83
        Me.lblAUAD.Text = bt.ant(865344439)
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.Location = New System.Drawing.Point(6, 99)
        Me.Label134.Name = bt.ant(865344416)
        Me.Label134.Size = New System.Drawing.Size(120, 17)
        Me.Label134.TabIndex = 82
        Me.Label134.Text = bt.ant(865344465)
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDriveNames
        '
        Me.lblDriveNames.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDriveNames.Location = New System.Drawing.Point(6, 55)
        Me.lblDriveNames.Name = bt.ant(865344507)
        Me.lblDriveNames.Size = New System.Drawing.Size(400, 35)
        Me.lblDriveNames.TabIndex = 67
        Me.lblDriveNames.Text = bt.ant(865344487)
        '
        'lblDriveCount
        '
        Me.lblDriveCount.AutoSize = True
        Me.lblDriveCount.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDriveCount.Location = New System.Drawing.Point(192, 11)
        Me.lblDriveCount.Name = bt.ant(865344260)
        Me.lblDriveCount.Size = New System.Drawing.Size(70, 17)
        Me.lblDriveCount.TabIndex = 56
        Me.lblDriveCount.Text = bt.ant(865344304)
        Me.lblDriveCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.Location = New System.Drawing.Point(6, 11)
        Me.Label138.Name = bt.ant(865344291)
        Me.Label138.Size = New System.Drawing.Size(78, 17)
        Me.Label138.TabIndex = 55
        Me.Label138.Text = bt.ant(865344336)
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.Location = New System.Drawing.Point(6, 36)
        Me.Label139.Name = bt.ant(865344381)
        Me.Label139.Size = New System.Drawing.Size(83, 17)
        Me.Label139.TabIndex = 53
        Me.Label139.Text = bt.ant(865344370)
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabKeyboard
        '
        Me.TabKeyboard.AutoScroll = True
        Me.TabKeyboard.Controls.Add(Me.XtraScrollableControl5)
        Me.TabKeyboard.Name = bt.ant(865344671)
        Me.TabKeyboard.Size = New System.Drawing.Size(424, 286)
        Me.TabKeyboard.Text = bt.ant(865344649)
        '
        'XtraScrollableControl5
        '
        Me.XtraScrollableControl5.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.XtraScrollableControl5.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl5.Controls.Add(Me.lblScrollLock)
        Me.XtraScrollableControl5.Controls.Add(Me.Label140)
        Me.XtraScrollableControl5.Controls.Add(Me.lblNumLock)
        Me.XtraScrollableControl5.Controls.Add(Me.Label135)
        Me.XtraScrollableControl5.Controls.Add(Me.lblCapsLock)
        Me.XtraScrollableControl5.Controls.Add(Me.Label133)
        Me.XtraScrollableControl5.Controls.Add(Me.lblShiftDown)
        Me.XtraScrollableControl5.Controls.Add(Me.Label130)
        Me.XtraScrollableControl5.Controls.Add(Me.lblCtrlDown)
        Me.XtraScrollableControl5.Controls.Add(Me.Label129)
        Me.XtraScrollableControl5.Controls.Add(Me.lblAltDown)
        Me.XtraScrollableControl5.Controls.Add(Me.Label132)
        Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl5.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl5.Name = bt.ant(865344702)
        Me.XtraScrollableControl5.Size = New System.Drawing.Size(424, 286)
        Me.XtraScrollableControl5.TabIndex = 54
        '
        'lblScrollLock
        '
        Me.lblScrollLock.AutoSize = True
        Me.lblScrollLock.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScrollLock.Location = New System.Drawing.Point(191, 141)
        Me.lblScrollLock.Name = bt.ant(865344733)
        Me.lblScrollLock.Size = New System.Drawing.Size(67, 17)
        Me.lblScrollLock.TabIndex = 79
        Me.lblScrollLock.Text = bt.ant(865344713)
        Me.lblScrollLock.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.Location = New System.Drawing.Point(5, 141)
        Me.Label140.Name = bt.ant(865344760)
        Me.Label140.Size = New System.Drawing.Size(75, 17)
        Me.Label140.TabIndex = 78
        Me.Label140.Text = bt.ant(865344745)
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNumLock
        '
        Me.lblNumLock.AutoSize = True
        Me.lblNumLock.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumLock.Location = New System.Drawing.Point(191, 115)
        Me.lblNumLock.Name = bt.ant(865344538)
        Me.lblNumLock.Size = New System.Drawing.Size(57, 17)
        Me.lblNumLock.TabIndex = 77
        Me.lblNumLock.Text = bt.ant(865344517)
        Me.lblNumLock.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.Location = New System.Drawing.Point(5, 115)
        Me.Label135.Name = bt.ant(865344571)
        Me.Label135.Size = New System.Drawing.Size(65, 17)
        Me.Label135.TabIndex = 76
        Me.Label135.Text = bt.ant(865344552)
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCapsLock
        '
        Me.lblCapsLock.AutoSize = True
        Me.lblCapsLock.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCapsLock.Location = New System.Drawing.Point(191, 89)
        Me.lblCapsLock.Name = bt.ant(865344600)
        Me.lblCapsLock.Size = New System.Drawing.Size(58, 17)
        Me.lblCapsLock.TabIndex = 75
        Me.lblCapsLock.Text = bt.ant(865344586)
        Me.lblCapsLock.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.Location = New System.Drawing.Point(5, 89)
        Me.Label133.Name = bt.ant(865344635)
        Me.Label133.Size = New System.Drawing.Size(66, 17)
        Me.Label133.TabIndex = 74
        Me.Label133.Text = bt.ant(865344616)
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblShiftDown
        '
        Me.lblShiftDown.AutoSize = True
        Me.lblShiftDown.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShiftDown.Location = New System.Drawing.Point(191, 63)
        Me.lblShiftDown.Name = bt.ant(865344923)
        Me.lblShiftDown.Size = New System.Drawing.Size(67, 17)
        Me.lblShiftDown.TabIndex = 73
        Me.lblShiftDown.Text = bt.ant(865344900)
        Me.lblShiftDown.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.Location = New System.Drawing.Point(5, 63)
        Me.Label130.Name = bt.ant(865344948)
        Me.Label130.Size = New System.Drawing.Size(98, 17)
        Me.Label130.TabIndex = 72
        Me.Label130.Text = bt.ant(865344933)
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCtrlDown
        '
        Me.lblCtrlDown.AutoSize = True
        Me.lblCtrlDown.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCtrlDown.Location = New System.Drawing.Point(191, 37)
        Me.lblCtrlDown.Name = bt.ant(865344979)
        Me.lblCtrlDown.Size = New System.Drawing.Size(60, 17)
        Me.lblCtrlDown.TabIndex = 71
        Me.lblCtrlDown.Text = bt.ant(865345021)
        Me.lblCtrlDown.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.Location = New System.Drawing.Point(5, 37)
        Me.Label129.Name = bt.ant(865345010)
        Me.Label129.Size = New System.Drawing.Size(91, 17)
        Me.Label129.TabIndex = 70
        Me.Label129.Text = bt.ant(865344995)
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAltDown
        '
        Me.lblAltDown.AutoSize = True
        Me.lblAltDown.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAltDown.Location = New System.Drawing.Point(191, 11)
        Me.lblAltDown.Name = bt.ant(865344782)
        Me.lblAltDown.Size = New System.Drawing.Size(55, 17)
        Me.lblAltDown.TabIndex = 56
        Me.lblAltDown.Text = bt.ant(865344825)
        Me.lblAltDown.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.Location = New System.Drawing.Point(5, 11)
        Me.Label132.Name = bt.ant(865344815)
        Me.Label132.Size = New System.Drawing.Size(86, 17)
        Me.Label132.TabIndex = 55
        Me.Label132.Text = bt.ant(865344860)
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabMouse
        '
        Me.TabMouse.AutoScroll = True
        Me.TabMouse.Controls.Add(Me.XtraScrollableControl6)
        Me.TabMouse.Name = bt.ant(865344840)
        Me.TabMouse.Size = New System.Drawing.Size(424, 286)
        Me.TabMouse.Text = bt.ant(865344889)
        '
        'XtraScrollableControl6
        '
        Me.XtraScrollableControl6.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.XtraScrollableControl6.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl6.Controls.Add(Me.lblWheelScrollLines)
        Me.XtraScrollableControl6.Controls.Add(Me.lblWheelExists)
        Me.XtraScrollableControl6.Controls.Add(Me.lblButtonsSwapped)
        Me.XtraScrollableControl6.Controls.Add(Me.Label146)
        Me.XtraScrollableControl6.Controls.Add(Me.Label148)
        Me.XtraScrollableControl6.Controls.Add(Me.Label150)
        Me.XtraScrollableControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl6.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl6.Name = bt.ant(865344877)
        Me.XtraScrollableControl6.Size = New System.Drawing.Size(424, 286)
        Me.XtraScrollableControl6.TabIndex = 55
        '
        'lblWheelScrollLines
        '
        Me.lblWheelScrollLines.AutoSize = True
        Me.lblWheelScrollLines.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWheelScrollLines.Location = New System.Drawing.Point(191, 63)
        Me.lblWheelScrollLines.Name = bt.ant(865345168)
        Me.lblWheelScrollLines.Size = New System.Drawing.Size(105, 17)
        Me.lblWheelScrollLines.TabIndex = 76
        Me.lblWheelScrollLines.Text = bt.ant(865345210)
        Me.lblWheelScrollLines.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWheelExists
        '
        Me.lblWheelExists.AutoSize = True
        Me.lblWheelExists.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWheelExists.Location = New System.Drawing.Point(191, 37)
        Me.lblWheelExists.Name = bt.ant(865345187)
        Me.lblWheelExists.Size = New System.Drawing.Size(79, 17)
        Me.lblWheelExists.TabIndex = 75
        Me.lblWheelExists.Text = bt.ant(865345230)
        Me.lblWheelExists.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblButtonsSwapped
        '
        Me.lblButtonsSwapped.AutoSize = True
        Me.lblButtonsSwapped.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblButtonsSwapped.Location = New System.Drawing.Point(191, 11)
        Me.lblButtonsSwapped.Name = bt.ant(865345272)
        Me.lblButtonsSwapped.Size = New System.Drawing.Size(98, 17)
        Me.lblButtonsSwapped.TabIndex = 74
        Me.lblButtonsSwapped.Text = bt.ant(865345248)
        Me.lblButtonsSwapped.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.Location = New System.Drawing.Point(5, 63)
        Me.Label146.Name = bt.ant(865345039)
        Me.Label146.Size = New System.Drawing.Size(117, 17)
        Me.Label146.TabIndex = 72
        Me.Label146.Text = bt.ant(865345084)
        Me.Label146.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.Location = New System.Drawing.Point(5, 37)
        Me.Label148.Name = bt.ant(865345062)
        Me.Label148.Size = New System.Drawing.Size(87, 17)
        Me.Label148.TabIndex = 70
        Me.Label148.Text = bt.ant(865345111)
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.Location = New System.Drawing.Point(5, 11)
        Me.Label150.Name = bt.ant(865345091)
        Me.Label150.Size = New System.Drawing.Size(106, 17)
        Me.Label150.TabIndex = 55
        Me.Label150.Text = bt.ant(865345136)
        Me.Label150.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabNetwork
        '
        Me.TabNetwork.AutoScroll = True
        Me.TabNetwork.Controls.Add(Me.XtraScrollableControl7)
        Me.TabNetwork.Name = bt.ant(865345433)
        Me.TabNetwork.Size = New System.Drawing.Size(424, 286)
        Me.TabNetwork.Text = bt.ant(865345416)
        '
        'XtraScrollableControl7
        '
        Me.XtraScrollableControl7.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.XtraScrollableControl7.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl7.Controls.Add(Me.lblNetworkAvailable)
        Me.XtraScrollableControl7.Controls.Add(Me.Label144)
        Me.XtraScrollableControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl7.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl7.Name = bt.ant(865345470)
        Me.XtraScrollableControl7.Size = New System.Drawing.Size(424, 286)
        Me.XtraScrollableControl7.TabIndex = 56
        '
        'lblNetworkAvailable
        '
        Me.lblNetworkAvailable.AutoSize = True
        Me.lblNetworkAvailable.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNetworkAvailable.Location = New System.Drawing.Point(191, 11)
        Me.lblNetworkAvailable.Name = bt.ant(865345501)
        Me.lblNetworkAvailable.Size = New System.Drawing.Size(110, 17)
        Me.lblNetworkAvailable.TabIndex = 74
        Me.lblNetworkAvailable.Text = bt.ant(865345479)
        Me.lblNetworkAvailable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.Location = New System.Drawing.Point(5, 11)
        Me.Label144.Name = bt.ant(865345519)
        Me.Label144.Size = New System.Drawing.Size(114, 17)
        Me.Label144.TabIndex = 55
        Me.Label144.Text = bt.ant(865345308)
        Me.Label144.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPorts
        '
        Me.TabPorts.AutoScroll = True
        Me.TabPorts.Controls.Add(Me.XtraScrollableControl8)
        Me.TabPorts.Name = bt.ant(865345287)
        Me.TabPorts.Size = New System.Drawing.Size(424, 286)
        Me.TabPorts.Text = bt.ant(865345332)
        '
        'XtraScrollableControl8
        '
        Me.XtraScrollableControl8.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.XtraScrollableControl8.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl8.Controls.Add(Me.lblPortNames)
        Me.XtraScrollableControl8.Controls.Add(Me.Label142)
        Me.XtraScrollableControl8.Controls.Add(Me.lblPortCount)
        Me.XtraScrollableControl8.Controls.Add(Me.Label145)
        Me.XtraScrollableControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl8.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl8.Name = bt.ant(865345320)
        Me.XtraScrollableControl8.Size = New System.Drawing.Size(424, 286)
        Me.XtraScrollableControl8.TabIndex = 56
        '
        'lblPortNames
        '
        Me.lblPortNames.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPortNames.Location = New System.Drawing.Point(5, 56)
        Me.lblPortNames.Name = bt.ant(865345359)
        Me.lblPortNames.Size = New System.Drawing.Size(414, 35)
        Me.lblPortNames.TabIndex = 77
        Me.lblPortNames.Text = bt.ant(865345400)
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.Location = New System.Drawing.Point(5, 37)
        Me.Label142.Name = bt.ant(865345695)
        Me.Label142.Size = New System.Drawing.Size(76, 17)
        Me.Label142.TabIndex = 76
        Me.Label142.Text = bt.ant(865345676)
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPortCount
        '
        Me.lblPortCount.AutoSize = True
        Me.lblPortCount.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPortCount.Location = New System.Drawing.Point(191, 11)
        Me.lblPortCount.Name = bt.ant(865345726)
        Me.lblPortCount.Size = New System.Drawing.Size(67, 17)
        Me.lblPortCount.TabIndex = 74
        Me.lblPortCount.Text = bt.ant(865345707)
        Me.lblPortCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.Location = New System.Drawing.Point(5, 11)
        Me.Label145.Name = bt.ant(865345754)
        Me.Label145.Size = New System.Drawing.Size(71, 17)
        Me.Label145.TabIndex = 55
        Me.Label145.Text = bt.ant(865345739)
        Me.Label145.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabScreen
        '
        Me.TabScreen.AutoScroll = True
        Me.TabScreen.Controls.Add(Me.XtraScrollableControl9)
        Me.TabScreen.Name = bt.ant(865345781)
        Me.TabScreen.Size = New System.Drawing.Size(424, 286)
        Me.TabScreen.Text = bt.ant(865345765)
        '
        'XtraScrollableControl9
        '
        Me.XtraScrollableControl9.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.XtraScrollableControl9.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl9.Controls.Add(Me.lblWidth)
        Me.XtraScrollableControl9.Controls.Add(Me.lblHeight)
        Me.XtraScrollableControl9.Controls.Add(Me.lblY)
        Me.XtraScrollableControl9.Controls.Add(Me.lblX)
        Me.XtraScrollableControl9.Controls.Add(Me.lblRight)
        Me.XtraScrollableControl9.Controls.Add(Me.Label163)
        Me.XtraScrollableControl9.Controls.Add(Me.lblIsEmpty)
        Me.XtraScrollableControl9.Controls.Add(Me.Label166)
        Me.XtraScrollableControl9.Controls.Add(Me.Label168)
        Me.XtraScrollableControl9.Controls.Add(Me.Label170)
        Me.XtraScrollableControl9.Controls.Add(Me.Label162)
        Me.XtraScrollableControl9.Controls.Add(Me.Label149)
        Me.XtraScrollableControl9.Controls.Add(Me.Label152)
        Me.XtraScrollableControl9.Controls.Add(Me.Label154)
        Me.XtraScrollableControl9.Controls.Add(Me.lblLeft)
        Me.XtraScrollableControl9.Controls.Add(Me.Label156)
        Me.XtraScrollableControl9.Controls.Add(Me.lblBottom)
        Me.XtraScrollableControl9.Controls.Add(Me.Label158)
        Me.XtraScrollableControl9.Controls.Add(Me.lblTop)
        Me.XtraScrollableControl9.Controls.Add(Me.Label160)
        Me.XtraScrollableControl9.Controls.Add(Me.Label147)
        Me.XtraScrollableControl9.Controls.Add(Me.lblPrimary)
        Me.XtraScrollableControl9.Controls.Add(Me.Label143)
        Me.XtraScrollableControl9.Controls.Add(Me.lblRightBound)
        Me.XtraScrollableControl9.Controls.Add(Me.Label141)
        Me.XtraScrollableControl9.Controls.Add(Me.lblLeftBound)
        Me.XtraScrollableControl9.Controls.Add(Me.Label103)
        Me.XtraScrollableControl9.Controls.Add(Me.lblBottomBound)
        Me.XtraScrollableControl9.Controls.Add(Me.Label137)
        Me.XtraScrollableControl9.Controls.Add(Me.lblTopBound)
        Me.XtraScrollableControl9.Controls.Add(Me.Label161)
        Me.XtraScrollableControl9.Controls.Add(Me.lblBitsPerPixel)
        Me.XtraScrollableControl9.Controls.Add(Me.Label164)
        Me.XtraScrollableControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl9.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl9.Name = bt.ant(865345560)
        Me.XtraScrollableControl9.Size = New System.Drawing.Size(424, 286)
        Me.XtraScrollableControl9.TabIndex = 54
        '
        'lblWidth
        '
        Me.lblWidth.AutoSize = True
        Me.lblWidth.Font = New System.Drawing.Font(bt.ant(865380859), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWidth.Location = New System.Drawing.Point(188, 370)
        Me.lblWidth.Name = bt.ant(865345599)
        Me.lblWidth.Size = New System.Drawing.Size(42, 17)
    End Sub

#End Region

End Class
