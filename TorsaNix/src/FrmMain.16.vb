' Part of the main form: handlers and helpers that read small text files into control Tags and a
' speech setting, show icons for drives and file types from registry DefaultIcon values, clear
' per-user download prompt values, list shell verbs, and mark tweak checkboxes as pending. The
' line readers LoadOEMBackupForVoice, OpenINIFileIcon and OpenSetting each keep a Static line
' counter that survives between calls and goes back to zero once a whole file has been read.
' SaveSetting and OpenSetting share a one-line "[Settings]: value" format. The tweak checkboxes
' and the OEM logo removal share one convention: a yellow BtnApply background means changes are
' pending. Icon display always extracts a handle, copies it to a bitmap, then destroys the handle.
Imports System.Security
Imports System.Security.Permissions
Imports System.IO
Imports System.IO.Ports

Imports Microsoft.Win32
Imports System.Management
Imports System.DirectoryServices
Imports System.ComponentModel

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Public Sub LoadOEMBackupForVoice(ByVal StrFilename As String)

        Dim strinfo As String = ""
        Static AutoNo As Integer = 0
        Dim FileS As System.IO.StreamWriter
        Dim FileR As System.IO.StreamReader
        Dim FILE_NAME As String = StrFilename

        Try
            If System.IO.File.Exists(FILE_NAME) = True Then ' Determine where to send output. 
                FileR = New System.IO.StreamReader(FILE_NAME)
                Do While FileR.Peek <> -1

                    strinfo = FileR.ReadLine()
                    AutoNo = AutoNo + 1
                    If AutoNo = 1 Then
                        If strinfo = "[OEM INFORMATION]" Then
                        Else
                            AutoNo = 0
                            FileR.Close()
                            Exit Sub
                        End If

                    ElseIf AutoNo = 2 Then
                        If System.IO.File.Exists(strinfo.Trim) Then
                            Try

                                PictOEMlogo.Tag = strinfo.Trim
                            Catch x As Exception
                                MessageBox.Show("Error: " & x.Message, "Winbubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End Try
                        Else
                            PictOEMlogo.Tag = ""
                        End If

                    ElseIf AutoNo = 3 Then
                        Label1.Tag = strinfo
                    ElseIf AutoNo = 4 Then
                        Label3.Tag = strinfo
                    ElseIf AutoNo = 5 Then
                        Label5.Tag = strinfo
                    ElseIf AutoNo = 6 Then
                        Label7.Tag = strinfo
                    ElseIf AutoNo = 7 Then
                        Label9.Tag = strinfo
                    ElseIf AutoNo = 8 Then
                    End If


                Loop ' Terminate and close.
                AutoNo = 0
                FileR.Close()
            Else

            End If
        Catch ex As Exception
            MsgBox("Error: " + ex.Message, MsgBoxStyle.Critical, "WinBubble")
        End Try
    End Sub
    ''' <summary>
    ''' After a Yes, deletes every value under the current user's AttachmentExecute subkey for the
    ''' shown class identifier and leaves the key itself in place. If the key is absent, OpenSubKey
    ''' returns Nothing, the loop throws, and the empty Catch ends the handler without a message.
    ''' </summary>
    Private Sub BtnResetFolderDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnResetFolderDownload.Click
        Try
            If MessageBox.Show("This will Reset All File Download Dialog Box in All Types of File. Do you want to Continue?", "WinBubble", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                Dim regkey As RegistryKey
                ' Opened writable (second argument True) because DeleteValue needs write access.
                regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\Shell\AttachmentExecute\{0002DF01-0000-0000-C000-000000000046}", True)
                Dim value As String
                For Each value In regkey.GetValueNames 'get value names
                    If value Is Nothing = False Then
                        ' False tells DeleteValue not to throw if the value is already gone.
                        regkey.DeleteValue(value, False)
                    End If
                Next
                regkey.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Returns the text after the first line that starts with "IconResource=". For example,
    ''' "IconResource=C:\a.dll,3" gives "C:\a.dll,3", and the index part is not split off here. A
    ''' missing file, no matching line, or an error (after a message box) all yield an empty string.
    ''' </summary>
    Public Function OpenINIFileIcon(ByVal StrFilename As String) As String
        Dim strinfo As String = ""
        Static AutoNo As Integer = 0
        Dim FileS As System.IO.StreamWriter
        Dim FileR As System.IO.StreamReader
        Dim FILE_NAME As String = StrFilename

        Try
            If System.IO.File.Exists(FILE_NAME) = True Then ' Determine where to send output.

                FileR = New System.IO.StreamReader(FILE_NAME)

                Do While FileR.Peek <> -1
                    strinfo = FileR.ReadLine()
                    AutoNo = AutoNo + 1
                    ' The prefix test is case-sensitive and must start at column 1, so "
                    ' IconResource=" or "iconresource=" does not match.
                    If (Mid(strinfo, 1, 13) = "IconResource=") Then
                        Dim strFullIconpath As String
                        strFullIconpath = Mid(strinfo, 14)
                        FileR.Close()
                        Return strFullIconpath
                    End If

                Loop ' Terminate and close.
                AutoNo = 0
                FileR.Close()

            Else

            End If
        Catch ex As Exception
            MsgBox("Error: " + ex.Message, MsgBoxStyle.Critical, "WinBubble")
        End Try
        Return ""
    End Function
    ''' <summary>
    ''' Shows the icon for the drive whose letter is the first character of the combo text, then
    ''' puts that drive's volume label in lblVolLabel. A per-drive DefaultIcon registry value is
    ''' used when one exists; otherwise a built-in imageres.dll icon is chosen by drive type.
    ''' </summary>
    Private Sub CbDriveIcon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbDriveIcon.SelectedIndexChanged
        Dim defaulticonvolume As String = ""
        Dim icondefaultStr As Integer = 0
        Dim hIconDefault As Integer = 0
        'check icon

        Dim myHandleIcondefault As IntPtr

        If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Applications\Explorer.exe\Drives\" & Mid(CbDriveIcon.Text, 1, 1) & "\DefaultIcon", Nothing, Nothing) Is Nothing = False Then


            defaulticonvolume = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Applications\Explorer.exe\Drives\" & Mid(CbDriveIcon.Text, 1, 1) & "\DefaultIcon", Nothing, Nothing)


            ' Splits "path,index" at the first comma. For "C:\i.dll,5", InStr gives 9, so the
            ' index is Mid from 10 ("5") and the path is the first 8 characters. With no comma,
            ' the whole value is the path and index 0 is used.
            If InStr(defaulticonvolume, ",", CompareMethod.Text) > 0 Then
                icondefaultStr = Mid(defaulticonvolume, Val(InStr(defaulticonvolume, ",", CompareMethod.Text) + 1))
                defaulticonvolume = Mid(defaulticonvolume, 1, InStr(defaulticonvolume, ",", CompareMethod.Text) - 1)

            Else
                icondefaultStr = 0

            End If

            ' A result of zero or less from ExtractIcon is treated as no icon, so the picture box
            ' keeps its previous image.
            myHandleIcondefault = Me.Handle
            hIconDefault = ExtractIcon(myHandleIcondefault.ToInt32, defaulticonvolume, icondefaultStr)
            If hIconDefault > 0 Then
                PctIcon4.Image = Icon.FromHandle(New IntPtr(hIconDefault)).ToBitmap
            End If
        Else
            'No Icon default
            If GetDriveType(Mid(CbDriveIcon.Text, 1, 2)) = DriveTypeA.Fixed_Disk Then
                ' Each of the four drive types gets its own fixed icon index in imageres.dll. Any
                ' other type leaves hIconDefault at zero, so no image is set.
                hIconDefault = ExtractIcon(Me.Handle.ToInt32, Environment.GetFolderPath(System.Environment.SpecialFolder.System) & "\imageres.dll", 30)
            ElseIf GetDriveType(Mid(CbDriveIcon.Text, 1, 2)) = DriveTypeA.Compact_Disc Then
                hIconDefault = ExtractIcon(Me.Handle.ToInt32, Environment.GetFolderPath(System.Environment.SpecialFolder.System) & "\imageres.dll", 139)
            ElseIf GetDriveType(Mid(CbDriveIcon.Text, 1, 2)) = DriveTypeA.Removable_Drive Then
                hIconDefault = ExtractIcon(Me.Handle.ToInt32, Environment.GetFolderPath(System.Environment.SpecialFolder.System) & "\imageres.dll", 29)
            ElseIf GetDriveType(Mid(CbDriveIcon.Text, 1, 2)) = DriveTypeA.Network_Drive Then
                hIconDefault = ExtractIcon(Me.Handle.ToInt32, Environment.GetFolderPath(System.Environment.SpecialFolder.System) & "\imageres.dll", 27)
            End If
            If hIconDefault > 0 Then
                PctIcon4.Image = Icon.FromHandle(New IntPtr(hIconDefault)).ToBitmap
            End If
        End If
        ' ToBitmap produces a separate Bitmap, so the icon handle can be released here without
        ' losing the picture shown.
        If hIconDefault > 0 Then DestroyIcon(New IntPtr(hIconDefault))

        ' Mid(...,1,2) gives text of the form "C:". Dir with the Volume attribute returns that
        ' drive's label.
        lblVolLabel.Text = Dir(Mid(CbDriveIcon.Text, 1, 2), FileAttribute.Volume)
    End Sub

    ''' <summary>
    ''' Runs on the worker thread and picks a job from the argument passed to RunWorkerAsync:
    ''' "download", "pictures" or "restorepoint". Any other argument does nothing.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        If e.Argument.ToString() = "download" Then

            ' DateDiff returns the fixed date minus today in days, so the download branch runs
            ' only on or after that date.
            If DateDiff(DateInterval.Day, Now(), #3/4/2010#) <= 0 Then


                ' The download is tried only when the connection check succeeds, and Download's
                ' result is not acted on.
                If IsConnectionAvailable() = True Then
                    Application.DoEvents()
                    If Download() = True Then
                    End If

                End If
            End If
        ElseIf e.Argument.ToString() = "pictures" Then

            ' Every wallpaper folder is scanned twice, first with 0 and then with 1, in the same
            ' order both times.
            JpegFiles("C:\Windows\Globalization\MCT\MCT-AU\Wallpaper", 0)
            JpegFiles("C:\Windows\Globalization\MCT\MCT-CA\Wallpaper", 0)
            JpegFiles("C:\Windows\Globalization\MCT\MCT-GB\Wallpaper", 0)
            JpegFiles("C:\Windows\Globalization\MCT\MCT-US\Wallpaper", 0)
            JpegFiles("C:\Windows\Globalization\MCT\MCT-ZA\Wallpaper", 0)
            JpegFiles("C:\Windows\Web\Wallpaper\Architecture", 0)
            JpegFiles("C:\Windows\Web\Wallpaper\Scenes", 0)
            JpegFiles("C:\Windows\Web\Wallpaper\Characters", 0)
            JpegFiles("C:\Windows\Web\Wallpaper\Landscapes", 0)
            JpegFiles("C:\Windows\Web\Wallpaper\Nature", 0)
            JpegFiles("C:\Windows\Web\Wallpaper\Windows", 0)

            ' imgcc is reset between the passes, so the second pass starts from zero rather than
            ' from the value the first pass left.
            imgcc = 0
            JpegFiles("C:\Windows\Globalization\MCT\MCT-AU\Wallpaper", 1)
            JpegFiles("C:\Windows\Globalization\MCT\MCT-CA\Wallpaper", 1)
            JpegFiles("C:\Windows\Globalization\MCT\MCT-GB\Wallpaper", 1)
            JpegFiles("C:\Windows\Globalization\MCT\MCT-US\Wallpaper", 1)
            JpegFiles("C:\Windows\Globalization\MCT\MCT-ZA\Wallpaper", 1)
            JpegFiles("C:\Windows\Web\Wallpaper\Architecture", 1)
            JpegFiles("C:\Windows\Web\Wallpaper\Scenes", 1)
            JpegFiles("C:\Windows\Web\Wallpaper\Characters", 1)
            JpegFiles("C:\Windows\Web\Wallpaper\Landscapes", 1)
            JpegFiles("C:\Windows\Web\Wallpaper\Nature", 1)
            JpegFiles("C:\Windows\Web\Wallpaper\Windows", 1)
        ElseIf e.Argument.ToString() = "restorepoint" Then
            ' The restore point is created here on the worker thread, with a fixed description.
            CreateRestorePoint("WinBubble System Restore Point")
        End If
    End Sub

    Private Sub SpeakContextMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeakContextMenu.Click

    End Sub

    ''' <summary>
    ''' Reloads the Tags from OEMbackup.ini in the application folder, only while ChkSpeech is
    ''' checked. Any error is swallowed.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        Try
            If ChkSpeech.CheckState = Windows.Forms.CheckState.Checked Then LoadOEMBackupForVoice(AppDomain.CurrentDomain.BaseDirectory() & "OEMbackup.ini")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click

        Try
            If ChkSpeech.CheckState = Windows.Forms.CheckState.Checked Then

            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click
        Try
            If ChkSpeech.CheckState = Windows.Forms.CheckState.Checked Then

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' FileMode.Create overwrites the file on every call. A "[Settings]: value" line is written
    ''' only while ChkSpeech is checked; otherwise the file is left empty. Errors such as a missing
    ''' folder show a message box.
    ''' </summary>
    Public Sub SaveSetting(ByVal Sfilename As String, Optional strSettings As String = "0")
        Dim FileS As System.IO.StreamWriter
        Dim FILE_NAME As String = Sfilename
        Try
            Dim fs As FileStream = New FileStream(FILE_NAME, FileMode.Create, FileAccess.ReadWrite)

            Dim m_Writer As StreamWriter = New StreamWriter(fs)
            If ChkSpeech.CheckState = CheckState.Checked Then
                m_Writer.WriteLine("[Settings]: " & strSettings)
            End If
            ' Flush pushes buffered text into the stream before the writer and stream are closed.
            m_Writer.Flush()
            fs.Seek(0, SeekOrigin.Begin)
            m_Writer.Close()
            fs.Close()
        Catch ex As Exception ' Set up a generic error trap.
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Reads only the first line, so "[Settings]: 1" gives "1". A first line without that exact
    ''' 12-character prefix, an empty file, or a missing file gives an empty string. An error gives
    ''' Nothing after a message box.
    ''' </summary>
    Public Function OpenSetting(ByVal StrFilename As String) As String
        Static AutoNo As Integer = 0
        Dim strinfo As String
        Dim FileS As System.IO.StreamWriter
        Dim FileR As System.IO.StreamReader
        Dim FILE_NAME As String = StrFilename
        Dim getVoiceStr As String = ""

        Try
            If System.IO.File.Exists(FILE_NAME) = True Then ' Determine where to send output.

                FileR = New System.IO.StreamReader(FILE_NAME)

                Do While FileR.Peek <> -1
                    strinfo = FileR.ReadLine()

                    AutoNo = AutoNo + 1
                    If AutoNo = 1 Then
                        If Mid(strinfo, 1, 12) = "[Settings]: " Then
                            getVoiceStr = Mid(strinfo, 13)
                            FileR.Close()
                            Exit Do
                        Else
                            getVoiceStr = ""
                        End If
                    End If
                Loop ' Terminate and close.
                ' Reached both after Exit Do and after the last line, so the Static counter is
                ' reset after each read that does not throw.
                AutoNo = 0
                FileR.Close()

            Else

            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
        Return getVoiceStr
    End Function


    ''' <summary>
    ''' Click is raised after the checkbox has toggled, so CheckState here is already the new state.
    ''' Checking writes "[Settings]: 1" to tools\voice.ini. Unchecking passes "0", but because the
    ''' box is then unchecked, SaveSetting writes no line and leaves the file empty.
    ''' </summary>
    Private Sub ChkSpeech_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSpeech.Click
        If ChkSpeech.CheckState = Windows.Forms.CheckState.Checked Then
            SaveSetting(AppDomain.CurrentDomain.BaseDirectory & "tools\voice.ini", "1")
        Else
            SaveSetting(AppDomain.CurrentDomain.BaseDirectory & "tools\voice.ini", "0")
        End If

    End Sub
    ''' <summary>
    ''' Same reload as Label1_Click, gated on ChkSpeech in the same way.
    ''' </summary>
    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

        Try
            If ChkSpeech.CheckState = Windows.Forms.CheckState.Checked Then
                LoadOEMBackupForVoice(AppDomain.CurrentDomain.BaseDirectory() & "OEMbackup.ini")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

        Try
            If ChkSpeech.CheckState = Windows.Forms.CheckState.Checked Then
                LoadOEMBackupForVoice(AppDomain.CurrentDomain.BaseDirectory() & "OEMbackup.ini")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click

        Try
            If ChkSpeech.CheckState = Windows.Forms.CheckState.Checked Then
                LoadOEMBackupForVoice(AppDomain.CurrentDomain.BaseDirectory() & "OEMbackup.ini")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click

        Try
            If ChkSpeech.CheckState = Windows.Forms.CheckState.Checked Then
                LoadOEMBackupForVoice(AppDomain.CurrentDomain.BaseDirectory() & "OEMbackup.ini")
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Shared Click handler for the tweak checkboxes. On the first click it marks the control
    ''' yellow and sets its Tag to "click"; ChkRemoveArrow only changes colour. Later clicks leave
    ''' colour and Tag as they are. BtnApply is always turned yellow with red text to mark pending
    ''' changes.
    ''' </summary>
    Private Sub ChkAeroOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkWinbubble.Click, ChkSpeedStartMenu.Click, ChkRemoveArrow.Click, ChkIEDesktop.Click, _
        ChkAeroOff.Click, ChkAeroOn.Click, ChkBlackBack.Click, ChkShadowBubbles.Click, ChkNoDrives.Click, ChkDisableG.Click, ChkDisableF.Click, _
        ChkDisableA.Click, ChkDisableH.Click, ChkSpeedupSearch3.Click, ChkSpeedupSearch2.Click, ChkNoClose.Click, ChkNoFileNew.Click, _
        ChkNoSecurityTab.Click, ChkNoFav.Click, ChkNoGeneralTab.Click, ChkNoViewSource.Click, ChkNoOptions.Click, ChkNoFileSaveAs.Click, _
        ChkNoDownload.Click, ChkNoFileOpen.Click, ChkNoRightClick.Click, ChkNoAdvancedTab.Click, ChkNoProgramsTab.Click, ChkNoConnectionsTab.Click, _
        ChkNoContentTab.Click, ChkNoPrivacyTab.Click, ChkCompIcon.Click, ChkVistaBuild.Click, ChkDontDisplayLastUsername.Click, _
        ChkNoDisplayProperties.Click, ChkDisableControlPanel.Click, ChkDisableAutoplay.Click, ChkEncryptDecrypt.Click, ChkNoRun.Click, _
        ChkDisableUAC.Click, ChkDisableTaskManager.Click, ChkRemoveFolderOption.Click, ChkRemoveNew.Click, ChkNetworkIcon.Click, _
        ChkPublicFolder.Click, ChkControlPanel.Click, ChkUsernameFolder.Click, ChkStandardusers.Click, ChkDisableUSB.Click, _
        ChkDisableUSBWrite.Click, ChkTimeServices.Click, ChkClearPageFile.Click, ChkIncreaseIEConn.Click, ChkNTFS2.Click, ChkNTFS1.Click, _
        ChkNotepad.Click, ChkMonOff.Click, chkShowLetterFirst.Click, ChkRemoveDriveLetter.Click, ChkNoLowDiskSpChecks.Click, _
        ChkDisableBallonTips.Click, ChkDisableFailedDNSCaching.Click, ChkDisableMobilityCenter.Click, ChkDisableTaskbarThumbnail.Click, _
        ChkDisableSidebar.Click, ChkNoWinKey.Click, ChkPwdScreensaver.Click, ChkDisallowFlip3D.Click, ChkMapNetworkDriveRemove.Click, _
        ChkNoChangingWallPaper.Click, ChkDisableHomepage.Click, ChkDisableLanSettings.Click, ChkStartSearch.Click, ChkEject.Click, _
        ChkTakeOwn2.Click, ChkRestorePoint.Click, ChkCurrentUserOwnership.Click, ChkSafelyRemoveHardware.Click, ChkSpeech.Click, _
        ChkHideFile.Click, ChkHideFolder.Click, ChkPreventDeltemp.Click, ChkFolderOptions.Click, ChkUser.Click, PreventToolbarArrange.Click, _
        ChkPreventUserAddRemoveToolbar.Click, ChkAddRun.Click, ChkRemoveAccessCMtaskbar.Click, ChkLockTaskbar.Click, _
        ChkClearRecentForNewUser.Click, ChkClearRecentExit.Click, HideSettingstab.Click, ChkHideScreenSaverTab.Click, ChkHideDesktopTab.Click, _
        ChkHideAppearanceTab.Click, ChkRemoveDisplayCP.Click, PreventResizeTaskBar.Click, ChkPreventWallpaperChager.Click, _
        ChkPreventAddPrinter.Click, ChkRemovePrinterIcon.Click, ChkPreventDelPrinter.Click, ChkPreventBrowseNetworkForPrinter.Click, _
        PreventAccessRegedit.Click, ChkPreventAccessCMD.Click, ChkProhibitAccessPropLan.Click, ChkProhibitAdjustingDesktopToolbar.Click, _
        ChkPreventAddDragDropCloseTaskbarToolbar.Click, ChkHideandDisableDesktopItem.Click, ChkRemoveLogOff.Click, ChkRemoveTaskMgr.Click, _
        ChkRemoveLockComp.Click, ChkRemovePWDchange.Click, chkPwdResume.Click, ChkFloppydenyWriteAccess.Click, ChkFloppydenyReadAccess.Click, _
        ChkCDDVDdenywriteAccess.Click, ChkCDDVDdenyReadAccess.Click, ChkRemovabledenyReadAccess.Click, ChkRemovabledenyWriteAccess.Click, _
        ChkWPDdenyWriteAccess.Click, ChkWPDdenyReadAccess.Click, ChkNotifyAntiVirusForAttachment.Click, ChkAutoplayCheckBoxnotSet.Click, _
        ChkTurnOffAutoPlay.Click, ChkNoWindowAnimations.Click, ChkDiskDefrag.Click, ChkDiskManagement.Click, ChkServices.Click, _
        ChkSharedFolders.Click, ChkWirelessMon.Click, ChkRemStorageManagement.Click, ChkWinFirewall.Click, ChkSystemInfo.Click, _
        ChkDeviceManager.Click, ChkTurnOffNetworkProjector.Click, ChkRemoveSecurityTab.Click, ChkPreventAccessDrives.Click, _
        ChkRemoveCDBurning.Click, ChkPreventMusicFileMediaInfoRet.Click, ChkPreventCDDVDMediaInfoRet.Click, ChkRemDiskDenyAll.Click, _
        ChkDisableDesktopComp.Click, ChkHideEmptyDrives.Click, Chk.Click, DisableChkSendTo.Click, chkPromptforcredentials.Click, _
        ChkCtrlAltDel.Click, ChkControlPanelRestrict.Click
        Dim ctrl As Control
        ctrl = CType(sender, Control)

        If Not ctrl.BackColor = Color.Yellow Then
            ctrl.BackColor = Color.Yellow
            If Not ctrl.Name = "ChkRemoveArrow" Then
                ctrl.Tag = "click"
            End If

        End If
        ' Clicking any of the listed names also forces ChkCompIcon to Checked and colours it red.
        If ctrl.Name = "ChkAeroOff" Or ctrl.Name = "ChkAeroOn" Or ctrl.Name = "ChkRestorePoint" Or ctrl.Name = "ChkWinbubble" Or ctrl.Name = "ChkRecycle" Or ctrl.Name = "ChkEject" Then
            ChkCompIcon.CheckState = CheckState.Checked
            ChkCompIcon.BackColor = Color.Red
        End If
        BtnApply.BackColor = Color.Yellow
        BtnApply.ForeColor = Color.Red

    End Sub
    ''' <summary>
    ''' Yes clears TxtLogo and, if icons\nooemlogo.png exists in the application folder, shows that
    ''' image and enables BtnApply. Without that file, only the text box is cleared.
    ''' </summary>
    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        Dim dialogBackgroundColor As DialogResult
        dialogBackgroundColor = MessageBox.Show("Do you want to remove the OEM Logo? Click NO to Cancel.", "WinBubble", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If dialogBackgroundColor = System.Windows.Forms.DialogResult.Yes Then
            Me.TxtLogo.Text = ""
            If System.IO.File.Exists(Trim(AppDomain.CurrentDomain.BaseDirectory() & "icons\nooemlogo.png")) Then

                PictOEMlogo.ImageLocation = AppDomain.CurrentDomain.BaseDirectory() & "icons\nooemlogo.png"
                Me.BtnApply.Enabled = True

            End If
        Else
            ' Answering No disables BtnApply only when no other changes are pending.
            If Not Me.BtnApply.BackColor = Color.Yellow Then Me.BtnApply.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' For these two boxes this runs alongside the shared handler. Hiding files or folders always
    ''' forces ChkRemoveFolderOption on and yellow, even right after the box was unchecked.
    ''' </summary>
    Private Sub ChkHideFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkHideFile.Click, ChkHideFolder.Click
        Dim ctrl As Control = CType(sender, Control)
        If Not ctrl.BackColor = Color.Yellow Then
            ctrl.BackColor = Color.Yellow
        End If
        ChkRemoveFolderOption.CheckState = CheckState.Checked
        ChkRemoveFolderOption.BackColor = Color.Yellow
    End Sub
    ''' <summary>
    ''' Opens a fixed web page with the default handler, and any failure to start it is ignored.
    ''' </summary>
    Private Sub LinkLabel12_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel12.LinkClicked
        Try
            System.Diagnostics.Process.Start("http://techblog.example/2009/04/regdevelop-not-just-for-programmers-but.html")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Reads the extension's default value under HKEY_CLASSES_ROOT (its file type name), then that
    ''' type's DefaultIcon. It shows the extracted icon in PictureBox1 and writes "path,index" to
    ''' lblFtypeicon. An extension with no default value leaves the display unchanged.
    ''' </summary>
    Private Sub cbFiletype_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFiletype.SelectedIndexChanged, cbFiletype.TextUpdate
        If cbFiletype.Text Is Nothing = True Then Exit Sub
        Me.TxtSetCopy2.Visible = False
        If Registry.GetValue("HKEY_CLASSES_ROOT\" & cbFiletype.Text, Nothing, Nothing) Is Nothing = False Then
            Dim iconStr As String = ""
            Dim StrIcon As Integer = 0
            Dim hIcon As Integer

            If cbFiletype.Text Is Nothing = True Then
                cbFiletype.Text = ".txt"
            End If
            If Registry.GetValue("HKEY_CLASSES_ROOT\" & cbFiletype.Text, Nothing, Nothing) Is Nothing = False Then
                ' Two lookups are chained: ".abc" might give a type name such as "abcfile", and
                ' "abcfile\DefaultIcon" then gives the icon string.
                iconStr = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\" & Registry.GetValue("HKEY_CLASSES_ROOT\" & cbFiletype.Text.Trim, Nothing, Nothing) & "\DefaultIcon", Nothing, Nothing)

                If InStr(iconStr, ",", CompareMethod.Text) > 0 Then

                    ' For "C:\p.exe,-2", the text after the comma, "-2", is converted implicitly
                    ' to the Integer -2.
                    StrIcon = Mid(iconStr, Val(InStr(iconStr, ",", CompareMethod.Text) + 1))


                    iconStr = Mid(iconStr, 1, InStr(iconStr, ",", CompareMethod.Text) - 1)

                    ' Quotes are stripped and tokens expanded only when the value contains a
                    ' comma. The tokens are matched without regard to case.
                    iconStr = iconStr.Replace(Chr(34), "")
                    ' Example: "%ProgramFiles%\App\a.exe" becomes the Program Files folder path in
                    ' lower case followed by "\App\a.exe".
                    iconStr = Replace(iconStr, "%SystemRoot%\System32", Environment.GetFolderPath(System.Environment.SpecialFolder.System).ToLower, , , CompareMethod.Text)
                    iconStr = Replace(iconStr, "%ProgramFiles%", Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles).ToLower, , , CompareMethod.Text)
                Else
                    StrIcon = 0
                End If


                Dim myHandleIcon As IntPtr

                myHandleIcon = Me.Handle
                hIcon = ExtractIcon(myHandleIcon.ToInt32, iconStr, StrIcon)
                ' Only a positive handle is drawn. A failed bitmap conversion shows the path in a
                ' message box instead of the icon.
                If hIcon > 0 Then
                    Try
                        Me.PictureBox1.Image = Icon.FromHandle(New IntPtr(hIcon)).ToBitmap
                    Catch ex As Exception
                        MessageBox.Show("Error: " & iconStr, "WinBubbles", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End Try

                End If
                If hIcon > 0 Then DestroyIcon(New IntPtr(hIcon))
                ' Written even when no icon was found, so the label always shows what was looked
                ' up, for example "C:\p.exe,0" when the value had no comma.
                Me.lblFtypeicon.Text = iconStr & "," & StrIcon.ToString


            End If

            hIcon = 0
        End If

    End Sub
    ''' <summary>
    ''' Enables the context-menu editing controls and resets the BtnContext buttons' text to black.
    ''' It then lists every subkey of "&lt;type&gt;\shell" in LstContextMenu for the extension typed
    ''' or chosen in CbFileType2. If the extension has no type name or no shell key, the list stays
    ''' empty and BtnOpenWith is hidden. Otherwise BtnOpenWith is shown and lblSettings shows the
    ''' key path.
    ''' </summary>
    Private Sub CbFileType2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbFileType2.KeyDown, CbFileType2.TextUpdate, CbFileType2.SelectedIndexChanged
        Try

            BtnAddContext.Visible = True
            Me.TxtAddEntry.Enabled = True
            Me.TxtCommand.Enabled = True
            Me.TxtContextMenuIcon.Enabled = True
            Me.BtnBrowseContext.Enabled = True
            Me.BtnCMIconBrowse.Enabled = True
            Me.BtnContextComp.ForeColor = Color.Black
            Me.BtnContextCP.ForeColor = Color.Black
            Me.BtnContextDisk.ForeColor = Color.Black
            Me.BtnContextInternet.ForeColor = Color.Black
            Me.BtnContextNetwork.ForeColor = Color.Black
            Me.BtnContextStartMenu.ForeColor = Color.Black
            Me.BtnContextExplorerAllfiles.ForeColor = Color.Black
            Me.BtnContextDesktop.ForeColor = Color.Black


            Dim regkeyContext As RegistryKey
            ' The key is opened writable, so a user without write access to it gets an exception
            ' that the Catch below reports.
            regkeyContext = My.Computer.Registry.ClassesRoot.OpenSubKey((Registry.GetValue("HKEY_CLASSES_ROOT\" & CbFileType2.Text, Nothing, Nothing) + "\shell"), True)

            Me.LstContextMenu.Items.Clear()

            If Registry.GetValue("HKEY_CLASSES_ROOT\" & CbFileType2.Text, Nothing, Nothing) Is Nothing = False Then
                ' The Tag is set to "individual" only when the extension maps to a type name.
                LstContextMenu.Tag = "individual"
            Else
                Me.LstContextMenu.Items.Clear()
                BtnOpenWith.Visible = False
                Exit Sub
            End If
            LstContextMenu.Items.Clear()
            If regkeyContext Is Nothing Then
                BtnOpenWith.Visible = False
                Exit Sub

            End If
            Dim StrContext As String = ""
            Dim value As String
            ' Each subkey of shell is one verb, added in the order the registry returns them.
            For Each value In regkeyContext.GetSubKeyNames 'get value names
                StrContext = value
                LstContextMenu.Items.Add(value)


            Next
            Me.lblSettings.Text = (Registry.GetValue("HKEY_CLASSES_ROOT\" & CbFileType2.Text, Nothing, Nothing) + "\shell")

            StrContext = ""

            BtnOpenWith.Visible = True
            regkeyContext.Close()
            regkeyContext = Nothing

        Catch ex As Exception
            ' Any error in this handler, including a denied writable open, is shown as a warning
            ' and the list keeps whatever it had reached.
            MessageBox.Show(ex.Message, "WinBubbles Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

End Class
