<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdator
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUpdator))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Me.pnlChecking = New DevExpress.XtraEditors.GroupControl
        Me.btnClose4 = New DevExpress.XtraEditors.SimpleButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.MarqueeProgressBarControl1 = New DevExpress.XtraEditors.MarqueeProgressBarControl
        Me.pnlError = New DevExpress.XtraEditors.GroupControl
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton
        Me.picError = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.pnlNoUpdates = New DevExpress.XtraEditors.GroupControl
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnExit2 = New DevExpress.XtraEditors.SimpleButton
        Me.pnlSuccess = New DevExpress.XtraEditors.GroupControl
        Me.btnClose3 = New DevExpress.XtraEditors.SimpleButton
        Me.btnDownload = New DevExpress.XtraEditors.SimpleButton
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.pnlDownloading = New DevExpress.XtraEditors.GroupControl
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton
        Me.progressMain = New DevExpress.XtraEditors.ProgressBarControl
        Me.btnInstall = New DevExpress.XtraEditors.SimpleButton
        Me.lblDownload = New System.Windows.Forms.Label
        CType(Me.pnlChecking, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlChecking.SuspendLayout()
        CType(Me.MarqueeProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlError, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlError.SuspendLayout()
        CType(Me.picError, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlNoUpdates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNoUpdates.SuspendLayout()
        CType(Me.pnlSuccess, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSuccess.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDownloading, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDownloading.SuspendLayout()
        CType(Me.progressMain.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlChecking
        '
        Me.pnlChecking.Controls.Add(Me.btnClose4)
        Me.pnlChecking.Controls.Add(Me.Label1)
        Me.pnlChecking.Controls.Add(Me.MarqueeProgressBarControl1)
        Me.pnlChecking.Location = New System.Drawing.Point(0, 0)
        Me.pnlChecking.Name = "pnlChecking"
        Me.pnlChecking.ShowCaption = False
        Me.pnlChecking.Size = New System.Drawing.Size(356, 143)
        Me.pnlChecking.TabIndex = 0
        '
        'btnClose4
        '
        Me.btnClose4.Location = New System.Drawing.Point(294, 115)
        Me.btnClose4.Name = "btnClose4"
        Me.btnClose4.Size = New System.Drawing.Size(57, 23)
        ToolTipItem1.Text = ""
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnClose4.SuperTip = SuperToolTip1
        Me.btnClose4.TabIndex = 5
        Me.btnClose4.Text = "Exit"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(61, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(234, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Checking for any available updates..."
        '
        'MarqueeProgressBarControl1
        '
        Me.MarqueeProgressBarControl1.EditValue = 0
        Me.MarqueeProgressBarControl1.Location = New System.Drawing.Point(54, 79)
        Me.MarqueeProgressBarControl1.Name = "MarqueeProgressBarControl1"
        Me.MarqueeProgressBarControl1.Size = New System.Drawing.Size(249, 18)
        Me.MarqueeProgressBarControl1.TabIndex = 0
        '
        'pnlError
        '
        Me.pnlError.Controls.Add(Me.SimpleButton2)
        Me.pnlError.Controls.Add(Me.picError)
        Me.pnlError.Controls.Add(Me.Label2)
        Me.pnlError.Location = New System.Drawing.Point(0, 0)
        Me.pnlError.Name = "pnlError"
        Me.pnlError.ShowCaption = False
        Me.pnlError.Size = New System.Drawing.Size(356, 143)
        Me.pnlError.TabIndex = 1
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Location = New System.Drawing.Point(295, 115)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(57, 23)
        Me.SimpleButton2.TabIndex = 0
        Me.SimpleButton2.Text = "Exit"
        '
        'picError
        '
        Me.picError.Image = CType(resources.GetObject("picError.Image"), System.Drawing.Image)
        Me.picError.Location = New System.Drawing.Point(154, 23)
        Me.picError.Name = "picError"
        Me.picError.Size = New System.Drawing.Size(48, 48)
        Me.picError.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picError.TabIndex = 2
        Me.picError.TabStop = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(46, 86)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(264, 34)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Failed to check for any available updates at his time. Please check your internet" & _
            " connection and try again."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlNoUpdates
        '
        Me.pnlNoUpdates.Controls.Add(Me.Label3)
        Me.pnlNoUpdates.Controls.Add(Me.btnExit2)
        Me.pnlNoUpdates.Location = New System.Drawing.Point(0, 0)
        Me.pnlNoUpdates.Name = "pnlNoUpdates"
        Me.pnlNoUpdates.ShowCaption = False
        Me.pnlNoUpdates.Size = New System.Drawing.Size(356, 143)
        Me.pnlNoUpdates.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(46, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(264, 34)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "An update is available to be downloaded from the Universal Converter website. Do " & _
            "you want to download these updates now?"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnExit2
        '
        Me.btnExit2.Location = New System.Drawing.Point(137, 86)
        Me.btnExit2.Name = "btnExit2"
        Me.btnExit2.Size = New System.Drawing.Size(78, 23)
        ToolTipItem2.Text = ""
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnExit2.SuperTip = SuperToolTip2
        Me.btnExit2.TabIndex = 0
        Me.btnExit2.Text = "Exit"
        '
        'pnlSuccess
        '
        Me.pnlSuccess.Controls.Add(Me.btnClose3)
        Me.pnlSuccess.Controls.Add(Me.btnDownload)
        Me.pnlSuccess.Controls.Add(Me.PictureBox1)
        Me.pnlSuccess.Controls.Add(Me.Label4)
        Me.pnlSuccess.Location = New System.Drawing.Point(0, 0)
        Me.pnlSuccess.Name = "pnlSuccess"
        Me.pnlSuccess.ShowCaption = False
        Me.pnlSuccess.Size = New System.Drawing.Size(356, 143)
        Me.pnlSuccess.TabIndex = 3
        '
        'btnClose3
        '
        Me.btnClose3.Location = New System.Drawing.Point(295, 115)
        Me.btnClose3.Name = "btnClose3"
        Me.btnClose3.Size = New System.Drawing.Size(57, 23)
        ToolTipItem3.Text = "Click to startup the downloading setup to update Universal Converter. Note: This " & _
            "may take some seconds"
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.btnClose3.SuperTip = SuperToolTip3
        Me.btnClose3.TabIndex = 4
        Me.btnClose3.Text = "Exit"
        '
        'btnDownload
        '
        Me.btnDownload.Location = New System.Drawing.Point(137, 109)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.Size = New System.Drawing.Size(83, 23)
        ToolTipTitleItem1.Text = ""
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Click the following button to start the download of Universal Converter Updates. " & _
            "This might take some seconds."
        SuperToolTip4.Items.Add(ToolTipTitleItem1)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.btnDownload.SuperTip = SuperToolTip4
        Me.btnDownload.TabIndex = 0
        Me.btnDownload.Text = "Start Download"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(154, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(79, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(199, 34)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "There is a new update for Universal Converter available for downloading. Version " & _
            "1.50 is now available for downloading."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlDownloading
        '
        Me.pnlDownloading.Controls.Add(Me.btnCancel)
        Me.pnlDownloading.Controls.Add(Me.progressMain)
        Me.pnlDownloading.Controls.Add(Me.btnInstall)
        Me.pnlDownloading.Controls.Add(Me.lblDownload)
        Me.pnlDownloading.Location = New System.Drawing.Point(0, 0)
        Me.pnlDownloading.Name = "pnlDownloading"
        Me.pnlDownloading.ShowCaption = False
        Me.pnlDownloading.Size = New System.Drawing.Size(356, 143)
        Me.pnlDownloading.TabIndex = 4
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(275, 109)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(69, 23)
        ToolTipItem5.Text = ""
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.btnCancel.SuperTip = SuperToolTip5
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Exit"
        '
        'progressMain
        '
        Me.progressMain.Location = New System.Drawing.Point(54, 62)
        Me.progressMain.Name = "progressMain"
        Me.progressMain.Size = New System.Drawing.Size(249, 18)
        Me.progressMain.TabIndex = 7
        '
        'btnInstall
        '
        Me.btnInstall.Enabled = False
        Me.btnInstall.Location = New System.Drawing.Point(133, 109)
        Me.btnInstall.Name = "btnInstall"
        Me.btnInstall.Size = New System.Drawing.Size(90, 23)
        ToolTipTitleItem2.Text = ""
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Click here to startup the downloading setup to update Universal Converter"
        SuperToolTip6.Items.Add(ToolTipTitleItem2)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.btnInstall.SuperTip = SuperToolTip6
        Me.btnInstall.TabIndex = 0
        Me.btnInstall.Text = "Start Setup"
        '
        'lblDownload
        '
        Me.lblDownload.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDownload.Location = New System.Drawing.Point(54, 23)
        Me.lblDownload.Name = "lblDownload"
        Me.lblDownload.Size = New System.Drawing.Size(290, 31)
        Me.lblDownload.TabIndex = 1
        Me.lblDownload.Text = "Universal Converter - Downloading Updates"
        Me.lblDownload.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Updator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(356, 143)
        Me.Controls.Add(Me.pnlNoUpdates)
        Me.Controls.Add(Me.pnlError)
        Me.Controls.Add(Me.pnlChecking)
        Me.Controls.Add(Me.pnlDownloading)
        Me.Controls.Add(Me.pnlSuccess)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Updator"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Universal Converter - Updator"
        CType(Me.pnlChecking, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlChecking.ResumeLayout(False)
        Me.pnlChecking.PerformLayout()
        CType(Me.MarqueeProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlError, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlError.ResumeLayout(False)
        CType(Me.picError, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlNoUpdates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNoUpdates.ResumeLayout(False)
        CType(Me.pnlSuccess, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSuccess.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDownloading, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDownloading.ResumeLayout(False)
        CType(Me.progressMain.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlChecking As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MarqueeProgressBarControl1 As DevExpress.XtraEditors.MarqueeProgressBarControl
    Friend WithEvents pnlError As DevExpress.XtraEditors.GroupControl
    Friend WithEvents picError As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlNoUpdates As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnExit2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pnlSuccess As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnDownload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents pnlDownloading As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnInstall As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblDownload As System.Windows.Forms.Label
    Friend WithEvents progressMain As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClose3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClose4 As DevExpress.XtraEditors.SimpleButton
End Class
