Imports MicrosoftBasic = Microsoft.VisualBasic
Imports DevExpress.Utils
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConversionInfo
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConversionInfo))
        Me.pnlWindow = New DevExpress.XtraEditors.PanelControl
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton
        Me.btnReset = New DevExpress.XtraEditors.SimpleButton
        Me.btnSubmitInformation = New DevExpress.XtraEditors.SimpleButton
        Me.btnUseConversion = New DevExpress.XtraEditors.SimpleButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.pnlDetails = New DevExpress.XtraEditors.GroupControl
        Me.pnlListOptions = New DevExpress.XtraEditors.XtraScrollableControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.lbl24 = New System.Windows.Forms.Label
        Me.lbl25 = New System.Windows.Forms.Label
        Me.lblConv24 = New System.Windows.Forms.Label
        Me.lbl26 = New System.Windows.Forms.Label
        Me.lblConv25 = New System.Windows.Forms.Label
        Me.lblConv26 = New System.Windows.Forms.Label
        Me.lbl23 = New System.Windows.Forms.Label
        Me.lbl22 = New System.Windows.Forms.Label
        Me.lblConv23 = New System.Windows.Forms.Label
        Me.lbl21 = New System.Windows.Forms.Label
        Me.lblConv22 = New System.Windows.Forms.Label
        Me.lbl20 = New System.Windows.Forms.Label
        Me.lblConv21 = New System.Windows.Forms.Label
        Me.lblConv20 = New System.Windows.Forms.Label
        Me.lbl19 = New System.Windows.Forms.Label
        Me.lblConv19 = New System.Windows.Forms.Label
        Me.lbl18 = New System.Windows.Forms.Label
        Me.lblConv18 = New System.Windows.Forms.Label
        Me.lbl17 = New System.Windows.Forms.Label
        Me.lblConv17 = New System.Windows.Forms.Label
        Me.lbl16 = New System.Windows.Forms.Label
        Me.lblConv16 = New System.Windows.Forms.Label
        Me.lbl15 = New System.Windows.Forms.Label
        Me.lblConv15 = New System.Windows.Forms.Label
        Me.lbl14 = New System.Windows.Forms.Label
        Me.lblConv14 = New System.Windows.Forms.Label
        Me.lbl12 = New System.Windows.Forms.Label
        Me.lblConv12 = New System.Windows.Forms.Label
        Me.lbl11 = New System.Windows.Forms.Label
        Me.lbl13 = New System.Windows.Forms.Label
        Me.lblConv11 = New System.Windows.Forms.Label
        Me.lblConv13 = New System.Windows.Forms.Label
        Me.lbl10 = New System.Windows.Forms.Label
        Me.lblConv10 = New System.Windows.Forms.Label
        Me.lbl9 = New System.Windows.Forms.Label
        Me.lblConv9 = New System.Windows.Forms.Label
        Me.lbl8 = New System.Windows.Forms.Label
        Me.lblConv8 = New System.Windows.Forms.Label
        Me.lbl7 = New System.Windows.Forms.Label
        Me.lblConv7 = New System.Windows.Forms.Label
        Me.lbl6 = New System.Windows.Forms.Label
        Me.lblConv6 = New System.Windows.Forms.Label
        Me.lbl5 = New System.Windows.Forms.Label
        Me.lblConv5 = New System.Windows.Forms.Label
        Me.lbl4 = New System.Windows.Forms.Label
        Me.lblConv4 = New System.Windows.Forms.Label
        Me.lbl3 = New System.Windows.Forms.Label
        Me.lblConv3 = New System.Windows.Forms.Label
        Me.lbl2 = New System.Windows.Forms.Label
        Me.lblConv2 = New System.Windows.Forms.Label
        Me.lbl1 = New System.Windows.Forms.Label
        Me.lblConv1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.tbInformation = New DevExpress.XtraEditors.MemoEdit
        Me.lblCommon = New System.Windows.Forms.Label
        Me.lblDateAdded = New System.Windows.Forms.Label
        Me.lblConversionName = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.pnlConversionName = New DevExpress.XtraEditors.GroupControl
        Me.btnGo = New DevExpress.XtraEditors.SimpleButton
        Me.cmbConversions = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblTitle = New System.Windows.Forms.Label
        CType(Me.pnlWindow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWindow.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        CType(Me.pnlDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDetails.SuspendLayout()
        Me.pnlListOptions.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.tbInformation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlConversionName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlConversionName.SuspendLayout()
        CType(Me.cmbConversions.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlWindow
        '
        Me.pnlWindow.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlWindow.Controls.Add(Me.btnCancel)
        Me.pnlWindow.Controls.Add(Me.btnReset)
        Me.pnlWindow.Controls.Add(Me.btnSubmitInformation)
        Me.pnlWindow.Controls.Add(Me.btnUseConversion)
        Me.pnlWindow.Controls.Add(Me.Label2)
        Me.pnlWindow.Controls.Add(Me.pnlMain)
        Me.pnlWindow.Controls.Add(Me.Label1)
        Me.pnlWindow.Controls.Add(Me.lblTitle)
        Me.pnlWindow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlWindow.Location = New System.Drawing.Point(0, 0)
        Me.pnlWindow.Name = "pnlWindow"
        Me.pnlWindow.Size = New System.Drawing.Size(766, 498)
        Me.pnlWindow.TabIndex = 12
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(668, 461)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(76, 23)
        ToolTipItem1.Text = "Close this window."
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnCancel.SuperTip = SuperToolTip1
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'btnReset
        '
        Me.btnReset.Location = New System.Drawing.Point(587, 461)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(76, 23)
        ToolTipItem2.Text = "Reset this window."
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnReset.SuperTip = SuperToolTip2
        Me.btnReset.TabIndex = 2
        Me.btnReset.Text = "Reset"
        Me.btnReset.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'btnSubmitInformation
        '
        Me.btnSubmitInformation.Location = New System.Drawing.Point(156, 461)
        Me.btnSubmitInformation.Name = "btnSubmitInformation"
        Me.btnSubmitInformation.Size = New System.Drawing.Size(126, 23)
        ToolTipItem3.Text = "Submit information about the selected conversion."
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.btnSubmitInformation.SuperTip = SuperToolTip3
        Me.btnSubmitInformation.TabIndex = 1
        Me.btnSubmitInformation.Text = "Submit Information"
        Me.btnSubmitInformation.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.btnSubmitInformation.ToolTipTitle = "Submit a information form"
        '
        'btnUseConversion
        '
        Me.btnUseConversion.Location = New System.Drawing.Point(24, 461)
        Me.btnUseConversion.Name = "btnUseConversion"
        Me.btnUseConversion.Size = New System.Drawing.Size(126, 23)
        ToolTipItem4.Text = "Use the selected conversion."
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.btnUseConversion.SuperTip = SuperToolTip4
        Me.btnUseConversion.TabIndex = 0
        Me.btnUseConversion.Text = "Use Conversion"
        Me.btnUseConversion.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(22, 99)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(720, 22)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Information is shown below, please read before usage of the conversion."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlMain
        '
        Me.pnlMain.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnlMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMain.Controls.Add(Me.pnlDetails)
        Me.pnlMain.Controls.Add(Me.pnlConversionName)
        Me.pnlMain.Location = New System.Drawing.Point(24, 124)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(720, 328)
        Me.pnlMain.TabIndex = 14
        '
        'pnlDetails
        '
        Me.pnlDetails.Controls.Add(Me.pnlListOptions)
        Me.pnlDetails.Controls.Add(Me.tbInformation)
        Me.pnlDetails.Controls.Add(Me.lblCommon)
        Me.pnlDetails.Controls.Add(Me.lblDateAdded)
        Me.pnlDetails.Controls.Add(Me.lblConversionName)
        Me.pnlDetails.Controls.Add(Me.Label9)
        Me.pnlDetails.Controls.Add(Me.Label8)
        Me.pnlDetails.Controls.Add(Me.Label7)
        Me.pnlDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDetails.Location = New System.Drawing.Point(0, 119)
        Me.pnlDetails.Name = "pnlDetails"
        Me.pnlDetails.Size = New System.Drawing.Size(718, 207)
        Me.pnlDetails.TabIndex = 3
        Me.pnlDetails.Text = "Main Options"
        '
        'pnlListOptions
        '
        Me.pnlListOptions.Appearance.BackColor = System.Drawing.Color.White
        Me.pnlListOptions.Appearance.Options.UseBackColor = True
        Me.pnlListOptions.Controls.Add(Me.PanelControl1)
        Me.pnlListOptions.Controls.Add(Me.Panel1)
        Me.pnlListOptions.Controls.Add(Me.ShapeContainer2)
        Me.pnlListOptions.Location = New System.Drawing.Point(452, 20)
        Me.pnlListOptions.Name = "pnlListOptions"
        Me.pnlListOptions.Size = New System.Drawing.Size(264, 185)
        Me.pnlListOptions.TabIndex = 8
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.lbl24)
        Me.PanelControl1.Controls.Add(Me.lbl25)
        Me.PanelControl1.Controls.Add(Me.lblConv24)
        Me.PanelControl1.Controls.Add(Me.lbl26)
        Me.PanelControl1.Controls.Add(Me.lblConv25)
        Me.PanelControl1.Controls.Add(Me.lblConv26)
        Me.PanelControl1.Controls.Add(Me.lbl23)
        Me.PanelControl1.Controls.Add(Me.lbl22)
        Me.PanelControl1.Controls.Add(Me.lblConv23)
        Me.PanelControl1.Controls.Add(Me.lbl21)
        Me.PanelControl1.Controls.Add(Me.lblConv22)
        Me.PanelControl1.Controls.Add(Me.lbl20)
        Me.PanelControl1.Controls.Add(Me.lblConv21)
        Me.PanelControl1.Controls.Add(Me.lblConv20)
        Me.PanelControl1.Controls.Add(Me.lbl19)
        Me.PanelControl1.Controls.Add(Me.lblConv19)
        Me.PanelControl1.Controls.Add(Me.lbl18)
        Me.PanelControl1.Controls.Add(Me.lblConv18)
        Me.PanelControl1.Controls.Add(Me.lbl17)
        Me.PanelControl1.Controls.Add(Me.lblConv17)
        Me.PanelControl1.Controls.Add(Me.lbl16)
        Me.PanelControl1.Controls.Add(Me.lblConv16)
        Me.PanelControl1.Controls.Add(Me.lbl15)
        Me.PanelControl1.Controls.Add(Me.lblConv15)
        Me.PanelControl1.Controls.Add(Me.lbl14)
        Me.PanelControl1.Controls.Add(Me.lblConv14)
        Me.PanelControl1.Controls.Add(Me.lbl12)
        Me.PanelControl1.Controls.Add(Me.lblConv12)
        Me.PanelControl1.Controls.Add(Me.lbl11)
        Me.PanelControl1.Controls.Add(Me.lbl13)
        Me.PanelControl1.Controls.Add(Me.lblConv11)
        Me.PanelControl1.Controls.Add(Me.lblConv13)
        Me.PanelControl1.Controls.Add(Me.lbl10)
        Me.PanelControl1.Controls.Add(Me.lblConv10)
        Me.PanelControl1.Controls.Add(Me.lbl9)
        Me.PanelControl1.Controls.Add(Me.lblConv9)
        Me.PanelControl1.Controls.Add(Me.lbl8)
        Me.PanelControl1.Controls.Add(Me.lblConv8)
        Me.PanelControl1.Controls.Add(Me.lbl7)
        Me.PanelControl1.Controls.Add(Me.lblConv7)
        Me.PanelControl1.Controls.Add(Me.lbl6)
        Me.PanelControl1.Controls.Add(Me.lblConv6)
        Me.PanelControl1.Controls.Add(Me.lbl5)
        Me.PanelControl1.Controls.Add(Me.lblConv5)
        Me.PanelControl1.Controls.Add(Me.lbl4)
        Me.PanelControl1.Controls.Add(Me.lblConv4)
        Me.PanelControl1.Controls.Add(Me.lbl3)
        Me.PanelControl1.Controls.Add(Me.lblConv3)
        Me.PanelControl1.Controls.Add(Me.lbl2)
        Me.PanelControl1.Controls.Add(Me.lblConv2)
        Me.PanelControl1.Controls.Add(Me.lbl1)
        Me.PanelControl1.Controls.Add(Me.lblConv1)
        Me.PanelControl1.Location = New System.Drawing.Point(11, 31)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(224, 565)
        Me.PanelControl1.TabIndex = 29
        '
        'lbl24
        '
        Me.lbl24.AutoSize = True
        Me.lbl24.BackColor = System.Drawing.Color.Transparent
        Me.lbl24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl24.Location = New System.Drawing.Point(7, 494)
        Me.lbl24.Name = "lbl24"
        Me.lbl24.Size = New System.Drawing.Size(24, 15)
        Me.lbl24.TabIndex = 71
        Me.lbl24.Text = "24:"
        '
        'lbl25
        '
        Me.lbl25.AutoSize = True
        Me.lbl25.BackColor = System.Drawing.Color.Transparent
        Me.lbl25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl25.Location = New System.Drawing.Point(7, 515)
        Me.lbl25.Name = "lbl25"
        Me.lbl25.Size = New System.Drawing.Size(24, 15)
        Me.lbl25.TabIndex = 71
        Me.lbl25.Text = "25:"
        '
        'lblConv24
        '
        Me.lblConv24.AutoSize = True
        Me.lblConv24.BackColor = System.Drawing.Color.Transparent
        Me.lblConv24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConv24.Location = New System.Drawing.Point(29, 494)
        Me.lblConv24.Name = "lblConv24"
        Me.lblConv24.Size = New System.Drawing.Size(52, 15)
        Me.lblConv24.TabIndex = 70
        Me.lblConv24.Text = "Muhahah"
        '
        'lbl26
        '
        Me.lbl26.AutoSize = True
        Me.lbl26.BackColor = System.Drawing.Color.Transparent
        Me.lbl26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl26.Location = New System.Drawing.Point(7, 536)
        Me.lbl26.Name = "lbl26"
        Me.lbl26.Size = New System.Drawing.Size(24, 15)
        Me.lbl26.TabIndex = 79
        Me.lbl26.Text = "26:"
        '
        'lblConv25
        '
        Me.lblConv25.AutoSize = True
        Me.lblConv25.BackColor = System.Drawing.Color.Transparent
        Me.lblConv25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConv25.Location = New System.Drawing.Point(29, 515)
        Me.lblConv25.Name = "lblConv25"
        Me.lblConv25.Size = New System.Drawing.Size(52, 15)
        Me.lblConv25.TabIndex = 70
        Me.lblConv25.Text = "Muhahah"
        '
        'lblConv26
        '
        Me.lblConv26.AutoSize = True
        Me.lblConv26.BackColor = System.Drawing.Color.Transparent
        Me.lblConv26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConv26.Location = New System.Drawing.Point(29, 536)
        Me.lblConv26.Name = "lblConv26"
        Me.lblConv26.Size = New System.Drawing.Size(52, 15)
        Me.lblConv26.TabIndex = 78
        Me.lblConv26.Text = "Muhahah"
        '
        'lbl23
        '
        Me.lbl23.AutoSize = True
        Me.lbl23.BackColor = System.Drawing.Color.Transparent
        Me.lbl23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl23.Location = New System.Drawing.Point(7, 473)
        Me.lbl23.Name = "lbl23"
        Me.lbl23.Size = New System.Drawing.Size(24, 15)
        Me.lbl23.TabIndex = 71
        Me.lbl23.Text = "23:"
        '
        'lbl22
        '
        Me.lbl22.AutoSize = True
        Me.lbl22.BackColor = System.Drawing.Color.Transparent
        Me.lbl22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl22.Location = New System.Drawing.Point(7, 452)
        Me.lbl22.Name = "lbl22"
        Me.lbl22.Size = New System.Drawing.Size(24, 15)
        Me.lbl22.TabIndex = 71
        Me.lbl22.Text = "22:"
        '
        'lblConv23
        '
        Me.lblConv23.AutoSize = True
        Me.lblConv23.BackColor = System.Drawing.Color.Transparent
        Me.lblConv23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConv23.Location = New System.Drawing.Point(29, 473)
        Me.lblConv23.Name = "lblConv23"
        Me.lblConv23.Size = New System.Drawing.Size(52, 15)
        Me.lblConv23.TabIndex = 70
        Me.lblConv23.Text = "Muhahah"
        '
        'lbl21
        '
        Me.lbl21.AutoSize = True
        Me.lbl21.BackColor = System.Drawing.Color.Transparent
        Me.lbl21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl21.Location = New System.Drawing.Point(7, 431)
        Me.lbl21.Name = "lbl21"
        Me.lbl21.Size = New System.Drawing.Size(24, 15)
        Me.lbl21.TabIndex = 71
        Me.lbl21.Text = "21:"
        '
        'lblConv22
        '
        Me.lblConv22.AutoSize = True
        Me.lblConv22.BackColor = System.Drawing.Color.Transparent
        Me.lblConv22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConv22.Location = New System.Drawing.Point(29, 452)
        Me.lblConv22.Name = "lblConv22"
        Me.lblConv22.Size = New System.Drawing.Size(52, 15)
        Me.lblConv22.TabIndex = 70
        Me.lblConv22.Text = "Muhahah"
        '
        'lbl20
        '
        Me.lbl20.AutoSize = True
        Me.lbl20.BackColor = System.Drawing.Color.Transparent
        Me.lbl20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl20.Location = New System.Drawing.Point(7, 410)
        Me.lbl20.Name = "lbl20"
        Me.lbl20.Size = New System.Drawing.Size(24, 15)
        Me.lbl20.TabIndex = 77
        Me.lbl20.Text = "20:"
        '
        'lblConv21
        '
        Me.lblConv21.AutoSize = True
        Me.lblConv21.BackColor = System.Drawing.Color.Transparent
        Me.lblConv21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConv21.Location = New System.Drawing.Point(29, 431)
        Me.lblConv21.Name = "lblConv21"
        Me.lblConv21.Size = New System.Drawing.Size(52, 15)
        Me.lblConv21.TabIndex = 70
        Me.lblConv21.Text = "Muhahah"
        '
        'lblConv20
        '
        Me.lblConv20.AutoSize = True
        Me.lblConv20.BackColor = System.Drawing.Color.Transparent
        Me.lblConv20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConv20.Location = New System.Drawing.Point(29, 410)
        Me.lblConv20.Name = "lblConv20"
        Me.lblConv20.Size = New System.Drawing.Size(52, 15)
        Me.lblConv20.TabIndex = 76
        Me.lblConv20.Text = "Muhahah"
        '
        'lbl19
        '
        Me.lbl19.AutoSize = True
        Me.lbl19.BackColor = System.Drawing.Color.Transparent
        Me.lbl19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl19.Location = New System.Drawing.Point(7, 389)
        Me.lbl19.Name = "lbl19"
        Me.lbl19.Size = New System.Drawing.Size(24, 15)
        Me.lbl19.TabIndex = 75
        Me.lbl19.Text = "19:"
        '
        'lblConv19
        '
        Me.lblConv19.AutoSize = True
        Me.lblConv19.BackColor = System.Drawing.Color.Transparent
        Me.lblConv19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConv19.Location = New System.Drawing.Point(29, 389)
        Me.lblConv19.Name = "lblConv19"
        Me.lblConv19.Size = New System.Drawing.Size(52, 15)
        Me.lblConv19.TabIndex = 74
        Me.lblConv19.Text = "Muhahah"
        '
        'lbl18
        '
        Me.lbl18.AutoSize = True
        Me.lbl18.BackColor = System.Drawing.Color.Transparent
        Me.lbl18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl18.Location = New System.Drawing.Point(7, 368)
        Me.lbl18.Name = "lbl18"
        Me.lbl18.Size = New System.Drawing.Size(24, 15)
        Me.lbl18.TabIndex = 73
        Me.lbl18.Text = "18:"
        '
        'lblConv18
        '
        Me.lblConv18.AutoSize = True
        Me.lblConv18.BackColor = System.Drawing.Color.Transparent
        Me.lblConv18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConv18.Location = New System.Drawing.Point(29, 368)
        Me.lblConv18.Name = "lblConv18"
        Me.lblConv18.Size = New System.Drawing.Size(52, 15)
        Me.lblConv18.TabIndex = 72
        Me.lblConv18.Text = "Muhahah"
        '
        'lbl17
        '
        Me.lbl17.AutoSize = True
        Me.lbl17.BackColor = System.Drawing.Color.Transparent
        Me.lbl17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl17.Location = New System.Drawing.Point(7, 347)
        Me.lbl17.Name = "lbl17"
        Me.lbl17.Size = New System.Drawing.Size(24, 15)
        Me.lbl17.TabIndex = 71
        Me.lbl17.Text = "17:"
        '
        'lblConv17
        '
        Me.lblConv17.AutoSize = True
        Me.lblConv17.BackColor = System.Drawing.Color.Transparent
        Me.lblConv17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConv17.Location = New System.Drawing.Point(29, 347)
        Me.lblConv17.Name = "lblConv17"
        Me.lblConv17.Size = New System.Drawing.Size(52, 15)
        Me.lblConv17.TabIndex = 70
        Me.lblConv17.Text = "Muhahah"
        '
        'lbl16
        '
        Me.lbl16.AutoSize = True
        Me.lbl16.BackColor = System.Drawing.Color.Transparent
        Me.lbl16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl16.Location = New System.Drawing.Point(7, 326)
        Me.lbl16.Name = "lbl16"
        Me.lbl16.Size = New System.Drawing.Size(24, 15)
        Me.lbl16.TabIndex = 69
        Me.lbl16.Text = "16:"
        '
        'lblConv16
        '
        Me.lblConv16.AutoSize = True
        Me.lblConv16.BackColor = System.Drawing.Color.Transparent
        Me.lblConv16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConv16.Location = New System.Drawing.Point(29, 326)
        Me.lblConv16.Name = "lblConv16"
        Me.lblConv16.Size = New System.Drawing.Size(52, 15)
        Me.lblConv16.TabIndex = 68
        Me.lblConv16.Text = "Muhahah"
        '
        'lbl15
        '
        Me.lbl15.AutoSize = True
        Me.lbl15.BackColor = System.Drawing.Color.Transparent
        Me.lbl15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl15.Location = New System.Drawing.Point(7, 305)
        Me.lbl15.Name = "lbl15"
        Me.lbl15.Size = New System.Drawing.Size(24, 15)
        Me.lbl15.TabIndex = 67
        Me.lbl15.Text = "15:"
        '
        'lblConv15
        '
        Me.lblConv15.AutoSize = True
        Me.lblConv15.BackColor = System.Drawing.Color.Transparent
        Me.lblConv15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConv15.Location = New System.Drawing.Point(29, 305)
        Me.lblConv15.Name = "lblConv15"
        Me.lblConv15.Size = New System.Drawing.Size(52, 15)
        Me.lblConv15.TabIndex = 66
        Me.lblConv15.Text = "Muhahah"
        '
        'lbl14
        '
        Me.lbl14.AutoSize = True
        Me.lbl14.BackColor = System.Drawing.Color.Transparent
        Me.lbl14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl14.Location = New System.Drawing.Point(7, 284)
        Me.lbl14.Name = "lbl14"
        Me.lbl14.Size = New System.Drawing.Size(24, 15)
        Me.lbl14.TabIndex = 65
        Me.lbl14.Text = "14:"
        '
        'lblConv14
        '
        Me.lblConv14.AutoSize = True
        Me.lblConv14.BackColor = System.Drawing.Color.Transparent
        Me.lblConv14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConv14.Location = New System.Drawing.Point(29, 284)
        Me.lblConv14.Name = "lblConv14"
        Me.lblConv14.Size = New System.Drawing.Size(52, 15)
        Me.lblConv14.TabIndex = 64
        Me.lblConv14.Text = "Muhahah"
        '
        'lbl12
        '
        Me.lbl12.AutoSize = True
        Me.lbl12.BackColor = System.Drawing.Color.Transparent
        Me.lbl12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl12.Location = New System.Drawing.Point(7, 242)
        Me.lbl12.Name = "lbl12"
        Me.lbl12.Size = New System.Drawing.Size(24, 15)
        Me.lbl12.TabIndex = 63
        Me.lbl12.Text = "12:"
        '
        'lblConv12
        '
        Me.lblConv12.AutoSize = True
        Me.lblConv12.BackColor = System.Drawing.Color.Transparent
        Me.lblConv12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConv12.Location = New System.Drawing.Point(29, 242)
        Me.lblConv12.Name = "lblConv12"
        Me.lblConv12.Size = New System.Drawing.Size(52, 15)
        Me.lblConv12.TabIndex = 62
        Me.lblConv12.Text = "Muhahah"
        '
        'lbl11
        '
        Me.lbl11.AutoSize = True
        Me.lbl11.BackColor = System.Drawing.Color.Transparent
        Me.lbl11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl11.Location = New System.Drawing.Point(7, 221)
        Me.lbl11.Name = "lbl11"
        Me.lbl11.Size = New System.Drawing.Size(24, 15)
        Me.lbl11.TabIndex = 61
        Me.lbl11.Text = "11:"
        '
        'lbl13
        '
        Me.lbl13.AutoSize = True
        Me.lbl13.BackColor = System.Drawing.Color.Transparent
        Me.lbl13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl13.Location = New System.Drawing.Point(7, 263)
        Me.lbl13.Name = "lbl13"
        Me.lbl13.Size = New System.Drawing.Size(24, 15)
        Me.lbl13.TabIndex = 61
        Me.lbl13.Text = "13:"
        '
        'lblConv11
        '
        Me.lblConv11.AutoSize = True
        Me.lblConv11.BackColor = System.Drawing.Color.Transparent
        Me.lblConv11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConv11.Location = New System.Drawing.Point(29, 221)
        Me.lblConv11.Name = "lblConv11"
        Me.lblConv11.Size = New System.Drawing.Size(52, 15)
        Me.lblConv11.TabIndex = 60
        Me.lblConv11.Text = "Muhahah"
        '
        'lblConv13
        '
        Me.lblConv13.AutoSize = True
        Me.lblConv13.BackColor = System.Drawing.Color.Transparent
        Me.lblConv13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConv13.Location = New System.Drawing.Point(29, 263)
        Me.lblConv13.Name = "lblConv13"
        Me.lblConv13.Size = New System.Drawing.Size(52, 15)
        Me.lblConv13.TabIndex = 60
        Me.lblConv13.Text = "Muhahah"
        '
        'lbl10
        '
        Me.lbl10.AutoSize = True
        Me.lbl10.BackColor = System.Drawing.Color.Transparent
        Me.lbl10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl10.Location = New System.Drawing.Point(7, 200)
        Me.lbl10.Name = "lbl10"
        Me.lbl10.Size = New System.Drawing.Size(24, 15)
        Me.lbl10.TabIndex = 59
        Me.lbl10.Text = "10:"
        '
        'lblConv10
        '
        Me.lblConv10.AutoSize = True
        Me.lblConv10.BackColor = System.Drawing.Color.Transparent
        Me.lblConv10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConv10.Location = New System.Drawing.Point(29, 200)
        Me.lblConv10.Name = "lblConv10"
        Me.lblConv10.Size = New System.Drawing.Size(52, 15)
        Me.lblConv10.TabIndex = 58
        Me.lblConv10.Text = "Muhahahaha"
        '
        'lbl9
        '
        Me.lbl9.AutoSize = True
        Me.lbl9.BackColor = System.Drawing.Color.Transparent
        Me.lbl9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl9.Location = New System.Drawing.Point(7, 179)
        Me.lbl9.Name = "lbl9"
        Me.lbl9.Size = New System.Drawing.Size(17, 15)
        Me.lbl9.TabIndex = 57
        Me.lbl9.Text = "9:"
        '
        'lblConv9
        '
        Me.lblConv9.AutoSize = True
        Me.lblConv9.BackColor = System.Drawing.Color.Transparent
        Me.lblConv9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConv9.Location = New System.Drawing.Point(26, 179)
        Me.lblConv9.Name = "lblConv9"
        Me.lblConv9.Size = New System.Drawing.Size(52, 15)
        Me.lblConv9.TabIndex = 56
        Me.lblConv9.Text = "Muhahahaha"
        '
        'lbl8
        '
        Me.lbl8.AutoSize = True
        Me.lbl8.BackColor = System.Drawing.Color.Transparent
        Me.lbl8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl8.Location = New System.Drawing.Point(7, 158)
        Me.lbl8.Name = "lbl8"
        Me.lbl8.Size = New System.Drawing.Size(17, 15)
        Me.lbl8.TabIndex = 55
        Me.lbl8.Text = "8:"
        '
        'lblConv8
        '
        Me.lblConv8.AutoSize = True
        Me.lblConv8.BackColor = System.Drawing.Color.Transparent
        Me.lblConv8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConv8.Location = New System.Drawing.Point(26, 158)
        Me.lblConv8.Name = "lblConv8"
        Me.lblConv8.Size = New System.Drawing.Size(52, 15)
        Me.lblConv8.TabIndex = 54
        Me.lblConv8.Text = "Muhahahaha"
        '
        'lbl7
        '
        Me.lbl7.AutoSize = True
        Me.lbl7.BackColor = System.Drawing.Color.Transparent
        Me.lbl7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl7.Location = New System.Drawing.Point(7, 137)
        Me.lbl7.Name = "lbl7"
        Me.lbl7.Size = New System.Drawing.Size(17, 15)
        Me.lbl7.TabIndex = 53
        Me.lbl7.Text = "7:"
        '
        'lblConv7
        '
        Me.lblConv7.AutoSize = True
        Me.lblConv7.BackColor = System.Drawing.Color.Transparent
        Me.lblConv7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConv7.Location = New System.Drawing.Point(26, 137)
        Me.lblConv7.Name = "lblConv7"
        Me.lblConv7.Size = New System.Drawing.Size(52, 15)
        Me.lblConv7.TabIndex = 52
        Me.lblConv7.Text = "Muhahahaha"
        '
        'lbl6
        '
        Me.lbl6.AutoSize = True
        Me.lbl6.BackColor = System.Drawing.Color.Transparent
        Me.lbl6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl6.Location = New System.Drawing.Point(7, 116)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.Size = New System.Drawing.Size(17, 15)
        Me.lbl6.TabIndex = 51
        Me.lbl6.Text = "6:"
        '
        'lblConv6
        '
        Me.lblConv6.AutoSize = True
        Me.lblConv6.BackColor = System.Drawing.Color.Transparent
        Me.lblConv6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConv6.Location = New System.Drawing.Point(26, 116)
        Me.lblConv6.Name = "lblConv6"
        Me.lblConv6.Size = New System.Drawing.Size(52, 15)
        Me.lblConv6.TabIndex = 50
        Me.lblConv6.Text = "Muhahahaha"
        '
        'lbl5
        '
        Me.lbl5.AutoSize = True
        Me.lbl5.BackColor = System.Drawing.Color.Transparent
        Me.lbl5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5.Location = New System.Drawing.Point(7, 95)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(17, 15)
        Me.lbl5.TabIndex = 49
        Me.lbl5.Text = "5:"
        '
        'lblConv5
        '
        Me.lblConv5.AutoSize = True
        Me.lblConv5.BackColor = System.Drawing.Color.Transparent
        Me.lblConv5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConv5.Location = New System.Drawing.Point(26, 95)
        Me.lblConv5.Name = "lblConv5"
        Me.lblConv5.Size = New System.Drawing.Size(52, 15)
        Me.lblConv5.TabIndex = 48
        Me.lblConv5.Text = "Muhahahaha"
        '
        'lbl4
        '
        Me.lbl4.AutoSize = True
        Me.lbl4.BackColor = System.Drawing.Color.Transparent
        Me.lbl4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4.Location = New System.Drawing.Point(7, 74)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(17, 15)
        Me.lbl4.TabIndex = 47
        Me.lbl4.Text = "4:"
        '
        'lblConv4
        '
        Me.lblConv4.AutoSize = True
        Me.lblConv4.BackColor = System.Drawing.Color.Transparent
        Me.lblConv4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConv4.Location = New System.Drawing.Point(26, 74)
        Me.lblConv4.Name = "lblConv4"
        Me.lblConv4.Size = New System.Drawing.Size(52, 15)
        Me.lblConv4.TabIndex = 46
        Me.lblConv4.Text = "Muhahahaha"
        '
        'lbl3
        '
        Me.lbl3.AutoSize = True
        Me.lbl3.BackColor = System.Drawing.Color.Transparent
        Me.lbl3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3.Location = New System.Drawing.Point(7, 53)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(17, 15)
        Me.lbl3.TabIndex = 45
        Me.lbl3.Text = "3:"
        '
        'lblConv3
        '
        Me.lblConv3.AutoSize = True
        Me.lblConv3.BackColor = System.Drawing.Color.Transparent
        Me.lblConv3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConv3.Location = New System.Drawing.Point(26, 53)
        Me.lblConv3.Name = "lblConv3"
        Me.lblConv3.Size = New System.Drawing.Size(52, 15)
        Me.lblConv3.TabIndex = 44
        Me.lblConv3.Text = "Muhahahaha"
        '
        'lbl2
        '
        Me.lbl2.AutoSize = True
        Me.lbl2.BackColor = System.Drawing.Color.Transparent
        Me.lbl2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2.Location = New System.Drawing.Point(7, 32)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(17, 15)
        Me.lbl2.TabIndex = 43
        Me.lbl2.Text = "2:"
        '
        'lblConv2
        '
        Me.lblConv2.AutoSize = True
        Me.lblConv2.BackColor = System.Drawing.Color.Transparent
        Me.lblConv2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConv2.Location = New System.Drawing.Point(26, 32)
        Me.lblConv2.Name = "lblConv2"
        Me.lblConv2.Size = New System.Drawing.Size(52, 15)
        Me.lblConv2.TabIndex = 42
        Me.lblConv2.Text = "Muhahahaha"
        '
        'lbl1
        '
        Me.lbl1.AutoSize = True
        Me.lbl1.BackColor = System.Drawing.Color.Transparent
        Me.lbl1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1.Location = New System.Drawing.Point(7, 11)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(17, 15)
        Me.lbl1.TabIndex = 41
        Me.lbl1.Text = "1:"
        '
        'lblConv1
        '
        Me.lblConv1.AutoSize = True
        Me.lblConv1.BackColor = System.Drawing.Color.Transparent
        Me.lblConv1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConv1.Location = New System.Drawing.Point(26, 11)
        Me.lblConv1.Name = "lblConv1"
        Me.lblConv1.Size = New System.Drawing.Size(45, 15)
        Me.lblConv1.TabIndex = 40
        Me.lblConv1.Text = "Label8"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Location = New System.Drawing.Point(23, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 21)
        Me.Panel1.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 21)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "Conversions List: "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape2})
        Me.ShapeContainer2.Size = New System.Drawing.Size(247, 596)
        Me.ShapeContainer2.TabIndex = 28
        Me.ShapeContainer2.TabStop = False
        '
        'LineShape2
        '
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 0
        Me.LineShape2.X2 = 0
        Me.LineShape2.Y1 = 597
        Me.LineShape2.Y2 = -1
        '
        'tbInformation
        '
        Me.tbInformation.EditValue = String.Empty
        Me.tbInformation.Location = New System.Drawing.Point(15, 90)
        Me.tbInformation.Name = "tbInformation"
        Me.tbInformation.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.tbInformation.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tbInformation.Properties.Appearance.Options.UseBackColor = True
        Me.tbInformation.Properties.Appearance.Options.UseFont = True
        Me.tbInformation.Properties.ReadOnly = True
        Me.tbInformation.Size = New System.Drawing.Size(428, 103)
        Me.tbInformation.TabIndex = 41
        '
        'lblCommon
        '
        Me.lblCommon.AutoSize = True
        Me.lblCommon.BackColor = System.Drawing.Color.Transparent
        Me.lblCommon.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommon.Location = New System.Drawing.Point(361, 62)
        Me.lblCommon.Name = "lblCommon"
        Me.lblCommon.Size = New System.Drawing.Size(58, 15)
        Me.lblCommon.TabIndex = 39
        Me.lblCommon.Text = "Common"
        '
        'lblDateAdded
        '
        Me.lblDateAdded.AutoSize = True
        Me.lblDateAdded.BackColor = System.Drawing.Color.Transparent
        Me.lblDateAdded.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateAdded.Location = New System.Drawing.Point(101, 62)
        Me.lblDateAdded.Name = "lblDateAdded"
        Me.lblDateAdded.Size = New System.Drawing.Size(67, 15)
        Me.lblDateAdded.TabIndex = 38
        Me.lblDateAdded.Text = "DateAdded"
        '
        'lblConversionName
        '
        Me.lblConversionName.AutoSize = True
        Me.lblConversionName.BackColor = System.Drawing.Color.Transparent
        Me.lblConversionName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConversionName.Location = New System.Drawing.Point(142, 36)
        Me.lblConversionName.Name = "lblConversionName"
        Me.lblConversionName.Size = New System.Drawing.Size(126, 15)
        Me.lblConversionName.TabIndex = 37
        Me.lblConversionName.Text = "Conversion Name"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(210, 62)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(145, 15)
        Me.Label9.TabIndex = 36
        Me.Label9.Text = "Date Added to Program:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 62)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(85, 15)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "# of Options: "
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 36)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(124, 15)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "Selected Conversion:"
        '
        'pnlConversionName
        '
        Me.pnlConversionName.Controls.Add(Me.btnGo)
        Me.pnlConversionName.Controls.Add(Me.cmbConversions)
        Me.pnlConversionName.Controls.Add(Me.Label3)
        Me.pnlConversionName.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlConversionName.Location = New System.Drawing.Point(0, 0)
        Me.pnlConversionName.Name = "pnlConversionName"
        Me.pnlConversionName.Size = New System.Drawing.Size(718, 119)
        Me.pnlConversionName.TabIndex = 2
        Me.pnlConversionName.Text = "Conversion Name"
        '
        'btnGo
        '
        Me.btnGo.Location = New System.Drawing.Point(587, 53)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(65, 23)
        ToolTipItem5.Text = "Show information on the selected conversion."
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.btnGo.SuperTip = SuperToolTip5
        Me.btnGo.TabIndex = 1
        Me.btnGo.Text = "Go!"
        Me.btnGo.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'cmbConversions
        '
        Me.cmbConversions.Location = New System.Drawing.Point(395, 55)
        Me.cmbConversions.Name = "cmbConversions"
        Me.cmbConversions.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbConversions.Properties.Sorted = True
        Me.cmbConversions.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbConversions.Size = New System.Drawing.Size(179, 20)
        Me.cmbConversions.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(68, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(321, 39)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "*Tip.. Enter only specific key words.. or a key sentence to see if the conversion" & _
            " is included."
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(187, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(391, 52)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Please choose below the key words for the conversion you are looking for.. or choos" & _
            "e the "" See All Conversions"" button."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(270, 16)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(225, 24)
        Me.lblTitle.TabIndex = 12
        Me.lblTitle.Text = "Create a new conversion"
        '
        'ConversionInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(766, 498)
        Me.Controls.Add(Me.pnlWindow)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ConversionInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Create a new conversion"
        CType(Me.pnlWindow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWindow.ResumeLayout(False)
        Me.pnlWindow.PerformLayout()
        Me.pnlMain.ResumeLayout(False)
        CType(Me.pnlDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDetails.ResumeLayout(False)
        Me.pnlDetails.PerformLayout()
        Me.pnlListOptions.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.tbInformation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlConversionName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlConversionName.ResumeLayout(False)
        CType(Me.cmbConversions.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlWindow As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSubmitInformation As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnUseConversion As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents pnlDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents pnlListOptions As DevExpress.XtraEditors.XtraScrollableControl
    Public WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents tbInformation As DevExpress.XtraEditors.MemoEdit
    Public WithEvents lblCommon As System.Windows.Forms.Label
    Public WithEvents lblDateAdded As System.Windows.Forms.Label
    Public WithEvents lblConversionName As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents pnlConversionName As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnGo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbConversions As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Public WithEvents lbl12 As System.Windows.Forms.Label
    Public WithEvents lblConv12 As System.Windows.Forms.Label
    Public WithEvents lbl11 As System.Windows.Forms.Label
    Public WithEvents lbl13 As System.Windows.Forms.Label
    Public WithEvents lblConv11 As System.Windows.Forms.Label
    Public WithEvents lblConv13 As System.Windows.Forms.Label
    Public WithEvents lbl10 As System.Windows.Forms.Label
    Public WithEvents lblConv10 As System.Windows.Forms.Label
    Public WithEvents lbl9 As System.Windows.Forms.Label
    Public WithEvents lblConv9 As System.Windows.Forms.Label
    Public WithEvents lbl8 As System.Windows.Forms.Label
    Public WithEvents lblConv8 As System.Windows.Forms.Label
    Public WithEvents lbl7 As System.Windows.Forms.Label
    Public WithEvents lblConv7 As System.Windows.Forms.Label
    Public WithEvents lbl6 As System.Windows.Forms.Label
    Public WithEvents lblConv6 As System.Windows.Forms.Label
    Public WithEvents lbl5 As System.Windows.Forms.Label
    Public WithEvents lblConv5 As System.Windows.Forms.Label
    Public WithEvents lbl4 As System.Windows.Forms.Label
    Public WithEvents lblConv4 As System.Windows.Forms.Label
    Public WithEvents lbl3 As System.Windows.Forms.Label
    Public WithEvents lblConv3 As System.Windows.Forms.Label
    Public WithEvents lbl2 As System.Windows.Forms.Label
    Public WithEvents lblConv2 As System.Windows.Forms.Label
    Public WithEvents lbl1 As System.Windows.Forms.Label
    Public WithEvents lblConv1 As System.Windows.Forms.Label
    Public WithEvents lbl24 As System.Windows.Forms.Label
    Public WithEvents lbl25 As System.Windows.Forms.Label
    Public WithEvents lblConv24 As System.Windows.Forms.Label
    Public WithEvents lbl26 As System.Windows.Forms.Label
    Public WithEvents lblConv25 As System.Windows.Forms.Label
    Public WithEvents lblConv26 As System.Windows.Forms.Label
    Public WithEvents lbl23 As System.Windows.Forms.Label
    Public WithEvents lbl22 As System.Windows.Forms.Label
    Public WithEvents lblConv23 As System.Windows.Forms.Label
    Public WithEvents lbl21 As System.Windows.Forms.Label
    Public WithEvents lblConv22 As System.Windows.Forms.Label
    Public WithEvents lbl20 As System.Windows.Forms.Label
    Public WithEvents lblConv21 As System.Windows.Forms.Label
    Public WithEvents lblConv20 As System.Windows.Forms.Label
    Public WithEvents lbl19 As System.Windows.Forms.Label
    Public WithEvents lblConv19 As System.Windows.Forms.Label
    Public WithEvents lbl18 As System.Windows.Forms.Label
    Public WithEvents lblConv18 As System.Windows.Forms.Label
    Public WithEvents lbl17 As System.Windows.Forms.Label
    Public WithEvents lblConv17 As System.Windows.Forms.Label
    Public WithEvents lbl16 As System.Windows.Forms.Label
    Public WithEvents lblConv16 As System.Windows.Forms.Label
    Public WithEvents lbl15 As System.Windows.Forms.Label
    Public WithEvents lblConv15 As System.Windows.Forms.Label
    Public WithEvents lbl14 As System.Windows.Forms.Label
    Public WithEvents lblConv14 As System.Windows.Forms.Label
    Friend WithEvents TabSchemeProvider1 As SMcMaster.TabSchemeProvider

End Class
