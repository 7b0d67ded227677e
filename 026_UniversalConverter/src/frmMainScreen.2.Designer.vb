Partial Class frmMainScreen
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region "Children container"

    Friend WithEvents TitlePicture As System.Windows.Forms.PictureBox

    Friend WithEvents MainToolStrip As ToolStrip
    Friend WithEvents NewButton As ToolStripButton
    Friend WithEvents OpenButton As ToolStripButton
    Friend WithEvents SaveButton As ToolStripButton
    Friend WithEvents SaveConvertSeparator As ToolStripSeparator
    Friend WithEvents ConvertButton As ToolStripButton
    Friend WithEvents DeleteFromListButton As ToolStripButton
    Friend WithEvents DeleteInfoSeparator As ToolStripSeparator
    Friend WithEvents ConversionInfoButton As ToolStripButton
    Friend WithEvents HelpSeparator As ToolStripSeparator
    Public WithEvents tslConversion As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ConversionLabelSeparator As ToolStripSeparator
    Friend WithEvents AddRemoveDropDown As ToolStripDropDownButton
    Friend WithEvents AddRemoveNewItem As ToolStripMenuItem
    Friend WithEvents AddRemoveOpenItem As ToolStripMenuItem
    Friend WithEvents AddRemoveSaveItem As ToolStripMenuItem
    Friend WithEvents AddRemoveFirstSeparator As ToolStripSeparator
    Friend WithEvents AddRemoveConvertItem As ToolStripMenuItem
    Friend WithEvents AddRemoveSecondSeparator As ToolStripSeparator
    Friend WithEvents AddRemoveConvInfoItem As ToolStripMenuItem
    Friend WithEvents AddRemoveThirdSeparator As ToolStripSeparator
    Friend WithEvents AddRemoveHelpItem As ToolStripMenuItem
    Friend WithEvents AddRemoveCurrentConvItem As ToolStripMenuItem

    Friend WithEvents FileMenu As ToolStripMenuItem
    Friend WithEvents FileNewItem As ToolStripMenuItem
    Friend WithEvents FileNewSeparator As ToolStripSeparator
    Friend WithEvents FileOpenItem As ToolStripMenuItem
    Friend WithEvents FileSaveItem As ToolStripMenuItem
    Friend WithEvents FileSaveAsItem As ToolStripMenuItem
    Friend WithEvents FileSaveSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ConversionShortcutsItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShortcutItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShortcutItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShortcutItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShortcutItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShortcutItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShortcutItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShortcutItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShortcutItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShortcutItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShortcutItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShortcutItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShortcutItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShortcutChangeSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ChangeShortcutsItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FileConvertItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecentFilesSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RecentFilesItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolbarsItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowToolStripItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowStatusStripItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewLockSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LockToolbarsItem As System.Windows.Forms.ToolStripMenuItem
#End Region

End Class
