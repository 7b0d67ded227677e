<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UpdateDownloadForm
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
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UpdateDownloadForm))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlDownloading = New DevExpress.XtraEditors.GroupControl()
        Me.progressMain = New DevExpress.XtraEditors.ProgressBarControl()
        Me.btnInstall = New DevExpress.XtraEditors.SimpleButton()
        Me.lblDownload = New System.Windows.Forms.Label()
        Me.pnlError = New DevExpress.XtraEditors.GroupControl()
        Me.picError = New System.Windows.Forms.PictureBox()
        Me.btnSupport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.pnlDownloading, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDownloading.SuspendLayout()
        CType(Me.progressMain.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlError, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlError.SuspendLayout()
        CType(Me.picError, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(275, 109)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(69, 23)
        ToolTipItem3.Text = "Stops the download."
        SuperToolTip5.Items.Add(ToolTipItem3)
        Me.btnCancel.SuperTip = SuperToolTip5
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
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
        Me.pnlDownloading.Size = New System.Drawing.Size(354, 143)
        Me.pnlDownloading.TabIndex = 9
        '
        'progressMain
        '
        Me.progressMain.Location = New System.Drawing.Point(53, 62)
        Me.progressMain.Name = "progressMain"
        Me.progressMain.Size = New System.Drawing.Size(249, 18)
        Me.progressMain.TabIndex = 7
        '
        'btnInstall
        '
        Me.btnInstall.Enabled = False
        Me.btnInstall.Location = New System.Drawing.Point(132, 109)
        Me.btnInstall.Name = "btnInstall"
        Me.btnInstall.Size = New System.Drawing.Size(90, 23)
        ToolTipTitleItem1.Text = "Install Update"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Installs the downloaded update."
        SuperToolTip6.Items.Add(ToolTipTitleItem1)
        SuperToolTip6.Items.Add(ToolTipItem4)
        Me.btnInstall.SuperTip = SuperToolTip6
        Me.btnInstall.TabIndex = 0
        Me.btnInstall.Text = "Install Update"
        '
        'lblDownload
        '
        Me.lblDownload.BackColor = System.Drawing.Color.Transparent
        Me.lblDownload.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDownload.Location = New System.Drawing.Point(53, 23)
        Me.lblDownload.Name = "lblDownload"
        Me.lblDownload.Size = New System.Drawing.Size(290, 31)
        Me.lblDownload.TabIndex = 1
        Me.lblDownload.Text = "Downloading..."
        Me.lblDownload.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlError
        '
        Me.pnlError.Controls.Add(Me.picError)
        Me.pnlError.Controls.Add(Me.btnSupport)
        Me.pnlError.Controls.Add(Me.btnClose)
        Me.pnlError.Controls.Add(Me.Label2)
        Me.pnlError.Location = New System.Drawing.Point(0, 0)
        Me.pnlError.Name = "pnlError"
        Me.pnlError.ShowCaption = False
        Me.pnlError.Size = New System.Drawing.Size(354, 143)
        Me.pnlError.TabIndex = 6
        '
        'picError
        '
        Me.picError.BackColor = System.Drawing.Color.Transparent
        Me.picError.Image = CType(resources.GetObject("picError.Image"), System.Drawing.Image)
        Me.picError.Location = New System.Drawing.Point(153, 17)
        Me.picError.Name = "picError"
        Me.picError.Size = New System.Drawing.Size(48, 48)
        Me.picError.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picError.TabIndex = 4
        Me.picError.TabStop = False
        '
        'btnSupport
        '
        Me.btnSupport.Location = New System.Drawing.Point(118, 109)
        Me.btnSupport.Name = "btnSupport"
        Me.btnSupport.Size = New System.Drawing.Size(118, 23)
        ToolTipTitleItem2.Text = "Close"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Closes the download window."
        SuperToolTip3.Items.Add(ToolTipTitleItem2)
        SuperToolTip3.Items.Add(ToolTipItem1)
        Me.btnSupport.SuperTip = SuperToolTip3
        Me.btnSupport.TabIndex = 3
        Me.btnSupport.Text = "Close"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(265, 109)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(79, 23)
        ToolTipItem2.Text = "Stops the download."
        SuperToolTip4.Items.Add(ToolTipItem2)
        Me.btnClose.SuperTip = SuperToolTip4
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Contact"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(2, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(351, 34)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "An error has occured while attempting to install the update. The installer was s" & _
    "uccessfully closed."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UpdateDownloadForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(354, 143)
        Me.Controls.Add(Me.pnlDownloading)
        Me.Controls.Add(Me.pnlError)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UpdateDownloadForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Downloading..."
        CType(Me.pnlDownloading, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDownloading.ResumeLayout(False)
        CType(Me.progressMain.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlError, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlError.ResumeLayout(False)
        CType(Me.picError, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlDownloading As DevExpress.XtraEditors.GroupControl
    Friend WithEvents progressMain As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents btnInstall As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblDownload As System.Windows.Forms.Label
    Friend WithEvents pnlError As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnSupport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents picError As System.Windows.Forms.PictureBox

End Class
