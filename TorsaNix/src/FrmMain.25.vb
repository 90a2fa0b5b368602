Imports Microsoft.Win32

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes every pending control (Tag "click", or the yellow/red mark that ChkAeroOff_Click and
    ''' ChkHideFile_Click give) to the registry value that ReadRegInfo, ReadOEMInfo and ReadUserInfo
    ''' read it back from, then clears the marks. Numbers are written as DWORDs, also where
    ''' ReadRegInfo compares with a numeric text ("1" matches a DWORD 1, as its comments say); text
    ''' it shows or compares as words is written as a string.
    ''' </summary>
    Private Sub BtnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnApply.Click, MenuItem7.Click
        Dim CuExp As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer"
        Dim CuAdv As String = CuExp & "\Advanced"
        Dim CuIcons As String = CuExp & "\HideDesktopIcons\NewStartPanel"
        Dim LmIcons As String = "HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\NewStartPanel"
        Dim CuPolExp As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
        Dim CuPolSys As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System"
        Dim LmPolExp As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\Explorer"
        Dim LmPolSys As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System"
        Dim IeMain As String = "HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\Main"
        Dim IeRestr As String = "HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Restrictions"
        Dim IeCP As String = "HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Control Panel"
        Dim Mmc As String = "HKEY_CURRENT_USER\Software\Policies\Microsoft\MMC\"
        Dim Storage As String = "HKEY_CURRENT_USER\Software\Policies\Microsoft\Windows\RemovableStorageDevices"
        Dim Dns As String = "HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Dnscache\Parameters"
        Dim Bubbles As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Screensavers\Bubbles"
        Dim IeConn As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Internet Settings"
        Dim Oem As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\OEMInformation"
        Dim Owner As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion"
        Try
            'Windows 7 and desktop icons. ReadRegInfo reads the IE and user-folder icons from both
            'hives, so both are written; an unchecked icon has its value deleted.
            ApplyCheck(ChkVistaBuild, "HKEY_CURRENT_USER\Control Panel\Desktop", "PaintDesktopVersion", 1, 0)
            ApplyCheck(ChkSlowAnim, "HKEY_CURRENT_USER\Software\Microsoft\Windows\DWM", "AnimationsShiftKey", 1, 0)
            ApplyCheck(ChkEnableWelcome, "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "WindowsWelcomeCenter", "rundll32.exe oobefldr.dll,ShowWelcomeCenter", Nothing)
            For Each Icons As String In New String() {CuIcons, LmIcons}
                ApplyCheck(ChkIEDesktop, Icons, "{871C5380-42A0-1069-A2EA-08002B30309D}", 0, Nothing)
                ApplyCheck(ChkUsernameFolder, Icons, "{59031a47-3f72-44a7-89c5-5595fe6b30ee}", 0, Nothing)
            Next
            ApplyCheck(ChkNetworkIcon, CuIcons, "{F02C1A0D-BE21-4350-88B0-7367FC96EF3C}", 0, Nothing)
            ApplyCheck(ChkCompIcon, CuIcons, "{20D04FE0-3AEA-1069-A2D8-08002B30309D}", 0, Nothing)
            ApplyCheck(ChkControlPanel, CuIcons, "{5399E694-6CE5-4D6C-8FCE-1D8870FDCBA0}", 0, Nothing)
            ApplyCheck(ChkPublicFolder, CuIcons, "{4336a54d-038b-4685-ab02-99bb52d3fb8b}", 0, Nothing)
            ApplyCheck(ChkHideEmptyDrives, CuAdv, "HideDrivesWithNoMedia", 1, 0)
            ApplyCheck(Chk, CuAdv, "Start_TrackProgs", 1, 0)
            ApplyCheck(ChkEncryptDecrypt, CuAdv, "EncryptionContextMenu", 1, 0)
            ApplyText(TxtMenuShowDelay, "HKEY_CURRENT_USER\Control Panel\desktop", "MenuShowDelay")

            'File Explorer: one value for both boxes, 4 shows the letters first, 2 removes them.
            If Pending(chkShowLetterFirst) Or Pending(ChkRemoveDriveLetter) Then
                SetOrDelete(CuExp, "ShowDriveLettersFirst", If(ChkRemoveDriveLetter.Checked, 2, If(chkShowLetterFirst.Checked, 4, 0)))
            End If

            'Start menu (both hives must hold 1), taskbar, network and behaviour
            ApplyCheck(ChkStartSearch, "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\explorer\Advanced", "Start_ShowSearch", 1, 0)
            ApplyCheck(ChkStartSearch, CuAdv, "Start_ShowSearch", 1, 0)
            ApplyCheck(ChkNoLowDiskSpChecks, CuPolExp, "NoLowDiskSpaceChecks", 1, 0)
            ApplyCheck(ChkDisableBallonTips, CuAdv, "EnableBalloonTips", 0, 1)
            ApplyCheck(ChkDisableMobilityCenter, "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\MobilityCenter", "NoMobilityCenter", 1, 0)
            ApplyCheck(ChkDisableSidebar, "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Windows\Sidebar", "TurnoffSidebar", 1, 0)
            For Each Name As String In New String() {"NetFailureCacheTime", "NegativeSOACacheTime", "MaxNegativeCacheTtl"}
                ApplyCheck(ChkDisableFailedDNSCaching, Dns, Name, 0, Nothing)
            Next
            ApplyCheck(ChkDisableTaskbarThumbnail, CuPolExp, "TaskbarNoThumbnail", 1, 0)
            ApplyCheck(ChkNoWinKey, CuPolExp, "NoWinKeys", 1, 0)
            ApplyCheck(ChkPwdScreensaver, "HKEY_CURRENT_USER\Software\Policies\Microsoft\Windows\Control Panel\Desktop", "ScreenSaverIsSecure", 1, 0)
            ApplyCheck(ChkNoChangingWallPaper, "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\ActiveDesktop", "NoChangingWallPaper", 1, 0)
            ApplyCheck(ChkMapNetworkDriveRemove, CuPolExp, "NoNetConnectDisconnect", 1, 0)
            ApplyCheck(ChkDisallowFlip3D, "HKEY_LOCAL_MACHINE\SOFTWARE\Policies\Microsoft\Windows\DWM", "DisallowFlip3d", 1, 0)
            ' The box shows one less than the stored count.
            If Pending(TxtRecentItems) Then SetOrDelete(CuPolExp, "MaxRecentDocs", If(TxtRecentItems.Text = "", Nothing, CObj(CInt(Val(TxtRecentItems.Text)) + 1)))
            ApplyCheck(ChkRemoveNew, "HKEY_CLASSES_ROOT\Directory\Background\shellex\ContextMenuHandlers\New", Nothing, Nothing, "{D969A300-E7FF-11d0-A93B-00A0C90F2719}")
            ApplyCheck(DisableChkSendTo, "HKEY_CLASSES_ROOT\AllFilesystemObjects\shellex\ContextMenuHandlers\Send To", Nothing, Nothing, "{7BA4C740-9E81-11CF-99D3-00AA004AE837}")

            'Security. The pairs share one value and are set together, as ReadRegInfo does.
            ApplyPair(ChkDisableTaskManager, ChkRemoveTaskMgr, CuPolSys, "DisableTaskMgr", 1, 0)
            ApplyPair(ChkRemoveFolderOption, ChkFolderOptions, LmPolExp, "NoFolderOptions", 1, 0)
            ApplyPair(ChkDisableControlPanel, ChkControlPanelRestrict, LmPolExp, "NoControlPanel", 1, 0)
            ApplyPair(ChkNoDrives, ChkPreventAccessDrives, LmPolExp, "NoDrives", 671088863, Nothing)
            ' ReadRegInfo spells this value NoDispCpl for one box and NoDispCPL for the other.
            ApplyPair(ChkNoDisplayProperties, ChkRemoveDisplayCP, CuPolSys, "NoDispCpl", 1, 0)
            ApplyPair(ChkNoDisplayProperties, ChkRemoveDisplayCP, CuPolSys, "NoDispCPL", 1, 0)
            ApplyCheck(ChkDisableAutoplay, LmPolExp, "NoDriveTypeAutoRun", 255, Nothing)
            ApplyCheck(ChkCtrlAltDel, "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", "DisableCAD", 0, 1)
            ApplyCheck(ChkDontDisplayLastUsername, LmPolSys, "DontDisplayLastUserName", 1, 0)
            ApplyCheck(ChkDisableUAC, LmPolSys, "EnableLUA", 1, 0)
            ApplyCheck(ChkStandardusers, LmPolSys, "ConsentPromptBehaviorUser", 0, 1)
            ApplyCheck(chkPromptforcredentials, LmPolSys, "ConsentPromptBehaviorAdmin", 1, 5)
            If Pending(RbCredentials) Or Pending(RbConsent) Or Pending(RbNoprompt) Then
                SetOrDelete(LmPolSys, "ConsentPromptBehaviorAdmin", If(RbCredentials.Checked, 1, If(RbConsent.Checked, 2, 0)))
            End If
            ApplyCheck(ChkDisableUSBWrite, "HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\StorageDevicePolicies", "WriteProtect", 1, 0)
            ApplyCheck(ChkDisableUSB, "HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\USBSTOR", "Start", 4, 3)
            ApplyCheck(ChkDisableLanSettings, IeCP, "Connection Settings", 1, 0)
            ApplyCheck(ChkDisableLanSettings, IeCP, "Connwiz Admin Lock", 1, 0)
            ' The letters to hide are kept as the program's own text; ReadRegInfo finds each one in it.
            ' Windows hides them through NoDrives, one bit a letter (A=1, B=2, C=4, ...).
            Dim DriveBoxes() As CheckBox = {ChkDisableA, ChkDisableC, ChkDisableD, ChkDisableE, ChkDisableF, ChkDisableG, ChkDisableH}
            If Pending(CbSpecific) Or Array.Exists(DriveBoxes, AddressOf Pending) Then
                Dim Drives As String = ""
                For Each Drive As CheckBox In DriveBoxes
                    If Drive.Checked Then Drives &= Drive.Text
                Next
                Drives &= Trim(CbSpecific.Text)
                SetOrDelete("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\Winbubbles", Nothing, If(Drives = "", Nothing, Drives))
                Dim Hidden As Integer = 0
                For Each Letter As Char In UCase(Drives)
                    If Letter >= "A"c And Letter <= "Z"c Then Hidden = Hidden Or (1 << (Asc(Letter) - Asc("A"c)))
                Next
                SetOrDelete(CuPolExp, "NoDrives", If(Hidden = 0, Nothing, CObj(Hidden)))
            End If
            ApplyCheck(ChkNoClose, CuPolExp, "NoClose", 1, 0)
            ApplyCheck(ChkNoRun, CuPolExp, "NoRun", 1, 0)

            'Internet Options
            ApplyCheck(ChkNoRightClick, IeRestr, "NoBrowserContextMenu", 1, 0)
            ApplyCheck(ChkNoOptions, IeRestr, "NoBrowserOptions", 1, 0)
            ApplyCheck(ChkNoFileSaveAs, IeRestr, "NoBrowserSaveAs", 1, 0)
            ApplyCheck(ChkNoFav, IeRestr, "NoFavorites", 1, 0)
            ApplyCheck(ChkNoFileNew, IeRestr, "NoFileNew", 1, 0)
            ApplyCheck(ChkNoFileOpen, IeRestr, "NoFileOpen", 1, 0)
            ApplyCheck(ChkNoDownload, IeRestr, "NoSelectDownloadDir", 1, 0)
            ApplyCheck(ChkNoViewSource, IeRestr, "NoViewSource", 1, 0)
            ApplyCheck(ChkNoAdvancedTab, IeCP, "AdvancedTab", 1, 0)
            ApplyCheck(ChkNoConnectionsTab, IeCP, "ConnectionsTab", 1, 0)
            ApplyCheck(ChkNoContentTab, IeCP, "ContentTab", 1, 0)
            ApplyCheck(ChkNoGeneralTab, IeCP, "GeneralTab", 1, 0)
            ApplyCheck(ChkNoPrivacyTab, IeCP, "PrivacyTab", 1, 0)
            ApplyCheck(ChkNoProgramsTab, IeCP, "ProgramsTab", 1, 0)
            ApplyCheck(ChkNoSecurityTab, IeCP, "SecurityTab", 1, 0)

            'Screensavers: glassy items write MaterialGlass 1, metallic ones 0, Default none.
            If Pending(CbBubbles) Then
                Dim Item As Integer = CbBubbles.Items.IndexOf(CbBubbles.Text)
                SetOrDelete(Bubbles, "MaterialGlass", If(Item >= 4, 0, If(Item >= 1, CObj(1), Nothing)))
            End If
            ApplyCheck(ChkShadowBubbles, Bubbles, "ShowShadows", 1, 0)
            ApplyCheck(ChkBlackBack, Bubbles, "ShowBubbles", 0, 1)
            ApplyCheck(ChkSpeedStartMenu, CuAdv, "Start_SearchFiles", 0, Nothing)
            ApplyCheck(ChkSpeedupSearch3, CuAdv, "Start_SearchComm", 0, Nothing)
            ApplyCheck(ChkSpeedupSearch2, CuAdv, "Start_SearchInternet", 0, Nothing)
            ' ReadRegInfo also compares this value with "" and shows it as text.
            ApplyCheck(ChkTimeServices, "HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control", "WaitToKillServiceTimeout", "5000", "20000")
            ApplyCheck(ChkClearPageFile, "HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "ClearPageFileAtShutdown", 0, 1)
            ApplyCheck(ChkIncreaseIEConn, IeConn, "MaxConnectionsPerServer", 10, Nothing)
            ApplyCheck(ChkIncreaseIEConn, IeConn, "MaxConnectionsPer1_0Server", 10, Nothing)
            ApplyCheck(ChkNTFS1, "HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsDisableLastAccessUpdate", 1, 0)
            ApplyCheck(ChkNTFS2, "HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsDisable8dot3NameCreation", 1, 0)

            'IE Tweaks
            ApplyText(TxtIETitle, IeMain, "Window Title")
            ApplyText(TxtStartupPage, IeMain, "Start Page")
            ApplyText(TxtBrowseDW, "HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer", "Download Directory")
            ApplyCheck(ChkTurnOffPhising, "HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\PhishingFilter", "Enabled", 2, 0)
            ApplyCheck(ChkTurnOffPopupBlocker, "HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\New Windows", "PopupMgr", "yes", "no")
            ApplyCheck(ChkEnableDownloadNotif, IeMain, "NotifyDownloadComplete", "yes", "no")
            ApplyCheck(ChkEnableClearType, IeMain, "UseClearType", "yes", "no")
            ApplyCheck(ChkNoSearchBox, "HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions", "NoSearchBox", 1, 0)
            ApplyCheck(ChkHideCommandBar, "HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\CommandBar", "Enabled", 0, 1)
            ApplyCheck(ChkDisableHomepage, IeCP, "HomePage", 1, 0)
            ' One entry per box, and one per line of the third box; trailing empty entries dropped.
            If Pending(TxtOtherStartup) Or Pending(TxtOtherStartup2) Or Pending(TxtOtherStartup3) Then
                Dim Pages As New List(Of String)({TxtOtherStartup.Text, TxtOtherStartup2.Text})
                Pages.AddRange(Split(TxtOtherStartup3.Text, vbCrLf))
                Do While Pages.Count > 0 AndAlso Pages(Pages.Count - 1) = ""
                    Pages.RemoveAt(Pages.Count - 1)
                Loop
                SetOrDelete(IeMain, "Secondary Start Pages", If(Pages.Count = 0, Nothing, Pages.ToArray))
            End If

            'Group Policy
            ApplyCheck(ChkPreventAccessCMD, "HKEY_CURRENT_USER\Software\Policies\Microsoft\Windows\System", "DisableCMD", 1, 0)
            ApplyCheck(PreventAccessRegedit, CuPolSys, "DisableRegistryTools", 1, 0)
            ApplyCheck(ChkRemovePWDchange, CuPolSys, "DisableChangePassword", 1, 0)
            ApplyCheck(ChkRemoveLockComp, CuPolSys, "DisableLockWorkstation", 1, 0)
            ApplyCheck(ChkRemoveLogOff, CuPolExp, "NoLogoff", 1, 0)
            ApplyCheck(chkPwdResume, "HKEY_CURRENT_USER\Software\Policies\Microsoft\Windows\System\Power", "PromptPasswordOnResume", 1, 0)
            ApplyCheck(ChkHideAppearanceTab, CuPolSys, "NoDispAppearancePage", 1, 0)
            ApplyCheck(ChkHideDesktopTab, CuPolSys, "NoDispBackgroundPage", 1, 0)
            ApplyCheck(ChkHideScreenSaverTab, CuPolSys, "NoDispScrSavPage", 1, 0)
            ApplyCheck(HideSettingstab, CuPolSys, "NoDispSettingsPage", 1, 0)
            ApplyCheck(ChkCDDVDdenyReadAccess, Storage & "\{53f56308-b6bf-11d0-94f2-00a0c91efb8b}", "Deny_Read", 1, 0)
            ApplyCheck(ChkCDDVDdenywriteAccess, Storage & "\{53f56308-b6bf-11d0-94f2-00a0c91efb8b}", "Deny_Write", 1, 0)
            ApplyCheck(ChkFloppydenyReadAccess, Storage & "\{53f56311-b6bf-11d0-94f2-00a0c91efb8b}", "Deny_Read", 1, 0)
            ApplyCheck(ChkFloppydenyWriteAccess, Storage & "\{53f56311-b6bf-11d0-94f2-00a0c91efb8b}", "Deny_Write", 1, 0)
            ApplyCheck(ChkRemovabledenyReadAccess, Storage & "\{53f5630d-b6bf-11d0-94f2-00a0c91efb8b}", "Deny_Read", 1, 0)
            ApplyCheck(ChkRemovabledenyWriteAccess, Storage & "\{53f5630d-b6bf-11d0-94f2-00a0c91efb8b}", "Deny_Write", 1, 0)
            ApplyCheck(ChkRemDiskDenyAll, Storage, "Deny_All", 1, 0)
            ApplyCheck(ChkWPDdenyReadAccess, Storage & "\{6AC27878-A6FA-4155-BA85-F98F491D4F33}", "Deny_Read", 1, 0)
            ApplyCheck(ChkWPDdenyWriteAccess, Storage & "\{6AC27878-A6FA-4155-BA85-F98F491D4F33}", "Deny_Write", 1, 0)
            ApplyCheck(ChkSharedFolders, Mmc & "{58221C65-EA27-11CF-ADCF-00AA00A80033}", "Restrict_Run", 1, 0)
            ApplyCheck(ChkDiskManagement, Mmc & "{8EAD3A12-B2C1-11d0-83AA-00A0C92C9D5D}", "Restrict_Run", 1, 0)
            ApplyCheck(ChkDiskDefrag, Mmc & "{43668E21-2636-11D1-A1CE-0080C88593A5}", "Restrict_Run", 1, 0)
            ApplyCheck(ChkServices, Mmc & "{58221C67-EA27-11CF-ADCF-00AA00A80033}", "Restrict_Run", 1, 0)
            ApplyCheck(ChkSystemInfo, Mmc & "FX:{b05566ad-fe9c-4363-be05-7a4cbb7cb510}", "Restrict_Run", 1, 0)
            ApplyCheck(ChkWinFirewall, Mmc & "FX:{b05566ac-fe9c-4368-be02-7a4cbb7cbe11}", "Restrict_Run", 1, 0)
            ApplyCheck(ChkRemStorageManagement, Mmc & "{3CB6973D-3E6F-11D0-95DB-00A024D77700}", "Restrict_Run", 1, 0)
            ApplyCheck(ChkWirelessMon, Mmc & "{23DC5869-BD9F-46fd-AADD-1F869BA64FC3}", "Restrict_Run", 1, 0)
            ApplyCheck(ChkDeviceManager, Mmc & "{74246bfc-4c96-11d0-abef-0020af6b0b7a}", "Restrict_Run", 1, 0)
            ApplyCheck(ChkTurnOffNetworkProjector, "HKEY_CURRENT_USER\Software\Policies\Microsoft\NetworkProjector", "Restrict_Run", 1, 0)
            ApplyCheck(ChkPreventWallpaperChager, CuPolSys, "NoChangingWallPaper", 1, 0)
            ApplyCheck(ChkProhibitAccessPropLan, CuPolSys, "NC_LanProperties", 1, 0)
            ApplyCheck(ChkPreventAddPrinter, CuPolSys, "NoAddPrinter", 1, 0)
            ApplyCheck(ChkPreventDelPrinter, CuPolSys, "NoDeletePrinter", 1, 0)
            ApplyCheck(ChkPreventBrowseNetworkForPrinter, CuPolSys, "Downlevel Browse", 1, 0)
            ApplyCheck(ChkPreventDeltemp, IeCP, "DisableDeleteBrowsingHistory", 1, 0)
            ApplyCheck(ChkAddRun, CuAdv, "Start_ShowRun", 1, 0)
            ApplyCheck(ChkClearRecentExit, CuPolExp, "ClearRecentDocsOnExit", 1, 0)
            ApplyCheck(ChkClearRecentForNewUser, CuPolExp, "ClearRecentProgForNewUserInStartMenu", 1, 0)
            ApplyCheck(ChkRemoveAccessCMtaskbar, CuPolExp, "NoTrayContextMenu", 1, 0)
            ApplyCheck(ChkPreventUserAddRemoveToolbar, CuPolExp, "TaskbarNoAddRemoveToolbar", 1, 0)
            ApplyCheck(PreventResizeTaskBar, CuPolExp, "TaskbarNoResize", 1, 0)
            ApplyCheck(PreventToolbarArrange, CuPolExp, "TaskbarNoDragToolbar", 1, 0)
            ApplyCheck(ChkLockTaskbar, CuPolExp, "LockTaskbar", 1, 0)
            ApplyCheck(ChkHideandDisableDesktopItem, CuPolExp, "NoDesktop", 1, 0)
            ApplyCheck(ChkPreventAddDragDropCloseTaskbarToolbar, CuPolExp, "NoCloseDragDropBands", 1, 0)
            ApplyCheck(ChkProhibitAdjustingDesktopToolbar, CuPolExp, "NoMovingBands", 1, 0)
            ApplyCheck(ChkTurnOffAutoPlay, CuPolExp, "NoDriveTypeAutoRun", 1, 0)
            ' ReadRegInfo's last word on this box is ScanWithAntiVirus.
            ApplyCheck(ChkNotifyAntiVirusForAttachment, "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Attachments", "ScanWithAntiVirus", 1, 0)
            If Pending(cbAutoRunBehavior) Then SetOrDelete(CuPolExp, "NoAutorun", If(LCase(cbAutoRunBehavior.Text).StartsWith("do not"), 1, 0))
            ' ReadRegInfo checks the box for 1 or 2.
            ApplyCheck(ChkAutoplayCheckBoxnotSet, CuPolExp, "DontSetAutoplayCheckbox", 2, 0)
            ApplyCheck(ChkRemoveSecurityTab, CuPolExp, "NoSecurityTab", 1, 0)
            ApplyCheck(ChkRemoveCDBurning, CuPolExp, "NoCDBurning", 1, 0)
            ApplyCheck(ChkPreventCDDVDMediaInfoRet, "HKEY_CURRENT_USER\Software\Policies\Microsoft\WindowsMediaPlayer", "PreventCDDVDMetadataRetrieval", 1, 0)
            ApplyCheck(ChkPreventMusicFileMediaInfoRet, "HKEY_CURRENT_USER\Software\Policies\Microsoft\WindowsMediaPlayer", "PreventMusicFileMetadataRetrieval", 1, 0)
            ApplyCheck(ChkNoWindowAnimations, "HKEY_CURRENT_USER\Software\Policies\Microsoft\Windows\DWM", "DisallowAnimations", 1, 0)
            ApplyCheck(ChkDisableDesktopComp, "HKEY_CURRENT_USER\Software\Policies\Microsoft\Windows\DWM", "DisallowComposition", 1, 0)

            'Computer icon right-click items, under the key the right-click menu editor lists
            ApplyCompMenu(ChkWinbubble, "WinBubble", """" & Application.ExecutablePath & """")
            ApplyCompMenu(ChkRecycle, "Disk Clean-up", "cleanmgr.exe")
            ' The commands of the Optimize tab's "Aero Off" and "ON" buttons.
            ApplyCompMenu(ChkAeroOff, "Turn OFF Aero", "net.exe stop uxsms")
            ApplyCompMenu(ChkAeroOn, "Turn On Aero", "net.exe start uxsms")
            ' The shortcut arrow: the Specific tab's "No Arrow" overlay (Shell Icons 29), or Windows' own.
            ApplyCheck(ChkRemoveArrow, ShellIconsKey, "29", IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Shortcut Icons\No Arrow.ico") & ",0", Nothing)

            'OEM and owner information
            ApplyText(TxtManufacturer, Oem, "Manufacturer")
            ApplyText(TxtModel, Oem, "Model")
            ApplyText(TxtWebsite, Oem, "SupportURL")
            ApplyText(TxtTime, Oem, "SupportHours")
            ApplyText(TxtPhone, Oem, "SupportPhone")
            ApplyText(TxtLogo, Oem, "logo")
            ApplyText(TxtOwner, Owner, "RegisteredOwner")
            ApplyText(TxtOrg, Owner, "RegisteredOrganization")

            ClearMarks(Me)
            BtnApply.BackColor = Color.FromArgb(224, 224, 224)
            BtnApply.ForeColor = Color.Black
            BtnApply.Enabled = False
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The other combo boxes have no marking of their own.
    ''' </summary>
    Private Sub CbBubbles_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbBubbles.SelectionChangeCommitted, cbAutoRunBehavior.SelectionChangeCommitted, CbSpecific.SelectionChangeCommitted, CbSpecific.TextUpdate
        ChkAeroOff_Click(sender, e)
    End Sub

    Private Function Pending(ByVal Ctrl As Control) As Boolean
        Return Ctrl.Tag = "click" Or Ctrl.BackColor = Color.Yellow Or Ctrl.BackColor = Color.Red
    End Function

    ''' <summary>
    ''' For a pending box, writes checkedValue or uncheckedValue; Nothing deletes the value. A
    ''' valueName of Nothing is the key's default value.
    ''' </summary>
    Private Sub ApplyCheck(ByVal Box As CheckBox, ByVal keyName As String, ByVal valueName As String, ByVal checkedValue As Object, ByVal uncheckedValue As Object)
        If Pending(Box) Then SetOrDelete(keyName, valueName, If(Box.Checked, checkedValue, uncheckedValue))
    End Sub

    ''' <summary>
    ''' Two boxes that ReadRegInfo sets from one value: the pending one decides, and the other
    ''' takes its state.
    ''' </summary>
    Private Sub ApplyPair(ByVal Box1 As CheckBox, ByVal Box2 As CheckBox, ByVal keyName As String, ByVal valueName As String, ByVal checkedValue As Object, ByVal uncheckedValue As Object)
        If Pending(Box1) Then
            Box2.Checked = Box1.Checked
        ElseIf Pending(Box2) Then
            Box1.Checked = Box2.Checked
        Else
            Exit Sub
        End If
        SetOrDelete(keyName, valueName, If(Box1.Checked, checkedValue, uncheckedValue))
    End Sub

    ''' <summary>
    ''' A text box that shows its value as stored is written when it differs from the registry,
    ''' so a change by code (the OEM logo's Add and Remove) counts as well as typing. Empty text
    ''' deletes the value.
    ''' </summary>
    Private Sub ApplyText(ByVal Box As Control, ByVal keyName As String, ByVal valueName As String)
        If Box.Text <> CStr(My.Computer.Registry.GetValue(keyName, valueName, Nothing)) Then SetOrDelete(keyName, valueName, If(Box.Text = "", Nothing, Box.Text))
    End Sub

    Private Sub ApplyCompMenu(ByVal Box As CheckBox, ByVal verb As String, ByVal command As String)
        Dim MenuKey As String = "Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\" & verb
        If Not Pending(Box) Then Exit Sub
        If Box.Checked Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\" & MenuKey & "\command", Nothing, command)
        Else
            Registry.CurrentUser.DeleteSubKeyTree(MenuKey, False)
        End If
    End Sub

    Private Sub SetOrDelete(ByVal keyName As String, ByVal valueName As String, ByVal value As Object)
        If value IsNot Nothing Then
            My.Computer.Registry.SetValue(keyName, valueName, value)
        Else
            Dim RegKey As RegistryKey = OpenFullKey(keyName, True)
            If RegKey IsNot Nothing Then
                RegKey.DeleteValue(If(valueName, ""), False)
                RegKey.Close()
            End If
        End If
    End Sub

    Private Sub ClearMarks(ByVal Parent As Control)
        For Each Ctrl As Control In Parent.Controls
            If Pending(Ctrl) Then
                If Ctrl Is ChkSpeech Then Ctrl.BackColor = Color.White Else Ctrl.ResetBackColor()
                Ctrl.Tag = ""
            End If
            ClearMarks(Ctrl)
        Next
    End Sub

End Class
