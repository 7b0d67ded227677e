<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConversionInfo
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConversionInfo))
        Me.pnlWindow = New DevExpress.XtraEditors.PanelControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUseConversion = New DevExpress.XtraEditors.SimpleButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.pnlDetails = New DevExpress.XtraEditors.GroupControl()
        Me.tbInformation = New DevExpress.XtraEditors.MemoEdit()
        Me.lblCommon = New System.Windows.Forms.Label()
        Me.lblDateAdded = New System.Windows.Forms.Label()
        Me.lblConversionName = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.pnlOptions = New System.Windows.Forms.Panel()
        Me.lstOptions = New DevExpress.XtraEditors.ListBoxControl()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pnlConversion = New DevExpress.XtraEditors.GroupControl()
        Me.btnGo = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbConversions = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        CType(Me.pnlWindow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWindow.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        CType(Me.pnlDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDetails.SuspendLayout()
        CType(Me.tbInformation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOptions.SuspendLayout()
        CType(Me.lstOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlConversion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlConversion.SuspendLayout()
        CType(Me.cmbConversions.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlWindow
        '
        Me.pnlWindow.Controls.Add(Me.btnCancel)
        Me.pnlWindow.Controls.Add(Me.btnReset)
        Me.pnlWindow.Controls.Add(Me.btnUseConversion)
        Me.pnlWindow.Controls.Add(Me.Label2)
        Me.pnlWindow.Controls.Add(Me.pnlMain)
        Me.pnlWindow.Controls.Add(Me.Label1)
        Me.pnlWindow.Controls.Add(Me.lblTitle)
        Me.pnlWindow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlWindow.Location = New System.Drawing.Point(0, 0)
        Me.pnlWindow.Name = "pnlWindow"
        Me.pnlWindow.Size = New System.Drawing.Size(766, 498)
        Me.pnlWindow.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(667, 460)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(76, 23)
        ToolTipItem1.Text = "Close this window without changing the current conversion."
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnCancel.SuperTip = SuperToolTip1
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'btnReset
        '
        Me.btnReset.Location = New System.Drawing.Point(586, 460)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(76, 23)
        ToolTipTitleItem1.Text = "Reset the form"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "If you need to start over then click here to reset the fields."
        SuperToolTip2.Items.Add(ToolTipTitleItem1)
        SuperToolTip2.Items.Add(ToolTipItem3)
        Me.btnReset.SuperTip = SuperToolTip2
        Me.btnReset.TabIndex = 1
        Me.btnReset.Text = "Reset"
        Me.btnReset.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'btnUseConversion
        '
        Me.btnUseConversion.Location = New System.Drawing.Point(23, 460)
        Me.btnUseConversion.Name = "btnUseConversion"
        Me.btnUseConversion.Size = New System.Drawing.Size(126, 23)
        ToolTipTitleItem2.Text = "Change conversion"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Click here to use the selected conversion. This window will close and the main s" & _
            "creen will change to the selected conversion."
        SuperToolTip3.Items.Add(ToolTipTitleItem2)
        SuperToolTip3.Items.Add(ToolTipItem4)
        Me.btnUseConversion.SuperTip = SuperToolTip3
        Me.btnUseConversion.TabIndex = 0
        Me.btnUseConversion.Text = "Change Conversion"
        Me.btnUseConversion.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(23, 98)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(720, 22)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "You currently have no conversion selected. You can press the button below to view" & _
            " further conversions."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlMain
        '
        Me.pnlMain.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnlMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMain.Controls.Add(Me.pnlDetails)
        Me.pnlMain.Controls.Add(Me.pnlConversion)
        Me.pnlMain.Location = New System.Drawing.Point(23, 123)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(720, 328)
        Me.pnlMain.TabIndex = 28
        '
        'pnlDetails
        '
        Me.pnlDetails.Controls.Add(Me.tbInformation)
        Me.pnlDetails.Controls.Add(Me.lblCommon)
        Me.pnlDetails.Controls.Add(Me.lblDateAdded)
        Me.pnlDetails.Controls.Add(Me.lblConversionName)
        Me.pnlDetails.Controls.Add(Me.Label9)
        Me.pnlDetails.Controls.Add(Me.Label8)
        Me.pnlDetails.Controls.Add(Me.Label7)
        Me.pnlDetails.Controls.Add(Me.pnlOptions)
        Me.pnlDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDetails.Location = New System.Drawing.Point(0, 119)
        Me.pnlDetails.Name = "pnlDetails"
        Me.pnlDetails.Size = New System.Drawing.Size(718, 207)
        Me.pnlDetails.TabIndex = 3
        Me.pnlDetails.Text = "Conversion Details: "
        '
        'tbInformation
        '
        Me.tbInformation.EditValue = String.Empty
        Me.tbInformation.Location = New System.Drawing.Point(15, 90)
        Me.tbInformation.Name = "tbInformation"
        Me.tbInformation.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.tbInformation.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 9.0!)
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
        Me.lblCommon.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.lblDateAdded.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateAdded.Location = New System.Drawing.Point(101, 62)
        Me.lblDateAdded.Name = "lblDateAdded"
        Me.lblDateAdded.Size = New System.Drawing.Size(67, 15)
        Me.lblDateAdded.TabIndex = 38
        Me.lblDateAdded.Text = "Date Added"
        '
        'lblConversionName
        '
        Me.lblConversionName.AutoSize = True
        Me.lblConversionName.BackColor = System.Drawing.Color.Transparent
        Me.lblConversionName.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConversionName.Location = New System.Drawing.Point(142, 36)
        Me.lblConversionName.Name = "lblConversionName"
        Me.lblConversionName.Size = New System.Drawing.Size(41, 15)
        Me.lblConversionName.TabIndex = 37
        Me.lblConversionName.Text = "Label6"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(210, 62)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(145, 15)
        Me.Label9.TabIndex = 36
        Me.Label9.Text = "Default Input/Output(s):"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 62)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(85, 15)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "Date Added: "
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 36)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(124, 15)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "Conversion Name: "
        '
        'pnlOptions
        '
        Me.pnlOptions.BackColor = System.Drawing.Color.Transparent
        Me.pnlOptions.Controls.Add(Me.lstOptions)
        Me.pnlOptions.Controls.Add(Me.Label4)
        Me.pnlOptions.Controls.Add(Me.Label5)
        Me.pnlOptions.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlOptions.Location = New System.Drawing.Point(459, 22)
        Me.pnlOptions.Name = "pnlOptions"
        Me.pnlOptions.Size = New System.Drawing.Size(257, 183)
        Me.pnlOptions.TabIndex = 43
        '
        'lstOptions
        '
        Me.lstOptions.Appearance.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstOptions.Appearance.Options.UseFont = True
        Me.lstOptions.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lstOptions.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lstOptions.ItemHeight = 25
        Me.lstOptions.Location = New System.Drawing.Point(0, 37)
        Me.lstOptions.Name = "lstOptions"
        Me.lstOptions.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.lstOptions.Size = New System.Drawing.Size(257, 146)
        Me.lstOptions.SortOrder = System.Windows.Forms.SortOrder.Ascending
        Me.lstOptions.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(65, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(131, 15)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Conversion Options: "
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(-5, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(271, 13)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "_____________________________________________"
        '
        'pnlConversion
        '
        Me.pnlConversion.Controls.Add(Me.btnGo)
        Me.pnlConversion.Controls.Add(Me.cmbConversions)
        Me.pnlConversion.Controls.Add(Me.Label3)
        Me.pnlConversion.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlConversion.Location = New System.Drawing.Point(0, 0)
        Me.pnlConversion.Name = "pnlConversion"
        Me.pnlConversion.Size = New System.Drawing.Size(718, 119)
        Me.pnlConversion.TabIndex = 2
        Me.pnlConversion.Text = "Select A Conversion: "
        '
        'btnGo
        '
        Me.btnGo.Location = New System.Drawing.Point(586, 53)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(65, 23)
        ToolTipItem5.Text = "Show the details of the conversion selected in the list."
        SuperToolTip4.Items.Add(ToolTipItem5)
        Me.btnGo.SuperTip = SuperToolTip4
        Me.btnGo.TabIndex = 1
        Me.btnGo.Text = "Select"
        Me.btnGo.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'cmbConversions
        '
        Me.cmbConversions.Location = New System.Drawing.Point(394, 55)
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
        Me.Label3.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(67, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(321, 39)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Here you can select a conversion you wish to make or update. By selecting a conve" & _
            "rsion and clicking the button, portions of the converter will change to allow yo" & _
            "u to make the conversion you want"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(188, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(391, 52)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Here you can see information about the conversions that are available. Select a c" & _
            "onversion to view its details and then choose whether you want to use it."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(271, 15)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(225, 24)
        Me.lblTitle.TabIndex = 26
        Me.lblTitle.Text = "ConversionInformation"
        '
        'frmComVerConversionInfo
        '
        Me.AcceptButton = Me.btnGo
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(766, 498)
        Me.Controls.Add(Me.pnlWindow)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmComVerConversionInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ConversionInformation"
        CType(Me.pnlWindow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWindow.ResumeLayout(False)
        Me.pnlWindow.PerformLayout()
        Me.pnlMain.ResumeLayout(False)
        CType(Me.pnlDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDetails.ResumeLayout(False)
        Me.pnlDetails.PerformLayout()
        CType(Me.tbInformation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOptions.ResumeLayout(False)
        Me.pnlOptions.PerformLayout()
        CType(Me.lstOptions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlConversion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlConversion.ResumeLayout(False)
        CType(Me.cmbConversions.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlWindow As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnUseConversion As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents pnlDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents tbInformation As DevExpress.XtraEditors.MemoEdit
    Public WithEvents lblCommon As System.Windows.Forms.Label
    Public WithEvents lblDateAdded As System.Windows.Forms.Label
    Public WithEvents lblConversionName As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents pnlOptions As System.Windows.Forms.Panel
    Friend WithEvents lstOptions As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents pnlConversion As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnGo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbConversions As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
