' Event handlers and helpers of the main form that edit shell settings in the registry. They
' switch the context-menu editor in and out of search mode, export the selected menu's registry
' key to a .reg file, prune or clear the typed-URL history, and set or remove drive labels. Two
' string flags steer the context-menu handlers: BtnKey.Tag holds the edit mode, and
' LstContextMenu.Tag, set by code not in this file, picks the registry key that the backup
' exports. Download compares a remote announcement line with the last one stored in new.set, and
' IsConnectionAvailable fills the shared ConnectionStateString. Most handlers catch every
' exception and show its message in a box.
Imports Microsoft.Win32
Imports System.Management
Imports System.IO
Imports System.Security.AccessControl
Imports System.DirectoryServices.ActiveDirectory


Imports System.Security.Principal
Imports System.Resources
Imports System.Drawing.Imaging

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Toggles search mode, using BtnKey.Tag as the on/off flag, and shows or hides the editing
    ''' controls on this form and on FrmMyComputer.
    ''' </summary>
    Private Sub BtnKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnKey.Click

        Try
            ' Tag is an Object, and an unset Tag compares equal to an empty string, so the first
            ' click always takes this branch and turns the mode on.
            If BtnKey.Tag <> "contextaccess" Then
                BtnKey.Tag = "contextaccess"
                ' The add button becomes "Save" while search mode is on; BtnContextNew_Click sets
                ' it back to "Add".
                BtnAddContext.Text = "Save"
                BtnContextNew.Visible = True
                TxtAddEntry.Enabled = True
                TxtCommand.Enabled = True
                TxtContextMenuIcon.Enabled = True
                FrmMyComputer.ChkAllUsers.Visible = True
                btnHideCP.Visible = True

                ' Answering Yes opens the documentation page in the default browser; either answer
                ' leaves search mode on.
                If MessageBox.Show("Search mode has been activated, you can now browse and edit the existing right click menus." & vbNewLine & vbNewLine & "Note: This mode is only recommended to users that already read the documentations." & vbNewLine & vbNewLine & "Do you want to read it first?", "WinBubbles Search Mode", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then

                    Process.Start("http://updates.example/AdvanceRightClickMenuCutomizations.html")

                End If

            Else
                If BtnKey.Tag = "contextaccess" Then
                    TxtAddEntry.Text = ""
                    TxtCommand.Text = ""
                    TxtContextMenuIcon.Text = ""
                    BtnKey.Tag = ""
                    ' Reuses the reset handler, which clears the list, LstContextMenu.Tag and
                    ' BtnKey.Tag and hides the "new" button.
                    BtnContextNew_Click(Me, System.EventArgs.Empty)
                    FrmMyComputer.ChkAllUsers.Visible = False
                    btnHideCP.Visible = False
                    MessageBox.Show("Thank you for using the option.", "WinBubble", MessageBoxButtons.OK)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Exports the registry key behind the current context-menu list to a .reg file chosen by the
    ''' user; the file name and key are handed to ExportSettings.
    ''' </summary>
    Private Sub BtnBackupContextMenu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBackupContextMenu.Click

        Try

            Dim Result As Integer = 0

            SaveFileDg.FileName = "*.reg"
            SaveFileDg.Filter = "Reg files|*.reg"

            ' The open-with list needs a selected row to know which key to export, so this check
            ' runs before the save dialog is shown.
            If LCase(LstContextMenu.Tag) = "openwith" Then
                If LstContextMenu.SelectedIndex = -1 Then
                    MessageBox.Show("Please select first the item to be backup.", "Backup", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If

            Result = SaveFileDg.ShowDialog

            ' DialogResult.Cancel and vbCancel share the value 2, so cancelling the dialog leaves
            ' the handler here.
            If Result = vbCancel Then Exit Sub

            ' Each known tag, compared in lower case, maps to one fixed shell key under
            ' HKEY_CURRENT_USER or HKEY_CLASSES_ROOT.
            If LCase(LstContextMenu.Tag) = "comp" Then
                ExportSettings(SaveFileDg.FileName, "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell")
            ElseIf LCase(LstContextMenu.Tag) = "ie" Then
                ExportSettings(SaveFileDg.FileName, "HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\MenuExt")
            ElseIf LCase(LstContextMenu.Tag) = "cp" Then
                ExportSettings(SaveFileDg.FileName, "HKEY_CLASSES_ROOT\CLSID\{5399E694-6CE5-4D6C-8FCE-1D8870FDCBA0}\shell")
            ElseIf LCase(LstContextMenu.Tag) = "desktop" Then
                ExportSettings(SaveFileDg.FileName, "HKEY_CLASSES_ROOT\Directory\Background\shell")
            ElseIf LCase(LstContextMenu.Tag) = "network" Then
                ExportSettings(SaveFileDg.FileName, "HKEY_CLASSES_ROOT\CLSID\{F02C1A0D-BE21-4350-88B0-7367FC96EF3C}\shell")
            ElseIf LCase(LstContextMenu.Tag) = "startmenu" Then
                ExportSettings(SaveFileDg.FileName, "HKEY_CLASSES_ROOT\Directory\shell")
            ElseIf LCase(LstContextMenu.Tag) = "explorerallfiles" Then
                ExportSettings(SaveFileDg.FileName, "HKEY_CLASSES_ROOT\*\shell")
            ElseIf LCase(LstContextMenu.Tag) = "drive" Then
                ExportSettings(SaveFileDg.FileName, "HKEY_CLASSES_ROOT\Drive\shell")
            ElseIf LCase(LstContextMenu.Tag) = "individual" Then
                ' The extension key's default value names the class whose shell key is exported;
                ' if CbFileType2 holds ".txt" and that default is "txtfile", the path becomes
                ' HKEY_CLASSES_ROOT\txtfile\shell.
                ExportSettings(SaveFileDg.FileName, "HKEY_CLASSES_ROOT\" & Registry.GetValue("HKEY_CLASSES_ROOT\" & CbFileType2.Text, Nothing, Nothing) & "\shell")
            ElseIf LCase(LstContextMenu.Tag) = "openwith" Then
                ' OpenWith is indexed by the selected row, which the check above guarantees is not
                ' -1.
                ExportSettings(SaveFileDg.FileName, OpenWith(LstContextMenu.SelectedIndex))
            Else
                ' An empty or unknown tag exports nothing and skips the restore hint, even after a
                ' file name was chosen.
                Exit Sub
            End If
            MessageBox.Show("To restore, just double-click the exported file.", "WinBubbles: HOW-TO", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Puts the context-menu editor back to its blank "Add" state and clears both mode flags.
    ''' </summary>
    Private Sub BtnContextNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnContextNew.Click
        BtnContextNew.Visible = False
        TxtAddEntry.Text = ""
        TxtCommand.Text = ""
        TxtContextMenuIcon.Text = ""
        LstContextMenu.Items.Clear()
        BtnAddContext.Text = "Add"
        LstContextMenu.Tag = ""
        lblButton.Text = "Context Menu Settings"
        BtnKey.Tag = ""
    End Sub

    ''' <summary>
    ''' Shared by three buttons and told apart by sender: delete one typed URL, reload the list, or
    ''' clear the whole history.
    ''' </summary>
    Private Sub BtnDelURLType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClearTypeURL.Click, BtnDelURLType.Click, BtnURLRefresh.Click
        Try

            ' Static, so k keeps its value between calls; it is set back to 0 at the end of each
            ' normal pass.
            Static k As Integer = 0

            If sender Is BtnDelURLType Then
                If CbTypeURL.Text <> "" Then
                    If MessageBox.Show("Before deleting an entry, it is Recommended to Close the Internet Explorer and Refresh the list. Do you want to Continue?", "WinBubble", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                        ' The value name comes from the combo position plus one, so row 0 maps to
                        ' "url1"; this assumes LoadTypeurls fills the combo in that order.
                        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\TypedURLs", "url" & CbTypeURL.SelectedIndex + 1, Nothing) Is Nothing = False Then
                            Dim myAccessKey As RegistryKey
                            myAccessKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\TypedURLs", True)
                            myAccessKey.DeleteValue("url" & CbTypeURL.SelectedIndex + 1, False)
                            LoadTypeurls()
                            ' After the message, End stops the whole process at once, without
                            ' running form closing events.
                            MessageBox.Show("The selected URL was successfully deleted. To check the changes, please Open the Internet Explorer. Winbubble will now close...", "WinBubble", Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                            End
                        End If
                    End If
                End If
            ElseIf sender Is BtnURLRefresh Then
                LoadTypeurls()
            ElseIf sender Is BtnClearTypeURL Then
                If CbTypeURL.Items.Count() <> 0 Then
                    If MessageBox.Show("It is Recommended to Close the Internet Explorer first before clearing all the entries. Do you want to Continue?", "WinBubble", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                        ' k is raised before each read, so starting from 0 the loop checks url1
                        ' through url26: when k is 25 the test passes, k becomes 26, and the loop
                        ' stops after that pass.
                        Do While (k <= 25)
                            k = k + 1
                            If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\TypedURLs", "url" & k, Nothing) Is Nothing = False Then
                                Dim myAccessKey As RegistryKey
                                myAccessKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\TypedURLs", True)
                                myAccessKey.DeleteValue("url" & k, False)
                                myAccessKey.Close()
                            End If
                        Loop
                        CbTypeURL.Items.Clear()
                        LoadTypeurls()
                        ' The list is reloaded from the registry, so an empty combo shows that
                        ' every value was really removed; otherwise the error box is shown and the
                        ' program keeps running.
                        If CbTypeURL.Items.Count() = 0 Then
                            MessageBox.Show("The URL History was successfully deleted. To check the changes, please Open the Internet Explorer. Winbubble will now close...", "WinBubble", Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                            End
                        Else
                            MessageBox.Show("Error...Please check if Internet Explorer is currently open or Try to re-open Winbubble as Administrator. Winbubble will now close...", "WinBubble", Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                        End If
                    End If
                End If
            End If
            ' Resets the static counter so the next clear starts again from url1.
            k = 0
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BtnDriveLabelAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDriveLabelAdd.Click

        Try

            If Trim(TxtDriveLabel.Text) <> "" Then
                ' Writes the default value of the DefaultLabel key for the chosen drive; writing
                ' under HKEY_LOCAL_MACHINE can throw without enough rights, and the catch below
                ' reports it.
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\explorer\DriveIcons\" & cbDriveLabel.Text & "\DefaultLabel", Nothing, Trim(TxtDriveLabel.Text))

                ' This compares against the trimmed text, the same value that was written above.
                If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\explorer\DriveIcons\" & Trim(cbDriveLabel.Text) & "\DefaultLabel", Nothing, Nothing) = Trim(TxtDriveLabel.Text) Then
                    MessageBox.Show("Drive Label setting was completed successfully", "WinBubble", Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)

                End If

            End If


        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble 1.7", Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' Removes the whole DefaultLabel subkey for the chosen drive, but only when its default value
    ''' can be read, so a drive without a label changes nothing.
    ''' </summary>
    Private Sub BtnDriveLabelRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDriveLabelRemove.Click
        Try


            If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\explorer\DriveIcons\" & cbDriveLabel.Text & "\DefaultLabel", Nothing, Nothing) Is Nothing = False Then
                My.Computer.Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\Microsoft\Windows\CurrentVersion\explorer\DriveIcons\" & cbDriveLabel.Text & "\DefaultLabel")
                TxtDriveLabel.Text = ""
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble 1.7", Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' Loads the stored label for the newly picked drive into the text box, or clears the box when
    ''' none is set.
    ''' </summary>
    Private Sub cbDriveLabel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDriveLabel.SelectedIndexChanged

        Try

            If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\explorer\DriveIcons\" & Trim(cbDriveLabel.Text) & "\DefaultLabel", Nothing, Nothing) Is Nothing = False Then
                TxtDriveLabel.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\explorer\DriveIcons\" & Trim(cbDriveLabel.Text) & "\DefaultLabel", Nothing, Nothing)
            Else
                TxtDriveLabel.Text = ""
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try


    End Sub

    ''' <summary>
    ''' Reads the first line of a remote announcement file and returns True only when the user
    ''' accepts the offer it carries; every network or parsing failure returns False.
    ''' </summary>
    Public Function Download() As Boolean

        Dim client As New System.Net.WebClient
        Dim strm As Stream
        Dim sr As StreamReader
        Dim S As String = ""
        ' Update

        Try
            strm = client.OpenRead("http://updates.example/Download/winbubbles200.txt")

        Catch

            Return False
        End Try

        Try
            sr = New StreamReader(strm, System.Text.Encoding.UTF8, False)
            S = sr.ReadLine

            Dim NewFile As String
            ' new.set holds the last announcement line the user turned down, so the same line is
            ' never offered twice.
            If File.Exists(AppDomain.CurrentDomain.BaseDirectory & "\new.set") Then

                Dim SR2 As TextReader = New StreamReader(AppDomain.CurrentDomain.BaseDirectory & "\new.set")
                NewFile = SR2.ReadLine
                SR2.Close()
                If NewFile = S Then
                    Return False
                End If
            End If
            ' The line is read as a "new" prefix, a separator, a message and "@" then a link: for
            ' "NEW:Hello@x", '@' is at index 9, so the message is Substring(4, 5) = "Hello" and
            ' the link is "x". A line shorter than three characters throws and is caught below.
            If S.ToLower.Substring(0, 3) = "new" Then
                Show()
                If MessageBox.Show(S.Substring(4, S.IndexOf("@") - 4), "New", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' The link is opened only if it is an absolute http or https address; True is
                    ' returned either way.
                    If IsWebLink(S.Substring(S.IndexOf("@") + 1)) Then
                        System.Diagnostics.Process.Start(S.Substring(S.IndexOf("@") + 1))
                    End If
                    ' Accepting does not write new.set, so the same line will be offered again on
                    ' the next check.
                    Return True
                End If
                ' Saving the declined line here is what lets the next check return early at the
                ' comparison above.
                Dim SW As New StreamWriter(AppDomain.CurrentDomain.BaseDirectory & "\new.set")
                SW.Write(S)
                SW.Close()
                Application.DoEvents()
            Else
                ' When the first file carries no announcement, the second file is read and handled
                ' the same way.
                Try
                    sr.Close()
                    strm = client.OpenRead("http://updates.example/download/winbubbles.txt")
                    sr = New StreamReader(strm, System.Text.Encoding.UTF8, False)
                    S = sr.ReadLine
                    Dim NewFile2 As String
                    If File.Exists(AppDomain.CurrentDomain.BaseDirectory & "\new.set") Then

                        Dim SR2 As TextReader = New StreamReader(AppDomain.CurrentDomain.BaseDirectory & "\new.set")
                        NewFile2 = SR2.ReadLine
                        SR2.Close()
                        If NewFile2 = S Then
                            Return False
                        End If
                    End If
                Catch
                    Return False
                End Try

                If S.ToLower.Substring(0, 3) = "new" Then
                    Show()
                    If MessageBox.Show(S.Substring(4, S.IndexOf("@") - 4), "New", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        If IsWebLink(S.Substring(S.IndexOf("@") + 1)) Then
                            System.Diagnostics.Process.Start(S.Substring(S.IndexOf("@") + 1))
                        End If
                        Return True
                    End If
                    Dim SW As New StreamWriter(AppDomain.CurrentDomain.BaseDirectory & "\new.set")
                    SW.Write(S)
                    SW.Close()
                    Application.DoEvents()
                End If

            End If
        Catch
            ' Any failure, including a missing "@" in the line, makes the check return False
            ' without a message.
            Return False
        Finally
            ' Both readers are closed here on every path, including the early Return statements
            ' inside the Try.
            If sr IsNot Nothing Then sr.Close()
            strm.Close()
        End Try

        Return False

    End Function

    ''' <summary>
    ''' Accepts only absolute URIs whose scheme is http or https; relative text or other schemes
    ''' give False.
    ''' </summary>
    Private Shared Function IsWebLink(ByVal link As String) As Boolean
        Dim target As Uri = Nothing
        Return Uri.TryCreate(link, UriKind.Absolute, target) AndAlso (target.Scheme = Uri.UriSchemeHttp OrElse target.Scheme = Uri.UriSchemeHttps)
    End Function

    ''' <summary>
    ''' Sets ConnectionStateString from the connected-state flags and returns False only for the
    ''' "Not Connected." or "Offline." states or when the ping throws.
    ''' </summary>
    Private Function IsConnectionAvailable() As Boolean

        Dim Value As Long

        If InternetGetConnectedState(Value, 0&) Then

            ' The flags are tested in a fixed order and the first set bit wins, so a value with
            ' both the LAN and offline bits reads "LAN." and counts as connected.
            If Value And InetConnState.lan Then
                ConnectionStateString = "LAN."
            ElseIf Value And InetConnState.modem Then
                ConnectionStateString = "Modem."
            ElseIf Value And InetConnState.configured Then
                ConnectionStateString = "Configured."
            ElseIf Value And InetConnState.proxy Then
                ConnectionStateString = "Proxy"
            ElseIf Value And InetConnState.ras Then
                ConnectionStateString = "RAS."
            ElseIf Value And InetConnState.offline Then
                ConnectionStateString = "Offline."

            End If
            ' The ping reply is not read; only an exception from Send, such as an unresolvable
            ' name, turns the result to False.
            Dim pingSender As New System.Net.NetworkInformation.Ping
            Dim reply As System.Net.NetworkInformation.PingReply

            Try

                reply = pingSender.Send("yahoo.com")

            Catch ex As Exception
                Return False
            End Try

        Else


            ConnectionStateString = "Not Connected."

        End If


        ' If the call succeeds but none of the tested bits is set, the string keeps whatever value
        ' it held before this call.
        If ConnectionStateString = "Not Connected." Or ConnectionStateString = "Offline." Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Opens the linked article in the default browser; any failure to start it is ignored.
    ''' </summary>
    Private Sub LinkLabel4_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked

        Try
            Process.Start("http://blog.example/2009/04/regdevelop-not-just-for-programmers-but.html")

        Catch ex As Exception

        End Try


    End Sub

    Private Sub BtnGUID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Shows the default instance of FrmMyComputer, the same instance whose ChkAllUsers box the
    ''' search-mode toggle shows and hides.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        FrmMyComputer.Show()
    End Sub


End Class
