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
    ''' Each launch button (Optimize, Security, and the Specific tab's WinSAT, screensaver views and
    ''' Control Panel picture) starts the Windows program or Control Panel page its caption names.
    ''' "Aero Off" stops the Desktop Window Manager Session Manager service (UxSms), which turns the
    ''' glass effect off until "ON" (or the next start of Windows) starts it again; a screensaver
    ''' runs full screen with /s.
    ''' </summary>
    Private Sub BtnAeroOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAeroOff.Click, BtnAeroOff2.Click, BtnRestore1.Click, BtnRestore2.Click, ButtonDefaultPrograms.Click, ButtonProgramsAndFeatures.Click, btnPerformanceOptions.Click, ButtonSeeIndexing.Click, BtnMMC.Click, BtnUAClauncher.Click, BtnAuroraWinSat.Click, BtnView1.Click, BtnView2.Click, BtnView3.Click, BtnView4.Click, PictureBoxControlPanel.Click
        Dim Buttons() As Object = {BtnAeroOff, BtnAeroOff2, BtnRestore1, BtnRestore2, ButtonDefaultPrograms, ButtonProgramsAndFeatures, btnPerformanceOptions, ButtonSeeIndexing, BtnMMC, BtnUAClauncher, BtnAuroraWinSat, BtnView1, BtnView2, BtnView3, BtnView4, PictureBoxControlPanel}
        Dim Programs() As String = {"net.exe", "net.exe", "net.exe", "net.exe", "control", "control", "SystemPropertiesPerformance.exe", "control", "DisplaySwitch.exe", "UserAccountControlSettings.exe", "winsat.exe", "Bubbles.scr", "Ribbons.scr", "Mystify.scr", "Aurora.scr", "control"}
        Dim Arguments() As String = {"stop uxsms", "stop uxsms", "start uxsms", "start uxsms", "/name Microsoft.DefaultPrograms /page pageFileAssoc", "appwiz.cpl", "", "/name Microsoft.IndexingOptions", "", "", "aurora", "/s", "/s", "/s", "/s", "desk.cpl,,@screensaver"}
        Dim i As Integer = Array.IndexOf(Buttons, sender)
        Try
            Process.Start(Programs(i), Arguments(i))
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

#End Region

End Class
