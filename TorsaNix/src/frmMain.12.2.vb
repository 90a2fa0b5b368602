' Fills the context-menu editor when the user picks a verb in LstContextMenu, reading the values
' from the registry. The list's Tag chooses which shell registry area the verb lives under, and
' BtnKey.Tag decides whether the verb's command and icon are loaded into the editable text boxes.
' Each branch also records the parent shell key, which a second step then uses to read the verb's
' display text into lblSettings. Some indirect resource strings are turned into readable names
' before they are shown.
Imports Microsoft.Win32
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Net.Mail
Imports System.Management

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Variables"

#End Region

    Private Sub LstContextMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstContextMenu.SelectedIndexChanged
        Try
            ' SelectedIndex is -1 when nothing is selected, so the handler does nothing then.
            If LstContextMenu.SelectedIndex <> -1 Then
                ' The selected verb name is kept here because the display-text lookup after the
                ' branches needs it.
                Dim name As String = LstContextMenu.SelectedItem
                ' Stays empty for the "individual" and "openwith" branches, which do not set a
                ' parent shell key.
                Dim key As String = ""
                ' Tag is an Object, and LCase turns it into a lower-case string, so the Tag
                ' compares against the lower-case area names without regard to case.
                If LCase(LstContextMenu.Tag) = "comp" Then
                    ' The "explore" verb is handled on its own: the entry is shown as "find" and
                    ' only the find\command default value is read. This happens whatever
                    ' BtnKey.Tag holds, and no icon is read.
                    If Trim(LstContextMenu.SelectedItem).ToLower = "explore" Then
                        TxtAddEntry.Text = "find"
                        ' GetValue with Nothing as the value name reads the key's default value
                        ' and gives Nothing when the key is absent, which leaves the text box
                        ' empty.
                        TxtCommand.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\find\command", Nothing, Nothing)
                    Else
                        ' Only in "contextaccess" mode are the verb's name, command and icon
                        ' copied into the edit fields. In any other mode those fields keep their
                        ' old contents.
                        If BtnKey.Tag = "contextaccess" Then
                            TxtAddEntry.Text = LstContextMenu.SelectedItem
                            TxtCommand.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\" & LstContextMenu.SelectedItem & "\command", Nothing, Nothing)
                            ' The icon is a named "icon" value on the verb key itself, not on its
                            ' command subkey.
                            TxtContextMenuIcon.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\" & LstContextMenu.SelectedItem, "icon", Nothing)
                        End If
                    End If
                    ' Parent shell key for this area. The verb's display text is later read from
                    ' key & "\" & name.
                    key = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell"
                ElseIf LCase(LstContextMenu.Tag) = "ie" Then 'Internet Explorer
                    If BtnKey.Tag = "contextaccess" Then
                        TxtAddEntry.Text = LstContextMenu.SelectedItem
                        TxtCommand.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\MenuExt\" & LstContextMenu.SelectedItem, Nothing, Nothing)
                        TxtContextMenuIcon.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\MenuExt\" & LstContextMenu.SelectedItem, "icon", Nothing)
                    End If
                    key = "HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\MenuExt"
                ElseIf LCase(LstContextMenu.Tag) = "cp" Then
                    If BtnKey.Tag = "contextaccess" Then
                        TxtAddEntry.Text = LstContextMenu.SelectedItem
                        TxtCommand.Text = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{5399E694-6CE5-4D6C-8FCE-1D8870FDCBA0}\shell\" & LstContextMenu.SelectedItem & "\command", Nothing, Nothing)
                        TxtContextMenuIcon.Text = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{5399E694-6CE5-4D6C-8FCE-1D8870FDCBA0}\shell\" & LstContextMenu.SelectedItem, "icon", Nothing)
                    End If
                    key = "HKEY_CLASSES_ROOT\CLSID\{5399E694-6CE5-4D6C-8FCE-1D8870FDCBA0}\shell"
                ElseIf LCase(LstContextMenu.Tag) = "desktop" Then
                    If BtnKey.Tag = "contextaccess" Then
                        TxtAddEntry.Text = LstContextMenu.SelectedItem
                        TxtCommand.Text = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Directory\Background\shell\" & LstContextMenu.SelectedItem & "\command", Nothing, Nothing)
                        TxtContextMenuIcon.Text = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Directory\Background\shell\" & LstContextMenu.SelectedItem, "icon", Nothing)
                    End If
                    key = "HKEY_CLASSES_ROOT\Directory\Background\shell"
                ElseIf LCase(LstContextMenu.Tag) = "network" Then
                    If BtnKey.Tag = "contextaccess" Then
                        TxtAddEntry.Text = LstContextMenu.SelectedItem
                        TxtCommand.Text = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{F02C1A0D-BE21-4350-88B0-7367FC96EF3C}\shell\" & LstContextMenu.SelectedItem & "\command", Nothing, Nothing)
                        TxtContextMenuIcon.Text = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{F02C1A0D-BE21-4350-88B0-7367FC96EF3C}\shell\" & LstContextMenu.SelectedItem, "icon", Nothing)
                    End If
                    key = "HKEY_CLASSES_ROOT\CLSID\{F02C1A0D-BE21-4350-88B0-7367FC96EF3C}\shell"
                ElseIf LCase(LstContextMenu.Tag) = "startmenu" Then
                    If BtnKey.Tag = "contextaccess" Then
                        TxtAddEntry.Text = LstContextMenu.SelectedItem
                        TxtCommand.Text = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Directory\shell\" & LstContextMenu.SelectedItem & "\command", Nothing, Nothing)
                        TxtContextMenuIcon.Text = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Directory\shell\" & LstContextMenu.SelectedItem, "icon", Nothing)
                    End If
                    ' Registry key names ignore case, so "Shell" here reaches the same key as
                    ' "shell" above.
                    key = "HKEY_CLASSES_ROOT\Directory\Shell"
                ElseIf LCase(LstContextMenu.Tag) = "explorerallfiles" Then
                    If BtnKey.Tag = "contextaccess" Then
                        TxtAddEntry.Text = LstContextMenu.SelectedItem
                        ' The "*" key under HKEY_CLASSES_ROOT holds verbs that apply to every file
                        ' type.
                        TxtCommand.Text = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\*\shell\" & LstContextMenu.SelectedItem & "\command", Nothing, Nothing)
                        TxtContextMenuIcon.Text = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\*\shell\" & LstContextMenu.SelectedItem, "icon", Nothing)
                    End If
                    key = "HKEY_CLASSES_ROOT\*\shell"
                ElseIf LCase(LstContextMenu.Tag) = "drive" Then
                    If BtnKey.Tag = "contextaccess" Then
                        TxtAddEntry.Text = LstContextMenu.SelectedItem
                        TxtCommand.Text = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\drive\shell\" & LstContextMenu.SelectedItem & "\command", Nothing, Nothing)
                        TxtContextMenuIcon.Text = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\drive\shell\" & LstContextMenu.SelectedItem, "icon", Nothing)
                    End If
                    key = "HKEY_CLASSES_ROOT\drive\shell"
                ElseIf LCase(LstContextMenu.Tag) = "individual" Then
                    TxtAddEntry.Text = LstContextMenu.SelectedItem
                    ' Two-step lookup. First the default value of the extension key named in
                    ' CbFileType2 is read, then that value is used as the class key that holds the
                    ' verbs. For example, if ".abc" has the default value "abcfile", the command
                    ' comes from HKEY_CLASSES_ROOT\abcfile\shell\<verb>\command. The verb name is
                    ' trimmed here.
                    TxtCommand.Text = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\" & Registry.GetValue("HKEY_CLASSES_ROOT\" & CbFileType2.Text, Nothing, Nothing) + "\shell\" & LstContextMenu.SelectedItem.ToString.Trim & "\command", Nothing, Nothing)
                    TxtContextMenuIcon.Text = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\" & Registry.GetValue("HKEY_CLASSES_ROOT\" & CbFileType2.Text, Nothing, Nothing) + "\shell\" & LstContextMenu.SelectedItem.ToString.Trim, "icon", Nothing)
                    ' The verb key's own default value is shown only when it is not empty. Unlike
                    ' the lines above, the verb name is not trimmed here.
                    If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\" & Registry.GetValue("HKEY_CLASSES_ROOT\" & CbFileType2.Text, Nothing, Nothing) + "\shell\" & LstContextMenu.SelectedItem, Nothing, Nothing) <> "" Then
                        lblSettings.Text = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\" & Registry.GetValue("HKEY_CLASSES_ROOT\" & CbFileType2.Text, Nothing, Nothing) + "\shell\" & LstContextMenu.SelectedItem, Nothing, Nothing)
                    End If
                    ' Outside "contextaccess" mode, the fields for individual file-type verbs are
                    ' disabled so they can only be viewed. Nothing in this handler enables them
                    ' again.
                    If BtnKey.Tag <> "contextaccess" Then
                        TxtAddEntry.Enabled = False
                        TxtCommand.Enabled = False
                        TxtContextMenuIcon.Enabled = False
                    End If
                ElseIf LCase(LstContextMenu.Tag) = "openwith" Then
                    ' Open With entries skip the registry display-text step. The selected position
                    ' is passed to OpenWith, so it has to line up with the order of the list
                    ' items.
                    lblSettings.Text = GetOpenWithCommand(LstContextMenu.SelectedItem)
                    Label85.Text = OpenWith(LstContextMenu.SelectedIndex)
                    Exit Sub
                End If

                ' The inner Try catches a missing display value: GetValue returns Nothing,
                ' .ToString throws, and the label is cleared.
                Try
                    ' The built-in "runas" verb gets a fixed label and needs no registry read.
                    If LstContextMenu.SelectedItem = "runas" Then
                        lblSettings.Text = "Run as Administrator"
                    Else
                        ' Values that start with "@" are indirect resource references of the form
                        ' path,-id. These are compared in lower case against known references
                        ' built from the System folder; for example, with a System folder of
                        ' C:\Windows\system32 the first one is
                        ' "@c:\windows\system32\shell32.dll,-8503".
                        If My.Computer.Registry.GetValue(key & "\" & name, Nothing, Nothing).ToString.ToLower = ("@" & Environment.GetFolderPath(Environment.SpecialFolder.System) & "\shell32.dll,-8503").Trim.ToLower Then
                            lblSettings.Text = "Explore"
                        ElseIf My.Computer.Registry.GetValue(key & "\" & name, Nothing, Nothing).ToString.ToLower = ("@" & Environment.GetFolderPath(Environment.SpecialFolder.System) & "\mycomput.dll,-400").ToLower Then
                            lblSettings.Text = "Manage"
                        ElseIf My.Computer.Registry.GetValue(key & "\" & name, Nothing, Nothing).ToString.ToLower = "@shell32.dll,-8506".Trim.ToLower Then
                            lblSettings.Text = "Open Command Prompt Here"
                        Else
                            ' Any other value, including plain text, is shown exactly as stored.
                            lblSettings.Text = My.Computer.Registry.GetValue(key & "\" & name, Nothing, Nothing).ToString
                        End If
                    End If
                Catch ex As Exception
                    lblSettings.Text = ""
                    Exit Sub
                End Try
            End If
        Catch ex As Exception
            ' Any other failure, such as a registry access error in the branches above, is
            ' reported in a message box instead of ending the handler silently.
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
