Imports Microsoft.Win32
Imports System.IO
Imports System.IO.File

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Integer field kept by the form; nothing in this class reads or writes it.
    ''' </summary>
    Private counter As Integer

    ''' <summary>
    ''' Handles every reset by matching sender against the BtnIcondefaultN buttons. Restore2 = 0
    ''' means a single interactive reset, which shows messages and calls OpenIcon at the end. Any
    ''' other value, as passed by IconRestore2, suppresses most messages and skips OpenIcon.
    ''' Registry branches delete or rewrite a DefaultIcon entry. Folder branches pass a Desktop.ini
    ''' path and a keyword to RestoreDesktopIni.
    ''' </summary>
    Private Sub BtnIcondefault1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs, Optional ByVal Restore2 As Integer = 0) Handles BtnIcondefault1.Click, BtnIcondefault2.Click, BtnIcondefault3.Click, BtnIcondefault4.Click, BtnIcondefault5.Click, BtnIcondefault6.Click, BtnIcondefault7.Click, BtnIcondefault8.Click, BtnIcondefault9.Click, BtnIcondefault10.Click, BtnIcondefault11.Click, BtnIcondefault12.Click, BtnIcondefault13.Click, BtnIcondefault14.Click, BtnIcondefault15.Click, BtnIcondefault16.Click, BtnIcondefault17.Click, BtnIcondefault18.Click
        Try
            If sender Is BtnIcondefault1 Then
                ' With a Nothing value name, GetValue reads the key's default value. It returns
                ' Nothing when the key is absent or has no default value, so that case takes the
                ' Else branch and reports the missing setting.
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Applications\Explorer.exe\Drives\C\DefaultIcon", Nothing, Nothing) IsNot Nothing Then
                    ' DeleteSubKeyTree throws on a missing key, so it runs only after the
                    ' existence check above. It removes DefaultIcon together with any subkeys.
                    My.Computer.Registry.ClassesRoot.DeleteSubKeyTree("Applications\Explorer.exe\Drives\C\DefaultIcon")
                    PctIcon1.Image = Nothing
                    CmdBrowseIcon1.Tag = ""
                Else
                    CmdBrowseIcon1.Tag = ""
                    PctIcon1.Image = Nothing
                    ' The error box appears only in interactive mode; a batch reset of an
                    ' already-default drive stays silent.
                    If Restore2 = 0 Then
                        MessageBox.Show("File not found.", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else

                    End If
                End If
            ElseIf sender Is BtnIcondefault2 Then
                Try
                    ' When the key is missing, GetValue returns Nothing, which differs from the
                    ' string, so SetValue runs and creates the key. Either way the preview and Tag
                    ' end up cleared. Errors here are swallowed by the inner Try rather than
                    ' shown.
                    If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{59031a47-3f72-44a7-89c5-5595fe6b30ee}\DefaultIcon", Nothing, Nothing) <> "%SystemRoot%\system32\imageres.dll,-123" Then
                        My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{59031a47-3f72-44a7-89c5-5595fe6b30ee}\DefaultIcon", Nothing, "%SystemRoot%\system32\imageres.dll,-123")
                        PctIcon2.Image = Nothing
                        CmdBrowseIcon2.Tag = ""
                    Else
                        CmdBrowseIcon2.Tag = ""
                        PctIcon2.Image = Nothing
                    End If
                Catch ex As Exception
                End Try
            ElseIf sender Is BtnIcondefault18 Then
                RestoreDesktopIni(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) + "\Desktop\Desktop.ini", "desktop")
                If Restore2 = 0 Then
                    MessageBox.Show("IMPORTANT: Please Restart your Computer", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else

                End If
                CmdBrowseIcon18.Tag = ""
            ElseIf sender Is BtnIcondefault3 Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Applications\Explorer.exe\Drives\D\DefaultIcon", Nothing, Nothing) IsNot Nothing Then
                    My.Computer.Registry.ClassesRoot.DeleteSubKeyTree("Applications\Explorer.exe\Drives\D\DefaultIcon")
                    PctIcon3.Image = Nothing
                    CmdBrowseIcon3.Tag = ""
                Else
                    CmdBrowseIcon3.Tag = ""
                    PctIcon3.Image = Nothing
                    If Restore2 = 0 Then
                        MessageBox.Show("Settings not Found.", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else

                    End If
                End If
            ElseIf sender Is BtnIcondefault4 Then
                ' A blank or whitespace-only combo text means no drive is chosen. Nothing is
                ' touched in that case, and only interactive mode shows a prompt.
                If Trim(CbDriveIcon.Text) <> "" Then
                    ' Only the first character of the combo text is used as the drive letter. For
                    ' example, "E: Data" gives the key Drives\E\DefaultIcon.
                    If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Applications\Explorer.exe\Drives\" & Mid(CbDriveIcon.Text, 1, 1) & "\DefaultIcon", Nothing, Nothing) IsNot Nothing Then
                        ' A failed delete leaves the preview and Tag as they were, and only
                        ' interactive mode reports it.
                        Try
                            My.Computer.Registry.ClassesRoot.DeleteSubKeyTree("Applications\Explorer.exe\Drives\" & Mid(CbDriveIcon.Text, 1, 1) & "\DefaultIcon")
                            PctIcon4.Image = Nothing
                            CmdBrowseIcon4.Tag = ""
                        Catch ex As Exception
                            If Restore2 = 0 Then
                                MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        End Try
                    Else
                        CmdBrowseIcon4.Tag = ""
                        PctIcon4.Image = Nothing
                        If Restore2 = 0 Then
                            MessageBox.Show("Settings not Found", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Else

                        End If
                    End If
                Else
                    If Restore2 = 0 Then
                        MessageBox.Show("Please select a drive", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else

                    End If
                End If
            ElseIf sender Is BtnIcondefault5 Then
                ' Unlike the Desktop, Videos, Contacts and Downloads branches, the Documents path
                ' comes straight from GetFolderPath with no trimming.
                RestoreDesktopIni(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) + "\Desktop.ini", "documents")
                CmdBrowseIcon5.Tag = ""
                If Restore2 = 0 Then
                    MessageBox.Show("IMPORTANT: Please Restart your Computer", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else

                End If
            ElseIf sender Is BtnIcondefault6 Then
                RestoreDesktopIni(Environment.GetFolderPath(Environment.SpecialFolder.MyPictures) + "\Desktop.ini", "pictures")
                If Restore2 = 0 Then
                    MessageBox.Show("IMPORTANT: Please Restart your Computer", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else

                End If
                CmdBrowseIcon6.Tag = ""
            ElseIf sender Is BtnIcondefault16 Then
                ' The user profile folder, as in the Desktop branch, giving
                ' "<profile>\Videos\Desktop.ini".
                RestoreDesktopIni(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) + "\Videos\Desktop.ini", "movies")
                If Restore2 = 0 Then
                    MessageBox.Show("IMPORTANT: Please Restart your Computer", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else

                End If
                CmdBrowseIcon16.Tag = ""
            ElseIf sender Is BtnIcondefault8 Then
                ' This entry lives under the current user's Explorer CLSID key, so the reset
                ' affects only this user. When the key is already absent, nothing happens, not
                ' even in interactive mode.
                If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\DefaultIcon", Nothing, Nothing) IsNot Nothing Then
                    My.Computer.Registry.CurrentUser.DeleteSubKeyTree("Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\DefaultIcon")
                    CmdBrowseIcon8.Tag = ""
                    PctIcon8.Image = Nothing
                End If
            ElseIf sender Is BtnIcondefault9 Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{21EC2020-3AEA-1069-A2DD-08002B30309D}\DefaultIcon", Nothing, Nothing) IsNot Nothing Then
                    ' The preview and Tag are cleared only if the delete succeeds; a failure
                    ' leaves them as they were and shows no message.
                    Try
                        My.Computer.Registry.ClassesRoot.DeleteSubKeyTree("CLSID\{21EC2020-3AEA-1069-A2DD-08002B30309D}\DefaultIcon")
                        CmdBrowseIcon9.Tag = ""
                        PctIcon9.Image = Nothing
                    Catch ex As Exception

                    End Try


                End If
                ' This second step runs regardless of the DefaultIcon result. It removes the
                ' per-user ForceClassicControlPanel policy value if present.
                If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "ForceClassicControlPanel", Nothing) IsNot Nothing Then
                    Dim regkey As RegistryKey
                    regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", True)
                    ' Passing False makes DeleteValue silent when the value has vanished since the
                    ' check above.
                    regkey.DeleteValue("ForceClassicControlPanel", False)
                    regkey.Close()
                    ' This restart prompt is not gated by Restore2, so it also appears during
                    ' IconRestore2 whenever the value existed.
                    MessageBox.Show("Please restart your computer. Thank you.", "Winbubble 1.77", MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If
            ElseIf sender Is BtnIcondefault10 Then
                If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{F02C1A0D-BE21-4350-88B0-7367FC96EF3C}\DefaultIcon", Nothing, Nothing) IsNot Nothing Then
                    My.Computer.Registry.CurrentUser.DeleteSubKeyTree("Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{F02C1A0D-BE21-4350-88B0-7367FC96EF3C}\DefaultIcon")
                    CmdBrowseIcon10.Tag = ""
                    PctIcon10.Image = Nothing
                End If
            ElseIf sender Is BtnIcondefault11 Then
                ' In Visual Basic a Nothing result compares equal to "", so the reset is skipped
                ' when the "Empty" value is absent or empty. It runs only when some icon is set.
                If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{645FF040-5081-101B-9F08-00AA002F954E}\DefaultIcon", "Empty", Nothing) <> "" Then
                    ' The same resource string goes into both the named "Empty" value and the
                    ' key's default value, so both entries agree after the reset.
                    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{645FF040-5081-101B-9F08-00AA002F954E}\DefaultIcon", "Empty", "%WinDir%\system32\imageres.dll,-55")
                    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{645FF040-5081-101B-9F08-00AA002F954E}\DefaultIcon", Nothing, "%WinDir%\system32\imageres.dll,-55")
                    ' Must come after both SetValue calls so that the shell picks up the new
                    ' values.
                    SHUpdateRecycleBinIcon()
                    CmdBrowseIcon11.Tag = ""
                    PctIcon11.Image = Nothing
                End If
            ElseIf sender Is BtnIcondefault12 Then
                ' Same pattern as the empty-bin branch above, but for the "Full" value and its own
                ' resource string.
                If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{645FF040-5081-101B-9F08-00AA002F954E}\DefaultIcon", "Full", Nothing) <> "" Then
                    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{645FF040-5081-101B-9F08-00AA002F954E}\DefaultIcon", "Full", "%WinDir%\system32\imageres.dll,-54")
                    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{645FF040-5081-101B-9F08-00AA002F954E}\DefaultIcon", Nothing, "%WinDir%\system32\imageres.dll,-54")
                    SHUpdateRecycleBinIcon()
                    CmdBrowseIcon12.Tag = ""
                    PctIcon12.Image = Nothing
                End If
            ElseIf sender Is BtnIcondefault13 Then
                ' Reads and deletes a value under HKEY_LOCAL_MACHINE. Opening that key writable
                ' can throw without sufficient rights, and the outer Catch then reports the error.
                If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\explorer\Shell Icons", "4", Nothing) <> "" Then
                    Dim regkey As RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\explorer\Shell Icons", True)
                    regkey.DeleteValue("4", False)
                    regkey.Close()
                    PctIcon13.Image = Nothing
                    CmdBrowseIcon13.Tag = ""
                End If
            End If

            ' A second If chain. Since a sender matches at most one button, only the branch for
            ' that button runs across both chains.
            If sender Is BtnIcondefault17 Then
                ' The user profile folder, giving
                ' "<profile>\Contacts\Desktop.ini".
                RestoreDesktopIni(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) + "\Contacts\Desktop.ini", "contacts")
                If Restore2 = 0 Then
                    MessageBox.Show("IMPORTANT: Please Restart your Computer", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else

                End If
                CmdBrowseIcon17.Tag = ""
            ElseIf sender Is BtnIcondefault15 Then
                ' The Favorites path is used as returned, with Desktop.ini appended directly.
                RestoreDesktopIni(Environment.GetFolderPath(Environment.SpecialFolder.Favorites) + "\Desktop.ini", "favorites")
                If Restore2 = 0 Then
                    MessageBox.Show("IMPORTANT: Please Restart your Computer", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else

                End If
                CmdBrowseIcon15.Tag = ""
            ElseIf sender Is BtnIcondefault7 Then
                ' Here the Music folder itself is the target, so its path is not trimmed.
                RestoreDesktopIni(Environment.GetFolderPath(Environment.SpecialFolder.MyMusic) + "\Desktop.ini", "music")
                If Restore2 = 0 Then
                    MessageBox.Show("IMPORTANT: Please Restart your Computer", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else

                End If
                CmdBrowseIcon7.Tag = ""
            ElseIf sender Is BtnIcondefault14 Then
                ' The user profile folder, giving
                ' "<profile>\Downloads\Desktop.ini".
                RestoreDesktopIni(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) + "\Downloads\Desktop.ini", "downloads")
                If Restore2 = 0 Then
                    MessageBox.Show("IMPORTANT: Please Restart your Computer", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else

                End If
                CmdBrowseIcon14.Tag = ""
            End If
            ' Processes pending window messages, such as repaints of the cleared previews, before
            ' control moves on.
            Application.DoEvents()
            If Restore2 = 0 Then
                ' OpenIcon runs only after an interactive reset; a batch run from IconRestore2
                ' skips it for every item.
                OpenIcon()
            Else

            End If
        Catch ex As Exception
            ' Catches anything not handled by an inner Try, in both modes. During IconRestore2 it
            ' ends only the current call, and the next reset still runs.
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BtnSysInfo_Click(sender As System.Object, e As System.EventArgs) Handles BtnSysInfo.Click
        Try
            ' Launches Explorer with a shell: CLSID target. Wait is False, so the call returns at
            ' once and the -1 timeout has no effect. The Explorer path is fixed to C:\Windows.
            Shell("C:\Windows\explorer.exe shell:::{ED7BA470-8E54-465E-825C-99712043E01C}", AppWinStyle.NormalFocus, False, -1)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Resets every icon without prompts by calling BtnIcondefault1_Click once per button with
    ''' Restore2 = 1. Then it clears the drive icon key for every drive listed in CbDriveIcon.
    ''' </summary>
    Private Sub IconRestore2()
        Try
            ' Each call passes the button itself as sender, because that is the only thing the
            ' shared handler uses to choose the branch. EventArgs.Empty fills the unused
            ' parameter.
            BtnIcondefault1_Click(BtnIcondefault1, System.EventArgs.Empty, 1)
            BtnIcondefault1_Click(BtnIcondefault2, System.EventArgs.Empty, 1)
            BtnIcondefault1_Click(BtnIcondefault3, System.EventArgs.Empty, 1)
            ' The BtnIcondefault4 branch acts only on the drive currently shown in CbDriveIcon.
            ' When nothing is selected it does nothing, because prompts are suppressed.
            BtnIcondefault1_Click(BtnIcondefault4, System.EventArgs.Empty, 1)
            BtnIcondefault1_Click(BtnIcondefault4, System.EventArgs.Empty, 1)
            BtnIcondefault1_Click(BtnIcondefault5, System.EventArgs.Empty, 1)
            BtnIcondefault1_Click(BtnIcondefault6, System.EventArgs.Empty, 1)
            BtnIcondefault1_Click(BtnIcondefault7, System.EventArgs.Empty, 1)
            BtnIcondefault1_Click(BtnIcondefault8, System.EventArgs.Empty, 1)
            BtnIcondefault1_Click(BtnIcondefault9, System.EventArgs.Empty, 1)
            BtnIcondefault1_Click(BtnIcondefault10, System.EventArgs.Empty, 1)
            BtnIcondefault1_Click(BtnIcondefault11, System.EventArgs.Empty, 1)
            BtnIcondefault1_Click(BtnIcondefault12, System.EventArgs.Empty, 1)
            BtnIcondefault1_Click(BtnIcondefault13, System.EventArgs.Empty, 1)
            BtnIcondefault1_Click(BtnIcondefault14, System.EventArgs.Empty, 1)
            BtnIcondefault1_Click(BtnIcondefault15, System.EventArgs.Empty, 1)
            BtnIcondefault1_Click(BtnIcondefault16, System.EventArgs.Empty, 1)
            BtnIcondefault1_Click(BtnIcondefault17, System.EventArgs.Empty, 1)
            BtnIcondefault1_Click(BtnIcondefault18, System.EventArgs.Empty, 1)
            ' i is reused as the loop variable below.
            Dim i As Integer = 0
            ' Covers every combo entry, not just the selected one. An empty list skips the loop.
            For i = 0 To CbDriveIcon.Items.Count - 1
                ' The first character of each item is taken as its drive letter. Items with no
                ' DefaultIcon key, or none with a default value, are skipped.
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Applications\Explorer.exe\Drives\" & Mid(CbDriveIcon.Items(i), 1, 1) & "\DefaultIcon", Nothing, Nothing) IsNot Nothing Then
                    Try
                        ' A failed delete for one drive is ignored, so the loop goes on with the
                        ' remaining drives.
                        My.Computer.Registry.ClassesRoot.DeleteSubKeyTree("Applications\Explorer.exe\Drives\" & Mid(CbDriveIcon.Items(i), 1, 1) & "\DefaultIcon")
                    Catch ex As Exception
                    End Try
                    ' The single drive preview and its Tag are cleared whenever any listed drive
                    ' had a key.
                    PctIcon4.Image = Nothing
                    CmdBrowseIcon4.Tag = ""
                End If
            Next
        Catch ex As Exception
            ' Reached only by errors raised outside the inner handlers; each reset call catches
            ' its own errors.
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
