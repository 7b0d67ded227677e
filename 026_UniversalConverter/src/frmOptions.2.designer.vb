Partial Class frmOptions
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents pnlCalculation As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents label5 As System.Windows.Forms.Label
    Friend WithEvents label4 As System.Windows.Forms.Label
    Friend WithEvents timShowTick As System.Windows.Forms.Timer
    Friend WithEvents pnlVisual As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents label9 As System.Windows.Forms.Label
    Friend WithEvents pnlDescriptions As System.Windows.Forms.Panel
    Friend WithEvents pnlAll As System.Windows.Forms.Panel
    Friend WithEvents label6 As System.Windows.Forms.Label
    Friend WithEvents pnlFontsAndColours As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents label8 As System.Windows.Forms.Label
    Friend WithEvents pnlProgram As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents label10 As System.Windows.Forms.Label
    Friend WithEvents pnlOther As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents label14 As System.Windows.Forms.Label
    Friend WithEvents fontMainResult As System.Windows.Forms.FontDialog
    Friend WithEvents btnResultFont As System.Windows.Forms.Button
    Friend WithEvents label15 As System.Windows.Forms.Label
    Friend WithEvents pnlFunctionKeys As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents label16 As System.Windows.Forms.Label
    Friend WithEvents label18 As System.Windows.Forms.Label
    Friend WithEvents label23 As System.Windows.Forms.Label
    Friend WithEvents label22 As System.Windows.Forms.Label
    Friend WithEvents label21 As System.Windows.Forms.Label
    Friend WithEvents label20 As System.Windows.Forms.Label
    Friend WithEvents label19 As System.Windows.Forms.Label
    Friend WithEvents label17 As System.Windows.Forms.Label
    Friend WithEvents label30 As System.Windows.Forms.Label
    Friend WithEvents label24 As System.Windows.Forms.Label
    Friend WithEvents label25 As System.Windows.Forms.Label
    Friend WithEvents label26 As System.Windows.Forms.Label
    Friend WithEvents label27 As System.Windows.Forms.Label
    Friend WithEvents label28 As System.Windows.Forms.Label
    Friend WithEvents label29 As System.Windows.Forms.Label
    Friend WithEvents pnlConversions As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents label35 As System.Windows.Forms.Label
    Friend WithEvents label36 As System.Windows.Forms.Label
    Friend WithEvents label37 As System.Windows.Forms.Label
    Friend WithEvents label34 As System.Windows.Forms.Label
    Friend WithEvents label38 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents nudDecimals As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents btnCalcRestore As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFuncRestore As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbF1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbF2 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbF3 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbF4 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbF5 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbF6 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbF7 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbF8 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbF9 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbF10 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbF11 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbF12 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnFontsRestore As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOtherRestore As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnConvRestore As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkHideInternetConversions As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkShowZeroResult As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents pnlItems As System.Windows.Forms.Panel
    Friend WithEvents btnResetAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents treeItems As System.Windows.Forms.TreeView
    Friend WithEvents picTick As System.Windows.Forms.PictureBox
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents label40 As System.Windows.Forms.Label
    Friend WithEvents label7 As System.Windows.Forms.Label
    Friend WithEvents chkCheckForUpdates As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents tbScientificSymbol As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnExportSettings As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnImportSettings As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label03 As System.Windows.Forms.Label
    Friend WithEvents ScrollHost02 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents TextEdit72 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CheckEdit62 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SimpleButton44 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SpinEdit43 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label04 As System.Windows.Forms.Label
    Friend WithEvents Label01 As System.Windows.Forms.Label
    Friend WithEvents Timer05 As System.Windows.Forms.Timer
    Friend WithEvents Panel08 As System.Windows.Forms.Panel
    Friend WithEvents SimpleButton73 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImportSettingsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton42 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel09 As System.Windows.Forms.Panel
    Friend WithEvents ScrollHost20 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents SimpleButton45 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents ComboBox46 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ComboBox47 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ComboBox48 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ComboBox49 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ComboBox50 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ComboBox51 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ComboBox52 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ComboBox53 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ComboBox54 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ComboBox55 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ComboBox56 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ComboBox57 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ScrollHost11 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents SimpleButton58 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents ScrollHost13 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents ScrollHost06 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents Label07 As System.Windows.Forms.Label
    Friend WithEvents ScrollHost15 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents NumOfRecentFilesSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ThemeComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents CheckEdit71 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SimpleButton59 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ScrollHost36 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents SimpleButton60 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CheckEdit61 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FontDialog17 As System.Windows.Forms.FontDialog
    Friend WithEvents Panel63 As System.Windows.Forms.Panel
    Friend WithEvents SimpleButton64 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton65 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TreeView66 As System.Windows.Forms.TreeView
    Friend WithEvents PictureBox67 As System.Windows.Forms.PictureBox
    Friend WithEvents Label68 As System.Windows.Forms.Label

    Private Function GetButton18() As System.Windows.Forms.Button
        Return Button18
    End Function
    Private Function GetCheckEdit61() As DevExpress.XtraEditors.CheckEdit
        Return CheckEdit61
    End Function
    Private Function GetCheckEdit71() As DevExpress.XtraEditors.CheckEdit
        Return CheckEdit71
    End Function
    Private Function GetComboBox46() As DevExpress.XtraEditors.ComboBoxEdit
        Return ComboBox46
    End Function
    Private Function GetComboBox47() As DevExpress.XtraEditors.ComboBoxEdit
        Return ComboBox47
    End Function
    Private Function GetComboBox48() As DevExpress.XtraEditors.ComboBoxEdit
        Return ComboBox48
    End Function
    Private Function GetComboBox49() As DevExpress.XtraEditors.ComboBoxEdit
        Return ComboBox49
    End Function
    Private Function GetComboBox50() As DevExpress.XtraEditors.ComboBoxEdit
        Return ComboBox50
    End Function
    Private Function GetComboBox51() As DevExpress.XtraEditors.ComboBoxEdit
        Return ComboBox51
    End Function
    Private Function GetComboBox52() As DevExpress.XtraEditors.ComboBoxEdit
        Return ComboBox52
    End Function
    Private Function GetComboBox53() As DevExpress.XtraEditors.ComboBoxEdit
        Return ComboBox53
    End Function
    Private Function GetComboBox54() As DevExpress.XtraEditors.ComboBoxEdit
        Return ComboBox54
    End Function
    Private Function GetComboBox55() As DevExpress.XtraEditors.ComboBoxEdit
        Return ComboBox55
    End Function
    Private Function GetComboBox56() As DevExpress.XtraEditors.ComboBoxEdit
        Return ComboBox56
    End Function
    Private Function GetComboBox57() As DevExpress.XtraEditors.ComboBoxEdit
        Return ComboBox57
    End Function
    Private Function GetFontDialog17() As System.Windows.Forms.FontDialog
        Return FontDialog17
    End Function
    Private Function GetPanel09() As System.Windows.Forms.Panel
        Return Panel09
    End Function
    Private Function GetPictureBox67() As System.Windows.Forms.PictureBox
        Return PictureBox67
    End Function
    Private Function GetScientificSymbolEdit() As DevExpress.XtraEditors.TextEdit
        Return TextEdit72
    End Function
    Private Function GetScrollHost02() As DevExpress.XtraEditors.XtraScrollableControl
        Return ScrollHost02
    End Function
    Private Function GetScrollHost06() As DevExpress.XtraEditors.XtraScrollableControl
        Return ScrollHost06
    End Function
    Private Function GetScrollHost11() As DevExpress.XtraEditors.XtraScrollableControl
        Return ScrollHost11
    End Function
    Private Function GetScrollHost13() As DevExpress.XtraEditors.XtraScrollableControl
        Return ScrollHost13
    End Function
    Private Function GetScrollHost15() As DevExpress.XtraEditors.XtraScrollableControl
        Return ScrollHost15
    End Function
    Private Function GetScrollHost20() As DevExpress.XtraEditors.XtraScrollableControl
        Return ScrollHost20
    End Function
    Private Function GetScrollHost36() As DevExpress.XtraEditors.XtraScrollableControl
        Return ScrollHost36
    End Function
    Private Function GetSimpleButton65() As DevExpress.XtraEditors.SimpleButton
        Return SimpleButton65
    End Function
    Private Function GetSpinEdit43() As DevExpress.XtraEditors.SpinEdit
        Return SpinEdit43
    End Function
    Private Function GetTimer05() As System.Windows.Forms.Timer
        Return Timer05
    End Function
    Private Function GetTreeView66() As System.Windows.Forms.TreeView
        Return TreeView66
    End Function
    Private Function GetZeroResultCheckEdit() As DevExpress.XtraEditors.CheckEdit
        Return CheckEdit62
    End Function
End Class
