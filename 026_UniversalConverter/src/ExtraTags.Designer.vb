<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExtraTags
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExtraTags))
        Me.Label1 = New System.Windows.Forms.Label
        Me.pnlTags = New DevExpress.XtraEditors.XtraScrollableControl
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.KryptonLabel25 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.Label27 = New System.Windows.Forms.Label
        Me.KryptonLabel26 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.Label28 = New System.Windows.Forms.Label
        Me.KryptonLabel27 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.Label29 = New System.Windows.Forms.Label
        Me.KryptonLabel28 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.Label24 = New System.Windows.Forms.Label
        Me.KryptonLabel23 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.Label25 = New System.Windows.Forms.Label
        Me.KryptonLabel24 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.Label22 = New System.Windows.Forms.Label
        Me.KryptonLabel21 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.Label23 = New System.Windows.Forms.Label
        Me.KryptonLabel22 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonBorderEdge6 = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
        Me.Label20 = New System.Windows.Forms.Label
        Me.KryptonLabel19 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.Label21 = New System.Windows.Forms.Label
        Me.KryptonLabel20 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonBorderEdge5 = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
        Me.Label18 = New System.Windows.Forms.Label
        Me.KryptonLabel17 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.Label19 = New System.Windows.Forms.Label
        Me.KryptonLabel18 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonBorderEdge4 = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
        Me.Label16 = New System.Windows.Forms.Label
        Me.KryptonLabel15 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.Label17 = New System.Windows.Forms.Label
        Me.KryptonLabel16 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.Label15 = New System.Windows.Forms.Label
        Me.KryptonLabel14 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonBorderEdge2 = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
        Me.KryptonBorderEdge1 = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
        Me.Label10 = New System.Windows.Forms.Label
        Me.KryptonLabel9 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.Label11 = New System.Windows.Forms.Label
        Me.KryptonLabel10 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.Label12 = New System.Windows.Forms.Label
        Me.KryptonLabel11 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.Label13 = New System.Windows.Forms.Label
        Me.KryptonLabel12 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.Label14 = New System.Windows.Forms.Label
        Me.KryptonLabel13 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.Label8 = New System.Windows.Forms.Label
        Me.KryptonLabel7 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.Label9 = New System.Windows.Forms.Label
        Me.KryptonLabel8 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblMarker = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.KryptonLabel5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.Label7 = New System.Windows.Forms.Label
        Me.KryptonLabel6 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.Label4 = New System.Windows.Forms.Label
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.Label5 = New System.Windows.Forms.Label
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.Label3 = New System.Windows.Forms.Label
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.Label2 = New System.Windows.Forms.Label
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.pnlTags.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(191, -1349)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(151, 22)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Invisible Unicode:"
        '
        'pnlTags
        '
        Me.pnlTags.Controls.Add(Me.Label30)
        Me.pnlTags.Controls.Add(Me.Label26)
        Me.pnlTags.Controls.Add(Me.KryptonLabel25)
        Me.pnlTags.Controls.Add(Me.Label27)
        Me.pnlTags.Controls.Add(Me.KryptonLabel26)
        Me.pnlTags.Controls.Add(Me.Label28)
        Me.pnlTags.Controls.Add(Me.KryptonLabel27)
        Me.pnlTags.Controls.Add(Me.Label29)
        Me.pnlTags.Controls.Add(Me.KryptonLabel28)
        Me.pnlTags.Controls.Add(Me.Label24)
        Me.pnlTags.Controls.Add(Me.KryptonLabel23)
        Me.pnlTags.Controls.Add(Me.Label25)
        Me.pnlTags.Controls.Add(Me.KryptonLabel24)
        Me.pnlTags.Controls.Add(Me.Label22)
        Me.pnlTags.Controls.Add(Me.KryptonLabel21)
        Me.pnlTags.Controls.Add(Me.Label23)
        Me.pnlTags.Controls.Add(Me.KryptonLabel22)
        Me.pnlTags.Controls.Add(Me.KryptonBorderEdge6)
        Me.pnlTags.Controls.Add(Me.Label20)
        Me.pnlTags.Controls.Add(Me.KryptonLabel19)
        Me.pnlTags.Controls.Add(Me.Label21)
        Me.pnlTags.Controls.Add(Me.KryptonLabel20)
        Me.pnlTags.Controls.Add(Me.KryptonBorderEdge5)
        Me.pnlTags.Controls.Add(Me.Label18)
        Me.pnlTags.Controls.Add(Me.KryptonLabel17)
        Me.pnlTags.Controls.Add(Me.Label19)
        Me.pnlTags.Controls.Add(Me.KryptonLabel18)
        Me.pnlTags.Controls.Add(Me.KryptonBorderEdge4)
        Me.pnlTags.Controls.Add(Me.Label16)
        Me.pnlTags.Controls.Add(Me.KryptonLabel15)
        Me.pnlTags.Controls.Add(Me.Label17)
        Me.pnlTags.Controls.Add(Me.KryptonLabel16)
        Me.pnlTags.Controls.Add(Me.Label15)
        Me.pnlTags.Controls.Add(Me.KryptonLabel14)
        Me.pnlTags.Controls.Add(Me.KryptonBorderEdge2)
        Me.pnlTags.Controls.Add(Me.KryptonBorderEdge1)
        Me.pnlTags.Controls.Add(Me.Label10)
        Me.pnlTags.Controls.Add(Me.KryptonLabel9)
        Me.pnlTags.Controls.Add(Me.Label11)
        Me.pnlTags.Controls.Add(Me.KryptonLabel10)
        Me.pnlTags.Controls.Add(Me.Label12)
        Me.pnlTags.Controls.Add(Me.KryptonLabel11)
        Me.pnlTags.Controls.Add(Me.Label13)
        Me.pnlTags.Controls.Add(Me.KryptonLabel12)
        Me.pnlTags.Controls.Add(Me.Label14)
        Me.pnlTags.Controls.Add(Me.KryptonLabel13)
        Me.pnlTags.Controls.Add(Me.Label8)
        Me.pnlTags.Controls.Add(Me.KryptonLabel7)
        Me.pnlTags.Controls.Add(Me.Label9)
        Me.pnlTags.Controls.Add(Me.KryptonLabel8)
        Me.pnlTags.Controls.Add(Me.lblMarker)
        Me.pnlTags.Controls.Add(Me.Label6)
        Me.pnlTags.Controls.Add(Me.KryptonLabel5)
        Me.pnlTags.Controls.Add(Me.Label7)
        Me.pnlTags.Controls.Add(Me.KryptonLabel6)
        Me.pnlTags.Controls.Add(Me.Label4)
        Me.pnlTags.Controls.Add(Me.KryptonLabel3)
        Me.pnlTags.Controls.Add(Me.Label5)
        Me.pnlTags.Controls.Add(Me.KryptonLabel4)
        Me.pnlTags.Controls.Add(Me.Label3)
        Me.pnlTags.Controls.Add(Me.KryptonLabel2)
        Me.pnlTags.Controls.Add(Me.Label2)
        Me.pnlTags.Controls.Add(Me.KryptonLabel1)
        Me.pnlTags.Controls.Add(Me.Label1)
        Me.pnlTags.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTags.Location = New System.Drawing.Point(0, 0)
        Me.pnlTags.Name = "pnlTags"
        Me.pnlTags.Size = New System.Drawing.Size(524, 455)
        Me.pnlTags.TabIndex = 1
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Trebuchet MS", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(202, 20)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(103, 22)
        Me.Label30.TabIndex = 67
        Me.Label30.Text = "Invisible Ink"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(45, 722)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(443, 36)
        Me.Label26.TabIndex = 66
        Me.Label26.Text = "Concealed Data"
        '
        'KryptonLabel25
        '
        Me.KryptonLabel25.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonLabel25.Location = New System.Drawing.Point(13, 692)
        Me.KryptonLabel25.Name = "KryptonLabel25"
        Me.KryptonLabel25.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonLabel25.Size = New System.Drawing.Size(109, 18)
        Me.KryptonLabel25.StateCommon.ShortText.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel25.TabIndex = 65
        Me.KryptonLabel25.Text = "Meaning:"
        Me.KryptonLabel25.Values.ExtraText = ""
        Me.KryptonLabel25.Values.Image = Nothing
        Me.KryptonLabel25.Values.Text = "Meaning:"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(44, 791)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(443, 36)
        Me.Label27.TabIndex = 64
        Me.Label27.Text = "Can be used to fake indention (on b-log's) If put sperately (NOT ON SIMPLE ""COO"
        '
        'KryptonLabel26
        '
        Me.KryptonLabel26.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonLabel26.Location = New System.Drawing.Point(12, 761)
        Me.KryptonLabel26.Name = "KryptonLabel26"
        Me.KryptonLabel26.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonLabel26.Size = New System.Drawing.Size(55, 18)
        Me.KryptonLabel26.StateCommon.ShortText.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel26.TabIndex = 63
        Me.KryptonLabel26.Text = "Usage:"
        Me.KryptonLabel26.Values.ExtraText = ""
        Me.KryptonLabel26.Values.Image = Nothing
        Me.KryptonLabel26.Values.Text = "Usage:"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(44, 860)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(443, 31)
        Me.Label28.TabIndex = 62
        Me.Label28.Text = "White Space Characters"
        '
        'KryptonLabel27
        '
        Me.KryptonLabel27.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonLabel27.Location = New System.Drawing.Point(12, 830)
        Me.KryptonLabel27.Name = "KryptonLabel27"
        Me.KryptonLabel27.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonLabel27.Size = New System.Drawing.Size(59, 18)
        Me.KryptonLabel27.StateCommon.ShortText.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel27.TabIndex = 61
        Me.KryptonLabel27.Text = "Related:"
        Me.KryptonLabel27.Values.ExtraText = ""
        Me.KryptonLabel27.Values.Image = Nothing
        Me.KryptonLabel27.Values.Text = "Related:"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(44, 653)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(443, 36)
        Me.Label29.TabIndex = 60
        Me.Label29.Text = "Function Details"
        '
        'KryptonLabel28
        '
        Me.KryptonLabel28.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonLabel28.Location = New System.Drawing.Point(12, 623)
        Me.KryptonLabel28.Name = "KryptonLabel28"
        Me.KryptonLabel28.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonLabel28.Size = New System.Drawing.Size(83, 18)
        Me.KryptonLabel28.StateCommon.ShortText.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel28.TabIndex = 59
        Me.KryptonLabel28.Text = "Function:"
        Me.KryptonLabel28.Values.ExtraText = ""
        Me.KryptonLabel28.Values.Image = Nothing
        Me.KryptonLabel28.Values.Text = "Function:"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(44, 2019)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(443, 36)
        Me.Label24.TabIndex = 56
        Me.Label24.Text = "Alert again completion / progress (Ex. Download Dialogs, File Copying Completion)"
        '
        'KryptonLabel23
        '
        Me.KryptonLabel23.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonLabel23.Location = New System.Drawing.Point(12, 1990)
        Me.KryptonLabel23.Name = "KryptonLabel23"
        Me.KryptonLabel23.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonLabel23.Size = New System.Drawing.Size(62, 18)
        Me.KryptonLabel23.StateCommon.ShortText.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel23.TabIndex = 55
        Me.KryptonLabel23.Text = "Meaning:"
        Me.KryptonLabel23.Values.ExtraText = ""
        Me.KryptonLabel23.Values.Image = Nothing
        Me.KryptonLabel23.Values.Text = "Meaning:"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(44, 1950)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(443, 36)
        Me.Label25.TabIndex = 54
        Me.Label25.Text = "(Boo Booo) ""Bell Characters"" (What was the beep?)"
        '
        'KryptonLabel24
        '
        Me.KryptonLabel24.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonLabel24.Location = New System.Drawing.Point(12, 1921)
        Me.KryptonLabel24.Name = "KryptonLabel24"
        Me.KryptonLabel24.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonLabel24.Size = New System.Drawing.Size(100, 18)
        Me.KryptonLabel24.StateCommon.ShortText.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel24.TabIndex = 53
        Me.KryptonLabel24.Text = "Related Code:"
        Me.KryptonLabel24.Values.ExtraText = ""
        Me.KryptonLabel24.Values.Image = Nothing
        Me.KryptonLabel24.Values.Text = "Related Code:"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(44, 1881)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(443, 36)
        Me.Label22.TabIndex = 51
        Me.Label22.Text = "Alerts number of seconds since Unix Epoch; used with other invisible tags to crea" & _
            "te discreet timestamps."
        '
        'KryptonLabel21
        '
        Me.KryptonLabel21.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonLabel21.Location = New System.Drawing.Point(12, 1852)
        Me.KryptonLabel21.Name = "KryptonLabel21"
        Me.KryptonLabel21.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonLabel21.Size = New System.Drawing.Size(67, 18)
        Me.KryptonLabel21.StateCommon.ShortText.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel21.TabIndex = 50
        Me.KryptonLabel21.Text = "Meaning:"
        Me.KryptonLabel21.Values.ExtraText = ""
        Me.KryptonLabel21.Values.Image = Nothing
        Me.KryptonLabel21.Values.Text = "Meaning:"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(44, 1810)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(443, 36)
        Me.Label23.TabIndex = 49
        Me.Label23.Text = "Seconds from Epoch"
        '
        'KryptonLabel22
        '
        Me.KryptonLabel22.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonLabel22.Location = New System.Drawing.Point(12, 1781)
        Me.KryptonLabel22.Name = "KryptonLabel22"
        Me.KryptonLabel22.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonLabel22.Size = New System.Drawing.Size(72, 18)
        Me.KryptonLabel22.StateCommon.ShortText.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel22.TabIndex = 48
        Me.KryptonLabel22.Text = "Instances:"
        Me.KryptonLabel22.Values.ExtraText = ""
        Me.KryptonLabel22.Values.Image = Nothing
        Me.KryptonLabel22.Values.Text = "Instances:"
        '
        'KryptonBorderEdge6
        '
        Me.KryptonBorderEdge6.AutoSize = False
        Me.KryptonBorderEdge6.BorderStyle = CType(17, ComponentFactory.Krypton.Toolkit.PaletteBorderStyle)
        Me.KryptonBorderEdge6.Location = New System.Drawing.Point(0, 1766)
        Me.KryptonBorderEdge6.Name = "KryptonBorderEdge6"
        Me.KryptonBorderEdge6.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonBorderEdge6.Size = New System.Drawing.Size(507, 1)
        Me.KryptonBorderEdge6.TabIndex = 47
        Me.KryptonBorderEdge6.Text = "KryptonBorderEdge6"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(44, 1736)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(460, 20)
        Me.Label20.TabIndex = 46
        Me.Label20.Text = "From Invisible Unicode Codes"
        '
        'KryptonLabel19
        '
        Me.KryptonLabel19.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonLabel19.Location = New System.Drawing.Point(12, 1703)
        Me.KryptonLabel19.Name = "KryptonLabel19"
        Me.KryptonLabel19.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonLabel19.Size = New System.Drawing.Size(85, 18)
        Me.KryptonLabel19.StateCommon.ShortText.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel19.TabIndex = 45
        Me.KryptonLabel19.Text = "Meaning:"
        Me.KryptonLabel19.Values.ExtraText = ""
        Me.KryptonLabel19.Values.Image = Nothing
        Me.KryptonLabel19.Values.Text = "Meaning:"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(44, 1664)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(443, 36)
        Me.Label21.TabIndex = 44
        Me.Label21.Text = "Direction"
        '
        'KryptonLabel20
        '
        Me.KryptonLabel20.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonLabel20.Location = New System.Drawing.Point(12, 1634)
        Me.KryptonLabel20.Name = "KryptonLabel20"
        Me.KryptonLabel20.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonLabel20.Size = New System.Drawing.Size(105, 18)
        Me.KryptonLabel20.StateCommon.ShortText.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel20.TabIndex = 43
        Me.KryptonLabel20.Text = "Related Tags:"
        Me.KryptonLabel20.Values.ExtraText = ""
        Me.KryptonLabel20.Values.Image = Nothing
        Me.KryptonLabel20.Values.Text = "Related Tags:"
        '
        'KryptonBorderEdge5
        '
        Me.KryptonBorderEdge5.AutoSize = False
        Me.KryptonBorderEdge5.BorderStyle = CType(17, ComponentFactory.Krypton.Toolkit.PaletteBorderStyle)
        Me.KryptonBorderEdge5.Location = New System.Drawing.Point(0, 1621)
        Me.KryptonBorderEdge5.Name = "KryptonBorderEdge5"
        Me.KryptonBorderEdge5.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonBorderEdge5.Size = New System.Drawing.Size(507, 1)
        Me.KryptonBorderEdge5.TabIndex = 42
        Me.KryptonBorderEdge5.Text = "KryptonBorderEdge5"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(44, 1577)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(443, 36)
        Me.Label18.TabIndex = 41
        Me.Label18.Text = "Special"
        '
        'KryptonLabel17
        '
        Me.KryptonLabel17.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonLabel17.Location = New System.Drawing.Point(12, 1547)
        Me.KryptonLabel17.Name = "KryptonLabel17"
        Me.KryptonLabel17.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonLabel17.Size = New System.Drawing.Size(105, 18)
        Me.KryptonLabel17.StateCommon.ShortText.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel17.TabIndex = 40
        Me.KryptonLabel17.Text = "Related Font:"
        Me.KryptonLabel17.Values.ExtraText = ""
        Me.KryptonLabel17.Values.Image = Nothing
        Me.KryptonLabel17.Values.Text = "Related Font:"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(44, 1508)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(443, 36)
        Me.Label19.TabIndex = 39
        Me.Label19.Text = "Word Joiners"
        '
        'KryptonLabel18
        '
        Me.KryptonLabel18.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonLabel18.Location = New System.Drawing.Point(12, 1478)
        Me.KryptonLabel18.Name = "KryptonLabel18"
        Me.KryptonLabel18.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonLabel18.Size = New System.Drawing.Size(85, 18)
        Me.KryptonLabel18.StateCommon.ShortText.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel18.TabIndex = 38
        Me.KryptonLabel18.Text = "Meaning:"
        Me.KryptonLabel18.Values.ExtraText = ""
        Me.KryptonLabel18.Values.Image = Nothing
        Me.KryptonLabel18.Values.Text = "Meaning:"
        '
        'KryptonBorderEdge4
        '
        Me.KryptonBorderEdge4.AutoSize = False
        Me.KryptonBorderEdge4.BorderStyle = CType(17, ComponentFactory.Krypton.Toolkit.PaletteBorderStyle)
        Me.KryptonBorderEdge4.Location = New System.Drawing.Point(0, 1461)
        Me.KryptonBorderEdge4.Name = "KryptonBorderEdge4"
        Me.KryptonBorderEdge4.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonBorderEdge4.Size = New System.Drawing.Size(507, 1)
        Me.KryptonBorderEdge4.TabIndex = 37
        Me.KryptonBorderEdge4.Text = "KryptonBorderEdge4"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(44, 1424)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(443, 14)
        Me.Label16.TabIndex = 36
        Me.Label16.Text = "Attacks"
        '
        'KryptonLabel15
        '
        Me.KryptonLabel15.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonLabel15.Location = New System.Drawing.Point(12, 1394)
        Me.KryptonLabel15.Name = "KryptonLabel15"
        Me.KryptonLabel15.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonLabel15.Size = New System.Drawing.Size(93, 18)
        Me.KryptonLabel15.StateCommon.ShortText.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel15.TabIndex = 35
        Me.KryptonLabel15.Text = "Possible Use:"
        Me.KryptonLabel15.Values.ExtraText = ""
        Me.KryptonLabel15.Values.Image = Nothing
        Me.KryptonLabel15.Values.Text = "Possible Use:"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(44, 1355)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(443, 36)
        Me.Label17.TabIndex = 34
        Me.Label17.Text = "Pounds out £ from a £..£ (Ex. 5 += £..£5 (Scream Language used in the ""Yonder gr" & _
            "ey""))"
        '
        'KryptonLabel16
        '
        Me.KryptonLabel16.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonLabel16.Location = New System.Drawing.Point(12, 1325)
        Me.KryptonLabel16.Name = "KryptonLabel16"
        Me.KryptonLabel16.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonLabel16.Size = New System.Drawing.Size(83, 18)
        Me.KryptonLabel16.StateCommon.ShortText.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel16.TabIndex = 33
        Me.KryptonLabel16.Text = "Meaning:"
        Me.KryptonLabel16.Values.ExtraText = ""
        Me.KryptonLabel16.Values.Image = Nothing
        Me.KryptonLabel16.Values.Text = "Meaning:"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(44, 1284)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(443, 36)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "Fortify (Use Charm) £ term , £ Integer"
        '
        'KryptonLabel14
        '
        Me.KryptonLabel14.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonLabel14.Location = New System.Drawing.Point(12, 1254)
        Me.KryptonLabel14.Name = "KryptonLabel14"
        Me.KryptonLabel14.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonLabel14.Size = New System.Drawing.Size(43, 18)
        Me.KryptonLabel14.StateCommon.ShortText.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel14.TabIndex = 31
        Me.KryptonLabel14.Text = "Usage:"
        Me.KryptonLabel14.Values.ExtraText = ""
        Me.KryptonLabel14.Values.Image = Nothing
        Me.KryptonLabel14.Values.Text = "Usage:"
        '
        'KryptonBorderEdge2
        '
        Me.KryptonBorderEdge2.AutoSize = False
        Me.KryptonBorderEdge2.BorderStyle = CType(17, ComponentFactory.Krypton.Toolkit.PaletteBorderStyle)
        Me.KryptonBorderEdge2.Location = New System.Drawing.Point(0, 897)
        Me.KryptonBorderEdge2.Name = "KryptonBorderEdge2"
        Me.KryptonBorderEdge2.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonBorderEdge2.Size = New System.Drawing.Size(507, 1)
        Me.KryptonBorderEdge2.TabIndex = 29
        Me.KryptonBorderEdge2.Text = "KryptonBorderEdge2"
        '
        'KryptonBorderEdge1
        '
        Me.KryptonBorderEdge1.AutoSize = False
        Me.KryptonBorderEdge1.BorderStyle = CType(17, ComponentFactory.Krypton.Toolkit.PaletteBorderStyle)
        Me.KryptonBorderEdge1.Location = New System.Drawing.Point(0, 472)
        Me.KryptonBorderEdge1.Name = "KryptonBorderEdge1"
        Me.KryptonBorderEdge1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonBorderEdge1.Size = New System.Drawing.Size(507, 1)
        Me.KryptonBorderEdge1.TabIndex = 28
        Me.KryptonBorderEdge1.Text = "KryptonBorderEdge1"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(44, 1215)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(443, 36)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "Accio  charm (summon) (No code required:)	Accio"
        '
        'KryptonLabel9
        '
        Me.KryptonLabel9.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonLabel9.Location = New System.Drawing.Point(12, 1185)
        Me.KryptonLabel9.Name = "KryptonLabel9"
        Me.KryptonLabel9.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonLabel9.Size = New System.Drawing.Size(85, 18)
        Me.KryptonLabel9.StateCommon.ShortText.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel9.TabIndex = 26
        Me.KryptonLabel9.Text = "Meaning:"
        Me.KryptonLabel9.Values.ExtraText = ""
        Me.KryptonLabel9.Values.Image = Nothing
        Me.KryptonLabel9.Values.Text = "Meaning:"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(44, 1146)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(443, 36)
        Me.Label11.TabIndex = 25
        Me.Label11.Text = "Transfiguration  charm"
        '
        'KryptonLabel10
        '
        Me.KryptonLabel10.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonLabel10.Location = New System.Drawing.Point(12, 1116)
        Me.KryptonLabel10.Name = "KryptonLabel10"
        Me.KryptonLabel10.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonLabel10.Size = New System.Drawing.Size(52, 18)
        Me.KryptonLabel10.StateCommon.ShortText.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel10.TabIndex = 24
        Me.KryptonLabel10.Text = "Effect:"
        Me.KryptonLabel10.Values.ExtraText = ""
        Me.KryptonLabel10.Values.Image = Nothing
        Me.KryptonLabel10.Values.Text = "Effect:"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(44, 1077)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(443, 36)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "Summon invisible tables/object from pocket dimensions?"
        '
        'KryptonLabel11
        '
        Me.KryptonLabel11.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonLabel11.Location = New System.Drawing.Point(12, 1047)
        Me.KryptonLabel11.Name = "KryptonLabel11"
        Me.KryptonLabel11.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonLabel11.Size = New System.Drawing.Size(39, 18)
        Me.KryptonLabel11.StateCommon.ShortText.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel11.TabIndex = 22
        Me.KryptonLabel11.Text = "Class:"
        Me.KryptonLabel11.Values.ExtraText = ""
        Me.KryptonLabel11.Values.Image = Nothing
        Me.KryptonLabel11.Values.Text = "Class:"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(44, 1010)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(443, 18)
        Me.Label13.TabIndex = 21
        Me.Label13.Text = "Animation"
        '
        'KryptonLabel12
        '
        Me.KryptonLabel12.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonLabel12.Location = New System.Drawing.Point(12, 980)
        Me.KryptonLabel12.Name = "KryptonLabel12"
        Me.KryptonLabel12.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonLabel12.Size = New System.Drawing.Size(71, 18)
        Me.KryptonLabel12.StateCommon.ShortText.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel12.TabIndex = 20
        Me.KryptonLabel12.Text = "Possibilt"
        Me.KryptonLabel12.Values.ExtraText = ""
        Me.KryptonLabel12.Values.Image = Nothing
        Me.KryptonLabel12.Values.Text = "Possibilt"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(44, 941)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(443, 36)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "Notypes"
        '
        'KryptonLabel13
        '
        Me.KryptonLabel13.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonLabel13.Location = New System.Drawing.Point(12, 911)
        Me.KryptonLabel13.Name = "KryptonLabel13"
        Me.KryptonLabel13.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonLabel13.Size = New System.Drawing.Size(73, 18)
        Me.KryptonLabel13.StateCommon.ShortText.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel13.TabIndex = 18
        Me.KryptonLabel13.Text = "Purpose:"
        Me.KryptonLabel13.Values.ExtraText = ""
        Me.KryptonLabel13.Values.Image = Nothing
        Me.KryptonLabel13.Values.Text = "Purpose:"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(44, 589)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(443, 31)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Used for u n d e r l i n e"
        '
        'KryptonLabel7
        '
        Me.KryptonLabel7.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonLabel7.Location = New System.Drawing.Point(12, 559)
        Me.KryptonLabel7.Name = "KryptonLabel7"
        Me.KryptonLabel7.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonLabel7.Size = New System.Drawing.Size(110, 18)
        Me.KryptonLabel7.StateCommon.ShortText.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel7.TabIndex = 16
        Me.KryptonLabel7.Text = "Related Code:"
        Me.KryptonLabel7.Values.ExtraText = ""
        Me.KryptonLabel7.Values.Image = Nothing
        Me.KryptonLabel7.Values.Text = "Related Code:"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(44, 520)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(443, 36)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Combining Grapehemes"
        '
        'KryptonLabel8
        '
        Me.KryptonLabel8.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonLabel8.Location = New System.Drawing.Point(12, 490)
        Me.KryptonLabel8.Name = "KryptonLabel8"
        Me.KryptonLabel8.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonLabel8.Size = New System.Drawing.Size(84, 18)
        Me.KryptonLabel8.StateCommon.ShortText.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel8.TabIndex = 14
        Me.KryptonLabel8.Text = "SubCategory:"
        Me.KryptonLabel8.Values.ExtraText = ""
        Me.KryptonLabel8.Values.Image = Nothing
        Me.KryptonLabel8.Values.Text = "SubCategory:"
        '
        'lblMarker
        '
        Me.lblMarker.AutoSize = True
        Me.lblMarker.Location = New System.Drawing.Point(3, 2051)
        Me.lblMarker.Name = "lblMarker"
        Me.lblMarker.Size = New System.Drawing.Size(10, 13)
        Me.lblMarker.TabIndex = 13
        Me.lblMarker.Text = "-"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(44, 438)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(443, 29)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Diacritic Characters"
        '
        'KryptonLabel5
        '
        Me.KryptonLabel5.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonLabel5.Location = New System.Drawing.Point(12, 408)
        Me.KryptonLabel5.Name = "KryptonLabel5"
        Me.KryptonLabel5.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonLabel5.Size = New System.Drawing.Size(52, 18)
        Me.KryptonLabel5.StateCommon.ShortText.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel5.TabIndex = 11
        Me.KryptonLabel5.Text = "Usage:"
        Me.KryptonLabel5.Values.ExtraText = ""
        Me.KryptonLabel5.Values.Image = Nothing
        Me.KryptonLabel5.Values.Text = "Usage:"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(44, 369)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(443, 36)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "ALWAYS a markin (a base character is always right before it)"
        '
        'KryptonLabel6
        '
        Me.KryptonLabel6.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonLabel6.Location = New System.Drawing.Point(12, 339)
        Me.KryptonLabel6.Name = "KryptonLabel6"
        Me.KryptonLabel6.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonLabel6.Size = New System.Drawing.Size(60, 18)
        Me.KryptonLabel6.StateCommon.ShortText.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel6.TabIndex = 9
        Me.KryptonLabel6.Text = "Characters:"
        Me.KryptonLabel6.Values.ExtraText = ""
        Me.KryptonLabel6.Values.Image = Nothing
        Me.KryptonLabel6.Values.Text = "Characters:"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(44, 300)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(443, 36)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "The [DOT] Character Joiner"
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonLabel3.Location = New System.Drawing.Point(12, 270)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonLabel3.Size = New System.Drawing.Size(32, 18)
        Me.KryptonLabel3.StateCommon.ShortText.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel3.TabIndex = 7
        Me.KryptonLabel3.Text = "Code:"
        Me.KryptonLabel3.Values.ExtraText = ""
        Me.KryptonLabel3.Values.Image = Nothing
        Me.KryptonLabel3.Values.Text = "Code:"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(44, 231)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(443, 36)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "A Way to settle variables and constants"
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonLabel4.Location = New System.Drawing.Point(12, 201)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonLabel4.Size = New System.Drawing.Size(46, 18)
        Me.KryptonLabel4.StateCommon.ShortText.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel4.TabIndex = 5
        Me.KryptonLabel4.Text = "Usage:"
        Me.KryptonLabel4.Values.ExtraText = ""
        Me.KryptonLabel4.Values.Image = Nothing
        Me.KryptonLabel4.Values.Text = "Usage:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(44, 162)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(443, 36)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Logical Inclusive Or"
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonLabel2.Location = New System.Drawing.Point(12, 132)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonLabel2.Size = New System.Drawing.Size(113, 18)
        Me.KryptonLabel2.StateCommon.ShortText.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel2.TabIndex = 3
        Me.KryptonLabel2.Text = "Alternate Name:"
        Me.KryptonLabel2.Values.ExtraText = ""
        Me.KryptonLabel2.Values.Image = Nothing
        Me.KryptonLabel2.Values.Text = "Alternate Name:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(44, 93)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(443, 36)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "A RETURNING TABLESSS YAYAYAYAYA"
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonLabel1.Location = New System.Drawing.Point(12, 63)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonLabel1.Size = New System.Drawing.Size(91, 18)
        Me.KryptonLabel1.StateCommon.ShortText.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel1.TabIndex = 1
        Me.KryptonLabel1.Text = "Head Category:"
        Me.KryptonLabel1.Values.ExtraText = ""
        Me.KryptonLabel1.Values.Image = Nothing
        Me.KryptonLabel1.Values.Text = "Head Category:"
        '
        'ExtraTags
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(524, 455)
        Me.Controls.Add(Me.pnlTags)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExtraTags"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Language Extras"
        Me.pnlTags.ResumeLayout(False)
        Me.pnlTags.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pnlTags As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents KryptonLabel5 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents KryptonLabel6 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents KryptonLabel7 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents KryptonLabel8 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents KryptonLabel9 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents KryptonLabel10 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents KryptonLabel11 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents KryptonLabel12 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents KryptonLabel13 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonBorderEdge2 As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
    Friend WithEvents KryptonBorderEdge1 As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents KryptonLabel14 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents KryptonLabel15 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents KryptonLabel16 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonBorderEdge4 As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents KryptonLabel17 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents KryptonLabel18 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonBorderEdge5 As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
    Friend WithEvents KryptonBorderEdge6 As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents KryptonLabel19 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents KryptonLabel20 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents KryptonLabel21 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents KryptonLabel22 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel23 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents KryptonLabel24 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lblMarker As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents KryptonLabel26 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents KryptonLabel27 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents KryptonLabel28 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents KryptonLabel25 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Label30 As System.Windows.Forms.Label
End Class
