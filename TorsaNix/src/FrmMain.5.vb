Imports Microsoft.Win32

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counter for logon background file names. The small-image branch of BtnChangeBackground_Click
    ''' increments it before copying, so successive copies are named 1.jpg, 2.jpg and so on for the
    ''' life of the form. The large-image branch passes it to ConvertImages instead.
    ''' </summary>
    Dim imgcc As Integer

    ''' <summary>
    ''' Builds the Open With list for the extension in CbFileType2 from five registry sources, in
    ''' this order: per-user OpenWithList, per-user OpenWithProgids, machine OpenWithList, machine
    ''' OpenWithProgids, and the shared text list. Each later source is checked against items
    ''' already listed, so reordering the blocks changes which entries survive deduplication.
    ''' </summary>
    Private Sub BtnOpenWith_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpenWith.Click
        'Delete all from the listbox...
        TxtAddEntry.Text = ""
        TxtCommand.Text = ""
        ' The add-entry controls are hidden or disabled while the list shows Open With programs.
        BtnAddContext.Visible = False
        TxtAddEntry.Enabled = False
        TxtCommand.Enabled = False
        TxtContextMenuIcon.Enabled = False
        BtnBrowseContext.Enabled = False
        BtnCMIconBrowse.Enabled = False
        LstContextMenu.Items.Clear()


        ' Marks the list as currently holding Open With entries.
        LstContextMenu.Tag = "openwith"
        LstContextMenu.Items.Clear()
        Dim regkey As Microsoft.Win32.RegistryKey
        Dim regkeyAPP As Microsoft.Win32.RegistryKey
        Dim regValueAPP As String = ""
        ' The subkey names under HKCR\Applications act as the set of known programs. Names from
        ' OpenWithList keys are shown only if a subkey of the same name (case-insensitive) exists
        ' here.
        regkeyAPP = My.Computer.Registry.ClassesRoot.OpenSubKey("Applications", True)
        ' The per-user list stores one value per program, named by a letter, plus an MRUList value
        ' that holds their order. For example, a value "a" = "notepad.exe" is listed only if
        ' HKCR\Applications\notepad.exe exists.
        regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\FileExts\" & CbFileType2.Text & "\OpenWithList", True)
        ' cr counts every added item across all five sources and is the next free index in
        ' OpenWith.
        Dim cr As Integer = 0

        'Real stuff to get Open with list for FILE EXTENSION...
        If Not (regkey Is Nothing) Then
            For Each RVN As String In regkey.GetValueNames()
                ' MRUList holds an ordering string, not a program name, so it is skipped.
                If RVN.ToLower <> "mrulist" Then
                    regValueAPP = regkey.GetValue(RVN)
                    ' The inner loop exits on the first matching Applications subkey, so each
                    ' value is added at most once.
                    For Each mrl As String In regkeyAPP.GetSubKeyNames()
                        If regValueAPP.ToLower = mrl.ToLower Then
                            LstContextMenu.Items.Add(regValueAPP)
                            OpenWith(cr) = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\FileExts\" & CbFileType2.Text & "\OpenWithList"
                            cr += 1
                            Exit For
                        End If
                    Next
                End If
            Next
        End If

        If Not (regkey Is Nothing) Then regkey.Close()
        ' In this source the value names themselves are ProgIDs.
        regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\FileExts\" & CbFileType2.Text & "\OpenWithProgids", True)
        Dim cr3 As Integer = 0
        Dim AlreadyListed As Boolean
        Dim regValueopen As String
        Dim regValueplay As String
        If Not (regkey Is Nothing) Then
            For Each RVN As String In regkey.GetValueNames()
                ' Registry.GetValue returns Nothing when the key is absent, so a ProgID without an
                ' Open or Play verb leaves that command Nothing and it is not tested.
                regValueopen = Registry.GetValue("HKEY_CLASSES_ROOT\" & RVN & "\shell\Open\command", vbNullString, Nothing)
                regValueplay = Registry.GetValue("HKEY_CLASSES_ROOT\" & RVN & "\shell\Play\command", vbNullString, Nothing)
                cr3 = 0
                AlreadyListed = False
                ' A ProgID is dropped if either command line contains the name of any program
                ' already listed. For example, the command "C:\Apps\app.exe" "%1" contains
                ' "app.exe", so that ProgID counts as already shown. Both strings are lowercased
                ' first, so the match ignores case.
                Do
                    ' With an empty list there is nothing to compare against, and the loop ends
                    ' before reading Items(cr3).
                    If LstContextMenu.Items.Count = 0 Then Exit Do
                    If Not (regValueopen Is Nothing) Then
                        If regValueopen.ToLower.IndexOf(LstContextMenu.Items.Item(cr3).ToString.ToLower) > -1 Then
                            AlreadyListed = True
                            Exit Do
                        Else
                            AlreadyListed = False
                        End If
                    End If

                    If Not (regValueplay Is Nothing) Then
                        If regValueplay.ToLower.IndexOf(LstContextMenu.Items.Item(cr3).ToString.ToLower) > -1 Then
                            AlreadyListed = True
                            Exit Do
                        Else
                            AlreadyListed = False
                        End If
                    End If
                    cr3 += 1
                Loop Until cr3 >= LstContextMenu.Items.Count
                If AlreadyListed = False Then
                    ' GetValueNames reports the key's default value as an empty name, which this
                    ' test keeps out of the list.
                    If RVN.Trim <> "" Then
                        LstContextMenu.Items.Add(RVN)
                        OpenWith(cr) = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\FileExts\" & CbFileType2.Text & "\OpenWithProgids"
                        cr += 1
                    End If
                End If
            Next
        End If
        Dim cr2 As Integer = 0
        If Not (regkey Is Nothing) Then regkey.Close()
        ' Machine-wide OpenWithList for the trimmed extension. Here the programs are subkeys, not
        ' values.
        regkey = My.Computer.Registry.ClassesRoot.OpenSubKey(CbFileType2.Text.Trim & "\OpenWithList", True)
        If Not (regkey Is Nothing) Then
            For Each MRS As String In regkey.GetSubKeyNames()
                Dim DontAdd2 As Boolean = False
                ' First pass: the name is a duplicate if it equals an existing item, ignoring
                ' case.
                For cr2 = 0 To LstContextMenu.Items.Count - 1
                    If MRS.ToLower = LstContextMenu.Items.Item(cr2).ToString.ToLower Then
                        DontAdd2 = True
                        Exit For
                    Else
                        DontAdd2 = False
                    End If
                Next
                If DontAdd2 = False Then
                    ' Second pass, run only for non-duplicates: DontAdd2 ends False only if a
                    ' matching Applications subkey is found.
                    For Each mrl As String In regkeyAPP.GetSubKeyNames()
                        If MRS.ToLower = mrl.ToLower Then
                            DontAdd2 = False
                            Exit For
                        Else
                            DontAdd2 = True
                        End If
                    Next
                End If
                If DontAdd2 = False Then
                    If MRS.Trim <> "" Then
                        LstContextMenu.Items.Add(MRS)
                        OpenWith(cr) = "HKEY_CLASSES_ROOT\" & CbFileType2.Text.Trim & "\OpenWithList"
                        cr += 1

                    End If
                End If
            Next
        End If
        cr2 = 0

        If Not (regkey Is Nothing) Then regkey.Close()
        ' Duplicates here are detected by comparing the result of GetOpenWithCommand for both
        ' names, not the names themselves.
        regkey = My.Computer.Registry.ClassesRoot.OpenSubKey(CbFileType2.Text & "\OpenWithProgids", True)
        If Not (regkey Is Nothing) Then
            For Each MRS As String In regkey.GetValueNames()
                Dim DontAdd2 As Boolean
                For cr2 = 0 To LstContextMenu.Items.Count - 1
                    If GetOpenWithCommand(MRS) = GetOpenWithCommand(LstContextMenu.Items.Item(cr2).ToString) Then
                        DontAdd2 = True
                        Exit For
                    Else
                        DontAdd2 = False
                    End If
                Next
                If DontAdd2 = False Then
                    Dim tempfile As String = GetOpenWithCommand(MRS)
                    Try
                        ' Takes the text between the first two quotes as the program path. For
                        ' "\"C:\App\a.exe\" \"%1\"", the quotes sit at 0 and 13, so Substring(1,
                        ' 12) gives C:\App\a.exe. When the command has no quotes, the length comes
                        ' out negative, the exception is swallowed, and tempfile keeps the whole
                        ' command.
                        tempfile = tempfile.Substring(tempfile.IndexOf(ChrW(34)) + 1, tempfile.IndexOf(ChrW(34), 1) - 1)
                    Catch ex As Exception
                    End Try
                    ' Only ProgIDs whose extracted program file exists on disk are listed.
                    If System.IO.File.Exists(tempfile) = True Then
                        LstContextMenu.Items.Add(MRS)
                        OpenWith(cr) = "HKEY_CLASSES_ROOT\" & CbFileType2.Text & "\OpenWithProgids"
                        cr += 1
                    End If
                End If
            Next
        End If
        cr2 = 0
        ' Only these three extensions also pull from the shared text association list. Entries
        ' from it are deduplicated by name but not checked against Applications.
        If CbFileType2.Text.Trim.ToLower = ".txt" Or CbFileType2.Text.Trim.ToLower = ".xml" Or CbFileType2.Text.Trim.ToLower = ".ini" Then
            If Not (regkey Is Nothing) Then regkey.Close()
            regkey = My.Computer.Registry.ClassesRoot.OpenSubKey("SystemFileAssociations\text\OpenWithList", True)
            If Not (regkey Is Nothing) Then
                For Each MRS As String In regkey.GetSubKeyNames()
                    Dim DontAdd2 As Boolean
                    For cr2 = 0 To LstContextMenu.Items.Count - 1
                        If MRS.ToLower = LstContextMenu.Items.Item(cr2).ToString.ToLower Then
                            DontAdd2 = True
                            Exit For
                        Else
                            DontAdd2 = False
                        End If
                    Next
                    If DontAdd2 = False Then
                        If MRS.Trim <> "" Then
                            LstContextMenu.Items.Add(MRS)
                            OpenWith(cr) = "HKEY_CLASSES_ROOT\SystemFileAssociations\text\OpenWithList"
                            cr += 1
                        End If
                    End If
                Next
            End If
        End If
        If Not (regkey Is Nothing) Then regkey.Close()
        regkey = Nothing
        ' Releases the Applications key opened at the start of the handler.
        regkeyAPP.Close()
        regkeyAPP = Nothing
    End Sub
    Private Sub lblSettings_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblSettings.DoubleClick
        ' Double-clicking shows the label's text in a text box so it can be selected and copied.
        ' SendToBack keeps the label from covering the box. Pressing Escape in the box or
        ' single-clicking the label hides it again.
        TxtSetCopy.Text = lblSettings.Text
        TxtSetCopy.Visible = True
        lblSettings.SendToBack()
    End Sub

    Private Sub TxtSetCopy_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtSetCopy.KeyDown
        If e.KeyCode = Keys.Escape Then
            TxtSetCopy.Visible = False
        End If
    End Sub
    Private Sub lblSettings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblSettings.Click
        TxtSetCopy.Visible = False
    End Sub

    Private Sub BtnGUIDGen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGUIDGen.Click
        FrmGuid.Visible = False
        FrmGuid.Show(Me)
    End Sub

    Private Sub BtnSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSet.Click
        Try
            ' A fresh GUID is made on every click but used only while lblGuid still shows the
            ' placeholder "Guid". After the first click, later clicks rewrite the same CLSID until
            ' BtnNew restores the placeholder. The default Guid format is 32 hex digits with
            ' hyphens, and the braces are added to give the registry CLSID form.
            Dim guID As String = "{" & System.Guid.NewGuid.ToString & "}"
            If lblGuid.Text.Trim = "Guid" Then lblGuid.Text = guID
            If RbComputer.Checked Then
                ' ChkUser.Tag holds the hive root, HKEY_CURRENT_USER or HKEY_LOCAL_MACHINE.
                ' SetValue creates any missing keys, and a Nothing name writes the key's default
                ' value, which becomes the item's display name.
                My.Computer.Registry.SetValue(ChkUser.Tag & "\Software\Microsoft\Windows\CurrentVersion\Explorer\MyComputer\NameSpace\" & lblGuid.Text, Nothing, TxtName.Text)
            ElseIf RbControlPanel.Checked Then
                My.Computer.Registry.SetValue(ChkUser.Tag & "\Software\Microsoft\Windows\CurrentVersion\Explorer\ControlPanel\NameSpace\" & lblGuid.Text, Nothing, TxtName.Text)
            ElseIf RbDesktop.Checked Then
                My.Computer.Registry.SetValue(ChkUser.Tag & "\Software\Microsoft\Windows\CurrentVersion\Explorer\Desktop\NameSpace\" & lblGuid.Text, Nothing, TxtName.Text)
            End If
            ' The CLSID itself always goes under HKEY_CLASSES_ROOT, whichever hive holds the
            ' NameSpace entry. Its Open command is the program or explorer command built by
            ' BtnBrowse1_Click.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\" & lblGuid.Text, Nothing, TxtName.Text, RegistryValueKind.String)
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\" & lblGuid.Text & "\Shell\Open\command", Nothing, TxtFileFolder.Text, RegistryValueKind.String)
            If TxtIcon.Text.Trim <> "" Then
                ' "(default)" is the placeholder that BtnBrowse1_Click and RbFolder set for
                ' folders. When it is present, no DefaultIcon value is written.
                If TxtIcon.Text.Trim.ToLower <> "(default)" Then
                    My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\" & lblGuid.Text & "\DefaultIcon", Nothing, TxtIcon.Text, RegistryValueKind.String)
                End If
            End If
            ' The tooltip is stored as the InfoTip value under the CLSID key.
            If TxtToolTip.Text.Trim <> "" Then My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\" & lblGuid.Text, "InfoTip", TxtToolTip.Text, RegistryValueKind.String)

            MessageBox.Show("Shortcut Icon has been added. To remove the icon, click the Hide/Show Item. Thank you.", "WinBubbles", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' Opens Explorer or Control Panel so the new item can be seen in the location chosen.
            If RbComputer.Checked = True Then
                Shell("EXPLORER.EXE /n,/e,/select,c:\", AppWinStyle.NormalFocus)
            ElseIf RbControlPanel.Checked = True Then
                Shell("control", AppWinStyle.NormalFocus)
            ElseIf RbDesktop.Checked = True Then
                Shell("EXPLORER.EXE /n,/e,/select,", AppWinStyle.NormalFocus)
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub ChkUser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkUser.CheckedChanged
        ' Sets the hive prefix that BtnSet_Click puts in front of the NameSpace path. The
        ' indeterminate state leaves the Tag unchanged.
        If ChkUser.CheckState = CheckState.Checked Then
            ChkUser.Tag = "HKEY_CURRENT_USER"
        ElseIf ChkUser.CheckState = CheckState.Unchecked Then
            ChkUser.Tag = "HKEY_LOCAL_MACHINE"
        End If
    End Sub

    Private Sub BtnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        TxtName.Text = ""
        TxtFileFolder.Text = ""
        TxtToolTip.Text = ""
        TxtIcon.Text = ""
        ' Checking the box raises CheckedChanged, which sets the hive to HKEY_CURRENT_USER if the
        ' state actually changes.
        ChkUser.CheckState = CheckState.Checked
        RbComputer.Checked = True
        ' Restoring the placeholder makes the next BtnSet_Click generate a new GUID.
        lblGuid.Text = "Guid"
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        FrmMyComputer.Visible = False
        FrmMyComputer.Show(Me)
        FrmMyComputer.Tag = "shortcuticonlist"
        FrmMyComputer.ChkAllUsers.Visible = False
    End Sub

    Private Sub BtnBrowse1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse1.Click
        Dim ShowOrNot As Integer = 0
        If RbFile.Checked = True Then
            ' In file mode, the command is the chosen path and the icon is that path with ",0",
            ' meaning the first icon in the file.
            OpenFileDg.FileName = "*.exe"
            OpenFileDg.Filter = "Exe files|*.exe|All files|*.*"
            ShowOrNot = OpenFileDg.ShowDialog
            ' ShowDialog's DialogResult is stored in an Integer and compared numerically. Cancel
            ' leaves the existing fields as they were.
            If ShowOrNot = DialogResult.Cancel Then
                Exit Sub
            End If
            TxtFileFolder.Text = OpenFileDg.FileName
            TxtIcon.Text = OpenFileDg.FileName & ",0"
        ElseIf RbFolder.Checked = True Then
            Dim fbb As New System.Windows.Forms.FolderBrowserDialog()
            ShowOrNot = fbb.ShowDialog
            If ShowOrNot = DialogResult.Cancel Then
                Exit Sub
            End If
            ' The folder path is wrapped in quotes so paths with spaces reach explorer.exe as a
            ' single argument.
            TxtFileFolder.Text = "explorer.exe """ & fbb.SelectedPath & """"
            TxtIcon.Text = "(default)"
        End If
    End Sub

    Private Sub TxtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtName.TextChanged
        ' Keeps the tooltip following the name as it is typed. The tooltip is copied while it is
        ' empty or equals the name minus its last character: name "Note" with tooltip "Not"
        ' updates the tooltip to "Note". Once the tooltip is edited to something else, it stops
        ' following.
        If TxtName.Text.Trim.Length <> 0 Then
            If TxtToolTip.Text = "" Then
                TxtToolTip.Text = TxtName.Text
            ElseIf TxtToolTip.Text = Mid(TxtName.Text, 1, TxtName.Text.Trim.Length - 1) Then
                TxtToolTip.Text = TxtName.Text
            End If
        Else
            ' When the name is cleared, a tooltip shorter than 5 characters is cleared too. Longer
            ' text is kept.
            If TxtToolTip.Text.Length < 5 Then TxtToolTip.Text = ""
        End If
    End Sub

    Private Sub BtnRbDesktop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRbDesktop.Click
        ' Toggles whether the Desktop target can be chosen.
        If RbDesktop.Visible = False Then
            RbDesktop.Visible = True
        Else
            RbDesktop.Visible = False
        End If
    End Sub

    Private Sub RbFolder_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbFolder.CheckedChanged
        ' CheckedChanged fires both when the box is checked and when it is unchecked, so the icon
        ' resets either way. In file mode, browsing later overwrites it with the program path.
        TxtIcon.Text = "(default)"
    End Sub

    Private Sub lblFtypeicon_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblFtypeicon.DoubleClick
        ' Same copy-text behaviour as lblSettings, for the file type icon label.
        TxtSetCopy2.Text = lblFtypeicon.Text
        TxtSetCopy2.Visible = True
    End Sub

    Private Sub lblFtypeicon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblFtypeicon.Click
        TxtSetCopy2.Visible = False
    End Sub

    Private Sub TxtSetCopy2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtSetCopy2.KeyDown
        If e.KeyCode = Keys.Escape Then
            TxtSetCopy2.Visible = False
        End If
    End Sub

    Private Sub btnHideCP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHideCP.Click
        ' Opens the shortcut list with the Control Panel option preselected.
        FrmMyComputer.Visible = False
        FrmMyComputer.Show(Me)
        FrmMyComputer.RbControlPanel.Checked = True

    End Sub

    Private Sub BtnAddAppStartup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnRestoreWelcomeScreen_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' After confirmation, deletes the custom background file and removes the
            ' UseOEMBackground policy value. Both need administrator rights, and any failure goes
            ' to the error message box.
            If MessageBox.Show("This will restore all settings to default. Do you want to continue?", "WinBubble", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                If System.IO.File.Exists("C:\Windows\System32\oobe\info\backgrounds\backgroundDefault.jpg") = True Then System.IO.File.Delete("C:\Windows\System32\oobe\info\backgrounds\backgroundDefault.jpg")
                ' GetValue returns Nothing when the key or value is missing, so the key is opened
                ' for writing only when the value exists. Passing False to DeleteValue also keeps
                ' a missing value from throwing.
                If Not (My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Policies\Microsoft\Windows\System", "UseOEMBackground", Nothing) Is Nothing) Then
                    Dim Regkey As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey("Software\Policies\Microsoft\Windows\System", True)
                    Regkey.DeleteValue("UseOEMBackground", False)
                    Regkey.Close()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub BtnChangeBackground_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim ShowOrNot As Integer = 0
            OpenFileDg.FileName = "*.jpg"
            OpenFileDg.Filter = "Jpeg files|*.jpg"
            ShowOrNot = OpenFileDg.ShowDialog
            If ShowOrNot = DialogResult.OK Then
                ' These are dialog option properties, both True by default, not results of the
                ' selection, so the test passes unless they were turned off.
                If OpenFileDg.CheckFileExists = True Or OpenFileDg.CheckPathExists = True Then
                    Dim GetFInfo As System.IO.FileInfo  'Declare FileInfo variable
                    GetFInfo = My.Computer.FileSystem.GetFileInfo(OpenFileDg.FileName) 'Save info of filename in GetFInfo
                    ' Files of 250000 bytes or more go through ConvertImages and
                    ' CheckAndResizeAgain. A 300000-byte JPEG takes that branch, while a
                    ' 120000-byte one is copied directly.
                    If GetFInfo.Length >= 250000 Then
                        ConvertImages(imgcc, OpenFileDg.FileName, GetFInfo.Length, 0)
                        CheckAndResizeAgain(imgcc.ToString)
                    Else
                        Do
                            imgcc += 1
                        Loop While System.IO.File.Exists(Mid(Environment.GetFolderPath(Environment.SpecialFolder.System), 1, InStr(Environment.GetFolderPath(Environment.SpecialFolder.System), "\system", CompareMethod.Text)) & "Globalization\MCT\logonbackgrounds\" & imgcc & ".jpg")
                        ' The Windows folder is derived from the System folder path. For
                        ' "C:\Windows\system32", InStr finds "\system" at position 11, and Mid(…,
                        ' 1, 11) gives "C:\Windows\". With imgcc at the first unused number, such as 1, the target becomes
                        ' C:\Windows\Globalization\MCT\logonbackgrounds\1.jpg. File.Copy without
                        ' overwrite throws if that name already exists, and the error is shown in
                        ' the message box.
                        System.IO.File.Copy(OpenFileDg.FileName, Mid(Environment.GetFolderPath(Environment.SpecialFolder.System), 1, InStr(Environment.GetFolderPath(Environment.SpecialFolder.System), "\system", CompareMethod.Text)) & "Globalization\MCT\logonbackgrounds\" & imgcc & ".jpg")
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
End Class
