' Handles part of the main form's registry and shell tweaks: listing the programs offered to open
' a file type, registering a CLSID shortcut in an Explorer or Control Panel namespace, and
' managing logon background images. BtnOpenWith_Click fills LstContextMenu from several HKCU and
' HKCR locations in a fixed order, and each added item gets its source key path stored in OpenWith
' at the same index, so the list and that array stay aligned. The shortcut path depends on shared
' control state: ChkUser.Tag holds the hive root chosen by ChkUser_CheckedChanged, lblGuid keeps
' the CLSID between clicks until BtnNew_Click resets it, and BtnBrowse1_Click fills the command
' and icon text that BtnSet_Click writes. Background images are copied under a numbered name taken
' from imgcc.
Imports Microsoft.Win32
Imports System.IO

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds LstContextMenu for the extension in CbFileType2 from sources read in turn: HKCU
    ''' OpenWithList values, HKCU OpenWithProgids names, HKCR OpenWithList subkeys, HKCR
    ''' OpenWithProgids names, and for .txt, .xml and .ini the shared text OpenWithList. Later
    ''' sources skip names already listed, so the earlier source wins. The counter i both indexes
    ''' OpenWith and counts additions, so OpenWith(n) holds the key that list item n came from.
    ''' </summary>
    Private Sub BtnOpenWith_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpenWith.Click


        Dim regVar As String = ""
        Dim accesko As Boolean
        Dim thesame As Boolean
        Dim samecmd As Boolean

        ' Clears and disables the add-entry controls while the list shows open-with results.
        TxtAddEntry.Text = ""
        TxtCommand.Text = ""
        BtnAddContext.Visible = False
        TxtAddEntry.Enabled = False
        TxtCommand.Enabled = False
        TxtContextMenuIcon.Enabled = False
        BtnBrowseContext.Enabled = False
        BtnCMIconBrowse.Enabled = False

        LstContextMenu.Items.Clear()
        LstContextMenu.Tag = "openwith"

        LstContextMenu.Items.Clear()

        Dim i, j As Integer
        Dim regk As Microsoft.Win32.RegistryKey
        Dim reg1 As Microsoft.Win32.RegistryKey

        i = 0

        'Application in OPen list()

        Dim s1, s2, s3, s4, s5 As String

        'Read HKCU,common

        regk = My.Computer.Registry.ClassesRoot.OpenSubKey("Applications", True)
        Try
        ' Keys are opened writable; if the extension has no such key, OpenSubKey returns Nothing
        ' and this source is skipped.
        reg1 = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\FileExts\" + CbFileType2.Text + "\OpenWithList", True)

        If reg1 IsNot Nothing Then
            For Each s1 In reg1.GetValueNames()


                ' The MRUList value holds ordering letters rather than an application name, so it
                ' is skipped.
                If s1.ToLower <> "mrulist" Then

                    regVar = reg1.GetValue(s1)



                    ' A name is listed only if HKCR\Applications has a subkey of the same name,
                    ' compared case-insensitively; for example value "Notepad.exe" matches subkey
                    ' "notepad.exe", and the first match ends the search.
                    For Each s2 In regk.GetSubKeyNames()
                        If regVar.ToLower = s2.ToLower Then
                            LstContextMenu.Items.Add(regVar)
                            OpenWith(i) = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\FileExts\" + CbFileType2.Text + "\OpenWithList"
                            i = i + 1
                            Exit For
                        End If
                    Next

                End If
            Next
        End If


        'Read HKCU,explorer

        Dim AlreadyListed As Boolean


        If reg1 IsNot Nothing Then reg1.Close()
        reg1 = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\FileExts\" + CbFileType2.Text + "\OpenWithProgids", True)

        j = 0
        If reg1 IsNot Nothing Then
            For Each s2 In reg1.GetValueNames()
                ' Reads the default value of the ProgID's Open and Play commands; either is
                ' Nothing when that verb is missing.
                s4 = Registry.GetValue("HKEY_CLASSES_ROOT\" + s2 + "\shell\Open\command", Nothing, Nothing)
                s5 = Registry.GetValue("HKEY_CLASSES_ROOT\" + s2 + "\shell\Play\command", Nothing, Nothing)

                j = 0
                AlreadyListed = False
                ' The ProgID counts as already listed when either command contains an existing
                ' item's text as a substring, e.g. a command "C:\App\app.exe" "%1" covers an item
                ' app.exe. An empty list exits at once, so the ProgID is added.
                Do
                    If LstContextMenu.Items.Count = 0 Then Exit Do

                    If s4 IsNot Nothing Then
                        If s4.ToLower.IndexOf(LstContextMenu.Items(j).ToString.ToLower) > -1 Then
                            AlreadyListed = True
                            Exit Do
                        Else
                            AlreadyListed = False
                        End If
                    End If

                    If s5 IsNot Nothing Then
                        If s5.ToLower.IndexOf(LstContextMenu.Items(j).ToString.ToLower) > -1 Then
                            AlreadyListed = True
                            Exit Do
                        Else
                            AlreadyListed = False
                        End If
                    End If

                    j = j + 1
                Loop Until j >= LstContextMenu.Items.Count
                If AlreadyListed = False Then
                    ' Blank value names, such as the unnamed default value, are not added.
                    If s2.Trim <> "" Then
                        LstContextMenu.Items.Add(s2)

                        OpenWith(i) = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\FileExts\" + CbFileType2.Text + "\OpenWithProgids"
                        i = i + 1
                    End If
                End If
            Next
        End If

        'Read HKCR,common

        j = 0
        If reg1 IsNot Nothing Then reg1.Close()
        reg1 = My.Computer.Registry.ClassesRoot.OpenSubKey(CbFileType2.Text.Trim() + "\OpenWithList", True)

        If reg1 IsNot Nothing Then
            ' Here the candidates are subkey names, not value names.
            For Each s3 In reg1.GetSubKeyNames()

                For j = 0 To LstContextMenu.Items.Count - 1
                    If s3.ToLower = LstContextMenu.Items(j).ToString.ToLower Then
                        thesame = True
                        Exit For
                    Else : thesame = False
                    End If
                Next

                ' A name not already listed is kept only if HKCR\Applications also has it: the
                ' loop leaves thesame False on a match and True when the last subkey compared
                ' differs.
                If thesame = False Then
                    For Each s5 In (regk.GetSubKeyNames)

                        If s3.ToLower = s5.ToLower Then thesame = False : Exit For Else thesame = True
                    Next
                End If
                If thesame = False Then
                    If s3.Trim <> "" Then LstContextMenu.Items.Add(s3) : OpenWith(i) = "HKEY_CLASSES_ROOT\" + CbFileType2.Text.Trim() + "\OpenWithList" : i = i + 1
                End If
            Next

        End If

        'Read HKCR,explorer

        j = 0
        If reg1 IsNot Nothing Then reg1.Close()
        reg1 = My.Computer.Registry.ClassesRoot.OpenSubKey(CbFileType2.Text + "\OpenWithProgids", True)

        If reg1 IsNot Nothing Then
            For Each s4 In reg1.GetValueNames()
                For j = 0 To LstContextMenu.Items.Count - 1
                    ' Two ProgIDs count as the same when GetOpenWithCommand returns equal text for
                    ' both; the loop stops at the first equal item.
                    If GetOpenWithCommand(s4) = GetOpenWithCommand(LstContextMenu.Items(j).ToString) Then
                        samecmd = True
                        Exit For
                    Else : samecmd = False
                    End If
                Next

                If samecmd = False Then
                    Dim str As String = GetOpenWithCommand(s4)
                    ' Takes the text inside the first pair of quotes when the command starts with
                    ' a quote: for "C:\a.exe" %1 the start is 1 and the length 8, giving C:\a.exe.
                    ' Any exception leaves str as returned, and the entry is added only if str
                    ' names an existing file.
                    Try
                        str = str.Substring(str.IndexOf(""""c) + 1, str.IndexOf(""""c, 1) - 1)
                    Catch ex As Exception

                    End Try

                    If System.IO.File.Exists(str) Then

                        LstContextMenu.Items.Add(s4)

                        OpenWith(i) = "HKEY_CLASSES_ROOT\" + CbFileType2.Text + "\OpenWithProgids"
                        i = i + 1
                    End If
                End If
            Next

        End If

        'Special, text

        j = 0

        ' Text-like extensions also take programs from the shared SystemFileAssociations\text
        ' list; the comparison trims and lowercases the box text.
        If CbFileType2.Text.Trim.ToLower = ".txt" Or CbFileType2.Text.Trim.ToLower = ".xml" Or CbFileType2.Text.Trim.ToLower = ".ini" Then


            If reg1 IsNot Nothing Then reg1.Close()
            reg1 = My.Computer.Registry.ClassesRoot.OpenSubKey("SystemFileAssociations\text\OpenWithList", True)

            If reg1 IsNot Nothing Then
                For Each s3 In reg1.GetSubKeyNames()
                    For j = 0 To LstContextMenu.Items.Count - 1
                        If s3.ToLower = LstContextMenu.Items(j).ToString.ToLower Then
                            accesko = True
                            Exit For
                        Else : accesko = False
                        End If
                    Next

                    If accesko = False Then
                        If s3.Trim <> "" Then LstContextMenu.Items.Add(s3) : OpenWith(i) = "HKEY_CLASSES_ROOT\SystemFileAssociations\text\OpenWithList" : i = i + 1
                    End If
                Next
            End If
        End If

        Finally
            ' Closes whichever key the last step opened, plus the Applications key, even when a
            ' read throws.
            If reg1 IsNot Nothing Then reg1.Close()
            regk.Close()
        End Try
        reg1 = Nothing
        regk = Nothing



    End Sub

    Private Sub lblSettings_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSettings.DoubleClick
        ' Copies the label text into a text box so it can be selected and copied; sending the
        ' label back lets the box show over it.
        TxtSetCopy.Text = lblSettings.Text
        TxtSetCopy.Visible = True
        lblSettings.SendToBack()
    End Sub

    Private Sub TxtSetCopy_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtSetCopy.KeyDown
        ' Escape hides the copy box again; a single click on the label does the same.
        If e.KeyCode = Keys.Escape Then TxtSetCopy.Visible = False
    End Sub

    Private Sub lblSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSettings.Click
        TxtSetCopy.Visible = False
    End Sub
    Private Sub BtnGUIDGen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGUIDGen.Click

        FrmGuid.Visible = False
        ' Shows FrmGuid modeless, owned by this form.
        FrmGuid.Show(Me)
    End Sub

    Private Sub BtnSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSet.Click

        Dim newguid As String

        Try

            ' A fresh braced GUID is made each click but used only when lblGuid still shows the
            ' placeholder "Guid", so repeated clicks after one save rewrite the same CLSID until
            ' BtnNew_Click resets the label.
            newguid = "{" + System.Guid.NewGuid.ToString + "}"

            If lblGuid.Text.Trim = "Guid" Then lblGuid.Text = newguid

            ' One namespace key is written, under the hive in ChkUser.Tag; if no option is
            ' checked, only the CLSID keys below are written.
            If RbComputer.Checked = True Then

                My.Computer.Registry.SetValue(ChkUser.Tag & "\Software\Microsoft\Windows\CurrentVersion\Explorer\MyComputer\NameSpace\" & lblGuid.Text, Nothing, TxtName.Text)

            ElseIf RbControlPanel.Checked = True Then

                My.Computer.Registry.SetValue(ChkUser.Tag & "\Software\Microsoft\Windows\CurrentVersion\Explorer\ControlPanel\NameSpace\" & lblGuid.Text, Nothing, TxtName.Text)

            ElseIf RbDesktop.Checked = True Then

                My.Computer.Registry.SetValue(ChkUser.Tag & "\Software\Microsoft\Windows\CurrentVersion\Explorer\Desktop\NameSpace\" & lblGuid.Text, Nothing, TxtName.Text)

            End If

            ' The CLSID default value is the display name, and Shell\Open\command runs the text
            ' from TxtFileFolder, filled by BtnBrowse1_Click for a file or folder.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\" + lblGuid.Text, Nothing, TxtName.Text, RegistryValueKind.String)
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\" + lblGuid.Text + "\Shell\Open\command", Nothing, TxtFileFolder.Text, RegistryValueKind.String)

            If TxtIcon.Text.Trim <> "" Then

                ' The "(default)" marker, set for folders, skips DefaultIcon so no icon path is
                ' written.
                If TxtIcon.Text.Trim.ToLower <> "(default)" Then
                    My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\" + lblGuid.Text + "\DefaultIcon", Nothing, TxtIcon.Text, RegistryValueKind.String)
                End If

            End If

            If TxtToolTip.Text.Trim <> "" Then

                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\" + lblGuid.Text, "InfoTip", TxtToolTip.Text, RegistryValueKind.String)

            End If

            MessageBox.Show("Shortcut Icon has been added. To remove the icon, click the Hide/Show Item. Thank you.", "WinBubbles", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' Opens the place where the new item appears so it can be seen.
            If RbComputer.Checked = True Then

                Shell("EXPLORER.EXE /n,/e,/select,c:\", AppWinStyle.NormalFocus)

            ElseIf RbControlPanel.Checked = True Then

                Shell("control", AppWinStyle.NormalFocus)

            ElseIf RbDesktop.Checked = True Then

                Shell("EXPLORER.EXE /n,/e,/select,", AppWinStyle.NormalFocus)

            End If

        Catch ex As Exception

            ' Any registry or shell failure, such as missing rights for HKEY_LOCAL_MACHINE, is
            ' only reported.
            MessageBox.Show("Error: " + ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Private Sub ChkUser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkUser.CheckedChanged

        ' The tag is the hive root name prefixed to the namespace paths in BtnSet_Click; the
        ' indeterminate state leaves the previous tag.
        If ChkUser.CheckState = CheckState.Checked Then
            ChkUser.Tag = "HKEY_CURRENT_USER"
        ElseIf ChkUser.CheckState = CheckState.Unchecked Then
            ChkUser.Tag = "HKEY_LOCAL_MACHINE"
        End If

    End Sub
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click

        ' Resets the form for a new shortcut; restoring the "Guid" placeholder makes the next save
        ' generate a new CLSID.
        TxtName.Text = ""
        TxtFileFolder.Text = ""
        TxtToolTip.Text = ""
        TxtIcon.Text = ""
        ChkUser.CheckState = CheckState.Checked
        RbComputer.Checked = True
        lblGuid.Text = "Guid"

    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click

        ShortcutIconList.Visible = False
        ShortcutIconList.Show(Me)
        ShortcutIconList.Tag = "shortcuticonlist"
        ShortcutIconList.ChkUser.Visible = False

    End Sub

    Private Sub BtnBrowse1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse1.Click

        Dim OpenResult As Integer = 0

        If RbFile.Checked = True Then

            ' For a file, the command is the chosen path and the icon is its first icon, index 0
            ' after the comma.
            OpenFileDg.FileName = "*.exe"
            OpenFileDg.Filter = "Exe files|*.exe|All files|*.*"
            OpenResult = OpenFileDg.ShowDialog

            ' Cancelling leaves both fields unchanged.
            If OpenResult = DialogResult.Cancel Then Return

            TxtFileFolder.Text = OpenFileDg.FileName
            TxtIcon.Text = OpenFileDg.FileName + ",0"

        ElseIf RbFolder.Checked = True Then


            Dim selectFolder As New FolderBrowserDialog()
            OpenResult = selectFolder.ShowDialog

            If OpenResult = DialogResult.Cancel Then Return

            ' For a folder, the command runs explorer.exe on the quoted path, so a path with
            ' spaces stays one argument, and the icon is left to the default.
            TxtFileFolder.Text = "explorer.exe " + ControlChars.Quote + selectFolder.SelectedPath + ControlChars.Quote
            TxtIcon.Text = "(default)"

        End If

    End Sub

    Private Sub TxtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtName.TextChanged

        ' Keeps the tooltip following the name while typing: it copies when the tooltip is empty
        ' or equals the name without its last character, e.g. name "Foob" with tooltip "Foo"
        ' becomes "Foob". A tooltip edited by hand no longer matches and is kept.
        If TxtName.Text.Trim.Length <> 0 Then
            If TxtToolTip.Text = "" Then
                TxtToolTip.Text = TxtName.Text
            ElseIf TxtToolTip.Text = Mid(TxtName.Text, 1, TxtName.Text.Trim.Length - 1) Then
                TxtToolTip.Text = TxtName.Text
            End If
        Else
            ' When the name is cleared, a tooltip shorter than 5 characters is treated as leftover
            ' and cleared; longer ones stay.
            If TxtToolTip.Text.Length < 5 Then
                TxtToolTip.Text = ""
            End If
        End If

    End Sub

    Private Sub BtnRbDesktop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRbDesktop.Click

        ' Toggles whether the Desktop option is offered.
        If RbDesktop.Visible = False Then
            RbDesktop.Visible = True
        Else : RbDesktop.Visible = False
        End If

    End Sub

    Private Sub RbFolder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbFolder.CheckedChanged
        ' Sets the folder icon marker that BtnBrowse1_Click also uses; it runs on both checking
        ' and unchecking.
        TxtIcon.Text = "(default)"
    End Sub

    Private Sub lblFtypeicon_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFtypeicon.DoubleClick
        TxtSetCopy2.Text = lblFtypeicon.Text
        TxtSetCopy2.Visible = True
    End Sub

    Private Sub lblFtypeicon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFtypeicon.Click
        TxtSetCopy2.Visible = False
    End Sub
    Private Sub TxtSetCopy2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtSetCopy2.KeyDown
        If e.KeyCode = Keys.Escape Then TxtSetCopy2.Visible = False
    End Sub
    Private Sub btnHideCP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHideCP.Click

        ShortcutIconList.Visible = False
        ShortcutIconList.Show(Me)

        ' Opens the shortcut list preset to the Control Panel option.
        ShortcutIconList.RbControlPanel.Checked = True

    End Sub

    Private Sub BtnAddAppStartup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnRestoreWelcomeScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

            ' Restores the default logon background by deleting backgroundDefault.jpg and removing
            ' the UseOEMBackground policy value; the value is deleted only when GetValue finds it.
            If MessageBox.Show("This will restore all settings to default. Do you want to continue?", "WinBubble", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then

                If File.Exists("C:\Windows\System32\oobe\info\backgrounds\backgroundDefault.jpg") Then
                    File.Delete("C:\Windows\System32\oobe\info\backgrounds\backgroundDefault.jpg")
                End If

                If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Policies\Microsoft\Windows\System", "UseOEMBackground", Nothing) IsNot Nothing Then
                    Dim reg1 As Microsoft.Win32.RegistryKey = Registry.LocalMachine.OpenSubKey("Software\Policies\Microsoft\Windows\System", True)
                    ' False stops DeleteValue from throwing if the value is gone after the check.
                    reg1.DeleteValue("UseOEMBackground", False)
                    reg1.Close()

                End If

            End If

        Catch ex As Exception

            MessageBox.Show("Error: " + ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub BtnChangeBackground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        Try

            Dim OpenResult As Integer = 0

            OpenFileDg.FileName = "*.jpg"
            OpenFileDg.Filter = "Jpeg files|*.jpg"
            OpenResult = OpenFileDg.ShowDialog

            ' Any result but OK does nothing.
            If OpenResult = DialogResult.OK Then

                If OpenFileDg.CheckFileExists = True Or OpenFileDg.CheckPathExists = True Then


                    Dim fileinfo As FileInfo = My.Computer.FileSystem.GetFileInfo(OpenFileDg.FileName)


                    ' Files of 250000 bytes or more go to ConvertImages and CheckAndResizeAgain
                    ' under the name imgcc; smaller ones are copied as they are.
                    If fileinfo.Length >= 250000 Then

                        ConvertImages(imgcc, OpenFileDg.FileName, fileinfo.Length, 0)

                        CheckAndResizeAgain(imgcc.ToString)
                    Else
                        ' Increments imgcc before each test until <n>.jpg is free, so an existing
                        ' file is not overwritten. The folder is cut from the system path up to
                        ' and including the backslash before "system", case-insensitively:
                        ' C:\Windows\system32 gives InStr position 11 and so C:\Windows\.
                        Do
                            imgcc += 1
                        Loop While File.Exists(Mid(System.Environment.GetFolderPath(Environment.SpecialFolder.System), 1, InStr(System.Environment.GetFolderPath(Environment.SpecialFolder.System), "\system", CompareMethod.Text)) + "Globalization\" + "MCT\" + "logonbackgrounds\" & imgcc & ".jpg")
                        File.Copy(OpenFileDg.FileName, Mid(System.Environment.GetFolderPath(Environment.SpecialFolder.System), 1, InStr(System.Environment.GetFolderPath(Environment.SpecialFolder.System), "\system", CompareMethod.Text)) + "Globalization\" + "MCT\" + "logonbackgrounds\" & imgcc & ".jpg")
                    End If
                End If

            Else

            End If

        Catch ex As Exception

            ' Dialog, file and copy errors are only reported.
            MessageBox.Show("Error: " + ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub
End Class
