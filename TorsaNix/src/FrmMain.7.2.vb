' Fills the main window's tweak controls from the registry, so that each checkbox, radio button,
' combo box, label and text box shows the current state of the Windows setting it stands for. All
' the work happens in ReadRegInfo, which reads values one at a time through
' My.Computer.Registry.GetValue and compares them late-bound against literal numbers or strings;
' it changes no registry values. The reads come in three styles. If/Else pairs always set the
' control. One-way tests only check a box and otherwise leave it alone. Multi-test groups also
' leave the control unchanged for unexpected values. Because of the last two styles, the final
' display can depend on the state the controls had before the call. Several controls are assigned
' more than once, and the last assignment in the method is the one that remains.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads each value and copies it into its control, with no error handling, so any exception
    ''' from a registry read or a conversion ends the method and passes to the caller. It can only
    ''' return True. GetValue with a default of Nothing yields Nothing both for a missing key and
    ''' for a missing value. In these late-bound comparisons Nothing counts as equal to 0 and to "".
    ''' That is why some tests pair "= 0" with an IsNot Nothing check or follow it with an Is
    ''' Nothing line.
    ''' </summary>
    Public Function ReadRegInfo() As Boolean
        'Checks Windows 7 Registry
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "PaintDesktopVersion", Nothing) = 1 Then ChkVistaBuild.CheckState = CheckState.Checked
        ' Same one-way pattern: an AnimationsShiftKey of 1 checks the slow-animation box, and
        ' anything else leaves it as it was.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\DWM", "AnimationsShiftKey", Nothing) = 1 Then ChkSlowAnim.CheckState = CheckState.Checked
        ' Only an exact string match of the Run entry checks the box. A different command line,
        ' extra spaces or a missing entry all leave it unchanged.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "WindowsWelcomeCenter", Nothing) = "rundll32.exe oobefldr.dll,ShowWelcomeCenter" Then ChkEnableWelcome.CheckState = CheckState.Checked

        'Get Current TUAC Values
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\NewStartPanel", "{871C5380-42A0-1069-A2EA-08002B30309D}", Nothing) = 0 And My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\NewStartPanel", "{871C5380-42A0-1069-A2EA-08002B30309D}", Nothing) IsNot Nothing Then ChkIEDesktop.CheckState = CheckState.Checked
        ' A HideDrivesWithNoMedia of 1 checks the box; 0, another number or absence leaves it as
        ' it was.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "HideDrivesWithNoMedia", Nothing) = 1 Then ChkHideEmptyDrives.CheckState = CheckState.Checked
        ' A Start_TrackProgs of 1 checks Chk; no branch here ever unchecks it.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "Start_TrackProgs", Nothing) = 1 Then Chk.CheckState = CheckState.Checked
        ' Machine-wide counterpart of the per-user icon read above. It can only add a check to
        ' ChkIEDesktop, never remove one set earlier.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\NewStartPanel", "{871C5380-42A0-1069-A2EA-08002B30309D}", Nothing) = 0 And My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\NewStartPanel", "{871C5380-42A0-1069-A2EA-08002B30309D}", Nothing) IsNot Nothing Then ChkIEDesktop.CheckState = CheckState.Checked
        ' A missing value makes this test true, because Nothing compares equal to 0, so the box is
        ' checked for a moment. The Is Nothing test right after it must stay below it to undo
        ' that; swapping the pair would leave the box checked whenever the value is absent.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\NewStartPanel", "{F02C1A0D-BE21-4350-88B0-7367FC96EF3C}", Nothing) = 0 Then ChkNetworkIcon.CheckState = CheckState.Checked
        ' Runs after the "= 0" test to clear the check that test gives an absent value. A present
        ' nonzero value, such as 1, skips both lines and leaves the box as it was.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\NewStartPanel", "{F02C1A0D-BE21-4350-88B0-7367FC96EF3C}", Nothing) Is Nothing Then ChkNetworkIcon.CheckState = CheckState.Unchecked
        ' Same two-step pattern for ChkCompIcon: "= 0" checks the box, including for a missing
        ' value, and the following Is Nothing test clears that case again.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\NewStartPanel", "{20D04FE0-3AEA-1069-A2D8-08002B30309D}", Nothing) = 0 Then ChkCompIcon.CheckState = CheckState.Checked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\NewStartPanel", "{20D04FE0-3AEA-1069-A2D8-08002B30309D}", Nothing) Is Nothing Then ChkCompIcon.CheckState = CheckState.Unchecked
        ' Checks ChkUsernameFolder when the machine-wide value is present and 0. The per-user read
        ' that follows can also check it, and neither read clears it.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\NewStartPanel", "{59031a47-3f72-44a7-89c5-5595fe6b30ee}", Nothing) = 0 And My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\NewStartPanel", "{59031a47-3f72-44a7-89c5-5595fe6b30ee}", Nothing) IsNot Nothing Then ChkUsernameFolder.CheckState = CheckState.Checked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\NewStartPanel", "{59031a47-3f72-44a7-89c5-5595fe6b30ee}", Nothing) = 0 And My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\NewStartPanel", "{59031a47-3f72-44a7-89c5-5595fe6b30ee}", Nothing) IsNot Nothing Then ChkUsernameFolder.CheckState = CheckState.Checked
        ' Clause order does not matter here, since And evaluates both. Together the two clauses
        ' exclude the missing case that "= 0" alone would accept.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\NewStartPanel", "{5399E694-6CE5-4D6C-8FCE-1D8870FDCBA0}", Nothing) IsNot Nothing And My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\NewStartPanel", "{5399E694-6CE5-4D6C-8FCE-1D8870FDCBA0}", Nothing) = 0 Then ChkControlPanel.CheckState = CheckState.Checked
        ' Same present-and-zero test as the control-panel icon, applied to ChkPublicFolder.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\NewStartPanel", "{4336a54d-038b-4685-ab02-99bb52d3fb8b}", Nothing) IsNot Nothing And My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\NewStartPanel", "{4336a54d-038b-4685-ab02-99bb52d3fb8b}", Nothing) = 0 Then ChkPublicFolder.CheckState = CheckState.Checked
        ' An EncryptionContextMenu of 1 checks the box; any other value or absence leaves it as it
        ' was.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "EncryptionContextMenu", Nothing) = 1 Then ChkEncryptDecrypt.CheckState = CheckState.Checked
        ' Copies the value straight into the text box. When MenuShowDelay is missing, GetValue
        ' returns Nothing, which a TextBox shows as empty text. The lowercase "desktop" in the
        ' path reaches the same key as "Desktop", since registry names ignore case.
        TxtMenuShowDelay.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\desktop", "MenuShowDelay", Nothing)

        'File Explorer
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer", "ShowDriveLettersFirst", Nothing) = 0 Then
            chkShowLetterFirst.CheckState = CheckState.Unchecked
            ChkRemoveDriveLetter.CheckState = CheckState.Unchecked
        ElseIf My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer", "ShowDriveLettersFirst", Nothing) = 4 Then
            chkShowLetterFirst.CheckState = CheckState.Checked
            ChkRemoveDriveLetter.CheckState = CheckState.Unchecked
        ElseIf My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer", "ShowDriveLettersFirst", Nothing) = 2 Then
            chkShowLetterFirst.CheckState = CheckState.Unchecked
            ChkRemoveDriveLetter.CheckState = CheckState.Checked
        End If

        'Start Menu
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\explorer\Advanced", "Start_ShowSearch", Nothing) = 1 And My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\explorer\Advanced", "Start_ShowSearch", Nothing) = 1 Then
            ChkStartSearch.CheckState = CheckState.Checked
        Else
            ChkStartSearch.CheckState = CheckState.Unchecked
        End If

        'Taskbar
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoLowDiskSpaceChecks", Nothing) = 1 Then
            ChkNoLowDiskSpChecks.CheckState = CheckState.Checked
        Else
            ChkNoLowDiskSpChecks.CheckState = CheckState.Unchecked
        End If
        ' The outer guard keeps an absent EnableBalloonTips from counting as 0, which would check
        ' the disable box; with the guard, a missing value leaves the box untouched. Inside, the
        ' meaning is inverted: 0 checks ChkDisableBallonTips, 1 clears it, and other numbers
        ' change nothing.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "EnableBalloonTips", Nothing) IsNot Nothing Then
            If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "EnableBalloonTips", Nothing) = 0 Then
                ChkDisableBallonTips.CheckState = CheckState.Checked
            ElseIf My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "EnableBalloonTips", Nothing) = 1 Then
                ChkDisableBallonTips.CheckState = CheckState.Unchecked
            End If
        End If
        ' Only the per-user policy key is consulted for NoMobilityCenter; a value of 1 checks the
        ' box and everything else clears it.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\MobilityCenter", "NoMobilityCenter", Nothing) = 1 Then
            ChkDisableMobilityCenter.CheckState = CheckState.Checked
        Else
            ChkDisableMobilityCenter.CheckState = CheckState.Unchecked
        End If
        ' The Sidebar policy is read from the per-user hive only; 1 checks the box and anything
        ' else clears it.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Windows\Sidebar", "TurnoffSidebar", Nothing) = 1 Then
            ChkDisableSidebar.CheckState = CheckState.Checked
        Else
            ChkDisableSidebar.CheckState = CheckState.Unchecked
        End If

        'Network
        If (My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Dnscache\Parameters", "NetFailureCacheTime", Nothing) = 0) IsNot Nothing And (My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Dnscache\Parameters", "NegativeSOACacheTime", Nothing) = 0) IsNot Nothing And My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Dnscache\Parameters", "MaxNegativeCacheTtl", Nothing) IsNot Nothing Then
            ' The box is checked only when all three cache values equal 0. One nonzero value
            ' clears it: for example NetFailureCacheTime 0, NegativeSOACacheTime 0 and
            ' MaxNegativeCacheTtl 900. A missing NetFailureCacheTime or NegativeSOACacheTime still
            ' counts as 0 in this test.
            If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Dnscache\Parameters", "NetFailureCacheTime", Nothing) = 0 And My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Dnscache\Parameters", "NegativeSOACacheTime", Nothing) = 0 And My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Dnscache\Parameters", "MaxNegativeCacheTtl", Nothing) = 0 Then
                ChkDisableFailedDNSCaching.CheckState = CheckState.Checked
            Else
                ChkDisableFailedDNSCaching.CheckState = CheckState.Unchecked
            End If
        End If

        ' A TaskbarNoThumbnail of 1 checks the box; 0, absence or any other number clears it.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "TaskbarNoThumbnail", Nothing) = 1 Then
            ChkDisableTaskbarThumbnail.CheckState = CheckState.Checked
        Else
            ChkDisableTaskbarThumbnail.CheckState = CheckState.Unchecked
        End If

        'Behaviour
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoWinKeys", Nothing) = 1 Then
            ChkNoWinKey.CheckState = CheckState.Checked
        Else
            ChkNoWinKey.CheckState = CheckState.Unchecked
        End If
        ' Reads the per-user policy copy of ScreenSaverIsSecure under Software\Policies, not the
        ' value under Control Panel\Desktop.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Windows\Control Panel\Desktop", "ScreenSaverIsSecure", Nothing) = 1 Then
            ChkPwdScreensaver.CheckState = CheckState.Checked 'Windows forces you to type your password in screensaver
        Else
            ChkPwdScreensaver.CheckState = CheckState.Unchecked
        End If
        ' NoChangingWallPaper is read here from the ActiveDesktop policy key. A later read of the
        ' same name from the System policy key drives a different box, so the two boxes can
        ' disagree.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\ActiveDesktop", "NoChangingWallPaper", Nothing) = 1 Then
            ChkNoChangingWallPaper.CheckState = CheckState.Checked
        Else
            ChkNoChangingWallPaper.CheckState = CheckState.Unchecked
        End If
        ' Only a NoNetConnectDisconnect of exactly 1 checks ChkMapNetworkDriveRemove.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoNetConnectDisconnect", Nothing) = 1 Then
            ChkMapNetworkDriveRemove.CheckState = CheckState.Checked
        Else
            ChkMapNetworkDriveRemove.CheckState = CheckState.Unchecked
        End If
        ' Reads the machine-wide DWM policy; the per-user DWM policies are read into other boxes
        ' at the end of the method.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\Microsoft\Windows\DWM", "DisallowFlip3d", Nothing) = 1 Then
            ChkDisallowFlip3D.CheckState = CheckState.Checked
        Else
            ChkDisallowFlip3D.CheckState = CheckState.Unchecked
        End If
        ' Shows one less than the stored count: a MaxRecentDocs of 16 puts 15 in the box, and 1
        ' puts 0. Val turns the value into a Double before the subtraction. The guard leaves the
        ' box's text alone when the value is absent.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "MaxRecentDocs", Nothing) IsNot Nothing Then TxtRecentItems.Text = Val(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "MaxRecentDocs", Nothing)) - 1
        ' Passing Nothing as the value name reads the key's default value. Only drive D's label is
        ' read, and a missing key leaves the text unchanged.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\explorer\DriveIcons\D\DefaultLabel", Nothing, Nothing) IsNot Nothing Then TxtDriveLabel.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\explorer\DriveIcons\D\DefaultLabel", Nothing, Nothing)
        ' A default value equal to this CLSID clears the remove box. Any other content, including
        ' a missing key (Nothing never equals the CLSID string), checks it.
        If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Directory\Background\shellex\ContextMenuHandlers\New", Nothing, Nothing) = "{D969A300-E7FF-11d0-A93B-00A0C90F2719}" Then
            ChkRemoveNew.CheckState = CheckState.Unchecked
        Else
            ChkRemoveNew.CheckState = CheckState.Checked
        End If
        ' Compares with the string "1", but a DWORD 1 still matches, because the late-bound
        ' comparison converts the string to a number. A missing value compares as an empty string
        ' and clears the box.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System", "DisableTaskMgr", Nothing) = "1" Then ChkDisableTaskManager.CheckState = CheckState.Checked Else ChkDisableTaskManager.CheckState = CheckState.Unchecked

        ' Only the exact number 255 checks ChkDisableAutoplay; any other stored number, for
        ' example 145, or a missing value clears it.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoDriveTypeAutoRun", Nothing) = 255 Then ChkDisableAutoplay.CheckState = CheckState.Checked Else ChkDisableAutoplay.CheckState = CheckState.Unchecked
        ' One value drives two boxes, and this If/Else always gives them the same state.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoFolderOptions", Nothing) = 1 Then
            ChkRemoveFolderOption.CheckState = CheckState.Checked
            ChkFolderOptions.CheckState = CheckState.Checked
        Else
            ChkRemoveFolderOption.CheckState = CheckState.Unchecked
            ChkFolderOptions.CheckState = CheckState.Unchecked
        End If
        ' NoControlPanel sets both control-panel boxes together; a DWORD 1 matches the string "1"
        ' through numeric conversion.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoControlPanel", Nothing) = "1" Then
            ChkDisableControlPanel.CheckState = CheckState.Checked
            ChkControlPanelRestrict.CheckState = CheckState.Checked
        Else
            ChkDisableControlPanel.CheckState = CheckState.Unchecked
            ChkControlPanelRestrict.CheckState = CheckState.Unchecked
        End If
        ' Reads the same value that ChkRemoveDisplayCP reads later as NoDispCPL, because registry
        ' names ignore case, so the two boxes always get the same state.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System", "NoDispCpl", Nothing) = "1" Then ChkNoDisplayProperties.CheckState = CheckState.Checked Else ChkNoDisplayProperties.CheckState = CheckState.Unchecked
        ' Only the exact number 671088863 checks both drive boxes; any other number or a missing
        ' value clears them both.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoDrives", Nothing) = "671088863" Then
            ChkNoDrives.CheckState = CheckState.Checked
            ChkPreventAccessDrives.CheckState = CheckState.Checked
        Else
            ChkNoDrives.CheckState = CheckState.Unchecked
            ChkPreventAccessDrives.CheckState = CheckState.Unchecked
        End If
        ' Checked when DisableCAD is 0. Because Nothing equals 0 in this comparison, an absent
        ' DisableCAD also checks the box. Any nonzero value clears it.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", "DisableCAD", Nothing) = 0 Then ChkCtrlAltDel.CheckState = CheckState.Checked Else ChkCtrlAltDel.CheckState = CheckState.Unchecked
        ' A DWORD 1 matches the string "1"; a missing value compares as "" and clears the box.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System", "DontDisplayLastUserName", Nothing) = "1" Then ChkDontDisplayLastUsername.CheckState = CheckState.Checked Else ChkDontDisplayLastUsername.CheckState = CheckState.Unchecked
        ' An EnableLUA of 1 checks ChkDisableUAC, and only then are the two consent values read.
        ' Any other value, or none, clears the box and leaves the radio buttons and
        ' ChkStandardusers untouched.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System", "EnableLUA", Nothing) = "1" Then
            ChkDisableUAC.CheckState = CheckState.Checked
            ' ConsentPromptBehaviorAdmin picks one radio button: 1 selects RbCredentials, 2
            ' selects RbConsent and 0 selects RbNoprompt. The tests run in that order, so a
            ' missing value falls through to "= 0" and selects RbNoprompt. Any other number, such
            ' as 5, matches no branch and keeps the current selection.
            If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System", "ConsentPromptBehaviorAdmin", Nothing) = 1 Then
                RbCredentials.Checked = True
            ElseIf My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System", "ConsentPromptBehaviorAdmin", Nothing) = 2 Then
                RbConsent.Checked = True
            ElseIf My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System", "ConsentPromptBehaviorAdmin", Nothing) = 0 Then
                RbNoprompt.Checked = True
            End If
            ' A ConsentPromptBehaviorUser of 0 checks ChkStandardusers and 1 clears it. An absent
            ' value counts as 0 and checks it, while other numbers leave it unchanged.
            If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System", "ConsentPromptBehaviorUser", Nothing) = 0 Then
                ChkStandardusers.CheckState = CheckState.Checked
            ElseIf My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System", "ConsentPromptBehaviorUser", Nothing) = 1 Then
                ChkStandardusers.CheckState = CheckState.Unchecked
            End If
        Else
            ChkDisableUAC.CheckState = CheckState.Unchecked
        End If

        ' Three outcomes: "1" checks, "0" clears, and anything else leaves the box as it was. A
        ' missing value compares as an empty string and matches neither literal, so it falls into
        ' the last case. In this single-line form the second If is nested inside the Else.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\StorageDevicePolicies", "WriteProtect", Nothing) = "1" Then ChkDisableUSBWrite.CheckState = CheckState.Checked Else If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\StorageDevicePolicies", "WriteProtect", Nothing) = "0" Then ChkDisableUSBWrite.CheckState = CheckState.Unchecked
        ' A USBSTOR Start of 4 checks the box and 3 clears it. Any other number, or a missing
        ' value, leaves it as it was.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\USBSTOR", "Start", Nothing) = "4" Then ChkDisableUSB.CheckState = CheckState.Checked Else If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\USBSTOR", "Start", Nothing) = "3" Then ChkDisableUSB.CheckState = CheckState.Unchecked

        ' Both Internet Explorer control-panel values must be 1; if either is missing or
        ' different, the box is cleared.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Control Panel", "Connection Settings", Nothing) = 1 And My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Control Panel", "Connwiz Admin Lock", Nothing) = 1 Then
            ChkDisableLanSettings.CheckState = CheckState.Checked
        Else
            ChkDisableLanSettings.CheckState = CheckState.Unchecked
        End If
        ' A default value equal to this CLSID clears DisableChkSendTo. Otherwise the box is set to
        ' Checked only if it was unchecked, so any non-matching or missing value ends with the box
        ' checked.
        If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\AllFilesystemObjects\shellex\ContextMenuHandlers\Send To", Nothing, Nothing) = "{7BA4C740-9E81-11CF-99D3-00AA004AE837}" Then
            DisableChkSendTo.CheckState = CheckState.Unchecked
        ElseIf DisableChkSendTo.CheckState = CheckState.Unchecked Then
            DisableChkSendTo.CheckState = CheckState.Checked
        End If

        ' These locals are reused further down: i later indexes the secondary start pages.
        Dim strDrives As String = ""
        Dim pos As Integer = 0
        Dim i As Integer = 0
        ' Reads and lowercases the default value of the program's own key under HKLM\SOFTWARE. A
        ' missing key or value gives an empty or Nothing string, and VB string comparison treats
        ' both as equal to "", so the drive scan below is skipped.
        strDrives = LCase(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\Winbubbles", Nothing, Nothing))
        If strDrives <> "" Then
            ' Each letter is found by a substring search anywhere in the stored text: for "cde",
            ' the C, D and E boxes are checked. These boxes are only ever set to Checked here,
            ' never cleared, and letters other than A and C through H are not looked for.
            pos = InStr(1, strDrives, "a", CompareMethod.Text) : If pos > 0 Then ChkDisableA.CheckState = CheckState.Checked
            pos = InStr(1, strDrives, "c", CompareMethod.Text) : If pos > 0 Then ChkDisableC.CheckState = CheckState.Checked
            pos = InStr(1, strDrives, "d", CompareMethod.Text) : If pos > 0 Then ChkDisableD.CheckState = CheckState.Checked
            pos = InStr(1, strDrives, "e", CompareMethod.Text) : If pos > 0 Then ChkDisableE.CheckState = CheckState.Checked
            pos = InStr(1, strDrives, "f", CompareMethod.Text) : If pos > 0 Then ChkDisableF.CheckState = CheckState.Checked
            pos = InStr(1, strDrives, "g", CompareMethod.Text) : If pos > 0 Then ChkDisableG.CheckState = CheckState.Checked
            pos = InStr(1, strDrives, "h", CompareMethod.Text) : If pos > 0 Then ChkDisableH.CheckState = CheckState.Checked
            ' Walks the first 18 combo items, so CbSpecific must hold at least 18 entries or
            ' Items(i) throws. An item matches when its lowercased text appears inside the stored
            ' string.
            For i = 0 To 17
                pos = InStr(1, strDrives, LCase(CbSpecific.Items(i)), CompareMethod.Text)
                ' Exit For on the next line keeps the first match, so when several items occur in
                ' the string, the one earliest in the list becomes the combo's text.
                If pos > 0 Then CbSpecific.Text = CbSpecific.Items(i)
                If pos > 0 Then Exit For
            Next
        End If
        ' A NoClose of "1", or a DWORD 1, checks the box; everything else clears it.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoClose", Nothing) = "1" Then ChkNoClose.CheckState = CheckState.Checked Else ChkNoClose.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoRun", Nothing) = "1" Then ChkNoRun.CheckState = CheckState.Checked Else ChkNoRun.CheckState = CheckState.Unchecked

        'Internet Options
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Restrictions", "NoBrowserContextMenu", Nothing) = 0 Then ChkNoRightClick.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Restrictions", "NoBrowserContextMenu", Nothing) = 1 Then ChkNoRightClick.CheckState = CheckState.Checked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Restrictions", "NoBrowserContextMenu", Nothing) Is Nothing Then ChkNoRightClick.CheckState = CheckState.Unchecked
        ' Same three-test pattern for NoBrowserOptions.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Restrictions", "NoBrowserOptions", Nothing) = 0 Then ChkNoOptions.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Restrictions", "NoBrowserOptions", Nothing) = 1 Then ChkNoOptions.CheckState = CheckState.Checked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Restrictions", "NoBrowserOptions", Nothing) Is Nothing Then ChkNoOptions.CheckState = CheckState.Unchecked
        ' Same three-test pattern for NoBrowserSaveAs.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Restrictions", "NoBrowserSaveAs", Nothing) = 0 Then ChkNoFileSaveAs.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Restrictions", "NoBrowserSaveAs", Nothing) = 1 Then ChkNoFileSaveAs.CheckState = CheckState.Checked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Restrictions", "NoBrowserSaveAs", Nothing) Is Nothing Then ChkNoFileSaveAs.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Restrictions", "NoFavorites", Nothing) = 0 Then ChkNoFav.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Restrictions", "NoFavorites", Nothing) = 1 Then ChkNoFav.CheckState = CheckState.Checked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Restrictions", "NoFavorites", Nothing) Is Nothing Then ChkNoFav.CheckState = CheckState.Unchecked
        ' Same three-test pattern for NoFileNew; the NoFileOpen and NoSelectDownloadDir groups
        ' below work the same way.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Restrictions", "NoFileNew", Nothing) = 0 Then ChkNoFileNew.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Restrictions", "NoFileNew", Nothing) = 1 Then ChkNoFileNew.CheckState = CheckState.Checked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Restrictions", "NoFileNew", Nothing) Is Nothing Then ChkNoFileNew.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Restrictions", "NoFileOpen", Nothing) = 0 Then ChkNoFileOpen.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Restrictions", "NoFileOpen", Nothing) = 1 Then ChkNoFileOpen.CheckState = CheckState.Checked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Restrictions", "NoFileOpen", Nothing) Is Nothing Then ChkNoFileOpen.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Restrictions", "NoSelectDownloadDir", Nothing) = 0 Then ChkNoDownload.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Restrictions", "NoSelectDownloadDir", Nothing) = 1 Then ChkNoDownload.CheckState = CheckState.Checked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Restrictions", "NoSelectDownloadDir", Nothing) Is Nothing Then ChkNoDownload.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Restrictions", "NoViewSource", Nothing) = 0 Then ChkNoViewSource.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Restrictions", "NoViewSource", Nothing) = 1 Then ChkNoViewSource.CheckState = CheckState.Checked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Restrictions", "NoViewSource", Nothing) Is Nothing Then ChkNoViewSource.CheckState = CheckState.Unchecked
        ' The control-panel tab restrictions follow the same three tests: 1 checks, 0 or absence
        ' clears, and other numbers change nothing.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Control Panel", "AdvancedTab", Nothing) = 0 Then ChkNoAdvancedTab.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Control Panel", "AdvancedTab", Nothing) = 1 Then ChkNoAdvancedTab.CheckState = CheckState.Checked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Control Panel", "AdvancedTab", Nothing) Is Nothing Then ChkNoAdvancedTab.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Control Panel", "ConnectionsTab", Nothing) = 0 Then ChkNoConnectionsTab.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Control Panel", "ConnectionsTab", Nothing) = 1 Then ChkNoConnectionsTab.CheckState = CheckState.Checked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Control Panel", "ConnectionsTab", Nothing) Is Nothing Then ChkNoConnectionsTab.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Control Panel", "ContentTab", Nothing) = 0 Then ChkNoContentTab.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Control Panel", "ContentTab", Nothing) = 1 Then ChkNoContentTab.CheckState = CheckState.Checked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Control Panel", "ContentTab", Nothing) Is Nothing Then ChkNoContentTab.CheckState = CheckState.Unchecked
        'GeneralTab
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Control Panel", "GeneralTab", Nothing) = 0 Then ChkNoGeneralTab.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Control Panel", "GeneralTab", Nothing) = 1 Then ChkNoGeneralTab.CheckState = CheckState.Checked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Control Panel", "GeneralTab", Nothing) Is Nothing Then ChkNoGeneralTab.CheckState = CheckState.Unchecked

        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Control Panel", "PrivacyTab", Nothing) = 0 Then ChkNoPrivacyTab.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Control Panel", "PrivacyTab", Nothing) = 1 Then ChkNoPrivacyTab.CheckState = CheckState.Checked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Control Panel", "PrivacyTab", Nothing) Is Nothing Then ChkNoPrivacyTab.CheckState = CheckState.Unchecked

        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Control Panel", "ProgramsTab", Nothing) = 0 Then ChkNoProgramsTab.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Control Panel", "ProgramsTab", Nothing) = 1 Then ChkNoProgramsTab.CheckState = CheckState.Checked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Control Panel", "ProgramsTab", Nothing) Is Nothing Then ChkNoProgramsTab.CheckState = CheckState.Unchecked

        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Control Panel", "SecurityTab", Nothing) = 0 Then ChkNoSecurityTab.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Control Panel", "SecurityTab", Nothing) = 1 Then ChkNoSecurityTab.CheckState = CheckState.Checked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Control Panel", "SecurityTab", Nothing) Is Nothing Then ChkNoSecurityTab.CheckState = CheckState.Unchecked

        'Screensavers
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Screensavers\Bubbles", "MaterialGlass", Nothing) = "1" Then
            CbBubbles.Text = CbBubbles.Items(1)
        ElseIf My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Screensavers\Bubbles", "MaterialGlass", Nothing) = "0" Then
            CbBubbles.Text = CbBubbles.Items(4)
        Else
            CbBubbles.Text = CbBubbles.Items(0)
        End If

        ' A ShowShadows of 1 checks the shadow box; 0 or a missing value clears it.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Screensavers\Bubbles", "ShowShadows", Nothing) = "1" Then ChkShadowBubbles.CheckState = CheckState.Checked Else ChkShadowBubbles.CheckState = CheckState.Unchecked
        ' Inverted meaning: the black-background box is checked when ShowBubbles is 0. A 1 or a
        ' missing value clears it, since Nothing compares as "" and does not equal "0".
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Screensavers\Bubbles", "ShowBubbles", Nothing) = "0" Then ChkBlackBack.CheckState = CheckState.Checked Else ChkBlackBack.CheckState = CheckState.Unchecked

        ' Inverted meaning: 0 checks the speed-up box. A missing value also passes "= 0", so the
        ' Is Nothing test two lines down must stay after it to clear that case again.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "Start_SearchFiles", Nothing) = 0 Then ChkSpeedStartMenu.CheckState = CheckState.Checked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "Start_SearchFiles", Nothing) = 1 Then ChkSpeedStartMenu.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "Start_SearchFiles", Nothing) Is Nothing Then ChkSpeedStartMenu.CheckState = CheckState.Unchecked
        ' Same ordered three-test pattern for Start_SearchComm: 0 checks, while 1 or absence
        ' clears.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "Start_SearchComm", Nothing) = 0 Then ChkSpeedupSearch3.CheckState = CheckState.Checked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "Start_SearchComm", Nothing) = 1 Then ChkSpeedupSearch3.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "Start_SearchComm", Nothing) Is Nothing Then ChkSpeedupSearch3.CheckState = CheckState.Unchecked
        ' Same ordered three-test pattern for Start_SearchInternet.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "Start_SearchInternet", Nothing) = 0 Then ChkSpeedupSearch2.CheckState = CheckState.Checked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "Start_SearchInternet", Nothing) = 1 Then ChkSpeedupSearch2.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "Start_SearchInternet", Nothing) Is Nothing Then ChkSpeedupSearch2.CheckState = CheckState.Unchecked
        ' The label shows the stored timeout. 20000 gives "Current Value (Default value):
        ' 20000mSec" and clears the box; 5000 checks the box; any other present value is shown
        ' with the recommendation. A missing value is neither 20000 nor 5000 and compares equal to
        ' "", so it ends in the NOT SET text. A string value such as "20000" matches the number
        ' through late-bound conversion.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control", "WaitToKillServiceTimeout", Nothing) = 20000 Then
            Label55.Text = "Current Value (Default value): " & My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control", "WaitToKillServiceTimeout", Nothing) & "mSec"
            ChkTimeServices.CheckState = CheckState.Unchecked
        ElseIf My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control", "WaitToKillServiceTimeout", Nothing) = 5000 Then
            ChkTimeServices.CheckState = CheckState.Checked
            Label55.Text = "Current Value: " & My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control", "WaitToKillServiceTimeout", Nothing) & "mSec"
        ElseIf My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control", "WaitToKillServiceTimeout", Nothing) <> "" Then
            Label55.Text = "Current Value: " & My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control", "WaitToKillServiceTimeout", Nothing) & ", Recommended value is 5000. To Set it up: check the option above."
        Else : Label55.Text = "Current Value: NOT SET. To Set it up: Check the option above."
        End If

        ' Inverted meaning: 1 clears ChkClearPageFile and 0 checks it. An absent value counts as 0
        ' here and checks it; any other number leaves it unchanged.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "ClearPageFileAtShutdown", Nothing) = 1 Then ChkClearPageFile.CheckState = CheckState.Unchecked Else If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "ClearPageFileAtShutdown", Nothing) = 0 Then ChkClearPageFile.CheckState = CheckState.Checked

        ' The box is cleared at 2. It is checked only when the limit is above 2 and
        ' MaxConnectionsPer1_0Server holds the same number: 10 and 10 check it, while 10 and 4
        ' leave it as it was. A missing limit is neither 2 nor above 2 (Nothing counts as 0) but
        ' equals "", so it reaches the last branch and clears the box. A value of 1 changes
        ' nothing.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Internet Settings", "MaxConnectionsPerServer", Nothing) = 2 Then
            ChkIncreaseIEConn.CheckState = CheckState.Unchecked
        ElseIf My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Internet Settings", "MaxConnectionsPerServer", Nothing) > 2 Then
            If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Internet Settings", "MaxConnectionsPer1_0Server", Nothing) = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Internet Settings", "MaxConnectionsPerServer", Nothing) Then ChkIncreaseIEConn.CheckState = CheckState.Checked
        ElseIf My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Internet Settings", "MaxConnectionsPerServer", Nothing) = "" Then
            ChkIncreaseIEConn.CheckState = CheckState.Unchecked
        End If

        ' 1 checks and 0 clears. Since Nothing equals 0, a missing value clears the box, and any
        ' other number leaves it as it was.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsDisableLastAccessUpdate", Nothing) = 1 Then
            ChkNTFS1.CheckState = CheckState.Checked '= disabled
        ElseIf My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsDisableLastAccessUpdate", Nothing) = 0 Then
            ChkNTFS1.CheckState = CheckState.Unchecked
        End If
        ' Same rule for NtfsDisable8dot3NameCreation: values such as 2 or 3 match neither branch
        ' and leave ChkNTFS2 unchanged.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsDisable8dot3NameCreation", Nothing) = 1 Then
            ChkNTFS2.CheckState = CheckState.Checked '= disabled
        ElseIf My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsDisable8dot3NameCreation", Nothing) = 0 Then
            ChkNTFS2.CheckState = CheckState.Unchecked
        End If

        'IE Tweaks
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\Main", "Window Title", Nothing) <> "" Then TxtIETitle.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\Main", "Window Title", Nothing)
        ' Same guard for the start page; the download directory on the next line is copied the
        ' same way.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\Main", "Start Page", Nothing) <> "" Then TxtStartupPage.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\Main", "Start Page", Nothing)
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer", "Download Directory", Nothing) <> "" Then TxtBrowseDW.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer", "Download Directory", Nothing)
        ' An Enabled of 0 clears the phishing box and 2 checks it. A missing value counts as 0 and
        ' clears it, while 1 matches neither test and leaves the box as it was.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\PhishingFilter", "Enabled", Nothing) = 0 Then ChkTurnOffPhising.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\PhishingFilter", "Enabled", Nothing) = 2 Then ChkTurnOffPhising.CheckState = CheckState.Checked
        ' PopupMgr may be stored either as a DWORD or as a string, so the key is opened directly
        ' and GetValueKind decides which comparison applies. OpenSubKey returns Nothing when the
        ' key does not exist.
        Dim RegKey As Microsoft.Win32.RegistryKey
        RegKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\New Windows", True)
        ' OrElse short-circuits, so GetValue is never called on a Nothing key.
        If RegKey Is Nothing OrElse RegKey.GetValue("PopupMgr") Is Nothing Then
            ' A missing key or value leaves the box as it was (GetValueKind would throw).
        ElseIf RegKey.GetValueKind("PopupMgr") = Microsoft.Win32.RegistryValueKind.DWord Then
            ' DWORD form: 0 clears the box and 1 checks it; other numbers leave it unchanged.
            If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\New Windows", "PopupMgr", Nothing) = 0 Then
                ChkTurnOffPopupBlocker.CheckState = CheckState.Unchecked
            ElseIf My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\New Windows", "PopupMgr", Nothing) = 1 Then
                ChkTurnOffPopupBlocker.CheckState = CheckState.Checked
            End If
        ElseIf RegKey.GetValueKind("PopupMgr") = Microsoft.Win32.RegistryValueKind.String Then
            ' String form: "no" clears the box and "yes" checks it; any other text leaves it as it
            ' was. Other storage kinds reach neither branch.
            If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\New Windows", "PopupMgr", Nothing) = "no" Then
                ChkTurnOffPopupBlocker.CheckState = CheckState.Unchecked
            ElseIf My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\New Windows", "PopupMgr", Nothing) = "yes" Then
                ChkTurnOffPopupBlocker.CheckState = CheckState.Checked
            End If
        End If

        ' Trim removes surrounding spaces before the comparison, so " yes " counts as "yes". Text
        ' other than yes or no, or a missing value, leaves the box unchanged.
        If Trim(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\Main", "NotifyDownloadComplete", Nothing)) = "no" Then
            ChkEnableDownloadNotif.CheckState = CheckState.Unchecked
        ElseIf Trim(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\Main", "NotifyDownloadComplete", Nothing)) = "yes" Then
            ChkEnableDownloadNotif.CheckState = CheckState.Checked
        End If
        ' Same trimmed yes/no test for UseClearType.
        If Trim(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\Main", "UseClearType", Nothing)) = "no" Then
            ChkEnableClearType.CheckState = CheckState.Unchecked
        ElseIf Trim(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\Main", "UseClearType", Nothing)) = "yes" Then
            ChkEnableClearType.CheckState = CheckState.Checked
        End If

        ' The guard makes a missing NoSearchBox clear the box explicitly instead of counting as 0.
        ' Inside, 1 checks, 0 clears, and other numbers change nothing.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions", "NoSearchBox", Nothing) IsNot Nothing Then
            If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions", "NoSearchBox", Nothing) = 1 Then
                ChkNoSearchBox.CheckState = CheckState.Checked
            ElseIf My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions", "NoSearchBox", Nothing) = 0 Then
                ChkNoSearchBox.CheckState = CheckState.Unchecked
            End If
        Else : ChkNoSearchBox.CheckState = CheckState.Unchecked
        End If
        ' Inverted meaning: an Enabled of 1 clears the hide box and 0 checks it. The guard sends a
        ' missing value to the Else branch, which clears it.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\CommandBar", "Enabled", Nothing) IsNot Nothing Then
            If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\CommandBar", "Enabled", Nothing) = 1 Then
                ChkHideCommandBar.CheckState = CheckState.Unchecked
            ElseIf My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\CommandBar", "Enabled", Nothing) = 0 Then
                ChkHideCommandBar.CheckState = CheckState.Checked
            End If
        Else
            ChkHideCommandBar.CheckState = CheckState.Unchecked
        End If
        ' HomePage: 0 or a missing value clears the box, 1 checks it, and other numbers leave it
        ' as it was.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Control Panel", "HomePage", Nothing) = 0 Then ChkDisableHomepage.CheckState = CheckState.Unchecked 'DWORD
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Control Panel", "HomePage", Nothing) = 1 Then ChkDisableHomepage.CheckState = CheckState.Checked 'DWORD
        ' A multi-string value arrives as a String array; a missing value gives Nothing, which the
        ' next test skips.
        Dim arrSecondaryTabs() As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\Main", "Secondary Start Pages", Nothing)
        If arrSecondaryTabs IsNot Nothing Then
            ' The first three entries fill three text boxes in order; fewer entries leave the
            ' remaining boxes untouched.
            If arrSecondaryTabs.Length > 0 Then TxtOtherStartup.Text = arrSecondaryTabs(0)
            If arrSecondaryTabs.Length > 1 Then TxtOtherStartup2.Text = arrSecondaryTabs(1)
            If arrSecondaryTabs.Length > 2 Then TxtOtherStartup3.Text = arrSecondaryTabs(2)
            ' i is set to the index of the last entry already shown, so the loop below starts with
            ' the fourth entry.
            i = 2
            If arrSecondaryTabs.Length > 3 Then
                ' Appends every entry after the third to the third box, each on its own line. For
                ' five entries the loop runs with i = 3 and i = 4 and stops once i reaches Length
                ' - 1 = 4, so TxtOtherStartup3 ends with the third, fourth and fifth pages
                ' separated by CRLF.
                Do Until i = arrSecondaryTabs.Length - 1
                    i = i + 1
                    TxtOtherStartup3.Text += vbCrLf & arrSecondaryTabs(i)
                Loop
            End If
        End If

        'Group Policy
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Windows\System", "DisableCMD", Nothing) = 1 Then ChkPreventAccessCMD.CheckState = CheckState.Checked Else ChkPreventAccessCMD.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System", "DisableRegistryTools", Nothing) = 1 Then PreventAccessRegedit.CheckState = CheckState.Checked Else PreventAccessRegedit.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System", "DisableChangePassword", Nothing) = 1 Then ChkRemovePWDchange.CheckState = CheckState.Checked Else ChkRemovePWDchange.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System", "DisableLockWorkstation", Nothing) = 1 Then ChkRemoveLockComp.CheckState = CheckState.Checked Else ChkRemoveLockComp.CheckState = CheckState.Unchecked
        ' Reads the same DisableTaskMgr value as the earlier string comparison, but into
        ' ChkRemoveTaskMgr, so both boxes reflect one setting.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System", "DisableTaskMgr", Nothing) = 1 Then ChkRemoveTaskMgr.CheckState = CheckState.Checked Else ChkRemoveTaskMgr.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoLogoff", Nothing) = 1 Then ChkRemoveLogOff.CheckState = CheckState.Checked Else ChkRemoveLogOff.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Windows\System\Power", "PromptPasswordOnResume", Nothing) = 1 Then chkPwdResume.CheckState = CheckState.Checked Else chkPwdResume.CheckState = CheckState.Unchecked
        ' This box is assigned again from the same value later in the method.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System", "NoDispCPL", Nothing) = 1 Then ChkRemoveDisplayCP.CheckState = CheckState.Checked Else ChkRemoveDisplayCP.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System", "NoDispAppearancePage", Nothing) = 1 Then ChkHideAppearanceTab.CheckState = CheckState.Checked Else ChkHideAppearanceTab.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System", "NoDispBackgroundPage", Nothing) = 1 Then ChkHideDesktopTab.CheckState = CheckState.Checked Else ChkHideDesktopTab.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System", "NoDispScrSavPage", Nothing) = 1 Then ChkHideScreenSaverTab.CheckState = CheckState.Checked Else ChkHideScreenSaverTab.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System", "NoDispSettingsPage", Nothing) = 1 Then HideSettingstab.CheckState = CheckState.Checked Else HideSettingstab.CheckState = CheckState.Unchecked

        ' Each removable-storage class subkey carries its own Deny_Read and Deny_Write values, and
        ' each value drives its own box. A missing subkey gives Nothing and clears the box.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Windows\RemovableStorageDevices\{53f56308-b6bf-11d0-94f2-00a0c91efb8b}", "Deny_Read", Nothing) = 1 Then ChkCDDVDdenyReadAccess.CheckState = CheckState.Checked Else ChkCDDVDdenyReadAccess.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Windows\RemovableStorageDevices\{53f56308-b6bf-11d0-94f2-00a0c91efb8b}", "Deny_Write", Nothing) = 1 Then ChkCDDVDdenywriteAccess.CheckState = CheckState.Checked Else ChkCDDVDdenywriteAccess.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Windows\RemovableStorageDevices\{53f56311-b6bf-11d0-94f2-00a0c91efb8b}", "Deny_Read", Nothing) = 1 Then ChkFloppydenyReadAccess.CheckState = CheckState.Checked Else ChkFloppydenyReadAccess.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Windows\RemovableStorageDevices\{53f56311-b6bf-11d0-94f2-00a0c91efb8b}", "Deny_Write", Nothing) = 1 Then ChkFloppydenyWriteAccess.CheckState = CheckState.Checked Else ChkFloppydenyWriteAccess.CheckState = CheckState.Unchecked
        ' ChkNotifyAntiVirusForAttachment is set here from an MMC Restrict_Run value and set again
        ' later from ScanWithAntiVirus. The later read overwrites this one, so ScanWithAntiVirus
        ' alone decides the box's final state.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\MMC\{58221C65-EA27-11CF-ADCF-00AA00A80033}", "Restrict_Run", Nothing) = 1 Then ChkNotifyAntiVirusForAttachment.CheckState = CheckState.Checked Else ChkNotifyAntiVirusForAttachment.CheckState = CheckState.Unchecked
        ' ChkSharedFolders reads the same Restrict_Run value as the line above.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\MMC\{58221C65-EA27-11CF-ADCF-00AA00A80033}", "Restrict_Run", Nothing) = 1 Then ChkSharedFolders.CheckState = CheckState.Checked Else ChkSharedFolders.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Windows\RemovableStorageDevices\{53f5630d-b6bf-11d0-94f2-00a0c91efb8b}", "Deny_Read", Nothing) = 1 Then ChkRemovabledenyReadAccess.CheckState = CheckState.Checked Else ChkRemovabledenyReadAccess.CheckState = CheckState.Unchecked
        ' Checks chkPromptforcredentials for a ConsentPromptBehaviorAdmin of 1 and clears it for
        ' 5. A missing value or any other number, such as 2, leaves it as it was. Unlike the radio
        ' buttons earlier, this read does not depend on EnableLUA.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System", "ConsentPromptBehaviorAdmin", Nothing) = 1 Then chkPromptforcredentials.CheckState = CheckState.Checked Else If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System", "ConsentPromptBehaviorAdmin", Nothing) = 5 Then chkPromptforcredentials.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Windows\RemovableStorageDevices\{53f5630d-b6bf-11d0-94f2-00a0c91efb8b}", "Deny_Write", Nothing) = 1 Then ChkRemovabledenyWriteAccess.CheckState = CheckState.Checked Else ChkRemovabledenyWriteAccess.CheckState = CheckState.Unchecked
        ' Deny_All sits on the parent RemovableStorageDevices key rather than on a class subkey.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Windows\RemovableStorageDevices", "Deny_All", Nothing) = 1 Then ChkRemDiskDenyAll.CheckState = CheckState.Checked Else ChkRemDiskDenyAll.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Windows\RemovableStorageDevices\{6AC27878-A6FA-4155-BA85-F98F491D4F33}", "Deny_Read", Nothing) = 1 Then ChkWPDdenyReadAccess.CheckState = CheckState.Checked Else ChkWPDdenyReadAccess.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Windows\RemovableStorageDevices\{6AC27878-A6FA-4155-BA85-F98F491D4F33}", "Deny_Write", Nothing) = 1 Then ChkWPDdenyWriteAccess.CheckState = CheckState.Checked Else ChkWPDdenyWriteAccess.CheckState = CheckState.Unchecked
        ' MMC snap-in restrictions: a Restrict_Run of 1 under each subkey checks its matching box.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\MMC\{8EAD3A12-B2C1-11d0-83AA-00A0C92C9D5D}", "Restrict_Run", Nothing) = 1 Then ChkDiskManagement.CheckState = CheckState.Checked Else ChkDiskManagement.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\MMC\{43668E21-2636-11D1-A1CE-0080C88593A5}", "Restrict_Run", Nothing) = 1 Then ChkDiskDefrag.CheckState = CheckState.Checked Else ChkDiskDefrag.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\MMC\{58221C67-EA27-11CF-ADCF-00AA00A80033}", "Restrict_Run", Nothing) = 1 Then ChkServices.CheckState = CheckState.Checked Else ChkServices.CheckState = CheckState.Unchecked
        ' Subkey names with an "FX:" prefix are part of the path and are read as written.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\MMC\FX:{b05566ad-fe9c-4363-be05-7a4cbb7cb510}", "Restrict_Run", Nothing) = 1 Then ChkSystemInfo.CheckState = CheckState.Checked Else ChkSystemInfo.CheckState = CheckState.Unchecked

        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\MMC\FX:{b05566ac-fe9c-4368-be02-7a4cbb7cbe11}", "Restrict_Run", Nothing) = 1 Then ChkWinFirewall.CheckState = CheckState.Checked Else ChkWinFirewall.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\MMC\{3CB6973D-3E6F-11D0-95DB-00A024D77700}", "Restrict_Run", Nothing) = 1 Then ChkRemStorageManagement.CheckState = CheckState.Checked Else ChkRemStorageManagement.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\MMC\{23DC5869-BD9F-46fd-AADD-1F869BA64FC3}", "Restrict_Run", Nothing) = 1 Then ChkWirelessMon.CheckState = CheckState.Checked Else ChkWirelessMon.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\MMC\{74246bfc-4c96-11d0-abef-0020af6b0b7a}", "Restrict_Run", Nothing) = 1 Then ChkDeviceManager.CheckState = CheckState.Checked Else ChkDeviceManager.CheckState = CheckState.Unchecked
        ' NetworkProjector's Restrict_Run is read from its own policy key rather than under MMC.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\NetworkProjector", "Restrict_Run", Nothing) = 1 Then ChkTurnOffNetworkProjector.CheckState = CheckState.Checked Else ChkTurnOffNetworkProjector.CheckState = CheckState.Unchecked
        ' These three lines repeat earlier reads of NoDispCPL, NoDispAppearancePage and
        ' NoDispScrSavPage into the same boxes. Since they run later, their results are the ones
        ' that remain.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System", "NoDispCPL", Nothing) = 1 Then ChkRemoveDisplayCP.CheckState = CheckState.Checked Else ChkRemoveDisplayCP.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System", "NoDispAppearancePage", Nothing) = 1 Then ChkHideAppearanceTab.CheckState = CheckState.Checked Else ChkHideAppearanceTab.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System", "NoDispScrSavPage", Nothing) = 1 Then ChkHideScreenSaverTab.CheckState = CheckState.Checked Else ChkHideScreenSaverTab.CheckState = CheckState.Unchecked
        ' Reads NoChangingWallPaper from the System policy key into ChkPreventWallpaperChager,
        ' separately from the ActiveDesktop read that set ChkNoChangingWallPaper.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System", "NoChangingWallPaper", Nothing) = 1 Then ChkPreventWallpaperChager.CheckState = CheckState.Checked Else ChkPreventWallpaperChager.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System", "NC_LanProperties", Nothing) = 1 Then ChkProhibitAccessPropLan.CheckState = CheckState.Checked Else ChkProhibitAccessPropLan.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System", "NoAddPrinter", Nothing) = 1 Then ChkPreventAddPrinter.CheckState = CheckState.Checked Else ChkPreventAddPrinter.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System", "NoDeletePrinter", Nothing) = 1 Then ChkPreventDelPrinter.CheckState = CheckState.Checked Else ChkPreventDelPrinter.CheckState = CheckState.Unchecked
        ' The value name contains a space, "Downlevel Browse", and is read exactly as written.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System", "Downlevel Browse", Nothing) = 1 Then ChkPreventBrowseNetworkForPrinter.CheckState = CheckState.Checked Else ChkPreventBrowseNetworkForPrinter.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\Control Panel", "DisableDeleteBrowsingHistory", Nothing) = 1 Then ChkPreventDeltemp.CheckState = CheckState.Checked Else ChkPreventDeltemp.CheckState = CheckState.Unchecked
        ' Start_ShowRun lives under Explorer\Advanced rather than a policy key, yet follows the
        ' same rule: 1 checks, and everything else clears.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "Start_ShowRun", Nothing) = 1 Then ChkAddRun.CheckState = CheckState.Checked Else ChkAddRun.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "ClearRecentDocsOnExit", Nothing) = 1 Then ChkClearRecentExit.CheckState = CheckState.Checked Else ChkClearRecentExit.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "ClearRecentProgForNewUserInStartMenu", Nothing) = 1 Then ChkClearRecentForNewUser.CheckState = CheckState.Checked Else ChkClearRecentForNewUser.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoTrayContextMenu", Nothing) = 1 Then ChkRemoveAccessCMtaskbar.CheckState = CheckState.Checked Else ChkRemoveAccessCMtaskbar.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "TaskbarNoAddRemoveToolbar", Nothing) = 1 Then ChkPreventUserAddRemoveToolbar.CheckState = CheckState.Checked Else ChkPreventUserAddRemoveToolbar.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "TaskbarNoResize", Nothing) = 1 Then PreventResizeTaskBar.CheckState = CheckState.Checked Else PreventResizeTaskBar.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "TaskbarNoDragToolbar", Nothing) = 1 Then PreventToolbarArrange.CheckState = CheckState.Checked Else PreventToolbarArrange.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "LockTaskbar", Nothing) = 1 Then ChkLockTaskbar.CheckState = CheckState.Checked Else ChkLockTaskbar.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoDesktop", Nothing) = 1 Then ChkHideandDisableDesktopItem.CheckState = CheckState.Checked Else ChkHideandDisableDesktopItem.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoCloseDragDropBands", Nothing) = 1 Then ChkPreventAddDragDropCloseTaskbarToolbar.CheckState = CheckState.Checked Else ChkPreventAddDragDropCloseTaskbarToolbar.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoMovingBands", Nothing) = 1 Then ChkProhibitAdjustingDesktopToolbar.CheckState = CheckState.Checked Else ChkProhibitAdjustingDesktopToolbar.CheckState = CheckState.Unchecked
        ' Repeat the DisableCMD and DisableRegistryTools reads into the same boxes; the values are
        ' read again, so these assignments are the final ones.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Windows\System", "DisableCMD", Nothing) = 1 Then ChkPreventAccessCMD.CheckState = CheckState.Checked Else ChkPreventAccessCMD.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System", "DisableRegistryTools", Nothing) = 1 Then PreventAccessRegedit.CheckState = CheckState.Checked Else PreventAccessRegedit.CheckState = CheckState.Unchecked
        ' The per-user NoDriveTypeAutoRun must be exactly 1 to check ChkTurnOffAutoPlay. It is
        ' independent of the machine-wide read that checks ChkDisableAutoplay only at 255.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoDriveTypeAutoRun", Nothing) = 1 Then ChkTurnOffAutoPlay.CheckState = CheckState.Checked Else ChkTurnOffAutoPlay.CheckState = CheckState.Unchecked
        ' This is the last assignment of ChkNotifyAntiVirusForAttachment in the method, so
        ' ScanWithAntiVirus decides its state.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Attachments", "ScanWithAntiVirus", Nothing) = 1 Then ChkNotifyAntiVirusForAttachment.CheckState = CheckState.Checked Else ChkNotifyAntiVirusForAttachment.CheckState = CheckState.Unchecked
        ' Instead of picking an item by index, the combo's Text is set to one of two literal
        ' strings. A NoAutorun of 1 gives the "Do not execute" text, and anything else, including
        ' absence, gives the other.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoAutorun", Nothing) = 1 Then cbAutoRunBehavior.Text = "Do not execute any Autorun commands" Else cbAutoRunBehavior.Text = "Automatically execute autorun commands"
        ' The If/Else clears the box for every value other than 1, and the next line re-checks it
        ' for 2. As a result, 1 and 2 both end checked, and the two lines must keep this order.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "DontSetAutoplayCheckbox", Nothing) = 1 Then ChkAutoplayCheckBoxnotSet.CheckState = CheckState.Checked Else ChkAutoplayCheckBoxnotSet.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "DontSetAutoplayCheckbox", Nothing) = 2 Then ChkAutoplayCheckBoxnotSet.CheckState = CheckState.Checked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoSecurityTab", Nothing) = 1 Then ChkRemoveSecurityTab.CheckState = CheckState.Checked Else ChkRemoveSecurityTab.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoCDBurning", Nothing) = 1 Then ChkRemoveCDBurning.CheckState = CheckState.Checked Else ChkRemoveCDBurning.CheckState = CheckState.Unchecked

        'Windows Media
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\WindowsMediaPlayer", "PreventCDDVDMetadataRetrieval", Nothing) = 1 Then ChkPreventCDDVDMediaInfoRet.CheckState = CheckState.Checked Else ChkPreventCDDVDMediaInfoRet.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\WindowsMediaPlayer", "PreventMusicFileMetadataRetrieval", Nothing) = 1 Then ChkPreventMusicFileMediaInfoRet.CheckState = CheckState.Checked Else ChkPreventMusicFileMediaInfoRet.CheckState = CheckState.Unchecked

        'WindowsDWM
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Windows\DWM", "DisallowAnimations", Nothing) = 1 Then ChkNoWindowAnimations.CheckState = CheckState.Checked Else ChkNoWindowAnimations.CheckState = CheckState.Unchecked
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Windows\DWM", "DisallowComposition", Nothing) = 1 Then ChkDisableDesktopComp.CheckState = CheckState.Checked Else ChkDisableDesktopComp.CheckState = CheckState.Unchecked
        ' Reached only when every read above has completed; there is no path that returns False.
        Return True
    End Function

End Class
