Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConversionSelect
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip
        SuperToolTip2 = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim LvItem1 As ListViewItem = New ListViewItem(New String() {My.Resources.Acceleration, My.Resources.SpeedAndAcceleration, "m/s2, feet/s2, yards/s2, Earths' gravity, etc"}, -1, System.Drawing.Color.Empty, System.Drawing.Color.Empty, New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New System.Windows.Forms.ListViewItem.ListViewSubItem() {New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, My.Resources.Angle, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))), New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, My.Resources.SpeedAndAcceleration, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Segoe UI", 9.0!)), New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, My.Resources.AngleExamples)}, -1)
        Dim LvItem3 As ListViewItem = New ListViewItem(New String() {My.Resources.AreaName, My.Resources.SpeedAndAcceleration, My.Resources.AreaExamples}, -1, System.Drawing.Color.Empty, System.Drawing.Color.Empty, New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Dim LvItem4 As ListViewItem = New ListViewItem(New String() {My.Resources.CapacitanceName, My.Resources.SpeedAndAcceleration, My.Resources.CapacitanceExamples}, -1)
        Dim LvItem5 As ListViewItem = New ListViewItem(New String() {My.Resources.ComputerBase2, My.Resources.SpeedAndAcceleration, My.Resources.SizeExamples}, -1, System.Drawing.Color.Empty, System.Drawing.Color.Empty, New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Dim LvItem6 As ListViewItem = New ListViewItem(New String() {My.Resources.Currency, My.Resources.WebInternet, My.Resources.CurrencyConversionExamples}, -1, System.Drawing.Color.Empty, System.Drawing.Color.Empty, New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Dim LvItem7 As ListViewItem = New ListViewItem(New String() {My.Resources.ElectricCurrent, My.Resources.SpeedAndAcceleration, My.Resources.ElectricCurrentExamples}, -1, System.Drawing.Color.Empty, System.Drawing.Color.Empty, New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Dim LvItem8 As ListViewItem = New ListViewItem(New String() {My.Resources.FractionDecimalName, My.Resources.SpeedAndAcceleration, My.Resources.FractionExamples}, -1)
        Dim LvItem9 As ListViewItem = New ListViewItem(New String() {My.Resources.Frequency, My.Resources.SpeedAndAcceleration, My.Resources.FrequencyExamples}, -1, System.Drawing.Color.Empty, System.Drawing.Color.Empty, New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Dim LvItem10 As ListViewItem = New ListViewItem(New String() {My.Resources.FuelConsumption, My.Resources.SpeedAndAcceleration, My.Resources.FuelConsumptionExamples}, -1)
        Dim LvItem11 As ListViewItem = New ListViewItem(New String() {My.Resources.ImageFormats, My.Resources.SpeedAndAcceleration, My.Resources.ImageFormatsExamples}, -1)
        Dim LvItem12 As ListViewItem = New ListViewItem(New String() {My.Resources.Language, My.Resources.WebInternet, My.Resources.Language}, -1)
        Dim LvItem13 As ListViewItem = New ListViewItem(New String() {My.Resources.Length, My.Resources.SpeedAndAcceleration, "m, km, feet, yards, leagues, etc"}, -1, System.Drawing.Color.Empty, System.Drawing.Color.Empty, New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Dim LvItem14 As ListViewItem = New ListViewItem(New String() {My.Resources.Anniversary, My.Resources.SpeedAndAcceleration, My.Resources.AnniversaryExamples}, -1, System.Drawing.Color.Empty, System.Drawing.Color.Empty, New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Dim LvItem15 As ListViewItem = New ListViewItem(New String() {My.Resources.NumberPlates, My.Resources.SpeedAndAcceleration, My.Resources.PlateExamples}, -1)
        Dim LvItem16 As ListViewItem = New ListViewItem(New String() {My.Resources.OvenTempName, My.Resources.SpeedAndAcceleration, My.Resources.OvenTempExamples}, -1)
        Dim LvItem17 As ListViewItem = New ListViewItem(New String() {My.Resources.RomanNumerals, My.Resources.SpeedAndAcceleration, My.Resources.RomanNumeralExamples}, -1)
        Dim LvItem18 As ListViewItem = New ListViewItem(New String() {My.Resources.ShoeSizeNameChild, My.Resources.SpeedAndAcceleration, "(Men) 6, 5.5, 10, 11, 44, 2.33, 14, etc"}, -1)
        Dim LvItem19 As ListViewItem = New ListViewItem(New String() {My.Resources.ShoeSizeNameFeMale, My.Resources.SpeedAndAcceleration, "(Men) 6, 5.5, 10, 11, 44, 2.33, 14, etc"}, -1)
        Dim LvItem20 As ListViewItem = New ListViewItem(New String() {My.Resources.ShoeSizeNameInfant, My.Resources.SpeedAndAcceleration, "(Men) 6, 5.5, 10, 11, 44, 2.33, 14, etc"}, -1)
        Dim LvItem21 As ListViewItem = New ListViewItem(New String() {My.Resources.ShoeSizeName, My.Resources.SpeedAndAcceleration, "(Men) 6, 5.5, 10, 11, 44, 2.33, 14, etc"}, -1)
        Dim LvItem22 As ListViewItem = New ListViewItem(New String() {My.Resources.Speed, My.Resources.SpeedAndAcceleration, My.Resources.SpeedExamples}, -1, System.Drawing.Color.Empty, System.Drawing.Color.Empty, New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Dim ListViewItem23 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New System.Windows.Forms.ListViewItem.ListViewSubItem() {New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, My.Resources.Temperature, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))), New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, My.Resources.SpeedAndAcceleration), New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, My.Resources.TemperatureExamples, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))}, -1)
        Dim LvItem24 As ListViewItem = New ListViewItem(New String() {My.Resources.Volume, My.Resources.SpeedAndAcceleration, "Gallons, litres, m3, feet3, cups, bushels, pints, etc"}, -1, System.Drawing.Color.Empty, System.Drawing.Color.Empty, New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Dim LvItem25 As ListViewItem = New ListViewItem(New String() {My.Resources.WeightName, My.Resources.SpeedAndAcceleration, "kg, pounds, tonnes, US tons, ounces, piculs, stone, etc"}, -1, System.Drawing.Color.Empty, System.Drawing.Color.Empty, New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Dim LvItem26 As ListViewItem = New ListViewItem(New String() {My.Resources.WorldTimeName, My.Resources.SpeedAndAcceleration, My.Resources.WorldTimeExamples}, -1)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConversionSelect))
        Me.pnlAtoZ = New DevExpress.XtraEditors.PanelControl
        Me.tabConversionTypes = New DevExpress.XtraTab.XtraTabControl
        Me.TabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.tblLayout1 = New System.Windows.Forms.TableLayoutPanel
        Me.btnAcceleration = New DevExpress.XtraEditors.SimpleButton
        Me.btnAngles = New DevExpress.XtraEditors.SimpleButton
        Me.btnArea = New DevExpress.XtraEditors.SimpleButton
        Me.btnFracDec = New DevExpress.XtraEditors.SimpleButton
        Me.btnFrequency = New DevExpress.XtraEditors.SimpleButton
        Me.btnElectricCurrent = New DevExpress.XtraEditors.SimpleButton
        Me.btnCurrency = New DevExpress.XtraEditors.SimpleButton
        Me.btnCapacitance = New DevExpress.XtraEditors.SimpleButton
        Me.btnCompBase2 = New DevExpress.XtraEditors.SimpleButton
        Me.btnWorldTime = New DevExpress.XtraEditors.SimpleButton
        Me.btnWeight = New DevExpress.XtraEditors.SimpleButton
        Me.btnVolume = New DevExpress.XtraEditors.SimpleButton
        Me.btnTemperature = New DevExpress.XtraEditors.SimpleButton
        Me.btnSpeed = New DevExpress.XtraEditors.SimpleButton
        Me.btnShoeSizeMale = New DevExpress.XtraEditors.SimpleButton
        Me.btnShoeSizeInfant = New DevExpress.XtraEditors.SimpleButton
        Me.btnShoeSizeFemale = New DevExpress.XtraEditors.SimpleButton
        Me.btnShoeSizeChild = New DevExpress.XtraEditors.SimpleButton
        Me.btnRomanNumerals = New DevExpress.XtraEditors.SimpleButton
        Me.btnOvenTemp = New DevExpress.XtraEditors.SimpleButton
        Me.btnNumberPlates = New DevExpress.XtraEditors.SimpleButton
        Me.btnAnniversaries = New DevExpress.XtraEditors.SimpleButton
        Me.btnLength = New DevExpress.XtraEditors.SimpleButton
        Me.btnLanguage = New DevExpress.XtraEditors.SimpleButton
        Me.btnImageFormats = New DevExpress.XtraEditors.SimpleButton
        Me.btnFuelConsumption = New DevExpress.XtraEditors.SimpleButton
        Me.lblExplanation = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.pnlControls = New DevExpress.XtraEditors.PanelControl
        Me.radNew = New DevExpress.XtraEditors.CheckEdit
        Me.radList = New DevExpress.XtraEditors.CheckEdit
        Me.radAtoZ = New DevExpress.XtraEditors.CheckEdit
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.pnlList = New DevExpress.XtraEditors.PanelControl
        Me.lstConversionTypes = New System.Windows.Forms.ListView
        Me.clhConversionName = New System.Windows.Forms.ColumnHeader
        Me.clhNeedsInternet = New System.Windows.Forms.ColumnHeader
        Me.clhExamples = New System.Windows.Forms.ColumnHeader
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.pnlNew = New DevExpress.XtraEditors.PanelControl
        Me.lblNew = New System.Windows.Forms.Label
        Me.grpNew = New ComponentFactory.Krypton.Toolkit.KryptonGroup
        Me.btnNew6 = New DevExpress.XtraEditors.SimpleButton
        Me.btnNew5 = New DevExpress.XtraEditors.SimpleButton
        Me.btnNew4 = New DevExpress.XtraEditors.SimpleButton
        Me.btnNew3 = New DevExpress.XtraEditors.SimpleButton
        Me.btnNew2 = New DevExpress.XtraEditors.SimpleButton
        Me.btnNew1 = New DevExpress.XtraEditors.SimpleButton
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        CType(Me.pnlAtoZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAtoZ.SuspendLayout()
        CType(Me.tabConversionTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabConversionTypes.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.tblLayout1.SuspendLayout()
        CType(Me.pnlControls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlControls.SuspendLayout()
        CType(Me.radNew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radAtoZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlList.SuspendLayout()
        CType(Me.pnlNew, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNew.SuspendLayout()
        CType(Me.grpNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpNew.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpNew.Panel.SuspendLayout()
        Me.grpNew.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlAtoZ
        '
        Me.pnlAtoZ.Controls.Add(Me.tabConversionTypes)
        Me.pnlAtoZ.Controls.Add(Me.lblExplanation)
        Me.pnlAtoZ.Controls.Add(Me.Label1)
        Me.pnlAtoZ.Location = New System.Drawing.Point(0, 0)
        Me.pnlAtoZ.Name = "pnlAtoZ"
        Me.pnlAtoZ.Size = New System.Drawing.Size(602, 408)
        Me.pnlAtoZ.TabIndex = 31
        '
        'tabConversionTypes
        '
        Me.tabConversionTypes.Location = New System.Drawing.Point(9, 88)
        Me.tabConversionTypes.Name = "tabConversionTypes"
        Me.tabConversionTypes.SelectedTabPage = Me.TabPage1
        Me.tabConversionTypes.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.tabConversionTypes.Size = New System.Drawing.Size(585, 311)
        Me.tabConversionTypes.TabIndex = 24
        Me.tabConversionTypes.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPage1})
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.tblLayout1)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.ShowCloseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.TabPage1.Size = New System.Drawing.Size(576, 280)
        Me.TabPage1.Text = "TabPage1"
        '
        'tblLayout1
        '
        Me.tblLayout1.BackColor = System.Drawing.Color.White
        Me.tblLayout1.ColumnCount = 6
        Me.tblLayout1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblLayout1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblLayout1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblLayout1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblLayout1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblLayout1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblLayout1.Controls.Add(Me.btnAcceleration, 0, 0)
        Me.tblLayout1.Controls.Add(Me.btnAngles, 1, 0)
        Me.tblLayout1.Controls.Add(Me.btnArea, 2, 0)
        Me.tblLayout1.Controls.Add(Me.btnFracDec, 2, 1)
        Me.tblLayout1.Controls.Add(Me.btnFrequency, 1, 1)
        Me.tblLayout1.Controls.Add(Me.btnElectricCurrent, 0, 1)
        Me.tblLayout1.Controls.Add(Me.btnCurrency, 5, 0)
        Me.tblLayout1.Controls.Add(Me.btnCapacitance, 3, 0)
        Me.tblLayout1.Controls.Add(Me.btnCompBase2, 4, 0)
        Me.tblLayout1.Controls.Add(Me.btnWorldTime, 1, 4)
        Me.tblLayout1.Controls.Add(Me.btnWeight, 0, 4)
        Me.tblLayout1.Controls.Add(Me.btnVolume, 5, 3)
        Me.tblLayout1.Controls.Add(Me.btnTemperature, 4, 3)
        Me.tblLayout1.Controls.Add(Me.btnSpeed, 3, 3)
        Me.tblLayout1.Controls.Add(Me.btnShoeSizeMale, 2, 3)
        Me.tblLayout1.Controls.Add(Me.btnShoeSizeInfant, 1, 3)
        Me.tblLayout1.Controls.Add(Me.btnShoeSizeFemale, 0, 3)
        Me.tblLayout1.Controls.Add(Me.btnShoeSizeChild, 5, 2)
        Me.tblLayout1.Controls.Add(Me.btnRomanNumerals, 4, 2)
        Me.tblLayout1.Controls.Add(Me.btnOvenTemp, 3, 2)
        Me.tblLayout1.Controls.Add(Me.btnNumberPlates, 2, 2)
        Me.tblLayout1.Controls.Add(Me.btnAnniversaries, 1, 2)
        Me.tblLayout1.Controls.Add(Me.btnLength, 0, 2)
        Me.tblLayout1.Controls.Add(Me.btnLanguage, 5, 1)
        Me.tblLayout1.Controls.Add(Me.btnImageFormats, 4, 1)
        Me.tblLayout1.Controls.Add(Me.btnFuelConsumption, 3, 1)
        Me.tblLayout1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblLayout1.Location = New System.Drawing.Point(0, 0)
        Me.tblLayout1.Name = "tblLayout1"
        Me.tblLayout1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tblLayout1.RowCount = 5
        Me.tblLayout1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tblLayout1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tblLayout1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tblLayout1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tblLayout1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tblLayout1.Size = New System.Drawing.Size(576, 280)
        Me.tblLayout1.TabIndex = 3
        '
        'btnAcceleration
        '
        Me.btnAcceleration.Location = New System.Drawing.Point(3, 3)
        Me.btnAcceleration.Name = "btnAcceleration"
        Me.btnAcceleration.Size = New System.Drawing.Size(85, 44)
        Me.btnAcceleration.TabIndex = 0
        Me.btnAcceleration.Text = My.Resources.Acceleration
        '
        'btnAngles
        '
        Me.btnAngles.Location = New System.Drawing.Point(98, 3)
        Me.btnAngles.Name = "btnAngles"
        Me.btnAngles.Size = New System.Drawing.Size(85, 44)
        Me.btnAngles.TabIndex = 1
        Me.btnAngles.Text = My.Resources.Angle
        '
        'btnArea
        '
        Me.btnArea.Location = New System.Drawing.Point(193, 3)
        Me.btnArea.Name = "btnArea"
        Me.btnArea.Size = New System.Drawing.Size(85, 44)
        Me.btnArea.TabIndex = 2
        Me.btnArea.Text = My.Resources.AreaName
        '
        'btnFracDec
        '
        Me.btnFracDec.Appearance.Options.UseTextOptions = True
        Me.btnFracDec.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnFracDec.Location = New System.Drawing.Point(193, 59)
        Me.btnFracDec.Name = "btnFracDec"
        Me.btnFracDec.Size = New System.Drawing.Size(85, 44)
        Me.btnFracDec.TabIndex = 25
        Me.btnFracDec.Text = "Fraction && Decimal"
        '
        'btnFrequency
        '
        Me.btnFrequency.Appearance.Options.UseTextOptions = True
        Me.btnFrequency.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnFrequency.Location = New System.Drawing.Point(98, 59)
        Me.btnFrequency.Name = "btnFrequency"
        Me.btnFrequency.Size = New System.Drawing.Size(85, 44)
        Me.btnFrequency.TabIndex = 6
        Me.btnFrequency.Text = "Frequency"
        '
        'btnElectricCurrent
        '
        Me.btnElectricCurrent.Appearance.Options.UseTextOptions = True
        Me.btnElectricCurrent.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnElectricCurrent.Location = New System.Drawing.Point(3, 59)
        Me.btnElectricCurrent.Name = "btnElectricCurrent"
        Me.btnElectricCurrent.Size = New System.Drawing.Size(85, 44)
        Me.btnElectricCurrent.TabIndex = 5
        Me.btnElectricCurrent.Text = My.Resources.ElectricCurrent
        '
        'btnCurrency
        '
        Me.btnCurrency.Appearance.Options.UseTextOptions = True
        Me.btnCurrency.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnCurrency.Location = New System.Drawing.Point(478, 3)
        Me.btnCurrency.Name = "btnCurrency"
        Me.btnCurrency.Size = New System.Drawing.Size(85, 44)
        Me.btnCurrency.TabIndex = 4
        Me.btnCurrency.Text = My.Resources.Currency
        '
        'btnCapacitance
        '
        Me.btnCapacitance.Appearance.Options.UseTextOptions = True
        Me.btnCapacitance.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnCapacitance.Location = New System.Drawing.Point(288, 3)
        Me.btnCapacitance.Name = "btnCapacitance"
        Me.btnCapacitance.Size = New System.Drawing.Size(85, 44)
        Me.btnCapacitance.TabIndex = 15
        Me.btnCapacitance.Text = My.Resources.CapacitanceName
        '
        'btnCompBase2
        '
        Me.btnCompBase2.Appearance.Options.UseTextOptions = True
        Me.btnCompBase2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnCompBase2.Location = New System.Drawing.Point(383, 3)
        Me.btnCompBase2.Name = "btnCompBase2"
        Me.btnCompBase2.Size = New System.Drawing.Size(85, 44)
        Me.btnCompBase2.TabIndex = 3
        Me.btnCompBase2.Text = My.Resources.ComputerBase2
        '
        'btnWorldTime
        '
        Me.btnWorldTime.Appearance.Options.UseTextOptions = True
        Me.btnWorldTime.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnWorldTime.Location = New System.Drawing.Point(98, 227)
        Me.btnWorldTime.Name = "btnWorldTime"
        Me.btnWorldTime.Size = New System.Drawing.Size(85, 44)
        Me.btnWorldTime.TabIndex = 24
        Me.btnWorldTime.Text = My.Resources.WorldTimeName
        '
        'btnWeight
        '
        Me.btnWeight.Appearance.Options.UseTextOptions = True
        Me.btnWeight.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnWeight.Location = New System.Drawing.Point(3, 227)
        Me.btnWeight.Name = "btnWeight"
        Me.btnWeight.Size = New System.Drawing.Size(85, 44)
        Me.btnWeight.TabIndex = 13
        Me.btnWeight.Text = My.Resources.WeightName
        '
        'btnVolume
        '
        Me.btnVolume.Appearance.Options.UseTextOptions = True
        Me.btnVolume.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnVolume.Location = New System.Drawing.Point(478, 171)
        Me.btnVolume.Name = "btnVolume"
        Me.btnVolume.Size = New System.Drawing.Size(85, 44)
        Me.btnVolume.TabIndex = 12
        Me.btnVolume.Text = My.Resources.Volume
        '
        'btnTemperature
        '
        Me.btnTemperature.Appearance.Options.UseTextOptions = True
        Me.btnTemperature.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnTemperature.Location = New System.Drawing.Point(383, 171)
        Me.btnTemperature.Name = "btnTemperature"
        Me.btnTemperature.Size = New System.Drawing.Size(85, 44)
        Me.btnTemperature.TabIndex = 11
        Me.btnTemperature.Text = My.Resources.Temperature
        '
        'btnSpeed
        '
        Me.btnSpeed.Appearance.Options.UseTextOptions = True
        Me.btnSpeed.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnSpeed.Location = New System.Drawing.Point(288, 171)
        Me.btnSpeed.Name = "btnSpeed"
        Me.btnSpeed.Size = New System.Drawing.Size(85, 44)
        Me.btnSpeed.TabIndex = 10
        Me.btnSpeed.Text = My.Resources.Speed
        '
        'btnShoeSizeMale
        '
        Me.btnShoeSizeMale.Appearance.Options.UseTextOptions = True
        Me.btnShoeSizeMale.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnShoeSizeMale.Location = New System.Drawing.Point(193, 171)
        Me.btnShoeSizeMale.Name = "btnShoeSizeMale"
        Me.btnShoeSizeMale.Size = New System.Drawing.Size(85, 44)
        Me.btnShoeSizeMale.TabIndex = 20
        Me.btnShoeSizeMale.Text = My.Resources.ShoeSizeName
        '
        'btnShoeSizeInfant
        '
        Me.btnShoeSizeInfant.Appearance.Options.UseTextOptions = True
        Me.btnShoeSizeInfant.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnShoeSizeInfant.Location = New System.Drawing.Point(98, 171)
        Me.btnShoeSizeInfant.Name = "btnShoeSizeInfant"
        Me.btnShoeSizeInfant.Size = New System.Drawing.Size(85, 44)
        Me.btnShoeSizeInfant.TabIndex = 23
        Me.btnShoeSizeInfant.Text = My.Resources.ShoeSizeNameInfant
        '
        'btnShoeSizeFemale
        '
        Me.btnShoeSizeFemale.Appearance.Options.UseTextOptions = True
        Me.btnShoeSizeFemale.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnShoeSizeFemale.Location = New System.Drawing.Point(3, 171)
        Me.btnShoeSizeFemale.Name = "btnShoeSizeFemale"
        Me.btnShoeSizeFemale.Size = New System.Drawing.Size(85, 44)
        Me.btnShoeSizeFemale.TabIndex = 21
        Me.btnShoeSizeFemale.Text = My.Resources.ShoeSizeNameFeMale
        '
        'btnShoeSizeChild
        '
        Me.btnShoeSizeChild.Appearance.Options.UseTextOptions = True
        Me.btnShoeSizeChild.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnShoeSizeChild.Location = New System.Drawing.Point(478, 115)
        Me.btnShoeSizeChild.Name = "btnShoeSizeChild"
        Me.btnShoeSizeChild.Size = New System.Drawing.Size(85, 44)
        Me.btnShoeSizeChild.TabIndex = 22
        Me.btnShoeSizeChild.Text = My.Resources.ShoeSizeNameChild
        '
        'btnRomanNumerals
        '
        Me.btnRomanNumerals.Appearance.Options.UseTextOptions = True
        Me.btnRomanNumerals.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnRomanNumerals.Location = New System.Drawing.Point(383, 115)
        Me.btnRomanNumerals.Name = "btnRomanNumerals"
        Me.btnRomanNumerals.Size = New System.Drawing.Size(85, 44)
        Me.btnRomanNumerals.TabIndex = 14
        Me.btnRomanNumerals.Text = My.Resources.RomanNumerals
        '
        'btnOvenTemp
        '
        Me.btnOvenTemp.Appearance.Options.UseTextOptions = True
        Me.btnOvenTemp.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnOvenTemp.Location = New System.Drawing.Point(288, 115)
        Me.btnOvenTemp.Name = "btnOvenTemp"
        Me.btnOvenTemp.Size = New System.Drawing.Size(85, 44)
        Me.btnOvenTemp.TabIndex = 9
        Me.btnOvenTemp.Text = My.Resources.OvenTempName
        '
        'btnNumberPlates
        '
        Me.btnNumberPlates.Appearance.Options.UseTextOptions = True
        Me.btnNumberPlates.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnNumberPlates.Location = New System.Drawing.Point(193, 115)
        Me.btnNumberPlates.Name = "btnNumberPlates"
        Me.btnNumberPlates.Size = New System.Drawing.Size(85, 44)
        Me.btnNumberPlates.TabIndex = 16
        Me.btnNumberPlates.Text = My.Resources.NumberPlates
        '
        'btnAnniversaries
        '
        Me.btnAnniversaries.Appearance.Options.UseTextOptions = True
        Me.btnAnniversaries.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnAnniversaries.Location = New System.Drawing.Point(98, 115)
        Me.btnAnniversaries.Name = "btnAnniversaries"
        Me.btnAnniversaries.Size = New System.Drawing.Size(85, 44)
        Me.btnAnniversaries.TabIndex = 8
        Me.btnAnniversaries.Text = My.Resources.Anniversary
        '
        'btnLength
        '
        Me.btnLength.Appearance.Options.UseTextOptions = True
        Me.btnLength.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnLength.Location = New System.Drawing.Point(3, 115)
        Me.btnLength.Name = "btnLength"
        Me.btnLength.Size = New System.Drawing.Size(85, 44)
        Me.btnLength.TabIndex = 7
        Me.btnLength.Text = My.Resources.Length
        '
        'btnLanguage
        '
        Me.btnLanguage.Appearance.Options.UseTextOptions = True
        Me.btnLanguage.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnLanguage.Location = New System.Drawing.Point(478, 59)
        Me.btnLanguage.Name = "btnLanguage"
        Me.btnLanguage.Size = New System.Drawing.Size(85, 44)
        Me.btnLanguage.TabIndex = 19
        Me.btnLanguage.Text = My.Resources.Language
        '
        'btnImageFormats
        '
        Me.btnImageFormats.Appearance.Options.UseTextOptions = True
        Me.btnImageFormats.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnImageFormats.Location = New System.Drawing.Point(383, 59)
        Me.btnImageFormats.Name = "btnImageFormats"
        Me.btnImageFormats.Size = New System.Drawing.Size(85, 44)
        Me.btnImageFormats.TabIndex = 18
        Me.btnImageFormats.Text = My.Resources.ImageFormats
        '
        'btnFuelConsumption
        '
        Me.btnFuelConsumption.Appearance.Options.UseTextOptions = True
        Me.btnFuelConsumption.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnFuelConsumption.Location = New System.Drawing.Point(288, 59)
        Me.btnFuelConsumption.Name = "btnFuelConsumption"
        Me.btnFuelConsumption.Size = New System.Drawing.Size(85, 44)
        Me.btnFuelConsumption.TabIndex = 17
        Me.btnFuelConsumption.Text = My.Resources.FuelConsumption
        '
        'lblExplanation
        '
        Me.lblExplanation.BackColor = System.Drawing.Color.Transparent
        Me.lblExplanation.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExplanation.Location = New System.Drawing.Point(131, 34)
        Me.lblExplanation.Name = "lblExplanation"
        Me.lblExplanation.Size = New System.Drawing.Size(341, 42)
        Me.lblExplanation.TabIndex = 23
        Me.lblExplanation.Text = "Select the type of conversion you would like to perform"
        Me.lblExplanation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(229, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 18)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Conversion Types"
        '
        'pnlControls
        '
        Me.pnlControls.Controls.Add(Me.radNew)
        Me.pnlControls.Controls.Add(Me.radList)
        Me.pnlControls.Controls.Add(Me.radAtoZ)
        Me.pnlControls.Controls.Add(Me.btnCancel)
        Me.pnlControls.Controls.Add(Me.btnOK)
        Me.pnlControls.Controls.Add(Me.KryptonLabel1)
        Me.pnlControls.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlControls.Location = New System.Drawing.Point(0, 407)
        Me.pnlControls.LookAndFeel.SkinName = "Money Twins"
        Me.pnlControls.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlControls.Name = "pnlControls"
        Me.pnlControls.Size = New System.Drawing.Size(602, 35)
        Me.pnlControls.TabIndex = 35
        '
        'radNew
        '
        Me.radNew.Location = New System.Drawing.Point(204, 10)
        Me.radNew.Name = "radNew"
        Me.radNew.Properties.Caption = "New layout"
        Me.radNew.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radNew.Properties.RadioGroupIndex = 0
        Me.radNew.Size = New System.Drawing.Size(51, 19)
        Me.radNew.TabIndex = 40
        Me.radNew.TabStop = False
        '
        'radList
        '
        Me.radList.Location = New System.Drawing.Point(145, 10)
        Me.radList.Name = "radList"
        Me.radList.Properties.Caption = "List"
        Me.radList.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radList.Properties.RadioGroupIndex = 0
        Me.radList.Size = New System.Drawing.Size(41, 19)
        Me.radList.TabIndex = 39
        Me.radList.TabStop = False
        '
        'radAtoZ
        '
        Me.radAtoZ.EditValue = True
        Me.radAtoZ.Location = New System.Drawing.Point(71, 10)
        Me.radAtoZ.Name = "radAtoZ"
        Me.radAtoZ.Properties.Caption = "A - Z"
        Me.radAtoZ.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radAtoZ.Properties.RadioGroupIndex = 0
        Me.radAtoZ.Size = New System.Drawing.Size(56, 19)
        Me.radAtoZ.TabIndex = 38
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(511, 6)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(79, 23)
        ToolTipItem1.Text = "Close this window without selecting a conversion"
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnCancel.SuperTip = SuperToolTip1
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(426, 6)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(79, 23)
        ToolTipItem2.Text = "Open the selected conversion"
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnOK.SuperTip = SuperToolTip2
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.btnOK.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.btnOK.Visible = False
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonLabel1.Location = New System.Drawing.Point(12, 10)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonLabel1.Size = New System.Drawing.Size(41, 19)
        Me.KryptonLabel1.TabIndex = 35
        Me.KryptonLabel1.Text = "View:"
        Me.KryptonLabel1.Values.ExtraText = String.Empty
        Me.KryptonLabel1.Values.Image = Nothing
        Me.KryptonLabel1.Values.Text = "View:"
        '
        'pnlList
        '
        Me.pnlList.Controls.Add(Me.lstConversionTypes)
        Me.pnlList.Controls.Add(Me.Label2)
        Me.pnlList.Controls.Add(Me.Label3)
        Me.pnlList.Location = New System.Drawing.Point(0, 0)
        Me.pnlList.Name = "pnlList"
        Me.pnlList.Size = New System.Drawing.Size(602, 408)
        Me.pnlList.TabIndex = 37
        '
        'lstConversionTypes
        '
        Me.lstConversionTypes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clhConversionName, Me.clhNeedsInternet, Me.clhExamples})
        Me.lstConversionTypes.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstConversionTypes.Items.AddRange(New System.Windows.Forms.ListViewItem() {LvItem1, ListViewItem2, LvItem3, LvItem4, LvItem5, LvItem6, LvItem7, LvItem8, LvItem9, LvItem10, LvItem11, LvItem12, LvItem13, LvItem14, LvItem15, LvItem16, LvItem17, LvItem18, LvItem19, LvItem20, LvItem21, LvItem22, ListViewItem23, LvItem24, LvItem25, LvItem26})
        Me.lstConversionTypes.Location = New System.Drawing.Point(11, 91)
        Me.lstConversionTypes.MultiSelect = False
        Me.lstConversionTypes.Name = "lstConversionTypes"
        Me.lstConversionTypes.Size = New System.Drawing.Size(581, 305)
        Me.lstConversionTypes.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lstConversionTypes.TabIndex = 21
        Me.lstConversionTypes.UseCompatibleStateImageBehavior = False
        Me.lstConversionTypes.View = System.Windows.Forms.View.List
        '
        'clhConversionName
        '
        Me.clhConversionName.Text = "Conversion Name"
        Me.clhConversionName.Width = 200
        '
        'clhNeedsInternet
        '
        Me.clhNeedsInternet.Text = "Requires Internet"
        Me.clhNeedsInternet.Width = 100
        '
        'clhExamples
        '
        Me.clhExamples.Text = "Examples"
        Me.clhExamples.Width = 260
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(108, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(386, 44)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Deselect the ""A to Z"" and ""List"" option to change the format back to the origin" & _
            "al select screen design"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(229, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(144, 18)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Conversion Types"
        '
        'pnlNew
        '
        Me.pnlNew.Controls.Add(Me.lblNew)
        Me.pnlNew.Controls.Add(Me.grpNew)
        Me.pnlNew.Controls.Add(Me.Label6)
        Me.pnlNew.Controls.Add(Me.Label7)
        Me.pnlNew.Location = New System.Drawing.Point(0, 0)
        Me.pnlNew.Name = "pnlNew"
        Me.pnlNew.Size = New System.Drawing.Size(602, 408)
        Me.pnlNew.TabIndex = 39
        '
        'lblNew
        '
        Me.lblNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNew.AutoSize = True
        Me.lblNew.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNew.Location = New System.Drawing.Point(37, 141)
        Me.lblNew.Name = "lblNew"
        Me.lblNew.Size = New System.Drawing.Size(76, 13)
        Me.lblNew.TabIndex = 28
        Me.lblNew.Text = "Label from VB"
        '
        'grpNew
        '
        Me.grpNew.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ControlGroupBox
        Me.grpNew.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.ControlGroupBox
        Me.grpNew.Location = New System.Drawing.Point(40, 169)
        Me.grpNew.Name = "grpNew"
        Me.grpNew.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        '
        'grpNew.Panel
        '
        Me.grpNew.Panel.Controls.Add(Me.btnNew6)
        Me.grpNew.Panel.Controls.Add(Me.btnNew5)
        Me.grpNew.Panel.Controls.Add(Me.btnNew4)
        Me.grpNew.Panel.Controls.Add(Me.btnNew3)
        Me.grpNew.Panel.Controls.Add(Me.btnNew2)
        Me.grpNew.Panel.Controls.Add(Me.btnNew1)
        Me.grpNew.Panel.Controls.Add(Me.KryptonLabel2)
        Me.grpNew.Size = New System.Drawing.Size(526, 98)
        Me.grpNew.TabIndex = 27
        '
        'btnNew6
        '
        Me.btnNew6.Appearance.Options.UseTextOptions = True
        Me.btnNew6.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnNew6.Location = New System.Drawing.Point(324, 52)
        Me.btnNew6.Name = "btnNew6"
        Me.btnNew6.Size = New System.Drawing.Size(103, 40)
        Me.btnNew6.TabIndex = 43
        Me.btnNew6.Text = "Fraction && Decimal"
        '
        'btnNew5
        '
        Me.btnNew5.Location = New System.Drawing.Point(324, 6)
        Me.btnNew5.Name = "btnNew5"
        Me.btnNew5.Size = New System.Drawing.Size(103, 40)
        Me.btnNew5.TabIndex = 42
        Me.btnNew5.Text = My.Resources.WorldTimeName
        '
        'btnNew4
        '
        Me.btnNew4.Location = New System.Drawing.Point(211, 52)
        Me.btnNew4.Name = "btnNew4"
        Me.btnNew4.Size = New System.Drawing.Size(103, 40)
        Me.btnNew4.TabIndex = 41
        Me.btnNew4.Text = My.Resources.ShoeSizeNameInfant
        '
        'btnNew3
        '
        Me.btnNew3.Location = New System.Drawing.Point(211, 6)
        Me.btnNew3.Name = "btnNew3"
        Me.btnNew3.Size = New System.Drawing.Size(103, 40)
        Me.btnNew3.TabIndex = 40
        Me.btnNew3.Text = My.Resources.ShoeSizeNameChild
        '
        'btnNew2
        '
        Me.btnNew2.Location = New System.Drawing.Point(98, 52)
        Me.btnNew2.Name = "btnNew2"
        Me.btnNew2.Size = New System.Drawing.Size(103, 40)
        Me.btnNew2.TabIndex = 39
        Me.btnNew2.Text = My.Resources.ShoeSizeNameFeMale
        '
        'btnNew1
        '
        Me.btnNew1.Location = New System.Drawing.Point(98, 6)
        Me.btnNew1.Name = "btnNew1"
        Me.btnNew1.Size = New System.Drawing.Size(103, 40)
        Me.btnNew1.TabIndex = 38
        Me.btnNew1.Text = My.Resources.ShoeSizeName
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonLabel2.Location = New System.Drawing.Point(112, 40)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        Me.KryptonLabel2.Size = New System.Drawing.Size(296, 19)
        Me.KryptonLabel2.TabIndex = 0
        Me.KryptonLabel2.Text = "You aren't my grandma!"
        Me.KryptonLabel2.Values.ExtraText = String.Empty
        Me.KryptonLabel2.Values.Image = Nothing
        Me.KryptonLabel2.Values.Text = "You aren't my grandma!"
        Me.KryptonLabel2.Visible = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(126, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(350, 44)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "I thiiink ive done plenty to convince you but hay the more the merrier…"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(229, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(144, 18)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Conversion Types"
        '
        'ConversionSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(602, 442)
        Me.Controls.Add(Me.pnlControls)
        Me.Controls.Add(Me.pnlAtoZ)
        Me.Controls.Add(Me.pnlNew)
        Me.Controls.Add(Me.pnlList)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ConversionSelect"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Conversion Selection"
        CType(Me.pnlAtoZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAtoZ.ResumeLayout(False)
        Me.pnlAtoZ.PerformLayout()
        CType(Me.tabConversionTypes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabConversionTypes.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.tblLayout1.ResumeLayout(False)
        CType(Me.pnlControls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlControls.ResumeLayout(False)
        Me.pnlControls.PerformLayout()
        CType(Me.radNew.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radAtoZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlList.ResumeLayout(False)
        Me.pnlList.PerformLayout()
        CType(Me.pnlNew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNew.ResumeLayout(False)
        Me.pnlNew.PerformLayout()
        CType(Me.grpNew.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpNew.Panel.ResumeLayout(False)
        Me.grpNew.Panel.PerformLayout()
        CType(Me.grpNew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpNew.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlAtoZ As DevExpress.XtraEditors.PanelControl
    Friend WithEvents tabConversionTypes As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents TabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tblLayout1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblExplanation As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnCompBase2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnArea As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAcceleration As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAnniversaries As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCurrency As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnElectricCurrent As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFrequency As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnLength As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSpeed As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTemperature As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnVolume As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnWeight As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlControls As DevExpress.XtraEditors.PanelControl
    Friend WithEvents radNew As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radList As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radAtoZ As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents pnlList As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lstConversionTypes As System.Windows.Forms.ListView
    Friend WithEvents clhConversionName As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhNeedsInternet As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhExamples As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pnlNew As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblNew As System.Windows.Forms.Label
    Friend WithEvents grpNew As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnAngles As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOvenTemp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRomanNumerals As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCapacitance As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNumberPlates As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNew2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNew1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFuelConsumption As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnImageFormats As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnLanguage As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNew3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnShoeSizeMale As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnShoeSizeFemale As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnShoeSizeChild As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnShoeSizeInfant As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNew4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnWorldTime As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNew5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFracDec As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNew6 As DevExpress.XtraEditors.SimpleButton
End Class
