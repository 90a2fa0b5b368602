Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabCtl As System.Windows.Forms.TabControl
    Friend WithEvents TabPgCustomize As System.Windows.Forms.TabPage
    Friend WithEvents TabPgCustomize2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPgSecurity As System.Windows.Forms.TabPage
    Friend WithEvents TabPgOptimize As System.Windows.Forms.TabPage
    Friend WithEvents TabPgIE As System.Windows.Forms.TabPage
    Friend WithEvents BtnApply As System.Windows.Forms.Button
    Friend WithEvents BtnOpenOptimizeIE As System.Windows.Forms.Button
    Friend WithEvents BtnWinver As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents CbSpecific As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCommandBar As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCopyTo As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDisableC As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDisableD As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDisableE As System.Windows.Forms.CheckBox
    Friend WithEvents ChkEnableClearType As System.Windows.Forms.CheckBox
    Friend WithEvents ChkEnableDownloadNotif As System.Windows.Forms.CheckBox
    Friend WithEvents ChkEnableWelcome As System.Windows.Forms.CheckBox
    Friend WithEvents ChkHideCommandBar As System.Windows.Forms.CheckBox
    Friend WithEvents ChkMoveTo As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNoSearchBox As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNohanap As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPinTo As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRecycle As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSlowAnim As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTakeOwn As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTurnOffPhising As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTurnOffPopupBlocker As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtIETitle As System.Windows.Forms.TextBox
    Friend WithEvents TxtOtherStartup As System.Windows.Forms.TextBox
    Friend WithEvents TxtStartupPage As System.Windows.Forms.TextBox

End Class
