Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Miscellaneous Quick Fixes"
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.ChkClearRecentForNewUser.UseVisualStyleBackColor = True
        '
        'ChkClearRecentExit
        '
        Me.ChkClearRecentExit.AutoSize = True
        Me.ChkClearRecentExit.Location = New System.Drawing.Point(17, 49)
        Me.ChkClearRecentExit.Name = "ChkClearRecentExit"
        Me.ChkClearRecentExit.Size = New System.Drawing.Size(212, 17)
        Me.ChkClearRecentExit.TabIndex = 0
        Me.ChkClearRecentExit.Text = "Clear Recent Documents history on exit"
        Me.ChkClearRecentExit.UseVisualStyleBackColor = True
        '
        'TabPage21
        '
        Me.TabPage21.Controls.Add(Me.ChkTurnOffNetworkProjector)
        Me.TabPage21.Controls.Add(Me.GroupBox9)
        Me.TabPage21.Controls.Add(Me.GroupBox6)
        Me.TabPage21.Location = New System.Drawing.Point(4, 22)
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.Size = New System.Drawing.Size(512, 309)
        Me.TabPage21.TabIndex = 2
        Me.TabPage21.Text = "Machine"
        Me.TabPage21.UseVisualStyleBackColor = True
        '
        'ChkTurnOffNetworkProjector
        '
        Me.ChkTurnOffNetworkProjector.AutoSize = True
        Me.ChkTurnOffNetworkProjector.Location = New System.Drawing.Point(64, 271)
        Me.ChkTurnOffNetworkProjector.Name = "ChkTurnOffNetworkProjector"
        Me.ChkTurnOffNetworkProjector.Size = New System.Drawing.Size(217, 17)
        Me.ChkTurnOffNetworkProjector.TabIndex = 4
        Me.ChkTurnOffNetworkProjector.Text = "Turn Off Connect to a Network Projector"
        Me.ChkTurnOffNetworkProjector.UseVisualStyleBackColor = True
        Me.ChkTurnOffNetworkProjector.Visible = False
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.ChkRemDiskDenyAll)
        Me.GroupBox9.Controls.Add(Me.ChkWPDdenyWriteAccess)
        Me.GroupBox9.Controls.Add(Me.ChkWPDdenyReadAccess)
        Me.GroupBox9.Controls.Add(Me.ChkRemovabledenyReadAccess)
        Me.GroupBox9.Controls.Add(Me.ChkRemovabledenyWriteAccess)
        Me.GroupBox9.Controls.Add(Me.ChkFloppydenyWriteAccess)
        Me.GroupBox9.Controls.Add(Me.ChkFloppydenyReadAccess)
        Me.GroupBox9.Controls.Add(Me.ChkCDDVDdenywriteAccess)
        Me.GroupBox9.Controls.Add(Me.ChkCDDVDdenyReadAccess)
        Me.GroupBox9.Location = New System.Drawing.Point(45, 45)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(236, 200)
        Me.GroupBox9.TabIndex = 0
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Removable Storage Access"
        '
        'ChkRemDiskDenyAll
        '
        Me.ChkRemDiskDenyAll.AutoSize = True
        Me.ChkRemDiskDenyAll.Location = New System.Drawing.Point(16, 165)
        Me.ChkRemDiskDenyAll.Name = "ChkRemDiskDenyAll"
        Me.ChkRemDiskDenyAll.Size = New System.Drawing.Size(154, 17)
        Me.ChkRemDiskDenyAll.TabIndex = 1
        Me.ChkRemDiskDenyAll.Text = "Removable Disks: Deny All"
        Me.ChkRemDiskDenyAll.UseVisualStyleBackColor = True
        '
        'ChkWPDdenyWriteAccess
        '
        Me.ChkWPDdenyWriteAccess.AutoSize = True
        Me.ChkWPDdenyWriteAccess.Location = New System.Drawing.Point(16, 262)
        Me.ChkWPDdenyWriteAccess.Name = "ChkWPDdenyWriteAccess"
        Me.ChkWPDdenyWriteAccess.Size = New System.Drawing.Size(187, 17)
        Me.ChkWPDdenyWriteAccess.TabIndex = 0
        Me.ChkWPDdenyWriteAccess.Text = "WPD Devices: Deny write access"
        Me.ChkWPDdenyWriteAccess.UseVisualStyleBackColor = True
        '
        'ChkWPDdenyReadAccess
        '
        Me.ChkWPDdenyReadAccess.AutoSize = True
        Me.ChkWPDdenyReadAccess.Location = New System.Drawing.Point(16, 239)
        Me.ChkWPDdenyReadAccess.Name = "ChkWPDdenyReadAccess"
        Me.ChkWPDdenyReadAccess.Size = New System.Drawing.Size(186, 17)
        Me.ChkWPDdenyReadAccess.TabIndex = 0
        Me.ChkWPDdenyReadAccess.Text = "WPD Devices: Deny read access"
        Me.ChkWPDdenyReadAccess.UseVisualStyleBackColor = True
        '
        'ChkRemovabledenyReadAccess
        '
        Me.ChkRemovabledenyReadAccess.AutoSize = True
        Me.ChkRemovabledenyReadAccess.Location = New System.Drawing.Point(16, 119)
        Me.ChkRemovabledenyReadAccess.Name = "ChkRemovabledenyReadAccess"
        Me.ChkRemovabledenyReadAccess.Size = New System.Drawing.Size(201, 17)
        Me.ChkRemovabledenyReadAccess.TabIndex = 0
        Me.ChkRemovabledenyReadAccess.Text = "Removable Disks: Deny read access"
        Me.ChkRemovabledenyReadAccess.UseVisualStyleBackColor = True
        '
        'ChkRemovabledenyWriteAccess
        '
        Me.ChkRemovabledenyWriteAccess.AutoSize = True
        Me.ChkRemovabledenyWriteAccess.Location = New System.Drawing.Point(16, 142)
        Me.ChkRemovabledenyWriteAccess.Name = "ChkRemovabledenyWriteAccess"
        Me.ChkRemovabledenyWriteAccess.Size = New System.Drawing.Size(202, 17)
        Me.ChkRemovabledenyWriteAccess.TabIndex = 0
        Me.ChkRemovabledenyWriteAccess.Text = "Removable Disks: Deny write access"
        Me.ChkRemovabledenyWriteAccess.UseVisualStyleBackColor = True
        '
        'ChkFloppydenyWriteAccess
        '
        Me.ChkFloppydenyWriteAccess.AutoSize = True
        Me.ChkFloppydenyWriteAccess.Location = New System.Drawing.Point(16, 96)
        Me.ChkFloppydenyWriteAccess.Name = "ChkFloppydenyWriteAccess"
        Me.ChkFloppydenyWriteAccess.Size = New System.Drawing.Size(183, 17)
        Me.ChkFloppydenyWriteAccess.TabIndex = 0
        Me.ChkFloppydenyWriteAccess.Text = "Floppy Drives: Deny write access"
        Me.ChkFloppydenyWriteAccess.UseVisualStyleBackColor = True
        '
        'ChkFloppydenyReadAccess
        '
        Me.ChkFloppydenyReadAccess.AutoSize = True
        Me.ChkFloppydenyReadAccess.Location = New System.Drawing.Point(16, 73)
        Me.ChkFloppydenyReadAccess.Name = "ChkFloppydenyReadAccess"
        Me.ChkFloppydenyReadAccess.Size = New System.Drawing.Size(182, 17)
        Me.ChkFloppydenyReadAccess.TabIndex = 0
        Me.ChkFloppydenyReadAccess.Text = "Floppy Drives: Deny read access"
        Me.ChkFloppydenyReadAccess.UseVisualStyleBackColor = True
        '
        'ChkCDDVDdenywriteAccess
        '
        Me.ChkCDDVDdenywriteAccess.AutoSize = True
        Me.ChkCDDVDdenywriteAccess.Location = New System.Drawing.Point(16, 50)
        Me.ChkCDDVDdenywriteAccess.Name = "ChkCDDVDdenywriteAccess"
        Me.ChkCDDVDdenywriteAccess.Size = New System.Drawing.Size(181, 17)
        Me.ChkCDDVDdenywriteAccess.TabIndex = 0
        Me.ChkCDDVDdenywriteAccess.Text = "CD and DVD: Deny write access"
        Me.ChkCDDVDdenywriteAccess.UseVisualStyleBackColor = True
        '
        'ChkCDDVDdenyReadAccess
        '
        Me.ChkCDDVDdenyReadAccess.AutoSize = True
        Me.ChkCDDVDdenyReadAccess.Location = New System.Drawing.Point(16, 27)
        Me.ChkCDDVDdenyReadAccess.Name = "ChkCDDVDdenyReadAccess"
        Me.ChkCDDVDdenyReadAccess.Size = New System.Drawing.Size(180, 17)
        Me.ChkCDDVDdenyReadAccess.TabIndex = 0
        Me.ChkCDDVDdenyReadAccess.Text = "CD and DVD: Deny read access"
        Me.ChkCDDVDdenyReadAccess.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.ChkRemovePrinterIcon)
        Me.GroupBox6.Controls.Add(Me.ChkPreventDelPrinter)
        Me.GroupBox6.Controls.Add(Me.ChkPreventBrowseNetworkForPrinter)
        Me.GroupBox6.Controls.Add(Me.ChkPreventAddPrinter)
        Me.GroupBox6.Location = New System.Drawing.Point(430, 118)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(235, 160)
        Me.GroupBox6.TabIndex = 15
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Printers"
        Me.GroupBox6.Visible = False
        '
        'ChkRemovePrinterIcon
        '
        Me.ChkRemovePrinterIcon.AutoSize = True
        Me.ChkRemovePrinterIcon.Location = New System.Drawing.Point(15, 129)
        Me.ChkRemovePrinterIcon.Name = "ChkRemovePrinterIcon"
        Me.ChkRemovePrinterIcon.Size = New System.Drawing.Size(200, 17)
        Me.ChkRemovePrinterIcon.TabIndex = 12
        Me.ChkRemovePrinterIcon.Text = "Remove Printer Icon in Control Panel"
        Me.ChkRemovePrinterIcon.UseVisualStyleBackColor = True
        Me.ChkRemovePrinterIcon.Visible = False
        '
        'ChkPreventDelPrinter
        '
        Me.ChkPreventDelPrinter.AutoSize = True
        Me.ChkPreventDelPrinter.Location = New System.Drawing.Point(15, 42)
        Me.ChkPreventDelPrinter.Name = "ChkPreventDelPrinter"
        Me.ChkPreventDelPrinter.Size = New System.Drawing.Size(152, 17)
        Me.ChkPreventDelPrinter.TabIndex = 12
        Me.ChkPreventDelPrinter.Text = "Prevent deletion of printers"
        Me.ChkPreventDelPrinter.UseVisualStyleBackColor = True
        '
        'ChkPreventBrowseNetworkForPrinter
        '
        Me.ChkPreventBrowseNetworkForPrinter.AutoSize = True
        Me.ChkPreventBrowseNetworkForPrinter.Location = New System.Drawing.Point(15, 65)
        Me.ChkPreventBrowseNetworkForPrinter.Name = "ChkPreventBrowseNetworkForPrinter"
        Me.ChkPreventBrowseNetworkForPrinter.Size = New System.Drawing.Size(170, 30)
        Me.ChkPreventBrowseNetworkForPrinter.TabIndex = 12
        Me.ChkPreventBrowseNetworkForPrinter.Text = "Prevent Browsing the Network" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to find printers"
        Me.ChkPreventBrowseNetworkForPrinter.UseVisualStyleBackColor = True
        '
        'ChkPreventAddPrinter
        '
        Me.ChkPreventAddPrinter.AutoSize = True
        Me.ChkPreventAddPrinter.Location = New System.Drawing.Point(15, 19)
        Me.ChkPreventAddPrinter.Name = "ChkPreventAddPrinter"
        Me.ChkPreventAddPrinter.Size = New System.Drawing.Size(153, 17)
        Me.ChkPreventAddPrinter.TabIndex = 12
        Me.ChkPreventAddPrinter.Text = "Prevent addition of Printers"
        Me.ChkPreventAddPrinter.UseVisualStyleBackColor = True
        '
        'TabPage19
        '
        Me.TabPage19.Controls.Add(Me.ChkControlPanelRestrict)
        Me.TabPage19.Controls.Add(Me.ChkProhibitAccessPropLan)
        Me.TabPage19.Controls.Add(Me.GroupBox12)
        Me.TabPage19.Controls.Add(Me.GroupBox5)
        Me.TabPage19.Controls.Add(Me.btnHideCP)
        Me.TabPage19.Location = New System.Drawing.Point(4, 22)
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage19.Size = New System.Drawing.Size(512, 309)
        Me.TabPage19.TabIndex = 0
        Me.TabPage19.Text = "Control Panel"
        Me.TabPage19.UseVisualStyleBackColor = True
        '
        'ChkControlPanelRestrict
        '
        Me.ChkControlPanelRestrict.AutoSize = True
        Me.ChkControlPanelRestrict.Location = New System.Drawing.Point(288, 208)
        Me.ChkControlPanelRestrict.Name = "ChkControlPanelRestrict"
        Me.ChkControlPanelRestrict.Size = New System.Drawing.Size(177, 17)
        Me.ChkControlPanelRestrict.TabIndex = 15
        Me.ChkControlPanelRestrict.Text = "Restrict access to Control Panel"
        Me.ChkControlPanelRestrict.UseVisualStyleBackColor = True
        '
        'ChkProhibitAccessPropLan
        '
        Me.ChkProhibitAccessPropLan.AutoSize = True
        Me.ChkProhibitAccessPropLan.Location = New System.Drawing.Point(35, 243)
        Me.ChkProhibitAccessPropLan.Name = "ChkProhibitAccessPropLan"
        Me.ChkProhibitAccessPropLan.Size = New System.Drawing.Size(251, 17)
        Me.ChkProhibitAccessPropLan.TabIndex = 0
        Me.ChkProhibitAccessPropLan.Text = "Prohibit access to properties of LAN connection"
        Me.ChkProhibitAccessPropLan.UseVisualStyleBackColor = True
        Me.ChkProhibitAccessPropLan.Visible = False
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.ChkDeviceManager)
        Me.GroupBox12.Controls.Add(Me.ChkWirelessMon)
        Me.GroupBox12.Controls.Add(Me.ChkRemStorageManagement)
        Me.GroupBox12.Controls.Add(Me.ChkWinFirewall)
        Me.GroupBox12.Controls.Add(Me.ChkSystemInfo)
        Me.GroupBox12.Controls.Add(Me.ChkSharedFolders)
        Me.GroupBox12.Controls.Add(Me.ChkServices)
        Me.GroupBox12.Controls.Add(Me.ChkDiskDefrag)
        Me.GroupBox12.Controls.Add(Me.ChkDiskManagement)
        Me.GroupBox12.Location = New System.Drawing.Point(268, 58)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(224, 135)
        Me.GroupBox12.TabIndex = 3
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Restrict Microsoft Management Console"
        '
        'ChkDeviceManager
        '
        Me.ChkDeviceManager.AutoSize = True
        Me.ChkDeviceManager.Location = New System.Drawing.Point(19, 65)
        Me.ChkDeviceManager.Name = "ChkDeviceManager"
        Me.ChkDeviceManager.Size = New System.Drawing.Size(105, 17)
        Me.ChkDeviceManager.TabIndex = 2
        Me.ChkDeviceManager.Text = "Device Manager"
        Me.ChkDeviceManager.UseVisualStyleBackColor = True
        '
        'ChkWirelessMon
        '
        Me.ChkWirelessMon.AutoSize = True
        Me.ChkWirelessMon.Location = New System.Drawing.Point(19, 188)
        Me.ChkWirelessMon.Name = "ChkWirelessMon"
        Me.ChkWirelessMon.Size = New System.Drawing.Size(104, 17)
        Me.ChkWirelessMon.TabIndex = 2
        Me.ChkWirelessMon.Text = "Wireless Monitor"
        Me.ChkWirelessMon.UseVisualStyleBackColor = True
        Me.ChkWirelessMon.Visible = False
        '
        'ChkRemStorageManagement
        '
        Me.ChkRemStorageManagement.AutoSize = True
        Me.ChkRemStorageManagement.Location = New System.Drawing.Point(19, 165)
        Me.ChkRemStorageManagement.Name = "ChkRemStorageManagement"
        Me.ChkRemStorageManagement.Size = New System.Drawing.Size(185, 17)
        Me.ChkRemStorageManagement.TabIndex = 2
        Me.ChkRemStorageManagement.Text = "Removable Storage Management"
        Me.ChkRemStorageManagement.UseVisualStyleBackColor = True
        Me.ChkRemStorageManagement.Visible = False
        '
        'ChkWinFirewall
        '
        Me.ChkWinFirewall.AutoSize = True
        Me.ChkWinFirewall.Location = New System.Drawing.Point(19, 111)
        Me.ChkWinFirewall.Name = "ChkWinFirewall"
        Me.ChkWinFirewall.Size = New System.Drawing.Size(154, 17)
        Me.ChkWinFirewall.TabIndex = 2
        Me.ChkWinFirewall.Text = "Advance Windows Firewall"
        Me.ChkWinFirewall.UseVisualStyleBackColor = True
        '
        'ChkSystemInfo
        '
        Me.ChkSystemInfo.AutoSize = True
        Me.ChkSystemInfo.Location = New System.Drawing.Point(111, 165)
        Me.ChkSystemInfo.Name = "ChkSystemInfo"
        Me.ChkSystemInfo.Size = New System.Drawing.Size(89, 17)
        Me.ChkSystemInfo.TabIndex = 2
        Me.ChkSystemInfo.Text = "Event Viewer"
        Me.ChkSystemInfo.UseVisualStyleBackColor = True
        Me.ChkSystemInfo.Visible = False
        '
        'ChkSharedFolders
        '
        Me.ChkSharedFolders.AutoSize = True
        Me.ChkSharedFolders.Location = New System.Drawing.Point(19, 88)
        Me.ChkSharedFolders.Name = "ChkSharedFolders"
        Me.ChkSharedFolders.Size = New System.Drawing.Size(97, 17)
        Me.ChkSharedFolders.TabIndex = 2
        Me.ChkSharedFolders.Text = "Shared Folders"
        Me.ChkSharedFolders.UseVisualStyleBackColor = True
        '
        'ChkServices
        '
        Me.ChkServices.AutoSize = True
        Me.ChkServices.Location = New System.Drawing.Point(19, 19)
        Me.ChkServices.Name = "ChkServices"
        Me.ChkServices.Size = New System.Drawing.Size(136, 17)
        Me.ChkServices.TabIndex = 2
        Me.ChkServices.Text = "Computer Management"
        Me.ChkServices.UseVisualStyleBackColor = True
        '
        'ChkDiskDefrag
        '
        Me.ChkDiskDefrag.AutoSize = True
        Me.ChkDiskDefrag.Location = New System.Drawing.Point(19, 142)
        Me.ChkDiskDefrag.Name = "ChkDiskDefrag"
        Me.ChkDiskDefrag.Size = New System.Drawing.Size(114, 17)
        Me.ChkDiskDefrag.TabIndex = 2
        Me.ChkDiskDefrag.Text = "Disk Defragmenter"
        Me.ChkDiskDefrag.UseVisualStyleBackColor = True
        Me.ChkDiskDefrag.Visible = False
        '
        'ChkDiskManagement
        '
        Me.ChkDiskManagement.AutoSize = True
        Me.ChkDiskManagement.Location = New System.Drawing.Point(19, 42)
        Me.ChkDiskManagement.Name = "ChkDiskManagement"
        Me.ChkDiskManagement.Size = New System.Drawing.Size(112, 17)
        Me.ChkDiskManagement.TabIndex = 1
        Me.ChkDiskManagement.Text = "Disk Management"
        Me.ChkDiskManagement.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ChkRemoveDisplayCP)
        Me.GroupBox5.Controls.Add(Me.ChkHideDesktopTab)
        Me.GroupBox5.Controls.Add(Me.ChkPreventWallpaperChager)
        Me.GroupBox5.Controls.Add(Me.HideSettingstab)
        Me.GroupBox5.Controls.Add(Me.ChkHideScreenSaverTab)
        Me.GroupBox5.Controls.Add(Me.ChkHideAppearanceTab)
        Me.GroupBox5.Location = New System.Drawing.Point(19, 59)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(227, 166)
        Me.GroupBox5.TabIndex = 14
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Display Settings"
        '
        'ChkRemoveDisplayCP
        '
        Me.ChkRemoveDisplayCP.AutoSize = True
        Me.ChkRemoveDisplayCP.Location = New System.Drawing.Point(19, 19)
        Me.ChkRemoveDisplayCP.Name = "ChkRemoveDisplayCP"
        Me.ChkRemoveDisplayCP.Size = New System.Drawing.Size(180, 17)
        Me.ChkRemoveDisplayCP.TabIndex = 8
        Me.ChkRemoveDisplayCP.Text = "Remove Display in Control Panel"
        Me.ChkRemoveDisplayCP.UseVisualStyleBackColor = True
        '
        'ChkHideDesktopTab
        '
        Me.ChkHideDesktopTab.AutoSize = True
        Me.ChkHideDesktopTab.Location = New System.Drawing.Point(19, 65)
        Me.ChkHideDesktopTab.Name = "ChkHideDesktopTab"
        Me.ChkHideDesktopTab.Size = New System.Drawing.Size(113, 17)
        Me.ChkHideDesktopTab.TabIndex = 10
        Me.ChkHideDesktopTab.Text = "Hide Desktop Tab"
        Me.ChkHideDesktopTab.UseVisualStyleBackColor = True
        '
        'ChkPreventWallpaperChager
        '
        Me.ChkPreventWallpaperChager.AutoSize = True
        Me.ChkPreventWallpaperChager.Location = New System.Drawing.Point(19, 135)
        Me.ChkPreventWallpaperChager.Name = "ChkPreventWallpaperChager"
        Me.ChkPreventWallpaperChager.Size = New System.Drawing.Size(179, 17)
        Me.ChkPreventWallpaperChager.TabIndex = 12
        Me.ChkPreventWallpaperChager.Text = "Prevent Changing of Wallpapers"
        Me.ChkPreventWallpaperChager.UseVisualStyleBackColor = True
        '
        'HideSettingstab
        '
        Me.HideSettingstab.AutoSize = True
        Me.HideSettingstab.Location = New System.Drawing.Point(19, 112)
        Me.HideSettingstab.Name = "HideSettingstab"
        Me.HideSettingstab.Size = New System.Drawing.Size(111, 17)
        Me.HideSettingstab.TabIndex = 12
        Me.HideSettingstab.Text = "Hide Settings Tab"
        Me.HideSettingstab.UseVisualStyleBackColor = True
        '
        'ChkHideScreenSaverTab
        '
        Me.ChkHideScreenSaverTab.AutoSize = True
        Me.ChkHideScreenSaverTab.Location = New System.Drawing.Point(19, 89)
        Me.ChkHideScreenSaverTab.Name = "ChkHideScreenSaverTab"
        Me.ChkHideScreenSaverTab.Size = New System.Drawing.Size(133, 17)
        Me.ChkHideScreenSaverTab.TabIndex = 11
        Me.ChkHideScreenSaverTab.Text = "Hide Screensaver Tab"
        Me.ChkHideScreenSaverTab.UseVisualStyleBackColor = True
        '
        'ChkHideAppearanceTab
        '
        Me.ChkHideAppearanceTab.AutoSize = True
        Me.ChkHideAppearanceTab.Location = New System.Drawing.Point(19, 42)
        Me.ChkHideAppearanceTab.Name = "ChkHideAppearanceTab"
        Me.ChkHideAppearanceTab.Size = New System.Drawing.Size(193, 17)
        Me.ChkHideAppearanceTab.TabIndex = 9
        Me.ChkHideAppearanceTab.Text = "Hide Appearance and Themes Tab"
        Me.ChkHideAppearanceTab.UseVisualStyleBackColor = True
        '
        'btnHideCP
        '
        Me.btnHideCP.BackColor = System.Drawing.SystemColors.Control
        Me.btnHideCP.Location = New System.Drawing.Point(18, 22)
        Me.btnHideCP.Name = "btnHideCP"
        Me.btnHideCP.Size = New System.Drawing.Size(227, 28)
        Me.btnHideCP.TabIndex = 13
        Me.btnHideCP.Text = "Hide specific Control Panel Icons"
        Me.btnHideCP.UseVisualStyleBackColor = False
        Me.btnHideCP.Visible = False
        '
        'TabPage22
        '
        Me.TabPage22.Controls.Add(Me.GroupBox8)
        Me.TabPage22.Controls.Add(Me.GroupBox14)
        Me.TabPage22.Controls.Add(Me.GroupBox7)
        Me.TabPage22.Location = New System.Drawing.Point(4, 22)
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.Size = New System.Drawing.Size(512, 309)
        Me.TabPage22.TabIndex = 3
        Me.TabPage22.Text = "System"
        Me.TabPage22.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.chkPwdResume)
        Me.GroupBox8.Controls.Add(Me.PreventAccessRegedit)
        Me.GroupBox8.Controls.Add(Me.ChkPreventAccessCMD)
        Me.GroupBox8.Location = New System.Drawing.Point(69, 176)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(367, 98)
        Me.GroupBox8.TabIndex = 6
        Me.GroupBox8.TabStop = False
        '
        'chkPwdResume
        '
        Me.chkPwdResume.AutoSize = True
        Me.chkPwdResume.Location = New System.Drawing.Point(19, 66)
        Me.chkPwdResume.Name = "chkPwdResume"
        Me.chkPwdResume.Size = New System.Drawing.Size(295, 17)
        Me.chkPwdResume.TabIndex = 1
        Me.chkPwdResume.Text = "Prompt for password on resume from hibernate / suspend"
        Me.chkPwdResume.UseVisualStyleBackColor = True
        '
        'PreventAccessRegedit
        '
        Me.PreventAccessRegedit.AutoSize = True
        Me.PreventAccessRegedit.Location = New System.Drawing.Point(19, 43)
        Me.PreventAccessRegedit.Name = "PreventAccessRegedit"
        Me.PreventAccessRegedit.Size = New System.Drawing.Size(182, 17)
        Me.PreventAccessRegedit.TabIndex = 0
        Me.PreventAccessRegedit.Text = "Prevent access to Registry editor"
        Me.PreventAccessRegedit.UseVisualStyleBackColor = True
        '
        'ChkPreventAccessCMD
        '
        Me.ChkPreventAccessCMD.AutoSize = True
        Me.ChkPreventAccessCMD.Location = New System.Drawing.Point(19, 20)
        Me.ChkPreventAccessCMD.Name = "ChkPreventAccessCMD"
        Me.ChkPreventAccessCMD.Size = New System.Drawing.Size(322, 17)
        Me.ChkPreventAccessCMD.TabIndex = 0
        Me.ChkPreventAccessCMD.Text = "Prevent access to command prompt and cmd script processing"
        Me.ChkPreventAccessCMD.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.ChkRemoveCDBurning)
        Me.GroupBox14.Controls.Add(Me.ChkPreventAccessDrives)
        Me.GroupBox14.Controls.Add(Me.ChkRemoveSecurityTab)
        Me.GroupBox14.Location = New System.Drawing.Point(258, 32)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(207, 94)
        Me.GroupBox14.TabIndex = 2
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Windows Explorer"
        '
        'ChkRemoveCDBurning
        '
        Me.ChkRemoveCDBurning.AutoSize = True
        Me.ChkRemoveCDBurning.Location = New System.Drawing.Point(11, 66)
        Me.ChkRemoveCDBurning.Name = "ChkRemoveCDBurning"
        Me.ChkRemoveCDBurning.Size = New System.Drawing.Size(167, 17)
        Me.ChkRemoveCDBurning.TabIndex = 0
        Me.ChkRemoveCDBurning.Text = "Remove CD Burning Features"
        Me.ChkRemoveCDBurning.UseVisualStyleBackColor = True
        '
        'ChkPreventAccessDrives
        '
        Me.ChkPreventAccessDrives.AutoSize = True
        Me.ChkPreventAccessDrives.Location = New System.Drawing.Point(11, 43)
        Me.ChkPreventAccessDrives.Name = "ChkPreventAccessDrives"
        Me.ChkPreventAccessDrives.Size = New System.Drawing.Size(107, 17)
        Me.ChkPreventAccessDrives.TabIndex = 0
        Me.ChkPreventAccessDrives.Text = "Hide all fix Drives"
        Me.ChkPreventAccessDrives.UseVisualStyleBackColor = True
        '
        'ChkRemoveSecurityTab
        '
        Me.ChkRemoveSecurityTab.AutoSize = True
        Me.ChkRemoveSecurityTab.Location = New System.Drawing.Point(11, 20)
        Me.ChkRemoveSecurityTab.Name = "ChkRemoveSecurityTab"
        Me.ChkRemoveSecurityTab.Size = New System.Drawing.Size(129, 17)
        Me.ChkRemoveSecurityTab.TabIndex = 0
        Me.ChkRemoveSecurityTab.Text = "Remove Security Tab"
        Me.ChkRemoveSecurityTab.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.ChkRemoveLogOff)
        Me.GroupBox7.Controls.Add(Me.ChkRemoveTaskMgr)
        Me.GroupBox7.Controls.Add(Me.ChkRemoveLockComp)
        Me.GroupBox7.Controls.Add(Me.ChkRemovePWDchange)
        Me.GroupBox7.Location = New System.Drawing.Point(31, 33)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(201, 113)
        Me.GroupBox7.TabIndex = 5
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "CTRL+ALT+DEL Options"
        '
        'ChkRemoveLogOff
        '
        Me.ChkRemoveLogOff.AutoSize = True
        Me.ChkRemoveLogOff.Location = New System.Drawing.Point(13, 88)
        Me.ChkRemoveLogOff.Name = "ChkRemoveLogOff"
        Me.ChkRemoveLogOff.Size = New System.Drawing.Size(99, 17)
        Me.ChkRemoveLogOff.TabIndex = 0
        Me.ChkRemoveLogOff.Text = "Remove Logoff"
        Me.ChkRemoveLogOff.UseVisualStyleBackColor = True
        '
        'ChkRemoveTaskMgr
        '
        Me.ChkRemoveTaskMgr.AutoSize = True
        Me.ChkRemoveTaskMgr.Location = New System.Drawing.Point(13, 65)
        Me.ChkRemoveTaskMgr.Name = "ChkRemoveTaskMgr"
        Me.ChkRemoveTaskMgr.Size = New System.Drawing.Size(138, 17)
        Me.ChkRemoveTaskMgr.TabIndex = 0
        Me.ChkRemoveTaskMgr.Text = "Remove Task Manager"
        Me.ChkRemoveTaskMgr.UseVisualStyleBackColor = True
        '
        'ChkRemoveLockComp
        '
        Me.ChkRemoveLockComp.AutoSize = True
        Me.ChkRemoveLockComp.Location = New System.Drawing.Point(13, 42)
        Me.ChkRemoveLockComp.Name = "ChkRemoveLockComp"
        Me.ChkRemoveLockComp.Size = New System.Drawing.Size(141, 17)
        Me.ChkRemoveLockComp.TabIndex = 0
        Me.ChkRemoveLockComp.Text = "Remove Lock Computer"
        Me.ChkRemoveLockComp.UseVisualStyleBackColor = True
        '
        'ChkRemovePWDchange
        '
        Me.ChkRemovePWDchange.AutoSize = True
        Me.ChkRemovePWDchange.Location = New System.Drawing.Point(13, 19)
        Me.ChkRemovePWDchange.Name = "ChkRemovePWDchange"
        Me.ChkRemovePWDchange.Size = New System.Drawing.Size(154, 17)
        Me.ChkRemovePWDchange.TabIndex = 0
        Me.ChkRemovePWDchange.Text = "Remove change Password"
        Me.ChkRemovePWDchange.UseVisualStyleBackColor = True
        '
        'TabPage23
        '
        Me.TabPage23.Controls.Add(Me.GroupBox15)
        Me.TabPage23.Controls.Add(Me.GroupBox11)
        Me.TabPage23.Controls.Add(Me.ChkNotifyAntiVirusForAttachment)
        Me.TabPage23.Location = New System.Drawing.Point(4, 22)
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.Size = New System.Drawing.Size(512, 309)
        Me.TabPage23.TabIndex = 4
        Me.TabPage23.Text = "Windows Components"
        Me.TabPage23.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.ChkPreventMusicFileMediaInfoRet)
        Me.GroupBox15.Controls.Add(Me.ChkPreventCDDVDMediaInfoRet)
        Me.GroupBox15.Location = New System.Drawing.Point(265, 44)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(235, 81)
        Me.GroupBox15.TabIndex = 3
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Windows Media Player"
        '
        'ChkPreventMusicFileMediaInfoRet
        '
        Me.ChkPreventMusicFileMediaInfoRet.AutoSize = True
        Me.ChkPreventMusicFileMediaInfoRet.Location = New System.Drawing.Point(8, 46)
        Me.ChkPreventMusicFileMediaInfoRet.Name = "ChkPreventMusicFileMediaInfoRet"
        Me.ChkPreventMusicFileMediaInfoRet.Size = New System.Drawing.Size(211, 17)
        Me.ChkPreventMusicFileMediaInfoRet.TabIndex = 0
        Me.ChkPreventMusicFileMediaInfoRet.Text = "Prevent Music File Media Info Retrieval"
        Me.ChkPreventMusicFileMediaInfoRet.UseVisualStyleBackColor = True
        '
        'ChkPreventCDDVDMediaInfoRet
        '
        Me.ChkPreventCDDVDMediaInfoRet.AutoSize = True
        Me.ChkPreventCDDVDMediaInfoRet.Location = New System.Drawing.Point(8, 23)
        Me.ChkPreventCDDVDMediaInfoRet.Name = "ChkPreventCDDVDMediaInfoRet"
        Me.ChkPreventCDDVDMediaInfoRet.Size = New System.Drawing.Size(226, 17)
        Me.ChkPreventCDDVDMediaInfoRet.TabIndex = 0
        Me.ChkPreventCDDVDMediaInfoRet.Text = "Prevent CD and DVD Media Info Retrieval"
        Me.ChkPreventCDDVDMediaInfoRet.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label87)
        Me.GroupBox11.Controls.Add(Me.cbAutoRunBehavior)
        Me.GroupBox11.Controls.Add(Me.ChkAutoplayCheckBoxnotSet)
        Me.GroupBox11.Controls.Add(Me.ChkTurnOffAutoPlay)
        Me.GroupBox11.Location = New System.Drawing.Point(10, 44)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(246, 128)
        Me.GroupBox11.TabIndex = 1
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "AutoPlay Policies"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(8, 68)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(146, 13)
        Me.Label87.TabIndex = 2
        Me.Label87.Text = "Default Behavior for AutoRun"
        '
        'cbAutoRunBehavior
        '
        Me.cbAutoRunBehavior.FormattingEnabled = True
        Me.cbAutoRunBehavior.Items.AddRange(New Object() {"Do not execute any autorun commands", "Automatically execute autorun commands"})
        Me.cbAutoRunBehavior.Location = New System.Drawing.Point(11, 91)
        Me.cbAutoRunBehavior.Name = "cbAutoRunBehavior"
        Me.cbAutoRunBehavior.Size = New System.Drawing.Size(194, 21)
        Me.cbAutoRunBehavior.TabIndex = 1
        Me.cbAutoRunBehavior.Text = "Do not execute any autorun commands"
        '
        'ChkAutoplayCheckBoxnotSet
        '
        Me.ChkAutoplayCheckBoxnotSet.AutoSize = True
        Me.ChkAutoplayCheckBoxnotSet.Location = New System.Drawing.Point(11, 46)
        Me.ChkAutoplayCheckBoxnotSet.Name = "ChkAutoplayCheckBoxnotSet"
        Me.ChkAutoplayCheckBoxnotSet.Size = New System.Drawing.Size(215, 17)
        Me.ChkAutoplayCheckBoxnotSet.TabIndex = 0
        Me.ChkAutoplayCheckBoxnotSet.Text = "Don't set the ""always do this"" checkbox"
        Me.ChkAutoplayCheckBoxnotSet.UseVisualStyleBackColor = True
        '
        'ChkTurnOffAutoPlay
        '
        Me.ChkTurnOffAutoPlay.AutoSize = True
        Me.ChkTurnOffAutoPlay.Location = New System.Drawing.Point(11, 23)
        Me.ChkTurnOffAutoPlay.Name = "ChkTurnOffAutoPlay"
        Me.ChkTurnOffAutoPlay.Size = New System.Drawing.Size(109, 17)
        Me.ChkTurnOffAutoPlay.TabIndex = 0
        Me.ChkTurnOffAutoPlay.Text = "Turn Off Autoplay"
        Me.ChkTurnOffAutoPlay.UseVisualStyleBackColor = True
        '
        'ChkNotifyAntiVirusForAttachment
        '
        Me.ChkNotifyAntiVirusForAttachment.AutoSize = True
        Me.ChkNotifyAntiVirusForAttachment.Location = New System.Drawing.Point(21, 20)
        Me.ChkNotifyAntiVirusForAttachment.Name = "ChkNotifyAntiVirusForAttachment"
        Me.ChkNotifyAntiVirusForAttachment.Size = New System.Drawing.Size(331, 17)
        Me.ChkNotifyAntiVirusForAttachment.TabIndex = 0
        Me.ChkNotifyAntiVirusForAttachment.Text = "Notify the installed antivirus programs when opening attachments"
        Me.ChkNotifyAntiVirusForAttachment.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage2)
        Me.TabControl2.Location = New System.Drawing.Point(35, 349)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(520, 235)
        Me.TabControl2.TabIndex = 2
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ChkDisallowFlip3D)
        Me.TabPage2.Controls.Add(Me.ChkMapNetworkDriveRemove)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Controls.Add(Me.ChkCurrentUserOwnership)
        Me.TabPage2.Controls.Add(Me.ChkEncryptDecrypt)
        Me.TabPage2.Controls.Add(Me.chkShowLetterFirst)
        Me.TabPage2.Controls.Add(Me.ChkRemoveDriveLetter)
        Me.TabPage2.Controls.Add(Me.ChkNoLowDiskSpChecks)
        Me.TabPage2.Controls.Add(Me.ChkDisableBallonTips)
        Me.TabPage2.Controls.Add(Me.ChkDisableMobilityCenter)
        Me.TabPage2.Controls.Add(Me.ChkDisableTaskbarThumbnail)
        Me.TabPage2.Controls.Add(Me.ChkNoWinKey)
        Me.TabPage2.Controls.Add(Me.ChkPwdScreensaver)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(512, 209)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "Miscellaneous Quick Tweaks"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ChkDisallowFlip3D
        '
        Me.ChkDisallowFlip3D.AutoSize = True
        Me.ChkDisallowFlip3D.Location = New System.Drawing.Point(14, 102)
        Me.ChkDisallowFlip3D.Name = "ChkDisallowFlip3D"
        Me.ChkDisallowFlip3D.Size = New System.Drawing.Size(96, 17)
        Me.ChkDisallowFlip3D.TabIndex = 4
        Me.ChkDisallowFlip3D.Text = "Disallow Flip3d"
        Me.ChkDisallowFlip3D.UseVisualStyleBackColor = True
        '
        'ChkMapNetworkDriveRemove
        '
        Me.ChkMapNetworkDriveRemove.AutoSize = True
        Me.ChkMapNetworkDriveRemove.Location = New System.Drawing.Point(258, 125)
        Me.ChkMapNetworkDriveRemove.Name = "ChkMapNetworkDriveRemove"
        Me.ChkMapNetworkDriveRemove.Size = New System.Drawing.Size(233, 30)
        Me.ChkMapNetworkDriveRemove.TabIndex = 9
        Me.ChkMapNetworkDriveRemove.Text = "Remove ""Map/Disconnect Network Drive"" " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in Computers Context Menu"
        Me.ChkMapNetworkDriveRemove.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.cbDriveLabel)
        Me.Panel1.Controls.Add(Me.Label65)
        Me.Panel1.Controls.Add(Me.BtnDriveLabelRemove)
        Me.Panel1.Controls.Add(Me.TxtRecentItems)
        Me.Panel1.Controls.Add(Me.BtnDriveLabelAdd)
        Me.Panel1.Controls.Add(Me.TxtDriveLabel)
        Me.Panel1.Controls.Add(Me.Label68)
        Me.Panel1.Location = New System.Drawing.Point(8, 163)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(495, 38)
        Me.Panel1.TabIndex = 37
        '
        'cbDriveLabel
        '
        Me.cbDriveLabel.FormattingEnabled = True
        Me.cbDriveLabel.Location = New System.Drawing.Point(274, 8)
        Me.cbDriveLabel.MaxLength = 1
        Me.cbDriveLabel.Name = "cbDriveLabel"
        Me.cbDriveLabel.Size = New System.Drawing.Size(34, 21)
        Me.cbDriveLabel.TabIndex = 1
        Me.cbDriveLabel.Text = "D"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(3, 11)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(125, 13)
        Me.Label65.TabIndex = 14
        Me.Label65.Text = "Number of Recent Items:"
        '
        'BtnDriveLabelRemove
        '
        Me.BtnDriveLabelRemove.Location = New System.Drawing.Point(462, 7)
        Me.BtnDriveLabelRemove.Name = "BtnDriveLabelRemove"
        Me.BtnDriveLabelRemove.Size = New System.Drawing.Size(25, 21)
        Me.BtnDriveLabelRemove.TabIndex = 3
        Me.BtnDriveLabelRemove.Text = "X"
        Me.BtnDriveLabelRemove.UseVisualStyleBackColor = True
        '
        'TxtRecentItems
        '
        Me.TxtRecentItems.Location = New System.Drawing.Point(134, 8)
        Me.TxtRecentItems.MaxLength = 144
        Me.TxtRecentItems.Name = "TxtRecentItems"
        Me.TxtRecentItems.Size = New System.Drawing.Size(37, 20)
        Me.TxtRecentItems.TabIndex = 0
        '
        'BtnDriveLabelAdd
        '
        Me.BtnDriveLabelAdd.Location = New System.Drawing.Point(421, 7)
        Me.BtnDriveLabelAdd.Name = "BtnDriveLabelAdd"
        Me.BtnDriveLabelAdd.Size = New System.Drawing.Size(35, 21)
        Me.BtnDriveLabelAdd.TabIndex = 34
        Me.BtnDriveLabelAdd.Text = "+"
        Me.BtnDriveLabelAdd.UseVisualStyleBackColor = True
        '
        'TxtDriveLabel
        '
        Me.TxtDriveLabel.Location = New System.Drawing.Point(317, 8)
        Me.TxtDriveLabel.Name = "TxtDriveLabel"
        Me.TxtDriveLabel.Size = New System.Drawing.Size(97, 20)
        Me.TxtDriveLabel.TabIndex = 2
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(189, 6)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(83, 26)
        Me.Label68.TabIndex = 36
        Me.Label68.Text = "DVD/CD/Drive " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Labels:"
        '
        'ChkCurrentUserOwnership
        '
        Me.ChkCurrentUserOwnership.AutoSize = True
        Me.ChkCurrentUserOwnership.ForeColor = System.Drawing.Color.Black
        Me.ChkCurrentUserOwnership.Location = New System.Drawing.Point(14, 125)
        Me.ChkCurrentUserOwnership.Name = "ChkCurrentUserOwnership"
        Me.ChkCurrentUserOwnership.Size = New System.Drawing.Size(221, 30)
        Me.ChkCurrentUserOwnership.TabIndex = 3
        Me.ChkCurrentUserOwnership.Text = """Set the Permission to Current User Only""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " for Files and Folder"
        Me.ChkCurrentUserOwnership.UseVisualStyleBackColor = True
        '
        'ChkEncryptDecrypt
        '
        Me.ChkEncryptDecrypt.AutoSize = True
        Me.ChkEncryptDecrypt.ForeColor = System.Drawing.Color.Black
        Me.ChkEncryptDecrypt.Location = New System.Drawing.Point(258, 102)
        Me.ChkEncryptDecrypt.Name = "ChkEncryptDecrypt"
        Me.ChkEncryptDecrypt.Size = New System.Drawing.Size(204, 17)
        Me.ChkEncryptDecrypt.TabIndex = 7
        Me.ChkEncryptDecrypt.Text = """Encrypt / Decrypt"" Right-Click Menu"
        Me.ChkEncryptDecrypt.UseVisualStyleBackColor = True
        '
        'chkShowLetterFirst
        '
        Me.chkShowLetterFirst.AutoSize = True
        Me.chkShowLetterFirst.ForeColor = System.Drawing.Color.Black
        Me.chkShowLetterFirst.Location = New System.Drawing.Point(14, 10)
        Me.chkShowLetterFirst.Name = "chkShowLetterFirst"
        Me.chkShowLetterFirst.Size = New System.Drawing.Size(222, 17)
        Me.chkShowLetterFirst.TabIndex = 0
        Me.chkShowLetterFirst.Text = "Show the Letter First in Windows Explorer"
        Me.chkShowLetterFirst.UseVisualStyleBackColor = True
        '
        'ChkRemoveDriveLetter
        '
        Me.ChkRemoveDriveLetter.AutoSize = True
        Me.ChkRemoveDriveLetter.ForeColor = System.Drawing.Color.Black
        Me.ChkRemoveDriveLetter.Location = New System.Drawing.Point(258, 10)
        Me.ChkRemoveDriveLetter.Name = "ChkRemoveDriveLetter"
        Me.ChkRemoveDriveLetter.Size = New System.Drawing.Size(242, 17)
        Me.ChkRemoveDriveLetter.TabIndex = 5
        Me.ChkRemoveDriveLetter.Text = "Remove the Drive letters in Windows Explorer"
        Me.ChkRemoveDriveLetter.UseVisualStyleBackColor = True
        '
        'ChkNoLowDiskSpChecks
        '
        Me.ChkNoLowDiskSpChecks.AutoSize = True
        Me.ChkNoLowDiskSpChecks.ForeColor = System.Drawing.Color.Black
        Me.ChkNoLowDiskSpChecks.Location = New System.Drawing.Point(14, 33)
        Me.ChkNoLowDiskSpChecks.Name = "ChkNoLowDiskSpChecks"
        Me.ChkNoLowDiskSpChecks.Size = New System.Drawing.Size(176, 17)
        Me.ChkNoLowDiskSpChecks.TabIndex = 1
        Me.ChkNoLowDiskSpChecks.Text = "Disable Low disk space checks"
        Me.ChkNoLowDiskSpChecks.UseVisualStyleBackColor = True
        '
        'ChkDisableBallonTips
        '
        Me.ChkDisableBallonTips.AutoSize = True
        Me.ChkDisableBallonTips.ForeColor = System.Drawing.Color.Black
        Me.ChkDisableBallonTips.Location = New System.Drawing.Point(14, 56)
        Me.ChkDisableBallonTips.Name = "ChkDisableBallonTips"
        Me.ChkDisableBallonTips.Size = New System.Drawing.Size(122, 17)
        Me.ChkDisableBallonTips.TabIndex = 2
        Me.ChkDisableBallonTips.Text = "Disable Balloon Tips"
        Me.ChkDisableBallonTips.UseVisualStyleBackColor = True
        '
        'ChkDisableMobilityCenter
        '
        Me.ChkDisableMobilityCenter.AutoSize = True
        Me.ChkDisableMobilityCenter.ForeColor = System.Drawing.Color.Black
        Me.ChkDisableMobilityCenter.Location = New System.Drawing.Point(14, 79)
        Me.ChkDisableMobilityCenter.Name = "ChkDisableMobilityCenter"
        Me.ChkDisableMobilityCenter.Size = New System.Drawing.Size(133, 17)
        Me.ChkDisableMobilityCenter.TabIndex = 3
        Me.ChkDisableMobilityCenter.Text = "Disable Mobility Center"
        Me.ChkDisableMobilityCenter.UseVisualStyleBackColor = True
        '
        'ChkDisableTaskbarThumbnail
        '
        Me.ChkDisableTaskbarThumbnail.AutoSize = True
        Me.ChkDisableTaskbarThumbnail.ForeColor = System.Drawing.Color.Black
        Me.ChkDisableTaskbarThumbnail.Location = New System.Drawing.Point(258, 33)
        Me.ChkDisableTaskbarThumbnail.Name = "ChkDisableTaskbarThumbnail"
        Me.ChkDisableTaskbarThumbnail.Size = New System.Drawing.Size(160, 17)
        Me.ChkDisableTaskbarThumbnail.TabIndex = 6
        Me.ChkDisableTaskbarThumbnail.Text = "Disable Taskbar Thumbnails"
        Me.ChkDisableTaskbarThumbnail.UseVisualStyleBackColor = True
        '
        'ChkNoWinKey
        '
        Me.ChkNoWinKey.AutoSize = True
        Me.ChkNoWinKey.ForeColor = System.Drawing.Color.Black
        Me.ChkNoWinKey.Location = New System.Drawing.Point(258, 79)
        Me.ChkNoWinKey.Name = "ChkNoWinKey"
        Me.ChkNoWinKey.Size = New System.Drawing.Size(155, 17)
        Me.ChkNoWinKey.TabIndex = 8
        Me.ChkNoWinKey.Text = "Disable all Win+Letter Keys"
        Me.ChkNoWinKey.UseVisualStyleBackColor = True
        '
        'ChkPwdScreensaver
        '
        Me.ChkPwdScreensaver.AutoSize = True
        Me.ChkPwdScreensaver.ForeColor = System.Drawing.Color.Black
        Me.ChkPwdScreensaver.Location = New System.Drawing.Point(258, 56)
        Me.ChkPwdScreensaver.Name = "ChkPwdScreensaver"
        Me.ChkPwdScreensaver.Size = New System.Drawing.Size(187, 17)
        Me.ChkPwdScreensaver.TabIndex = 7
        Me.ChkPwdScreensaver.Text = "Password protect the screensaver"
        Me.ChkPwdScreensaver.UseVisualStyleBackColor = True
        '
        'TabPgIE
        '
        Me.TabPgIE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPgIE.Controls.Add(Me.help10)
        Me.TabPgIE.Controls.Add(Me.Panel21)
        Me.TabPgIE.Controls.Add(Me.Panel20)
        Me.TabPgIE.Controls.Add(Me.Panel2)
        Me.TabPgIE.Location = New System.Drawing.Point(4, 22)
        Me.TabPgIE.Name = "TabPgIE"
        Me.TabPgIE.Size = New System.Drawing.Size(583, 595)
        Me.TabPgIE.TabIndex = 4
        Me.TabPgIE.Text = "IE"
        Me.TabPgIE.UseVisualStyleBackColor = True
        '
        'help10
        '
        Me.help10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.help10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.help10.Image = CType(resources.GetObject("help10.Image"), System.Drawing.Image)
        Me.help10.Location = New System.Drawing.Point(556, 14)
        Me.help10.Name = "help10"
        Me.help10.Size = New System.Drawing.Size(19, 19)
        Me.help10.TabIndex = 19
        Me.help10.TabStop = False
        Me.help10.Visible = False
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.White
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.Label106)
        Me.Panel21.Controls.Add(Me.CmdTempInternetFiles)
        Me.Panel21.Controls.Add(Me.BtnDeleteAllHistory)
        Me.Panel21.Controls.Add(Me.LinkLabel8)
        Me.Panel21.Controls.Add(Me.CmdDelFormData)
        Me.Panel21.Controls.Add(Me.CmdDelPwd)
        Me.Panel21.Controls.Add(Me.CmdDelHistory)
        Me.Panel21.Controls.Add(Me.BtnResetFolderDownload)
        Me.Panel21.Controls.Add(Me.CmdDelCookies)
        Me.Panel21.Controls.Add(Me.BtnOpenOptimizeIE)
        Me.Panel21.Location = New System.Drawing.Point(29, 462)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(523, 122)
        Me.Panel21.TabIndex = 20
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(10, 5)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(37, 15)
        Me.Label106.TabIndex = 12
        Me.Label106.Text = "Tools"
        '
        'CmdTempInternetFiles
        '
        Me.CmdTempInternetFiles.BackColor = System.Drawing.SystemColors.Control
        Me.CmdTempInternetFiles.ForeColor = System.Drawing.Color.Black
        Me.CmdTempInternetFiles.Location = New System.Drawing.Point(187, 83)
        Me.CmdTempInternetFiles.Name = "CmdTempInternetFiles"
        Me.CmdTempInternetFiles.Size = New System.Drawing.Size(148, 22)
        Me.CmdTempInternetFiles.TabIndex = 3
        Me.CmdTempInternetFiles.Text = "Delete Temporary IE files only"
        Me.CmdTempInternetFiles.UseVisualStyleBackColor = False
        '
        'BtnDeleteAllHistory
        '
        Me.BtnDeleteAllHistory.BackColor = System.Drawing.SystemColors.Control
        Me.BtnDeleteAllHistory.ForeColor = System.Drawing.Color.Black
        Me.BtnDeleteAllHistory.Location = New System.Drawing.Point(23, 27)
        Me.BtnDeleteAllHistory.Name = "BtnDeleteAllHistory"
        Me.BtnDeleteAllHistory.Size = New System.Drawing.Size(148, 22)
        Me.BtnDeleteAllHistory.TabIndex = 0
        Me.BtnDeleteAllHistory.Text = "Delete ALL History"
        Me.BtnDeleteAllHistory.UseVisualStyleBackColor = False
        '
        'LinkLabel8
        '
        Me.LinkLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel8.ForeColor = System.Drawing.Color.Black
        Me.LinkLabel8.LinkColor = System.Drawing.Color.Blue
        Me.LinkLabel8.Location = New System.Drawing.Point(351, 80)
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.Size = New System.Drawing.Size(164, 37)
        Me.LinkLabel8.TabIndex = 2
        Me.LinkLabel8.TabStop = True
        Me.LinkLabel8.Text = "Resets ""Always ask before opening this type of file"" option"
        '
        'CmdDelFormData
        '
        Me.CmdDelFormData.BackColor = System.Drawing.SystemColors.Control
        Me.CmdDelFormData.ForeColor = System.Drawing.Color.Black
        Me.CmdDelFormData.Location = New System.Drawing.Point(187, 27)
        Me.CmdDelFormData.Name = "CmdDelFormData"
        Me.CmdDelFormData.Size = New System.Drawing.Size(148, 22)
        Me.CmdDelFormData.TabIndex = 4
        Me.CmdDelFormData.Text = "Delete Form Data only"
        Me.CmdDelFormData.UseVisualStyleBackColor = False
        '
        'CmdDelPwd
        '
        Me.CmdDelPwd.BackColor = System.Drawing.SystemColors.Control
        Me.CmdDelPwd.ForeColor = System.Drawing.Color.Black
        Me.CmdDelPwd.Location = New System.Drawing.Point(187, 55)
        Me.CmdDelPwd.Name = "CmdDelPwd"
        Me.CmdDelPwd.Size = New System.Drawing.Size(148, 22)
        Me.CmdDelPwd.TabIndex = 5
        Me.CmdDelPwd.Text = "Delete Password History only"
        Me.CmdDelPwd.UseVisualStyleBackColor = False
        '
        'CmdDelHistory
        '
        Me.CmdDelHistory.BackColor = System.Drawing.SystemColors.Control
        Me.CmdDelHistory.ForeColor = System.Drawing.Color.Black
        Me.CmdDelHistory.Location = New System.Drawing.Point(23, 55)
        Me.CmdDelHistory.Name = "CmdDelHistory"
        Me.CmdDelHistory.Size = New System.Drawing.Size(148, 22)
        Me.CmdDelHistory.TabIndex = 1
        Me.CmdDelHistory.Text = "Clear History Only"
        Me.CmdDelHistory.UseVisualStyleBackColor = False
        '
        'BtnResetFolderDownload
        '
        Me.BtnResetFolderDownload.BackColor = System.Drawing.SystemColors.Control
        Me.BtnResetFolderDownload.ForeColor = System.Drawing.Color.Black
        Me.BtnResetFolderDownload.Location = New System.Drawing.Point(350, 55)
        Me.BtnResetFolderDownload.Name = "BtnResetFolderDownload"
        Me.BtnResetFolderDownload.Size = New System.Drawing.Size(148, 22)
        Me.BtnResetFolderDownload.TabIndex = 6
        Me.BtnResetFolderDownload.Text = "Show File Download"
        Me.BtnResetFolderDownload.UseVisualStyleBackColor = False
        '
        'CmdDelCookies
        '
        Me.CmdDelCookies.BackColor = System.Drawing.SystemColors.Control
        Me.CmdDelCookies.ForeColor = System.Drawing.Color.Black
        Me.CmdDelCookies.Location = New System.Drawing.Point(23, 83)
        Me.CmdDelCookies.Name = "CmdDelCookies"
        Me.CmdDelCookies.Size = New System.Drawing.Size(148, 22)
        Me.CmdDelCookies.TabIndex = 2
        Me.CmdDelCookies.Text = "Delete Cookies Only"
        Me.CmdDelCookies.UseVisualStyleBackColor = False
        '
        'BtnOpenOptimizeIE
        '
        Me.BtnOpenOptimizeIE.BackColor = System.Drawing.SystemColors.Control
        Me.BtnOpenOptimizeIE.ForeColor = System.Drawing.Color.Black
    End Sub
#End Region

End Class
