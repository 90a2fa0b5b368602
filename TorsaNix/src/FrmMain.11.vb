' Removes the selected entry in LstContextMenu from the registry, then reloads the list by
' re-running the handler that fills it. The lowercased Tag of LstContextMenu picks the registry
' location for the entry, and the selected item's text becomes the subkey or value name to delete.
' For Open With entries, the parallel OpenWith array supplies each item's full key path, and the
' text in CbFileType2 names the file extension. Any error thrown anywhere in the removal goes to
' one outer handler that shows its message. GetOpenWithCommand returns the command line for a
' ProgID or application name from HKEY_CLASSES_ROOT, trying several verb keys in a fixed order.
Imports System.Runtime.InteropServices
Imports System.IO
Imports Microsoft.Win32
Imports System.Management

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button1 As System.Windows.Forms.Button

    Private Sub BtnRemoveContext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRemoveContext.Click
        Try
            ' When nothing is selected, SelectedIndex is -1 and the click does nothing, with no
            ' prompt.
            If LstContextMenu.SelectedIndex <> -1 Then
                If MessageBox.Show("The option will be deleted permanently from the Context Menu. Would you like to continue?", "WinBubble", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
                ' LCase makes the Tag match case-insensitive, so "Comp" and "comp" take the same
                ' branch.
                If LCase(LstContextMenu.Tag) = "comp" Then
                    If Trim(LstContextMenu.SelectedItem).ToLower = "explore" Then
                        ' An item shown as "explore" is removed by deleting the "find" verb key,
                        ' not a key named after the item.
                        My.Computer.Registry.CurrentUser.DeleteSubKeyTree("Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\find")
                    Else
                        My.Computer.Registry.CurrentUser.DeleteSubKeyTree("Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\" & LstContextMenu.SelectedItem)
                    End If
                    ' After the branch above, this also tries a key named after the item. That key
                    ' may not exist, for example when "explore" removed "find", so any failure
                    ' here is ignored.
                    Try
                        My.Computer.Registry.CurrentUser.DeleteSubKeyTree("Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\" & LstContextMenu.SelectedItem)
                    Catch ex As Exception
                    End Try
                    ' Passing this category's button as sender reloads the list for the same
                    ' category once the key is gone.
                    BtnContextComp_Click(BtnContextComp, System.EventArgs.Empty)
                    MessageBox.Show("Selected Context Menu item has been removed.", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ElseIf LCase(LstContextMenu.Tag) = "ie" Then
                    ' MenuExt lives under HKEY_CURRENT_USER, so this per-user delete does not go
                    ' through HKEY_CLASSES_ROOT.
                    My.Computer.Registry.CurrentUser.DeleteSubKeyTree("Software\Microsoft\Internet Explorer\MenuExt\" & LstContextMenu.SelectedItem)
                    MessageBox.Show("Selected Context Menu item has been removed.", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' In this branch the confirmation appears before the reload, unlike the other
                    ' branches.
                    BtnContextComp_Click(BtnContextInternet, System.EventArgs.Empty)
                ElseIf LCase(LstContextMenu.Tag) = "cp" Then
                    ' HKEY_CLASSES_ROOT merges per-user and machine-wide classes, so this
                    ' delete can need administrator rights. Any failure goes to the outer
                    ' handler, which skips the list refresh.
                    My.Computer.Registry.ClassesRoot.DeleteSubKeyTree("CLSID\{5399E694-6CE5-4D6C-8FCE-1D8870FDCBA0}\shell\" & LstContextMenu.SelectedItem)
                    BtnContextComp_Click(BtnContextCP, System.EventArgs.Empty)
                    MessageBox.Show("Selected Context Menu item has been removed.", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ElseIf LCase(LstContextMenu.Tag) = "desktop" Then
                    If Trim(LstContextMenu.SelectedItem).ToLower = "open command prompt here" Then
                        ' The item labelled "open command prompt here" is stored under the verb
                        ' key "cmd", so the display text cannot be used as the key name.
                        My.Computer.Registry.ClassesRoot.DeleteSubKeyTree("Directory\Background\shell\cmd")
                    Else
                        My.Computer.Registry.ClassesRoot.DeleteSubKeyTree("Directory\Background\shell\" & LstContextMenu.SelectedItem)
                    End If
                    BtnContextComp_Click(BtnContextDesktop, System.EventArgs.Empty)
                    MessageBox.Show("Selected Context Menu item has been removed.", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ElseIf LCase(LstContextMenu.Tag) = "network" Then
                    My.Computer.Registry.ClassesRoot.DeleteSubKeyTree("CLSID\{F02C1A0D-BE21-4350-88B0-7367FC96EF3C}\shell\" & LstContextMenu.SelectedItem)
                    BtnContextComp_Click(BtnContextNetwork, System.EventArgs.Empty)
                    MessageBox.Show("Selected Context Menu item has been removed.", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ElseIf LCase(LstContextMenu.Tag) = "startmenu" Then
                    My.Computer.Registry.ClassesRoot.DeleteSubKeyTree("Directory\shell\" & LstContextMenu.SelectedItem)
                    BtnContextComp_Click(BtnContextStartMenu, System.EventArgs.Empty)
                    MessageBox.Show("Selected Context Menu item has been removed.", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ElseIf LCase(LstContextMenu.Tag) = "explorerallfiles" Then
                    ' The "*" class key under HKEY_CLASSES_ROOT holds verbs shown for every file
                    ' type.
                    My.Computer.Registry.ClassesRoot.DeleteSubKeyTree("*\shell\" & LstContextMenu.SelectedItem)
                    BtnContextComp_Click(BtnContextExplorerAllfiles, System.EventArgs.Empty)
                    MessageBox.Show("Selected Context Menu item has been removed.", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ElseIf LCase(LstContextMenu.Tag) = "drive" Then
                    My.Computer.Registry.ClassesRoot.DeleteSubKeyTree("drive\shell\" & LstContextMenu.SelectedItem)
                    BtnContextComp_Click(BtnContextDisk, System.EventArgs.Empty)
                    MessageBox.Show("Selected Context Menu item has been removed.", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ElseIf LCase(LstContextMenu.Tag) = "individual" Then
                    ' The extension's default value names its ProgID, and the verbs live under
                    ' that ProgID. For example, ".txt" with default "txtfile" gives
                    ' "txtfile\shell\<item>". If the extension has no default value, nothing
                    ' is deleted and an error is shown.
                    Dim progId As String = CStr(Registry.GetValue("HKEY_CLASSES_ROOT" & "\" & CbFileType2.Text, Nothing, Nothing))
                    If String.IsNullOrEmpty(progId) Then Throw New InvalidOperationException("The selected file type has no associated program.")
                    My.Computer.Registry.ClassesRoot.DeleteSubKeyTree(progId + "\shell\" & LstContextMenu.SelectedItem)
                    ' Re-runs the file-type combo's change handler, so the list reloads for the
                    ' same extension.
                    CbFileType2_SelectedIndexChanged(CbFileType2, System.EventArgs.Empty)
                    MessageBox.Show("Selected Context Menu item has been removed.", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ElseIf LCase(LstContextMenu.Tag) = "openwith" Then
                    ' OpenWith is indexed in parallel with the list, so OpenWith(SelectedIndex) is
                    ' the full registry path of the key that holds the selected entry.
                    Dim i As Integer = 0
                    SaveFileDg.FileName = "*.reg"
                    SaveFileDg.Filter = "Reg files|*.reg"

                    If LstContextMenu.SelectedIndex = -1 Then
                        MessageBox.Show("Please select the item first.", "WinBubbles", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If

                    If MessageBox.Show("Do you want to backup first?", "WinBubbles", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                        ' ShowDialog's DialogResult is stored as an Integer and compared against
                        ' DialogResult.Cancel below.
                        i = SaveFileDg.ShowDialog()

                        ' Cancel is also returned when the dialog is closed; any other result
                        ' exports.
                        If i <> DialogResult.Cancel Then
                            ' Exports the key that holds the selected entry before anything is
                            ' deleted, so the backup still contains the entry.
                            ExportSettings(SaveFileDg.FileName, OpenWith(LstContextMenu.SelectedIndex))
                        End If
                    End If

                    ' Per-user entries exist in two forms. OpenWithList stores program names as
                    ' value data, and OpenWithProgids stores ProgIDs as value names.
                    If OpenWith(LstContextMenu.SelectedIndex).IndexOf("HKEY_CURRENT_USER") > -1 Then
                        If OpenWith(LstContextMenu.SelectedIndex).IndexOf("OpenWithList") > -1 Then
                            Dim k As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\FileExts\" & CbFileType2.Text & "\OpenWithList", True)
                            Dim j As Integer = 0
                            If Not (k Is Nothing) Then
                                ' Scans every value except MRUList and deletes the first one whose
                                ' data equals the selected text. Later duplicates are kept.
                                For Each ValName As String In k.GetValueNames()
                                    If ValName.ToLower <> "mrulist" Then
                                        ' Data is read through the OpenWith path, while the key
                                        ' being edited is built from the extension in CbFileType2.
                                        ' The two must refer to the same key. A value that reads
                                        ' back as Nothing makes ToString throw, and the outer
                                        ' handler reports it.
                                        If My.Computer.Registry.GetValue(OpenWith(LstContextMenu.SelectedIndex), ValName, Nothing).ToString = LstContextMenu.SelectedItem Then
                                            k.DeleteValue(ValName)
                                            Exit For
                                        End If
                                    End If
                                Next
                                k.Close()
                            End If
                        ElseIf OpenWith(LstContextMenu.SelectedIndex).IndexOf("OpenWithProgids") > -1 Then
                            ' Dropping everything up to the first backslash strips the hive name.
                            ' For example, "HKEY_CURRENT_USER\Software\X\OpenWithProgids" becomes
                            ' "Software\X\OpenWithProgids", which OpenSubKey under CurrentUser
                            ' expects.
                            Dim k As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey((OpenWith(LstContextMenu.SelectedIndex)).Substring(OpenWith(LstContextMenu.SelectedIndex).IndexOf("\") + 1), True)
                            k.DeleteValue(LstContextMenu.SelectedItem)
                            k.Close()
                        End If
                    End If
                    ' This check runs even after a per-user branch above. In HKEY_CLASSES_ROOT,
                    ' OpenWithList entries are subkeys named after the program, so the whole
                    ' subkey is deleted.
                    If OpenWith(LstContextMenu.SelectedIndex).IndexOf("HKEY_CLASSES_ROOT\" & CbFileType2.Text & "\OpenWithList") > -1 Then
                        My.Computer.Registry.ClassesRoot.DeleteSubKeyTree((OpenWith(LstContextMenu.SelectedIndex)).Substring(OpenWith(LstContextMenu.SelectedIndex).IndexOf("\") + 1) + "\" + LstContextMenu.SelectedItem)
                    ElseIf OpenWith(LstContextMenu.SelectedIndex).IndexOf("HKEY_CLASSES_ROOT\" & CbFileType2.Text & "\OpenWithProgids") > -1 Then
                        ' In HKEY_CLASSES_ROOT, OpenWithProgids entries are value names under the
                        ' extension key, so only that value is removed.
                        Dim k As Microsoft.Win32.RegistryKey = My.Computer.Registry.ClassesRoot.OpenSubKey(CbFileType2.Text + "\" + "OpenWithProgids", True)
                        k.DeleteValue(LstContextMenu.SelectedItem)
                        k.Close()
                    End If

                    ' The original sender is forwarded so the Open With list reloads after the
                    ' change.
                    BtnOpenWith_Click(sender, System.EventArgs.Empty)
                    MessageBox.Show("Selected Context Menu item has been removed.", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            ' Reached on missing keys, denied access or an extension without a ProgID. The list is
            ' not reloaded on this path.
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The result is the default value of the first command key found. For "txtfile", the order is
    ''' txtfile\shell\Open, txtfile\shell\Play, then Applications\txtfile\shell\Open, Play and edit.
    ''' </summary>
    Function GetOpenWithCommand(ByVal strRegistry As String) As String
        Dim strPath As String = ""
        strPath = CStr(Microsoft.Win32.Registry.GetValue("HKEY_CLASSES_ROOT" & "\" & strRegistry + "\shell\Open\command", Nothing, Nothing))
        ' Registry.GetValue returns Nothing when the key or value is missing, and in Visual Basic
        ' Nothing equals "". Either case moves on to the next verb.
        If strPath = "" Or strPath Is Nothing Then
            strPath = CStr(Microsoft.Win32.Registry.GetValue("HKEY_CLASSES_ROOT" & "\" & strRegistry + "\shell\Play\command", Nothing, Nothing))
        End If
        ' The Applications subtree is searched only after both direct verb lookups have failed.
        If strPath = "" Or strPath Is Nothing Then
            strPath = CStr(Microsoft.Win32.Registry.GetValue("HKEY_CLASSES_ROOT" & "\Applications\" & strRegistry + "\shell\Open\command", Nothing, Nothing))
            If strPath Is Nothing Or strPath = "" Then
                strPath = CStr(Microsoft.Win32.Registry.GetValue("HKEY_CLASSES_ROOT" & "\Applications\" & strRegistry + "\shell\Play\command", Nothing, Nothing))
            End If
            If strPath Is Nothing Or strPath = "" Then
                strPath = CStr(Microsoft.Win32.Registry.GetValue("HKEY_CLASSES_ROOT" & "\Applications\" & strRegistry + "\shell\edit\command", Nothing, Nothing))
            End If
        End If
        ' Returns Nothing or an empty string when none of the five keys has a command.
        Return strPath
    End Function
End Class
