Imports Microsoft.Win32

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region " Utilities: Logon and Online tool lists "
    ''' <summary>
    ''' Lists the entries LogonClick starts, spelled so its lower-case tests match. Each icon is
    ''' the file the entry starts where LogonClick starts a fixed path, so an entry whose program
    ''' is not installed is not listed.
    ''' </summary>
    Private Sub BtnLogonTools_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLogonTools.Click
        LinkLabel13.Visible = False
        ListViewUtil.Clear()
        ListViewUtil.Tag = "5"

        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Command Prompt")
        GetIconFromFile(ImageIcon, ListViewUtil, "%ProgramFiles%\Windows Media Player\wmplayer.exe", 0, "Music Files")
        GetIconFromFile(ImageIcon, ListViewUtil, "%ProgramFiles%\Windows Media Player\wmplayer.exe", 0, "DVD")
        GetIconFromFile(ImageIcon, ListViewUtil, "%ProgramFiles%\Windows Media Player\wmplayer.exe", 0, "Movie Files")
        GetIconFromFile(ImageIcon, ListViewUtil, "C:\Program Files\Windows Defender\MSASCui.exe", 0, "Windows Defender")
        GetIconFromFile(ImageIcon, ListViewUtil, "%ProgramFiles%\Windows Media Player\wmplayer.exe", 0, "Audio CD")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\mspaint.exe", 0, "Screenshot")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\SndVol.exe", 0, "Volume Mixer")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\Netplwiz.exe", 0, "Windows User Account")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\rasphone.exe", 0, "Network Connections")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\UserAccountControlSettings.exe", 0, "User Account Control")
        GetIconFromFile(ImageIcon, ListViewUtil, "C:\Program Files\Internet Explorer\iexplore.exe", 0, "Internet Explorer (No Add-ons)")
        GetIconFromFile(ImageIcon, ListViewUtil, "C:\Program Files\Internet Explorer\iexplore.exe", 0, "Internet Explorer")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\recdisc.exe", 0, "Create System Repair Disc")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\taskmgr.exe", 0, "Task Manager")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\sdclt.exe", 0, "Backup and Restore")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\sdclt.exe", 0, "Sdclt")
        GetIconFromFile(ImageIcon, ListViewUtil, "C:\Program Files\Yahoo!\Messenger\YahooMessenger.exe", 0, "Yahoo Messenger")
        GetIconFromFile(ImageIcon, ListViewUtil, "C:\Program Files\Windows Live\Messenger\msnmsgr.exe", 0, "Windows Live Messenger")
        GetIconFromFile(ImageIcon, ListViewUtil, "C:\Users\Lanlavio\AppData\Roaming\Google\Google Talk\googletalk.exe", 0, "Google Talk")
        GetIconFromFile(ImageIcon, ListViewUtil, "C:\testing\Chrome\Application\chrome.exe", 0, "Google Chrome")
        GetIconFromFile(ImageIcon, ListViewUtil, "C:\Program Files\Skype\Phone\Skype.exe", 0, "Skype")
    End Sub

    ''' <summary>
    ''' Lists the entries custom starts, spelled so its lower-case tests match. The web tools take
    ''' the browser's icon.
    ''' </summary>
    Private Sub btnCustomTools_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomTools.Click
        LinkLabel13.Visible = False
        ListViewUtil.Clear()
        ListViewUtil.Tag = "6"

        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\Netplwiz.exe", 0, "Windows User Account")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\shutdown.exe", 0, "Shutdown Button Settings")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\ieframe.dll", 0, "GUID Generator")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\ieframe.dll", 0, "Random Number Generator")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\ieframe.dll", 0, "Customize Long URL and Short URL")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\ieframe.dll", 0, "YouTube Downloader")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\ieframe.dll", 0, "Lucky Pick!")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\ieframe.dll", 0, "Easy Password Generator")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\ieframe.dll", 0, "Encrypted Password Generator")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\ieframe.dll", 0, "Random Password Generator")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Google Chrome Extension Creator")
    End Sub

    ''' <summary>
    ''' Shows LinkLabel13 while an entry is selected, also when it is chosen with the keyboard, and
    ''' hides it when the selection goes, as when a category button clears the list.
    ''' </summary>
    Private Sub ListViewUtil_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewUtil.SelectedIndexChanged
        If ListViewUtil.SelectedItems.Count > 0 Then
            LinkLabel13.Show()
        Else
            LinkLabel13.Hide()
        End If
    End Sub
#End Region

#Region " Optimize and Security launch buttons "
    ''' <summary>
    ''' "Aero Off": stops the Desktop Window Manager Session Manager service (UxSms), which turns
    ''' the glass effect off until the service starts again ("ON" or the next start of Windows).
    ''' </summary>
    Private Sub BtnAeroOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAeroOff.Click, BtnAeroOff2.Click
        Try
            Process.Start("net.exe", "stop uxsms")
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>"ON": starts the service again that "Aero Off" stopped.</summary>
    Private Sub BtnRestore1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRestore1.Click, BtnRestore2.Click
        Try
            Process.Start("net.exe", "start uxsms")
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' "Aero Off/On": switches the DisallowComposition policy that ChkDisableDesktopComp shows, so
    ''' the interface stays Basic from the next logon until it is switched back, and sets the check
    ''' box to match so that Apply keeps it.
    ''' </summary>
    Private Sub BtnAeroOffPermanent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAeroOffPermanent.Click
        Try
            If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Windows\DWM", "DisallowComposition", Nothing) = 1 Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Windows\DWM", "DisallowComposition", 0, RegistryValueKind.DWord)
                ChkDisableDesktopComp.CheckState = CheckState.Unchecked
            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Windows\DWM", "DisallowComposition", 1, RegistryValueKind.DWord)
                ChkDisableDesktopComp.CheckState = CheckState.Checked
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>"Change the Default File Associations": the Default Programs page for file types.</summary>
    Private Sub ButtonDefaultPrograms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDefaultPrograms.Click
        Try
            Process.Start("control", "/name Microsoft.DefaultPrograms /page pageFileAssoc")
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>"Uninstall Excess Programs and Features": the Programs and Features page.</summary>
    Private Sub ButtonProgramsAndFeatures_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonProgramsAndFeatures.Click
        Try
            Process.Start("control", "appwiz.cpl")
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>"Detailed Performance Options": the Performance Options dialog (visual effects, virtual memory).</summary>
    Private Sub btnPerformanceOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPerformanceOptions.Click
        Try
            Process.Start("SystemPropertiesPerformance.exe")
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>"See Indexing Options": the Indexing Options page.</summary>
    Private Sub ButtonSeeIndexing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSeeIndexing.Click
        Try
            Process.Start("control", "/name Microsoft.IndexingOptions")
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>"Enable / Disable Multiple Monitor Configuration": the display switch (this screen only, duplicate, extend).</summary>
    Private Sub BtnMMC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMMC.Click
        Try
            Process.Start("DisplaySwitch.exe")
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>"Change UAC levels": the User Account Control Settings slider.</summary>
    Private Sub BtnUAClauncher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUAClauncher.Click
        Try
            Process.Start("UserAccountControlSettings.exe")
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

End Class
