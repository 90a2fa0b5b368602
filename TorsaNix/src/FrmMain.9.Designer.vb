Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents BtnOpenWith As System.Windows.Forms.Button
    Friend WithEvents TxtSetCopy As System.Windows.Forms.TextBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents BtnGUIDGen As System.Windows.Forms.Button
    Friend WithEvents lblGuid As System.Windows.Forms.Label
    Friend WithEvents RbDesktop As System.Windows.Forms.RadioButton
    Friend WithEvents BtnRbDesktop As System.Windows.Forms.Button
    Friend WithEvents TxtSetCopy2 As System.Windows.Forms.TextBox
    Friend WithEvents TabControl19 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage19 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage21 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage22 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage23 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage20 As System.Windows.Forms.TabPage
    Friend WithEvents PreventToolbarArrange As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPreventUserAddRemoveToolbar As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAddRun As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRemoveAccessCMtaskbar As System.Windows.Forms.CheckBox
    Friend WithEvents ChkLockTaskbar As System.Windows.Forms.CheckBox
    Friend WithEvents ChkClearRecentForNewUser As System.Windows.Forms.CheckBox
    Friend WithEvents ChkClearRecentExit As System.Windows.Forms.CheckBox
    Friend WithEvents HideSettingstab As System.Windows.Forms.CheckBox
    Friend WithEvents ChkHideScreenSaverTab As System.Windows.Forms.CheckBox
    Friend WithEvents ChkHideDesktopTab As System.Windows.Forms.CheckBox
    Friend WithEvents ChkHideAppearanceTab As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRemoveDisplayCP As System.Windows.Forms.CheckBox
    Friend WithEvents PreventResizeTaskBar As System.Windows.Forms.CheckBox
    Friend WithEvents btnHideCP As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkPreventWallpaperChager As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPreventAddPrinter As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRemovePrinterIcon As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPreventDelPrinter As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPreventBrowseNetworkForPrinter As CheckBox
    Friend WithEvents PreventAccessRegedit As CheckBox
    Friend WithEvents ChkPreventAccessCMD As CheckBox
    Friend WithEvents ChkProhibitAccessPropLan As CheckBox
    Friend WithEvents ChkProhibitAdjustingDesktopToolbar As CheckBox
End Class
