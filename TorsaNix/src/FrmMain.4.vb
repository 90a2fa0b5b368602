Imports TorsaNix.ModMain
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports System.IO
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Public Sub LoadOEMBackupForVoice(ByVal StrFilename As String)
        Dim strFilepath As String
        Dim StrFileContent As String = ""
        Static f As Integer = 0
        strFilepath = StrFilename
        Try
            ' A missing file is not an error: the method returns without touching any Tag.
            If File.Exists(strFilepath) Then
                Dim objReader As New StreamReader(strFilepath)
                Do While objReader.Peek() <> -1
                    StrFileContent = objReader.ReadLine()
                    f += 1
                    If f = 1 Then
                        If StrFileContent = "[OEM INFORMATION]" Then
                        Else
                            f = 0
                            objReader.Close()
                            Exit Sub
                        End If

                    ElseIf f = 2 Then
                        ' The logo path is kept only if that file exists now; otherwise the Tag is
                        ' cleared to an empty string, so a stale path from an earlier load does
                        ' not survive.
                        If IO.File.Exists(StrFileContent.Trim) Then
                            Try
                                Me.PictOEMlogo.Tag = StrFileContent.Trim
                            Catch ex As Exception
                                MessageBox.Show("Error: " & ex.Message, "Winbubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End Try
                        Else
                            Me.PictOEMlogo.Tag = ""
                        End If
                    ElseIf f = 3 Then
                        Me.Label1.Tag = StrFileContent
                    ElseIf f = 4 Then
                        Me.Label3.Tag = StrFileContent
                    ElseIf f = 5 Then
                        Me.Label5.Tag = StrFileContent
                    ElseIf f = 6 Then
                        Me.Label7.Tag = StrFileContent
                    ElseIf f = 7 Then
                        Me.Label9.Tag = StrFileContent
                    ElseIf f = 8 Then

                    End If
                Loop

                ' Reached only after every line has been read, so the counter is reset for the
                ' next call.
                f = 0
                objReader.Close()
            Else

            End If
        Catch ex As Exception
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical, "WinBubble")
        End Try

    End Sub

    ''' <summary>
    ''' Deletes every value under the AttachmentExecute subkey for the class ID in the path, after
    ''' the user confirms with Yes.
    ''' </summary>
    Private Sub BtnResetFolderDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnResetFolderDownload.Click
        Try
            If MessageBox.Show("This will Reset All File Download Dialog Box in All Types of File. Do you want to Continue?", "WinBubble", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                ' The key is opened writable because values are deleted from it. If the key does
                ' not exist, OpenSubKey returns Nothing, the loop throws, and the empty Catch
                ' means nothing happens.
                Dim regKey As RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\Shell\AttachmentExecute\{0002DF01-0000-0000-C000-000000000046}", True)
                ' GetValueNames returns a snapshot array, so deleting values inside the loop does
                ' not disturb the enumeration.
                For Each valueName As String In regKey.GetValueNames
                    If Not (valueName Is Nothing) Then
                        ' The False argument means a value that is already gone raises no
                        ' exception.
                        regKey.DeleteValue(valueName, False)
                    End If
                Next
                regKey.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns the text after "IconResource=" on the first line that starts with it, for example
    ''' "IconResource=C:\x.dll,3" gives "C:\x.dll,3". A missing file, no matching line or a read
    ''' error all give an empty string.
    ''' </summary>
    Public Function OpenINIFileIcon(ByVal StrFilename As String) As String
        Dim strFilepath As String
        Dim StrFileContent As String = ""
        Static f As Integer = 0
        strFilepath = StrFilename
        Try
            If File.Exists(strFilepath) Then
                Dim objReader As New StreamReader(strFilepath)

                Do While objReader.Peek() <> -1
                    StrFileContent = objReader.ReadLine()
                    f += 1
                    ' The prefix check is case-sensitive and must begin at column 1, so an
                    ' indented or lowercase key is not matched.
                    If Mid(StrFileContent, 1, 13) = "IconResource=" Then
                        ' Setting the function name and then leaving with Exit Function returns
                        ' this value directly, skipping the final empty assignment below.
                        OpenINIFileIcon = Mid(StrFileContent, 14)
                        objReader.Close()
                        Exit Function
                    Else
                        OpenINIFileIcon = ""
                    End If
                Loop

                f = 0
                objReader.Close()
            Else

            End If
        Catch ex As Exception
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical, "WinBubble")
        End Try
        ' Reached when no line matched or the file was absent, so it overrides any value left over
        ' from the loop.
        OpenINIFileIcon = ""
    End Function

    ''' <summary>
    ''' Shows the icon for the drive chosen in the combo box. The first character of the text is the
    ''' drive letter and the first two are the root such as "C:". A custom DefaultIcon under the
    ''' Explorer.exe Drives key wins; otherwise a stock imageres.dll icon is picked by drive type.
    ''' The volume label is then filled in.
    ''' </summary>
    Private Sub CbDriveIcon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbDriveIcon.SelectedIndexChanged
        Dim StrIconFile As String = ""
        Dim IntIconIndex As Integer = 0
        Dim IHandle As Integer = 0
        ' A custom icon exists when the default value of that Drives\<letter>\DefaultIcon key is
        ' present.
        If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Applications\Explorer.exe\Drives\" & Mid(CbDriveIcon.Text, 1, 1) & "\DefaultIcon", Nothing, Nothing) IsNot Nothing Then
            StrIconFile = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Applications\Explorer.exe\Drives\" & Mid(CbDriveIcon.Text, 1, 1) & "\DefaultIcon", Nothing, Nothing)
            ' The value has the form "path,index". Example: "C:\icons\d.ico,2" has its comma at
            ' 15, so the index is Mid from 16, which is 2, and the path is Mid(1,14), which is
            ' "C:\icons\d.ico".
            If InStr(StrIconFile, ",", CompareMethod.Text) > 0 Then
                ' With no comma, the whole string is the path and index 0 is used.
                IntIconIndex = Mid(StrIconFile, CInt(Val(InStr(StrIconFile, ",", CompareMethod.Text) + 1)))
                StrIconFile = Mid(StrIconFile, 1, InStr(StrIconFile, ",", CompareMethod.Text) - 1)
            Else
                IntIconIndex = 0
            End If
            ' A handle of 0 means no icon could be extracted, and the current picture is left as
            ' it is.
            IHandle = ExtractIcon(Me.Handle.ToInt32, StrIconFile, IntIconIndex)
            If IHandle > 0 Then
                Using Ico As Icon = Icon.FromHandle(New System.IntPtr(IHandle))
                    Me.PctIcon4.Image = Ico.ToBitmap
                End Using
                DestroyIcon(New System.IntPtr(IHandle))
            End If
        Else

            ' In the Win32 GetDriveType convention, 3 is a fixed disk, 5 a CD-ROM, 2 a removable
            ' drive and 4 a network drive. Any other code leaves IHandle at 0, so the picture does
            ' not change.
            If GetDriveType(Mid(CbDriveIcon.Text, 1, 2)) = 3 Then
                IHandle = ExtractIcon(Me.Handle.ToInt32, Environment.GetFolderPath(System.Environment.SpecialFolder.System) & "\imageres.dll", 30)
            ElseIf GetDriveType(Mid(CbDriveIcon.Text, 1, 2)) = 5 Then
                IHandle = ExtractIcon(Me.Handle.ToInt32, Environment.GetFolderPath(System.Environment.SpecialFolder.System) & "\imageres.dll", 139)
            ElseIf GetDriveType(Mid(CbDriveIcon.Text, 1, 2)) = 2 Then
                IHandle = ExtractIcon(Me.Handle.ToInt32, Environment.GetFolderPath(System.Environment.SpecialFolder.System) & "\imageres.dll", 29)
            ElseIf GetDriveType(Mid(CbDriveIcon.Text, 1, 2)) = 4 Then
                IHandle = ExtractIcon(Me.Handle.ToInt32, Environment.GetFolderPath(System.Environment.SpecialFolder.System) & "\imageres.dll", 27)
            End If
            If IHandle > 0 Then
                Using Ico As Icon = Icon.FromHandle(New System.IntPtr(IHandle))
                    Me.PctIcon4.Image = Ico.ToBitmap
                End Using
                DestroyIcon(New System.IntPtr(IHandle))
            End If
        End If
        'PctIcon4
        lblVolLabel.Text = FileSystem.Dir(Mid(CbDriveIcon.Text, 1, 2), vbVolume)
    End Sub


    ''' <summary>
    ''' Runs on the worker thread. The string passed to RunWorkerAsync chooses the job: "download",
    ''' "pictures" or "restorepoint". Any other argument does nothing.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        If e.Argument.ToString = "download" Then
            ' DateDiff is positive while the fixed cutoff day still lies ahead of today. Until
            ' then the download branch does nothing.
            If DateDiff(DateInterval.Day, Now, #3/4/2010#) > 0 Then

            Else
                ' A download is tried only when a connection is reported. The result of Download
                ' is not acted on.
                If IsConnectionAvailable() = True Then
                    Application.DoEvents()
                    If Download() = True Then

                    End If
                End If
            End If

        ElseIf e.Argument.ToString = "pictures" Then
            ' First pass: JpegFiles is called with mode 0 over the regional and themed wallpaper
            ' folders.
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
            ' imgcc is reset to zero between the two passes, so the mode 1 pass over the same
            ' eleven folders starts again from 0.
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
        ElseIf e.Argument.ToString = "restorepoint" Then
            ' The restore point is created with a fixed description string.
            CreateRestorePoint("WinBubble System Restore Point")
        End If
    End Sub

    Private Sub SpeakContextMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeakContextMenu.Click

    End Sub

    ''' <summary>
    ''' Label1, Label3, Label5, Label7 and Label9 all reload the OEM backup from the program folder,
    ''' but only while speech is enabled. Errors that escape are swallowed here; read errors inside
    ''' the loader show their own message.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        Try
            If ChkSpeech.CheckState = CheckState.Checked Then
                LoadOEMBackupForVoice(AppDomain.CurrentDomain.BaseDirectory & "OEMbackup.ini")
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        Try
            If ChkSpeech.CheckState = CheckState.Checked Then

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click
        Try
            If ChkSpeech.CheckState = CheckState.Checked Then

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' FileMode.Create empties the file or creates it. The "[Settings]: &lt;value&gt;" line is
    ''' written only while ChkSpeech is checked. When it is unchecked, the file ends up empty, so
    ''' the "0" passed by ChkSpeech_Click is never written and OpenSetting returns an empty string.
    ''' </summary>
    Public Sub SaveSetting(ByVal Sfilename As String, Optional ByVal strSettings As String = "0")
        Dim strFilepath As String
        strFilepath = Sfilename
        Try
            ' If the folder does not exist or access is denied, the constructor throws and the
            ' user sees an error box; the file is left unchanged.
            Dim LFileStream As New FileStream(strFilepath, FileMode.Create, FileAccess.ReadWrite)
            Dim streamWriter As New StreamWriter(LFileStream)
            If ChkSpeech.CheckState = CheckState.Checked Then
                streamWriter.WriteLine("[Settings]: " & strSettings)
            End If
            streamWriter.Flush()
            LFileStream.Seek(0, SeekOrigin.Begin)
            streamWriter.Close()
            LFileStream.Close()
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub
    ''' <summary>
    ''' Reads only the first line of the file. If it starts with "[Settings]: ", the rest is
    ''' returned, so "[Settings]: 1" gives "1". A missing file or a different first line gives an
    ''' empty string, and a read error gives Nothing after an error box.
    ''' </summary>
    Public Function OpenSetting(ByVal StrFilename As String) As String
        Dim strFilepath As String
        Dim StrFileContent As String
        Dim StrSetting As String
        Static f As Integer = 0

        strFilepath = StrFilename
        StrSetting = ""
        Try
            If File.Exists(strFilepath) Then
                Dim objReader As New StreamReader(strFilepath)

                Do While objReader.Peek() <> -1
                    StrFileContent = objReader.ReadLine()
                    f += 1
                    If f = 1 Then
                        ' The 12-character prefix includes the trailing space. The value therefore
                        ' starts at character 13.
                        If Mid(StrFileContent, 1, 12) = "[Settings]: " Then
                            StrSetting = Mid(StrFileContent, 13)
                            objReader.Close()
                            Exit Do
                        Else
                            StrSetting = ""
                        End If
                    End If
                Loop
                f = 0
                objReader.Close()
            Else

            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try

        Return StrSetting
    End Function

    ''' <summary>
    ''' At Click time the CheckBox has already toggled, so CheckState holds the new state. ChkSpeech
    ''' is also in the shared handler list of ChkAeroOff_Click, so it is highlighted yellow as well.
    ''' </summary>
    Private Sub ChkSpeech_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSpeech.Click 'Speech Feature
        If ChkSpeech.CheckState = CheckState.Checked Then
            SaveSetting(AppDomain.CurrentDomain.BaseDirectory & "tools\voice.ini", "1")
        Else
            SaveSetting(AppDomain.CurrentDomain.BaseDirectory & "tools\voice.ini", "0")
        End If
    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        Try
            If ChkSpeech.CheckState = CheckState.Checked Then
                LoadOEMBackupForVoice(AppDomain.CurrentDomain.BaseDirectory & "OEMbackup.ini")
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        Try
            If ChkSpeech.CheckState = CheckState.Checked Then
                LoadOEMBackupForVoice(AppDomain.CurrentDomain.BaseDirectory & "OEMbackup.ini")
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click
        Try
            If ChkSpeech.CheckState = CheckState.Checked Then
                LoadOEMBackupForVoice(AppDomain.CurrentDomain.BaseDirectory & "OEMbackup.ini")
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click
        Try
            If ChkSpeech.CheckState = CheckState.Checked Then
                LoadOEMBackupForVoice(AppDomain.CurrentDomain.BaseDirectory & "OEMbackup.ini")
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shared Click handler for the tweak checkboxes. It marks the clicked control as changed with
    ''' a yellow back color and flags the Apply button as pending with a yellow back and red text,
    ''' enabling it (the designer starts it disabled).
    ''' </summary>
    Private Sub ChkAeroOff_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkWinbubble.Click, ChkSpeedStartMenu.Click, ChkRemoveArrow.Click, ChkIEDesktop.Click, ChkAeroOff.Click, ChkAeroOn.Click, ChkBlackBack.Click, ChkShadowBubbles.Click, ChkNoDrives.Click, ChkDisableG.Click, ChkDisableF.Click, ChkDisableA.Click, ChkDisableH.Click, ChkSpeedupSearch3.Click, ChkSpeedupSearch2.Click, ChkNoClose.Click, ChkNoFileNew.Click, ChkNoSecurityTab.Click, ChkNoFav.Click, ChkNoGeneralTab.Click, ChkNoViewSource.Click, ChkNoOptions.Click, ChkNoFileSaveAs.Click, ChkNoDownload.Click, ChkNoFileOpen.Click, ChkNoRightClick.Click, ChkNoAdvancedTab.Click, ChkNoProgramsTab.Click, ChkNoConnectionsTab.Click, ChkNoContentTab.Click, ChkNoPrivacyTab.Click, ChkCompIcon.Click, ChkVistaBuild.Click, ChkDontDisplayLastUsername.Click, ChkNoDisplayProperties.Click, ChkDisableControlPanel.Click, ChkDisableAutoplay.Click, ChkEncryptDecrypt.Click, ChkNoRun.Click, ChkDisableUAC.Click, ChkDisableTaskManager.Click, ChkRemoveFolderOption.Click, ChkRemoveNew.Click, ChkNetworkIcon.Click, ChkPublicFolder.Click, ChkControlPanel.Click, ChkUsernameFolder.Click, ChkStandardusers.Click, ChkDisableUSB.Click, ChkDisableUSBWrite.Click, ChkTimeServices.Click, ChkClearPageFile.Click, ChkIncreaseIEConn.Click, ChkNTFS2.Click, ChkNTFS1.Click, ChkNotepad.Click, ChkMonOff.Click, chkShowLetterFirst.Click, ChkRemoveDriveLetter.Click, ChkNoLowDiskSpChecks.Click, ChkDisableBallonTips.Click, ChkDisableFailedDNSCaching.Click, ChkDisableMobilityCenter.Click, ChkDisableTaskbarThumbnail.Click, ChkDisableSidebar.Click, ChkNoWinKey.Click, ChkPwdScreensaver.Click, ChkDisallowFlip3D.Click, ChkMapNetworkDriveRemove.Click, ChkNoChangingWallPaper.Click, ChkDisableHomepage.Click, ChkDisableLanSettings.Click, ChkStartSearch.Click, ChkEject.Click, ChkTakeOwn2.Click, ChkRestorePoint.Click, ChkCurrentUserOwnership.Click, ChkSafelyRemoveHardware.Click, ChkSpeech.Click, ChkHideFile.Click, ChkHideFolder.Click, ChkPreventDeltemp.Click, ChkFolderOptions.Click, ChkUser.Click, PreventToolbarArrange.Click, ChkPreventUserAddRemoveToolbar.Click, ChkAddRun.Click, ChkRemoveAccessCMtaskbar.Click, ChkLockTaskbar.Click, ChkClearRecentForNewUser.Click, ChkClearRecentExit.Click, HideSettingstab.Click, ChkHideScreenSaverTab.Click, ChkHideDesktopTab.Click, ChkHideAppearanceTab.Click, ChkRemoveDisplayCP.Click, PreventResizeTaskBar.Click, ChkPreventWallpaperChager.Click, ChkPreventAddPrinter.Click, ChkRemovePrinterIcon.Click, ChkPreventDelPrinter.Click, ChkPreventBrowseNetworkForPrinter.Click, PreventAccessRegedit.Click, ChkPreventAccessCMD.Click, ChkProhibitAccessPropLan.Click, ChkProhibitAdjustingDesktopToolbar.Click, ChkPreventAddDragDropCloseTaskbarToolbar.Click, ChkHideandDisableDesktopItem.Click, ChkRemoveLogOff.Click, ChkRemoveTaskMgr.Click, ChkRemoveLockComp.Click, ChkRemovePWDchange.Click, chkPwdResume.Click, ChkFloppydenyWriteAccess.Click, ChkFloppydenyReadAccess.Click, ChkCDDVDdenywriteAccess.Click, ChkCDDVDdenyReadAccess.Click, ChkRemovabledenyReadAccess.Click, ChkRemovabledenyWriteAccess.Click, ChkWPDdenyWriteAccess.Click, ChkWPDdenyReadAccess.Click, ChkNotifyAntiVirusForAttachment.Click, ChkAutoplayCheckBoxnotSet.Click, ChkTurnOffAutoPlay.Click, ChkNoWindowAnimations.Click, ChkDiskDefrag.Click, ChkDiskManagement.Click, ChkServices.Click, ChkSharedFolders.Click, ChkWirelessMon.Click, ChkRemStorageManagement.Click, ChkWinFirewall.Click, ChkSystemInfo.Click, ChkDeviceManager.Click, ChkTurnOffNetworkProjector.Click, ChkRemoveSecurityTab.Click, ChkPreventAccessDrives.Click, ChkRemoveCDBurning.Click, ChkPreventMusicFileMediaInfoRet.Click, ChkPreventCDDVDMediaInfoRet.Click, ChkRemDiskDenyAll.Click, ChkDisableDesktopComp.Click, ChkHideEmptyDrives.Click, Chk.Click, DisableChkSendTo.Click, chkPromptforcredentials.Click, ChkCtrlAltDel.Click, ChkControlPanelRestrict.Click, ChkSlowAnim.Click, ChkEnableWelcome.Click, ChkDisableC.Click, ChkDisableD.Click, ChkDisableE.Click, ChkEnableClearType.Click, ChkEnableDownloadNotif.Click, ChkHideCommandBar.Click, ChkNoSearchBox.Click, ChkTurnOffPhising.Click, ChkTurnOffPopupBlocker.Click, ChkRecycle.Click, ChkCopyTo.Click, ChkMoveTo.Click, ChkPinTo.Click, ChkTakeOwn.Click, RbConsent.Click, RbCredentials.Click, RbNoprompt.Click
        Dim Cbox As Control
        Cbox = CType(sender, Control)

        ' The color acts as a "changed" marker, so a second click on an already marked control
        ' does not set it again.
        If Cbox.BackColor <> Color.Yellow Then
            Cbox.BackColor = Color.Yellow
            ' Every marked control except ChkRemoveArrow gets the Tag "click"; ChkRemoveArrow
            ' keeps whatever Tag it had.
            If Cbox.Name <> "ChkRemoveArrow" Then Cbox.Tag = "click"
        End If
        ' Clicking any of these controls also forces ChkCompIcon on and colors it red, which sets
        ' it apart from the yellow user marks.
        If Cbox.Name = "ChkAeroOff" Or Cbox.Name = "ChkAeroOn" Or Cbox.Name = "ChkRestorePoint" Or Cbox.Name = "ChkWinbubble" Or Cbox.Name = "ChkRecycle" Or Cbox.Name = "ChkEject" Then
            ChkCompIcon.CheckState = CheckState.Checked
            ChkCompIcon.BackColor = Color.Red
        End If
        BtnApply.BackColor = Color.Yellow
        BtnApply.ForeColor = Color.Red
        BtnApply.Enabled = True
    End Sub

    ''' <summary>
    ''' Yes clears the logo path and shows the placeholder image from the icons folder. Apply is
    ''' enabled only if that image exists. No disables Apply unless other changes are pending.
    ''' </summary>
    Private Sub btnDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If MessageBox.Show("Do you want to remove the OEM Logo? Click NO to Cancel.", "WinBubble", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            TxtLogo.Text = ""
            If IO.File.Exists(Trim(AppDomain.CurrentDomain.BaseDirectory & "icons\nooemlogo.png")) = True Then
                PictOEMlogo.ImageLocation = AppDomain.CurrentDomain.BaseDirectory & "icons\nooemlogo.png"
                BtnApply.Enabled = True
            End If
        Else
            If Not BtnApply.BackColor = Color.Yellow Then BtnApply.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' ChkHideFile and ChkHideFolder are also in the shared list of ChkAeroOff_Click, so a click
    ''' runs both handlers. This one also forces ChkRemoveFolderOption on and marks it yellow.
    ''' </summary>
    Private Sub ChkHideFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkHideFile.Click, ChkHideFolder.Click
        Dim Cbox As Control
        Cbox = CType(sender, Control)
        If Cbox.BackColor <> Color.Yellow Then Cbox.BackColor = Color.Yellow
        ChkRemoveFolderOption.CheckState = CheckState.Checked
        ChkRemoveFolderOption.BackColor = Color.Yellow
    End Sub

    ''' <summary>
    ''' Opens the page in the default browser; any failure to start it is ignored.
    ''' </summary>
    Private Sub LinkLabel12_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel12.LinkClicked
        Try
            System.Diagnostics.Process.Start("http://blog.example/2009/04/regdevelop-not-just-for-programmers-but.html")
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Shows the icon for the typed or chosen extension. HKCR\&lt;ext&gt; gives the ProgID, and
    ''' &lt;ProgID&gt;\DefaultIcon gives "path,index". Nothing happens if the extension key has no
    ''' default value.
    ''' </summary>
    Private Sub cbFiletype_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFiletype.SelectedIndexChanged, cbFiletype.TextUpdate
        If cbFiletype.Text Is Nothing Then Exit Sub
        TxtSetCopy2.Visible = False
        If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\" & cbFiletype.Text, Nothing, Nothing) IsNot Nothing Then
            Dim StrIconFile As String = ""
            Dim IntIconIndex As Integer = 0
            Dim IHandle As Integer
            If cbFiletype.Text Is Nothing Then cbFiletype.Text = ".txt"
            If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\" & cbFiletype.Text, Nothing, Nothing) IsNot Nothing Then
                ' Two lookups: the extension's default value is the ProgID, and that ProgID's
                ' DefaultIcon default value is the icon location.
                StrIconFile = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\" + My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\" & cbFiletype.Text.Trim, Nothing, Nothing) + "\DefaultIcon", Nothing, Nothing)
                ' Example: "\"c:\tools\a.dll\",3" has its comma at 17, so the index is 3 and the
                ' path is Mid(1,16). The quotes are then stripped, giving c:\tools\a.dll.
                If InStr(StrIconFile, ",", CompareMethod.Text) > 0 Then
                    IntIconIndex = Mid(StrIconFile, CInt(Val(InStr(StrIconFile, ",", CompareMethod.Text) + 1)))
                    StrIconFile = Mid(StrIconFile, 1, InStr(StrIconFile, ",", CompareMethod.Text) - 1)
                    StrIconFile = StrIconFile.Replace(Chr(34), "")
                    ' Replace is case-sensitive, so it handles only the lowercase forms
                    ' "%systemroot%\system32" and "%programfiles%"; any remaining environment
                    ' variables are then expanded in any case, only when the value contains a comma.
                    StrIconFile = StrIconFile.Replace("%SystemRoot%\System32".ToLower, Environment.GetFolderPath(System.Environment.SpecialFolder.System).ToLower)
                    StrIconFile = StrIconFile.Replace("%ProgramFiles%".ToLower, Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles).ToLower)
                    StrIconFile = Environment.ExpandEnvironmentVariables(StrIconFile)
                Else
                    IntIconIndex = 0
                End If
                ' An unexpanded or unreadable path gives a handle of 0, so the picture is left as
                ' it is; only a failed bitmap conversion shows the error box.
                IHandle = ExtractIcon(Me.Handle.ToInt32, StrIconFile, IntIconIndex)
                If IHandle > 0 Then
                    Try
                        Using Ico As Icon = Icon.FromHandle(New System.IntPtr(IHandle))
                            Me.PictureBox1.Image = Ico.ToBitmap
                        End Using
                    Catch ex As Exception
                        MessageBox.Show("Error: " & StrIconFile, "WinBubbles", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                    DestroyIcon(New System.IntPtr(IHandle))
                End If
                ' The label always shows the parsed "path,index", even when no icon was extracted.
                lblFtypeicon.Text = StrIconFile & "," & IntIconIndex.ToString
            End If
            IHandle = 0
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Lists the context-menu verbs, which are the subkeys of &lt;ProgID&gt;\shell, for the
    ''' extension in CbFileType2. It runs on every key press, text change and selection. It first
    ''' re-enables the add-entry controls and resets the special-location buttons to black text.
    ''' </summary>
    Private Sub CbFileType2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbFileType2.SelectedIndexChanged, CbFileType2.TextUpdate, CbFileType2.KeyDown
        Try
            Me.BtnAddContext.Visible = True
            Me.TxtAddEntry.Enabled = True
            Me.TxtCommand.Enabled = True
            Me.TxtContextMenuIcon.Enabled = True
            Me.BtnBrowseContext.Enabled = True
            Me.BtnCMIconBrowse.Enabled = True
            BtnContextComp.ForeColor = Color.Black
            Me.BtnContextCP.ForeColor = Color.Black
            Me.BtnContextDisk.ForeColor = Color.Black
            Me.BtnContextInternet.ForeColor = Color.Black
            Me.BtnContextNetwork.ForeColor = Color.Black
            Me.BtnContextStartMenu.ForeColor = Color.Black
            Me.BtnContextExplorerAllfiles.ForeColor = Color.Black
            Me.BtnContextDesktop.ForeColor = Color.Black
            ' Opened writable, so missing rights raise an exception that ends in the message box.
            ' An unknown extension gives a Nothing ProgID, which concatenates to just "\shell".
            Dim RegistryVar4 As RegistryKey = My.Computer.Registry.ClassesRoot.OpenSubKey(My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\" & Me.CbFileType2.Text, Nothing, Nothing) + "\shell", True)
            Me.LstContextMenu.Items.Clear()

            ' Tag "individual" marks the list as holding one file type's verbs rather than a
            ' special location's. An unknown extension clears the list and hides Open With.
            If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\" & Me.CbFileType2.Text, Nothing, Nothing) IsNot Nothing Then
                Me.LstContextMenu.Tag = "individual"
            Else

                LstContextMenu.Items.Clear()
                BtnOpenWith.Visible = False
                Exit Sub
            End If
            Me.LstContextMenu.Items.Clear()
            ' A known ProgID without a shell subkey leaves the list empty and hides Open With.
            If RegistryVar4 Is Nothing Then
                BtnOpenWith.Visible = False
                Exit Sub
            End If

            Dim strSubkey As String = ""
            ' Each subkey name is a verb, added in registry order.
            For Each strSubkey In RegistryVar4.GetSubKeyNames
                Me.LstContextMenu.Items.Add(strSubkey)
            Next
            ' Shows the registry path being listed, relative to HKEY_CLASSES_ROOT. Open With
            ' becomes visible only on this success path.
            Me.lblSettings.Text = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\" & Me.CbFileType2.Text, Nothing, Nothing) + "\shell"
            strSubkey = ""
            BtnOpenWith.Visible = True
            RegistryVar4.Close()
            RegistryVar4 = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.Message, "WinBubbles Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


End Class
