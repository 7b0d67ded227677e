<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CurrencyInformation
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CurrencyInformation))
        Me.pnlWindow = New DevExpress.XtraEditors.PanelControl()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCurrency = New System.Windows.Forms.Label()
        Me.lblMaxPrice = New DevExpress.XtraEditors.LabelControl()
        Me.lblMinPrice = New DevExpress.XtraEditors.LabelControl()
        Me.lblRenewDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblRate = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.pnlWindow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWindow.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlWindow
        '
        Me.pnlWindow.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlWindow.Controls.Add(Me.btnOK)
        Me.pnlWindow.Controls.Add(Me.lblCurrency)
        Me.pnlWindow.Controls.Add(Me.lblMaxPrice)
        Me.pnlWindow.Controls.Add(Me.lblMinPrice)
        Me.pnlWindow.Controls.Add(Me.lblRenewDate)
        Me.pnlWindow.Controls.Add(Me.lblRate)
        Me.pnlWindow.Controls.Add(Me.LabelControl6)
        Me.pnlWindow.Controls.Add(Me.LabelControl5)
        Me.pnlWindow.Controls.Add(Me.LabelControl4)
        Me.pnlWindow.Controls.Add(Me.LabelControl3)
        Me.pnlWindow.Controls.Add(Me.LabelControl2)
        Me.pnlWindow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlWindow.Location = New System.Drawing.Point(0, 0)
        Me.pnlWindow.Name = "pnlWindow"
        Me.pnlWindow.Size = New System.Drawing.Size(414, 205)
        Me.pnlWindow.TabIndex = 25
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOK.Location = New System.Drawing.Point(321, 173)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(84, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.btnOK.ToolTip = "Click to close this window..."
        Me.btnOK.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'lblCurrency
        '
        Me.lblCurrency.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblCurrency.Location = New System.Drawing.Point(137, 13)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(268, 42)
        Me.lblCurrency.TabIndex = 34
        Me.lblCurrency.Text = "De verwisseling van valuta kan niet worden uitgevoerd. Controleer de verbinding m" & _
    "et het internet."
        '
        'lblMaxPrice
        '
        Me.lblMaxPrice.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMaxPrice.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblMaxPrice.Appearance.Options.UseFont = True
        Me.lblMaxPrice.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblMaxPrice.Location = New System.Drawing.Point(141, 148)
        Me.lblMaxPrice.Name = "lblMaxPrice"
        Me.lblMaxPrice.Size = New System.Drawing.Size(258, 19)
        Me.lblMaxPrice.TabIndex = 33
        Me.lblMaxPrice.Text = "[Max]"
        '
        'lblMinPrice
        '
        Me.lblMinPrice.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMinPrice.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblMinPrice.Appearance.Options.UseFont = True
        Me.lblMinPrice.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblMinPrice.Location = New System.Drawing.Point(141, 118)
        Me.lblMinPrice.Name = "lblMinPrice"
        Me.lblMinPrice.Size = New System.Drawing.Size(258, 19)
        Me.lblMinPrice.TabIndex = 32
        Me.lblMinPrice.Text = "[Min]"
        '
        'lblRenewDate
        '
        Me.lblRenewDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRenewDate.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblRenewDate.Appearance.Options.UseFont = True
        Me.lblRenewDate.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblRenewDate.Location = New System.Drawing.Point(141, 88)
        Me.lblRenewDate.Name = "lblRenewDate"
        Me.lblRenewDate.Size = New System.Drawing.Size(258, 19)
        Me.lblRenewDate.TabIndex = 31
        Me.lblRenewDate.Text = "[Renew Date]"
        '
        'lblRate
        '
        Me.lblRate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRate.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblRate.Appearance.Options.UseFont = True
        Me.lblRate.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblRate.Location = New System.Drawing.Point(141, 58)
        Me.lblRate.Name = "lblRate"
        Me.lblRate.Size = New System.Drawing.Size(258, 19)
        Me.lblRate.TabIndex = 30
        Me.lblRate.Text = "[Rate]"
        '
        'LabelControl6
        '
        Me.LabelControl6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(11, 149)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(109, 18)
        Me.LabelControl6.TabIndex = 29
        Me.LabelControl6.Text = "Maximalprijs:"
        '
        'LabelControl5
        '
        Me.LabelControl5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(11, 119)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(105, 18)
        Me.LabelControl5.TabIndex = 28
        Me.LabelControl5.Text = "Minimalrijs:"
        '
        'LabelControl4
        '
        Me.LabelControl4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(11, 89)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(79, 18)
        Me.LabelControl4.TabIndex = 27
        Me.LabelControl4.Text = "Verlengd am:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(11, 59)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(93, 18)
        Me.LabelControl3.TabIndex = 26
        Me.LabelControl3.Text = "Tarifa de cambio:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(11, 13)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(59, 18)
        Me.LabelControl2.TabIndex = 25
        Me.LabelControl2.Text = "Valuta:	"
        '
        'CurrencyInformation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(414, 205)
        Me.Controls.Add(Me.pnlWindow)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CurrencyInformation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Valuta Informatie|"
        CType(Me.pnlWindow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWindow.ResumeLayout(False)
        Me.pnlWindow.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlWindow As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblCurrency As System.Windows.Forms.Label
    Friend WithEvents lblMaxPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMinPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRenewDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
End Class
