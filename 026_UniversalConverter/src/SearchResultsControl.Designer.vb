<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchResultsControl
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SearchResultsControl))
        Me.pnlItem1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblType1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblIndex1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblDescription1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblName1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnDownload1 = New DevExpress.XtraEditors.SimpleButton()
        Me.picPreview1 = New System.Windows.Forms.PictureBox()
        Me.pnlItem2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblType2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblIndex2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblDescription2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblName2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnDownload2 = New DevExpress.XtraEditors.SimpleButton()
        Me.picPreview2 = New System.Windows.Forms.PictureBox()
        Me.btnNext = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLast = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFirst = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrevious = New DevExpress.XtraEditors.SimpleButton()
        Me.lblNoResults = New DevExpress.XtraEditors.LabelControl()
        Me.lblStart = New DevExpress.XtraEditors.LabelControl()
        Me.pnlSearching = New DevExpress.XtraEditors.PanelControl()
        Me.MarqueeProgressBarControl1 = New DevExpress.XtraEditors.MarqueeProgressBarControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.pnlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlItem1.SuspendLayout()
        CType(Me.picPreview1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlItem2.SuspendLayout()
        CType(Me.picPreview2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlSearching, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSearching.SuspendLayout()
        CType(Me.MarqueeProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlItem1
        '
        Me.pnlItem1.Appearance.BackColor = System.Drawing.Color.White
        Me.pnlItem1.Appearance.Options.UseBackColor = True
        Me.pnlItem1.Controls.Add(Me.LabelControl2)
        Me.pnlItem1.Controls.Add(Me.lblType1)
        Me.pnlItem1.Controls.Add(Me.lblIndex1)
        Me.pnlItem1.Controls.Add(Me.lblDescription1)
        Me.pnlItem1.Controls.Add(Me.lblName1)
        Me.pnlItem1.Controls.Add(Me.btnDownload1)
        Me.pnlItem1.Controls.Add(Me.picPreview1)
        Me.pnlItem1.Location = New System.Drawing.Point(15, 14)
        Me.pnlItem1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlItem1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlItem1.Name = "pnlItem1"
        Me.pnlItem1.Size = New System.Drawing.Size(240, 351)
        Me.pnlItem1.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl2.Location = New System.Drawing.Point(12, 210)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(36, 16)
        Me.LabelControl2.TabIndex = 13
        Me.LabelControl2.Text = "Name:"
        '
        'lblType1
        '
        Me.lblType1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblType1.Appearance.Options.UseFont = True
        Me.lblType1.Appearance.Options.UseTextOptions = True
        Me.lblType1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblType1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblType1.Location = New System.Drawing.Point(54, 210)
        Me.lblType1.Name = "lblType1"
        Me.lblType1.Size = New System.Drawing.Size(28, 16)
        Me.lblType1.TabIndex = 12
        Me.lblType1.Text = "Desc:"
        '
        'lblIndex1
        '
        Me.lblIndex1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIndex1.Appearance.Options.UseFont = True
        Me.lblIndex1.Appearance.Options.UseTextOptions = True
        Me.lblIndex1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblIndex1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblIndex1.Location = New System.Drawing.Point(3, 330)
        Me.lblIndex1.Name = "lblIndex1"
        Me.lblIndex1.Size = New System.Drawing.Size(7, 16)
        Me.lblIndex1.TabIndex = 11
        Me.lblIndex1.Text = "Desc:"
        '
        'lblDescription1
        '
        Me.lblDescription1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescription1.Appearance.Options.UseFont = True
        Me.lblDescription1.Appearance.Options.UseTextOptions = True
        Me.lblDescription1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblDescription1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblDescription1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDescription1.Location = New System.Drawing.Point(12, 235)
        Me.lblDescription1.Name = "lblDescription1"
        Me.lblDescription1.Size = New System.Drawing.Size(216, 75)
        Me.lblDescription1.TabIndex = 10
        Me.lblDescription1.Text = "Desc:"
        '
        'lblName1
        '
        Me.lblName1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName1.Appearance.Options.UseFont = True
        Me.lblName1.Appearance.Options.UseTextOptions = True
        Me.lblName1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblName1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblName1.Location = New System.Drawing.Point(5, 182)
        Me.lblName1.Name = "lblName1"
        Me.lblName1.Size = New System.Drawing.Size(230, 16)
        Me.lblName1.TabIndex = 9
        Me.lblName1.Text = "No Results"
        '
        'btnDownload1
        '
        Me.btnDownload1.Location = New System.Drawing.Point(83, 316)
        Me.btnDownload1.Name = "btnDownload1"
        Me.btnDownload1.Size = New System.Drawing.Size(75, 23)
        Me.btnDownload1.TabIndex = 5
        Me.btnDownload1.Text = "Start????"
        '
        'picPreview1
        '
        Me.picPreview1.BackColor = System.Drawing.Color.Transparent
        Me.picPreview1.Location = New System.Drawing.Point(5, 5)
        Me.picPreview1.Name = "picPreview1"
        Me.picPreview1.Size = New System.Drawing.Size(230, 168)
        Me.picPreview1.TabIndex = 1
        Me.picPreview1.TabStop = False
        '
        'pnlItem2
        '
        Me.pnlItem2.Appearance.BackColor = System.Drawing.Color.White
        Me.pnlItem2.Appearance.Options.UseBackColor = True
        Me.pnlItem2.Controls.Add(Me.LabelControl3)
        Me.pnlItem2.Controls.Add(Me.lblType2)
        Me.pnlItem2.Controls.Add(Me.lblIndex2)
        Me.pnlItem2.Controls.Add(Me.lblDescription2)
        Me.pnlItem2.Controls.Add(Me.lblName2)
        Me.pnlItem2.Controls.Add(Me.btnDownload2)
        Me.pnlItem2.Controls.Add(Me.picPreview2)
        Me.pnlItem2.Location = New System.Drawing.Point(270, 14)
        Me.pnlItem2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlItem2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlItem2.Name = "pnlItem2"
        Me.pnlItem2.Size = New System.Drawing.Size(240, 351)
        Me.pnlItem2.TabIndex = 2
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl3.Location = New System.Drawing.Point(12, 210)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(36, 16)
        Me.LabelControl3.TabIndex = 15
        Me.LabelControl3.Text = "Name:"
        '
        'lblType2
        '
        Me.lblType2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblType2.Appearance.Options.UseFont = True
        Me.lblType2.Appearance.Options.UseTextOptions = True
        Me.lblType2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblType2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblType2.Location = New System.Drawing.Point(54, 210)
        Me.lblType2.Name = "lblType2"
        Me.lblType2.Size = New System.Drawing.Size(28, 16)
        Me.lblType2.TabIndex = 14
        Me.lblType2.Text = "Desc:"
        '
        'lblIndex2
        '
        Me.lblIndex2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIndex2.Appearance.Options.UseFont = True
        Me.lblIndex2.Appearance.Options.UseTextOptions = True
        Me.lblIndex2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblIndex2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblIndex2.Location = New System.Drawing.Point(3, 330)
        Me.lblIndex2.Name = "lblIndex2"
        Me.lblIndex2.Size = New System.Drawing.Size(7, 16)
        Me.lblIndex2.TabIndex = 12
        Me.lblIndex2.Text = "Desc:"
        '
        'lblDescription2
        '
        Me.lblDescription2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescription2.Appearance.Options.UseFont = True
        Me.lblDescription2.Appearance.Options.UseTextOptions = True
        Me.lblDescription2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblDescription2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblDescription2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDescription2.Location = New System.Drawing.Point(12, 235)
        Me.lblDescription2.Name = "lblDescription2"
        Me.lblDescription2.Size = New System.Drawing.Size(216, 75)
        Me.lblDescription2.TabIndex = 11
        Me.lblDescription2.Text = "Desc:"
        '
        'lblName2
        '
        Me.lblName2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName2.Appearance.Options.UseFont = True
        Me.lblName2.Appearance.Options.UseTextOptions = True
        Me.lblName2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblName2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblName2.Location = New System.Drawing.Point(5, 182)
        Me.lblName2.Name = "lblName2"
        Me.lblName2.Size = New System.Drawing.Size(230, 16)
        Me.lblName2.TabIndex = 10
        Me.lblName2.Text = "No Results"
        '
        'btnDownload2
        '
        Me.btnDownload2.Location = New System.Drawing.Point(85, 316)
        Me.btnDownload2.Name = "btnDownload2"
        Me.btnDownload2.Size = New System.Drawing.Size(75, 23)
        Me.btnDownload2.TabIndex = 8
        Me.btnDownload2.Text = "Start????"
        '
        'picPreview2
        '
        Me.picPreview2.BackColor = System.Drawing.Color.Transparent
        Me.picPreview2.Location = New System.Drawing.Point(5, 5)
        Me.picPreview2.Name = "picPreview2"
        Me.picPreview2.Size = New System.Drawing.Size(230, 168)
        Me.picPreview2.TabIndex = 1
        Me.picPreview2.TabStop = False
        '
        'btnNext
        '
        Me.btnNext.Image = Resources2.GetBitmap012()
        Me.btnNext.Location = New System.Drawing.Point(521, 295)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(32, 32)
        Me.btnNext.TabIndex = 6
        Me.btnNext.Visible = False
        '
        'btnLast
        '
        Me.btnLast.Image = Resources2.GetBitmap018()
        Me.btnLast.Location = New System.Drawing.Point(521, 333)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(32, 32)
        Me.btnLast.TabIndex = 5
        Me.btnLast.Visible = False
        '
        'btnFirst
        '
        Me.btnFirst.Image = Resources2.GetBitmap017()
        Me.btnFirst.Location = New System.Drawing.Point(521, 14)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(32, 32)
        Me.btnFirst.TabIndex = 4
        Me.btnFirst.Visible = False
        '
        'btnPrevious
        '
        Me.btnPrevious.Image = Resources2.GetBitmap009()
        Me.btnPrevious.Location = New System.Drawing.Point(521, 52)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(32, 32)
        Me.btnPrevious.TabIndex = 3
        Me.btnPrevious.Visible = False
        '
        'lblNoResults
        '
        Me.lblNoResults.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoResults.Appearance.Options.UseFont = True
        Me.lblNoResults.Appearance.Options.UseTextOptions = True
        Me.lblNoResults.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblNoResults.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblNoResults.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblNoResults.Location = New System.Drawing.Point(11, 109)
        Me.lblNoResults.Name = "lblNoResults"
        Me.lblNoResults.Size = New System.Drawing.Size(542, 159)
        Me.lblNoResults.TabIndex = 12
        Me.lblNoResults.Text = resources.GetString("lblNoResults.Text")
        Me.lblNoResults.Visible = False
        '
        'lblStart
        '
        Me.lblStart.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStart.Appearance.Options.UseFont = True
        Me.lblStart.Appearance.Options.UseTextOptions = True
        Me.lblStart.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblStart.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblStart.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblStart.Location = New System.Drawing.Point(11, 109)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.Size = New System.Drawing.Size(542, 159)
        Me.lblStart.TabIndex = 13
        Me.lblStart.Text = "Sorry, we could not find any matching plugins matching your criteria. Please try " & _
    "another search..."
        Me.lblStart.Visible = False
        '
        'pnlSearching
        '
        Me.pnlSearching.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlSearching.Controls.Add(Me.MarqueeProgressBarControl1)
        Me.pnlSearching.Controls.Add(Me.LabelControl1)
        Me.pnlSearching.Location = New System.Drawing.Point(134, 148)
        Me.pnlSearching.Name = "pnlSearching"
        Me.pnlSearching.Size = New System.Drawing.Size(296, 81)
        Me.pnlSearching.TabIndex = 13
        Me.pnlSearching.Visible = False
        '
        'MarqueeProgressBarControl1
        '
        Me.MarqueeProgressBarControl1.EditValue = 0
        Me.MarqueeProgressBarControl1.Location = New System.Drawing.Point(45, 44)
        Me.MarqueeProgressBarControl1.Name = "MarqueeProgressBarControl1"
        Me.MarqueeProgressBarControl1.Size = New System.Drawing.Size(206, 18)
        Me.MarqueeProgressBarControl1.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(81, 17)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(134, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Searching for results..."
        '
        'SearchResultsControl
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlSearching)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnLast)
        Me.Controls.Add(Me.btnFirst)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.pnlItem2)
        Me.Controls.Add(Me.pnlItem1)
        Me.Controls.Add(Me.lblStart)
        Me.Controls.Add(Me.lblNoResults)
        Me.Name = "SearchResultsControl"
        Me.Size = New System.Drawing.Size(565, 376)
        CType(Me.pnlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlItem1.ResumeLayout(False)
        Me.pnlItem1.PerformLayout()
        CType(Me.picPreview1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlItem2.ResumeLayout(False)
        Me.pnlItem2.PerformLayout()
        CType(Me.picPreview2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlSearching, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSearching.ResumeLayout(False)
        Me.pnlSearching.PerformLayout()
        CType(Me.MarqueeProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlItem1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents picPreview1 As System.Windows.Forms.PictureBox
    Friend WithEvents pnlItem2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents picPreview2 As System.Windows.Forms.PictureBox
    Friend WithEvents btnPrevious As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFirst As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNext As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnLast As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDownload1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDownload2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblName1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDescription1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDescription2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblName2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNoResults As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStart As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblIndex1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblIndex2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlSearching As DevExpress.XtraEditors.PanelControl
    Friend WithEvents MarqueeProgressBarControl1 As DevExpress.XtraEditors.MarqueeProgressBarControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblType1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblType2 As DevExpress.XtraEditors.LabelControl

End Class
