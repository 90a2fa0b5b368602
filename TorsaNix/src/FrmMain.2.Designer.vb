Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ChkNoClose As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNoFileNew As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNoSecurityTab As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNoFav As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNoGeneralTab As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNoViewSource As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNoOptions As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNoFileSaveAs As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNoDownload As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNoFileOpen As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNoRightClick As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNoAdvancedTab As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNoProgramsTab As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNoConnectionsTab As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNoContentTab As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNoPrivacyTab As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents LstWei As System.Windows.Forms.ListBox
    Friend WithEvents ChkCompIcon As System.Windows.Forms.CheckBox
    Friend WithEvents TabAbout As System.Windows.Forms.TabPage
    Friend WithEvents PictAbout As System.Windows.Forms.PictureBox
    Friend WithEvents LinkMe As System.Windows.Forms.LinkLabel
#Region " NEW 3.1.2 "
    Friend WithEvents ChkVistaBuild As System.Windows.Forms.CheckBox
#End Region
    Friend WithEvents BtnRestore2 As System.Windows.Forms.Button
    Friend WithEvents BtnRestore1 As System.Windows.Forms.Button
#Region " NEW 3.2.1 "
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents ChkDontDisplayLastUsername As System.Windows.Forms.CheckBox
#End Region
    Friend WithEvents ChkNoDisplayProperties As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDisableControlPanel As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDisableAutoplay As System.Windows.Forms.CheckBox
    Friend WithEvents ChkEncryptDecrypt As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNoRun As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDisableUAC As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDisableTaskManager As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRemoveFolderOption As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRemoveNew As System.Windows.Forms.CheckBox
End Class
