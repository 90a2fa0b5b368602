Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ChkPreventAddDragDropCloseTaskbarToolbar As System.Windows.Forms.CheckBox
    Friend WithEvents ChkHideandDisableDesktopItem As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkRemoveLogOff As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRemoveTaskMgr As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRemoveLockComp As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRemovePWDchange As System.Windows.Forms.CheckBox
    Friend WithEvents chkPwdResume As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkFloppydenyWriteAccess As System.Windows.Forms.CheckBox
    Friend WithEvents ChkFloppydenyReadAccess As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCDDVDdenywriteAccess As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCDDVDdenyReadAccess As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRemovabledenyReadAccess As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRemovabledenyWriteAccess As System.Windows.Forms.CheckBox
    Friend WithEvents ChkWPDdenyWriteAccess As System.Windows.Forms.CheckBox
    Friend WithEvents ChkWPDdenyReadAccess As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNotifyAntiVirusForAttachment As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents cbAutoRunBehavior As System.Windows.Forms.ComboBox
    Friend WithEvents ChkAutoplayCheckBoxnotSet As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTurnOffAutoPlay As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNoWindowAnimations As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDiskDefrag As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDiskManagement As System.Windows.Forms.CheckBox
    Friend WithEvents ChkServices As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkSharedFolders As System.Windows.Forms.CheckBox
    Friend WithEvents ChkWirelessMon As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRemStorageManagement As System.Windows.Forms.CheckBox
    Friend WithEvents ChkWinFirewall As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSystemInfo As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDeviceManager As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTurnOffNetworkProjector As System.Windows.Forms.CheckBox
End Class
