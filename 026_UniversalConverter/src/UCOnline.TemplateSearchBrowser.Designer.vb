<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class TemplateSearchBrowser
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TemplateSearchBrowser))
        Me.ItemPanel1 = New DevExpress.XtraEditors.PanelControl()
        Me.Index1Label = New DevExpress.XtraEditors.LabelControl()
        Me.Description1Label = New DevExpress.XtraEditors.LabelControl()
        Me.Name1Label = New DevExpress.XtraEditors.LabelControl()
        Me.Download1Button = New DevExpress.XtraEditors.SimpleButton()
        Me.PreviewImage1 = New System.Windows.Forms.PictureBox()
        Me.ItemPanel2 = New DevExpress.XtraEditors.PanelControl()
        Me.Index2Label = New DevExpress.XtraEditors.LabelControl()
        Me.Description2Label = New DevExpress.XtraEditors.LabelControl()
        Me.Name2Label = New DevExpress.XtraEditors.LabelControl()
        Me.Download2Button = New DevExpress.XtraEditors.SimpleButton()
        Me.PreviewImage2 = New System.Windows.Forms.PictureBox()
        Me.NextButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LastButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FirstButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PreviousButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NoResultsLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StartLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchingPanel = New DevExpress.XtraEditors.PanelControl()
        Me.SearchProgressBar = New DevExpress.XtraEditors.MarqueeProgressBarControl()
        Me.SearchingLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.ItemPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ItemPanel1.SuspendLayout()
        CType(Me.PreviewImage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ItemPanel2.SuspendLayout()
        CType(Me.PreviewImage2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchingPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SearchingPanel.SuspendLayout()
        CType(Me.SearchProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ItemPanel1
        '
        Me.ItemPanel1.Appearance.BackColor = System.Drawing.Color.White
        Me.ItemPanel1.Appearance.Options.UseBackColor = True
        Me.ItemPanel1.Controls.Add(Me.Index1Label)
        Me.ItemPanel1.Controls.Add(Me.Description1Label)
        Me.ItemPanel1.Controls.Add(Me.Name1Label)
        Me.ItemPanel1.Controls.Add(Me.Download1Button)
        Me.ItemPanel1.Controls.Add(Me.PreviewImage1)
        Me.ItemPanel1.Location = New System.Drawing.Point(15, 14)
        Me.ItemPanel1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.ItemPanel1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.ItemPanel1.Name = "ItemPanel1"
        Me.ItemPanel1.Size = New System.Drawing.Size(240, 325)
        Me.ItemPanel1.TabIndex = 0
        '
        'Index1Label
        '
        Me.Index1Label.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Index1Label.Appearance.Options.UseFont = True
        Me.Index1Label.Appearance.Options.UseTextOptions = True
        Me.Index1Label.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.Index1Label.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.Index1Label.Location = New System.Drawing.Point(3, 308)
        Me.Index1Label.Name = "Index1Label"
        Me.Index1Label.Size = New System.Drawing.Size(7, 16)
        Me.Index1Label.TabIndex = 11
        Me.Index1Label.Text = "-"
        '
        'Description1Label
        '
        Me.Description1Label.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Description1Label.Appearance.Options.UseFont = True
        Me.Description1Label.Appearance.Options.UseTextOptions = True
        Me.Description1Label.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.Description1Label.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.Description1Label.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Description1Label.Location = New System.Drawing.Point(12, 210)
        Me.Description1Label.Name = "Description1Label"
        Me.Description1Label.Size = New System.Drawing.Size(216, 73)
        Me.Description1Label.TabIndex = 10
        Me.Description1Label.Text = "描述："
        '
        'Name1Label
        '
        Me.Name1Label.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name1Label.Appearance.Options.UseFont = True
        Me.Name1Label.Appearance.Options.UseTextOptions = True
        Me.Name1Label.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Name1Label.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Name1Label.Location = New System.Drawing.Point(5, 182)
        Me.Name1Label.Name = "Name1Label"
        Me.Name1Label.Size = New System.Drawing.Size(230, 16)
        Me.Name1Label.TabIndex = 9
        Me.Name1Label.Text = "0/0"
        '
        'Download1Button
        '
        Me.Download1Button.Location = New System.Drawing.Point(83, 289)
        Me.Download1Button.Name = "Download1Button"
        Me.Download1Button.Size = New System.Drawing.Size(75, 23)
        Me.Download1Button.TabIndex = 5
        Me.Download1Button.Text = "下载"
        '
        'PreviewImage1
        '
        Me.PreviewImage1.BackColor = System.Drawing.Color.Transparent
        Me.PreviewImage1.Location = New System.Drawing.Point(5, 5)
        Me.PreviewImage1.Name = "PreviewImage1"
        Me.PreviewImage1.Size = New System.Drawing.Size(230, 168)
        Me.PreviewImage1.TabIndex = 1
        Me.PreviewImage1.TabStop = False
        '
        'ItemPanel2
        '
        Me.ItemPanel2.Appearance.BackColor = System.Drawing.Color.White
        Me.ItemPanel2.Appearance.Options.UseBackColor = True
        Me.ItemPanel2.Controls.Add(Me.Index2Label)
        Me.ItemPanel2.Controls.Add(Me.Description2Label)
        Me.ItemPanel2.Controls.Add(Me.Name2Label)
        Me.ItemPanel2.Controls.Add(Me.Download2Button)
        Me.ItemPanel2.Controls.Add(Me.PreviewImage2)
        Me.ItemPanel2.Location = New System.Drawing.Point(270, 14)
        Me.ItemPanel2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.ItemPanel2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.ItemPanel2.Name = "ItemPanel2"
        Me.ItemPanel2.Size = New System.Drawing.Size(240, 325)
        Me.ItemPanel2.TabIndex = 2
        '
        'Index2Label
        '
        Me.Index2Label.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Index2Label.Appearance.Options.UseFont = True
        Me.Index2Label.Appearance.Options.UseTextOptions = True
        Me.Index2Label.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.Index2Label.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.Index2Label.Location = New System.Drawing.Point(3, 308)
        Me.Index2Label.Name = "Index2Label"
        Me.Index2Label.Size = New System.Drawing.Size(7, 16)
        Me.Index2Label.TabIndex = 12
        Me.Index2Label.Text = "-"
        '
        'Description2Label
        '
        Me.Description2Label.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Description2Label.Appearance.Options.UseFont = True
        Me.Description2Label.Appearance.Options.UseTextOptions = True
        Me.Description2Label.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.Description2Label.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.Description2Label.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Description2Label.Location = New System.Drawing.Point(12, 210)
        Me.Description2Label.Name = "Description2Label"
        Me.Description2Label.Size = New System.Drawing.Size(216, 73)
        Me.Description2Label.TabIndex = 11
        Me.Description2Label.Text = "描述："
        '
        'Name2Label
        '
        Me.Name2Label.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name2Label.Appearance.Options.UseFont = True
        Me.Name2Label.Appearance.Options.UseTextOptions = True
        Me.Name2Label.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Name2Label.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Name2Label.Location = New System.Drawing.Point(5, 182)
        Me.Name2Label.Name = "Name2Label"
        Me.Name2Label.Size = New System.Drawing.Size(230, 16)
        Me.Name2Label.TabIndex = 10
        Me.Name2Label.Text = "0/0"
        '
        'Download2Button
        '
        Me.Download2Button.Location = New System.Drawing.Point(83, 289)
        Me.Download2Button.Name = "Download2Button"
        Me.Download2Button.Size = New System.Drawing.Size(75, 23)
        Me.Download2Button.TabIndex = 8
        Me.Download2Button.Text = "下载"
        '
        'PreviewImage2
        '
        Me.PreviewImage2.BackColor = System.Drawing.Color.Transparent
        Me.PreviewImage2.Location = New System.Drawing.Point(5, 5)
        Me.PreviewImage2.Name = "PreviewImage2"
        Me.PreviewImage2.Size = New System.Drawing.Size(230, 168)
        Me.PreviewImage2.TabIndex = 1
        Me.PreviewImage2.TabStop = False
        '
        'NextButton
        '
        Me.NextButton.Image = Resources2.GetBitmap012()
        Me.NextButton.Location = New System.Drawing.Point(521, 269)
        Me.NextButton.Name = "NextButton"
        Me.NextButton.Size = New System.Drawing.Size(32, 32)
        Me.NextButton.TabIndex = 6
        Me.NextButton.Visible = False
        '
        'LastButton
        '
        Me.LastButton.Image = Resources2.GetBitmap018()
        Me.LastButton.Location = New System.Drawing.Point(521, 307)
        Me.LastButton.Name = "LastButton"
        Me.LastButton.Size = New System.Drawing.Size(32, 32)
        Me.LastButton.TabIndex = 5
        Me.LastButton.Visible = False
        '
        'FirstButton
        '
        Me.FirstButton.Image = Resources2.GetBitmap017()
        Me.FirstButton.Location = New System.Drawing.Point(521, 14)
        Me.FirstButton.Name = "FirstButton"
        Me.FirstButton.Size = New System.Drawing.Size(32, 32)
        Me.FirstButton.TabIndex = 4
        Me.FirstButton.Visible = False
        '
        'PreviousButton
        '
        Me.PreviousButton.Image = Resources2.GetBitmap009()
        Me.PreviousButton.Location = New System.Drawing.Point(521, 52)
        Me.PreviousButton.Name = "PreviousButton"
        Me.PreviousButton.Size = New System.Drawing.Size(32, 32)
        Me.PreviousButton.TabIndex = 3
        Me.PreviousButton.Visible = False
        '
        'NoResultsLabel
        '
        Me.NoResultsLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoResultsLabel.Appearance.Options.UseFont = True
        Me.NoResultsLabel.Appearance.Options.UseTextOptions = True
        Me.NoResultsLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.NoResultsLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.NoResultsLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.NoResultsLabel.Location = New System.Drawing.Point(11, 97)
        Me.NoResultsLabel.Name = "NoResultsLabel"
        Me.NoResultsLabel.Size = New System.Drawing.Size(542, 159)
        Me.NoResultsLabel.TabIndex = 12
        Me.NoResultsLabel.Text = resources.GetString("lblNoResults.Text")
        Me.NoResultsLabel.Visible = False
        '
        'StartLabel
        '
        Me.StartLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartLabel.Appearance.Options.UseFont = True
        Me.StartLabel.Appearance.Options.UseTextOptions = True
        Me.StartLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.StartLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.StartLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.StartLabel.Location = New System.Drawing.Point(11, 97)
        Me.StartLabel.Name = "StartLabel"
        Me.StartLabel.Size = New System.Drawing.Size(542, 159)
        Me.StartLabel.TabIndex = 13
        Me.StartLabel.Text = "请输入关键字开始搜索"
        Me.StartLabel.Visible = False
        '
        'SearchingPanel
        '
        Me.SearchingPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SearchingPanel.Controls.Add(Me.SearchProgressBar)
        Me.SearchingPanel.Controls.Add(Me.SearchingLabel)
        Me.SearchingPanel.Location = New System.Drawing.Point(134, 136)
        Me.SearchingPanel.Name = "SearchingPanel"
        Me.SearchingPanel.Size = New System.Drawing.Size(296, 81)
        Me.SearchingPanel.TabIndex = 13
        Me.SearchingPanel.Visible = False
        '
        'SearchProgressBar
        '
        Me.SearchProgressBar.EditValue = 0
        Me.SearchProgressBar.Location = New System.Drawing.Point(45, 44)
        Me.SearchProgressBar.Name = "SearchProgressBar"
        Me.SearchProgressBar.Size = New System.Drawing.Size(206, 18)
        Me.SearchProgressBar.TabIndex = 1
        '
        'SearchingLabel
        '
        Me.SearchingLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchingLabel.Appearance.Options.UseFont = True
        Me.SearchingLabel.Location = New System.Drawing.Point(81, 17)
        Me.SearchingLabel.Name = "SearchingLabel"
        Me.SearchingLabel.Size = New System.Drawing.Size(134, 13)
        Me.SearchingLabel.TabIndex = 0
        Me.SearchingLabel.Text = "请稍候，正在执行搜索..."
        '
        'TemplateSearchBrowser
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SearchingPanel)
        Me.Controls.Add(Me.NextButton)
        Me.Controls.Add(Me.LastButton)
        Me.Controls.Add(Me.FirstButton)
        Me.Controls.Add(Me.PreviousButton)
        Me.Controls.Add(Me.ItemPanel2)
        Me.Controls.Add(Me.ItemPanel1)
        Me.Controls.Add(Me.StartLabel)
        Me.Controls.Add(Me.NoResultsLabel)
        Me.Name = "TemplateSearchBrowser"
        Me.Size = New System.Drawing.Size(565, 353)
        CType(Me.ItemPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ItemPanel1.ResumeLayout(False)
        Me.ItemPanel1.PerformLayout()
        CType(Me.PreviewImage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ItemPanel2.ResumeLayout(False)
        Me.ItemPanel2.PerformLayout()
        CType(Me.PreviewImage2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchingPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SearchingPanel.ResumeLayout(False)
        Me.SearchingPanel.PerformLayout()
        CType(Me.SearchProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ItemPanel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PreviewImage1 As System.Windows.Forms.PictureBox
    Friend WithEvents ItemPanel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PreviewImage2 As System.Windows.Forms.PictureBox
    Friend WithEvents PreviousButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FirstButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NextButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LastButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Download1Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Download2Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Name1Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Description1Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Description2Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Name2Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NoResultsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Index1Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Index2Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchingPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SearchProgressBar As DevExpress.XtraEditors.MarqueeProgressBarControl
    Friend WithEvents SearchingLabel As DevExpress.XtraEditors.LabelControl

End Class
