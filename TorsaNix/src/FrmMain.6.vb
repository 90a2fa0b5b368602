Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the bitmap that LogonClick reads right after CaptureScreen returns. It is shown in
    ''' PictureBox13 and then saved to disk through that picture box's Image.
    ''' </summary>
    Private Background As Bitmap

    ''' <summary>
    ''' Shrinks the JPEG StrFilename.jpg in the logonbackgrounds folder until it is under 249,000
    ''' bytes, making at most four passes. Each pass asks ConvertImages for a temporary
    ''' StrFilename_tmpN.jpg, where N is the pass number (0 to 3). It then deletes the original,
    ''' copies the temporary file into its place and deletes the temporary file. The loop ends as
    ''' soon as the file is small enough.
    ''' </summary>
    Private Sub CheckAndResizeAgain(ByVal StrFilename As String)
        ' DoEvents is called here and after every file step so the form keeps repainting while
        ' this runs on the UI thread.
        Application.DoEvents()
        For icount As Integer = 0 To 3
            ' The folder is built from the system folder path, cut just past the backslash that
            ' comes before "system". For C:\Windows\System32, InStr finds "\" at position 11,
            ' Mid(path, 1, 11) gives "C:\Windows\", and the full file is
            ' C:\Windows\Globalization\MCT\logonbackgrounds\StrFilename.jpg. The match is a Text
            ' compare, so it ignores case.
            If System.IO.File.Exists(Mid(Environment.GetFolderPath(Environment.SpecialFolder.System), 1, InStr(Environment.GetFolderPath(Environment.SpecialFolder.System), "\system", CompareMethod.Text)) & "Globalization\MCT\logonbackgrounds\" & StrFilename & ".jpg") = True Then
                Dim fi3 As System.IO.FileInfo
                fi3 = My.Computer.FileSystem.GetFileInfo(Mid(Environment.GetFolderPath(Environment.SpecialFolder.System), 1, InStr(Environment.GetFolderPath(Environment.SpecialFolder.System), "\system", CompareMethod.Text)) & "Globalization\MCT\logonbackgrounds\" & StrFilename & ".jpg")
                ' The limit is 249 * 1000 = 249,000 bytes. A 300,000-byte file takes another pass,
                ' and a 240,000-byte file stops the loop.
                If fi3.Length >= 249 * 1000 Then
                    ' Passes a different temporary name on each pass (_tmp0, _tmp1 and so on)
                    ' along with the current file path, its size in bytes, and 0.
                    ConvertImages(StrFilename & "_tmp" & icount.ToString, Mid(Environment.GetFolderPath(Environment.SpecialFolder.System), 1, InStr(Environment.GetFolderPath(Environment.SpecialFolder.System), "\system", CompareMethod.Text)) & "Globalization\MCT\logonbackgrounds\" & StrFilename & ".jpg", fi3.Length, 0)
                    Application.DoEvents()
                    ' The swap runs in a fixed order: delete the original, copy the temporary file
                    ' over it, then delete the temporary file. Any exception is swallowed, which
                    ' can leave the original deleted while this pass's temporary file is still
                    ' present. The block that follows handles that case.
                    Try
                        IO.File.Delete(Mid(Environment.GetFolderPath(Environment.SpecialFolder.System), 1, InStr(Environment.GetFolderPath(Environment.SpecialFolder.System), "\system", CompareMethod.Text)) & "Globalization\MCT\logonbackgrounds\" & StrFilename & ".jpg")
                        Application.DoEvents()
                        IO.File.Copy(Mid(Environment.GetFolderPath(Environment.SpecialFolder.System), 1, InStr(Environment.GetFolderPath(Environment.SpecialFolder.System), "\system", CompareMethod.Text)) & "Globalization\MCT\logonbackgrounds\" & StrFilename & "_tmp" & icount.ToString & ".jpg", Mid(Environment.GetFolderPath(Environment.SpecialFolder.System), 1, InStr(Environment.GetFolderPath(Environment.SpecialFolder.System), "\system", CompareMethod.Text)) & "Globalization\MCT\logonbackgrounds\" & StrFilename & ".jpg")
                        Application.DoEvents()
                        IO.File.Delete(Mid(Environment.GetFolderPath(Environment.SpecialFolder.System), 1, InStr(Environment.GetFolderPath(Environment.SpecialFolder.System), "\system", CompareMethod.Text)) & "Globalization\MCT\logonbackgrounds\" & StrFilename & "_tmp" & icount.ToString & ".jpg")
                        Application.DoEvents()
                    Catch ex As Exception

                    End Try
                Else
                    ' The file is already under the limit, so no later pass is needed.
                    Exit For
                End If
            End If
            ' This runs on every pass, including when the original never existed. If
            ' StrFilename.jpg is missing but this pass's _tmpN.jpg exists, that file is copied
            ' into place and deleted. Only the current pass number is checked, so temporary files
            ' left by earlier passes are not looked at.
            If IO.File.Exists(Mid(Environment.GetFolderPath(Environment.SpecialFolder.System), 1, InStr(Environment.GetFolderPath(Environment.SpecialFolder.System), "\system", CompareMethod.Text)) & "Globalization\MCT\logonbackgrounds\" & StrFilename & ".jpg") = False Then
                Try
                    If IO.File.Exists(Mid(Environment.GetFolderPath(Environment.SpecialFolder.System), 1, InStr(Environment.GetFolderPath(Environment.SpecialFolder.System), "\system", CompareMethod.Text)) & "Globalization\MCT\logonbackgrounds\" & StrFilename & "_tmp" & icount.ToString & ".jpg") = True Then
                        IO.File.Copy(Mid(Environment.GetFolderPath(Environment.SpecialFolder.System), 1, InStr(Environment.GetFolderPath(Environment.SpecialFolder.System), "\system", CompareMethod.Text)) & "Globalization\MCT\logonbackgrounds\" & StrFilename & "_tmp" & icount.ToString & ".jpg", Mid(Environment.GetFolderPath(Environment.SpecialFolder.System), 1, InStr(Environment.GetFolderPath(Environment.SpecialFolder.System), "\system", CompareMethod.Text)) & "Globalization\MCT\logonbackgrounds\" & StrFilename & ".jpg")
                        Application.DoEvents()
                        IO.File.Delete(Mid(Environment.GetFolderPath(Environment.SpecialFolder.System), 1, InStr(Environment.GetFolderPath(Environment.SpecialFolder.System), "\system", CompareMethod.Text)) & "Globalization\MCT\logonbackgrounds\" & StrFilename & "_tmp" & icount.ToString & ".jpg")
                        Application.DoEvents()
                    End If
                Catch ex As Exception

                End Try
            End If
        Next
    End Sub

    Private Sub ChkSound_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Refills ListViewUtil with the built-in system tools. The list is cleared first, so repeated
    ''' clicks do not add duplicates. LinkLabel13 is hidden until an item is clicked.
    ''' </summary>
    Private Sub BtnSystem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTools.Click
        LinkLabel13.Visible = False
        ListViewUtil.Clear()
        ' Marks the list with Tag "1" while it holds this set of entries.
        ListViewUtil.Tag = "1"

        ' Each call passes the icon file (most paths use environment variables such as %windir%),
        ' icon index 0, and the caption shown in the list. LogonClick matches these captions in
        ' lower case, so "Command Prompt" must stay spelled this way to reach its "command prompt"
        ' branch.
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\stikynot.exe", 0, "Sticky Notes")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Command Prompt")
        GetIconFromFile(ImageIcon, ListViewUtil, "%ProgramFiles%\Windows Media Player\wmplayer.exe", 0, "Media Player")
        GetIconFromFile(ImageIcon, ListViewUtil, "C:\Program Files\Windows Defender\MSASCui.exe", 0, "Windows Defender")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\UserAccountControlSettings.exe", 0, "User Account Control")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\SnippingTool.exe", 0, "Snipping Tools")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\FirewallControlPanel.dll", 0, "Windows Firewall")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\rstrui.exe", 0, "System Restore")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\MigAutoPlay.exe", 0, "Windows Easy Transfer")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\migwiz\PostMig.exe", 0, "Windows Easy Transfer Reports")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\psr.exe", 0, "Problem Steps Recorder")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\pcwrun.exe", 0, "Program Compatibility Troubleshooter")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\SndVol.exe", 0, "Volume Mixer")
        ' The cmd.exe icon is reused here and for the next entries. Only the caption tells them
        ' apart.
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "IP Configuration Utility")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Get MAC Address")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\OptionalFeatures.exe", 0, "Windows Optional Features")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\dxdiag.exe", 0, "DirectX Diagnostic Tool")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\msconfig.exe", 0, "System Configuration Utility")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\msinfo32.exe", 0, "System Information")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\regedit.exe", 0, "Registry Editor")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\cmd.exe", 0, "Group Policy Update Utility")
        ' This path includes a DriverStore folder name specific to one driver package. On a
        ' machine where that folder is named differently, the icon file is not at this path.
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\DriverStore\FileRepository\bth.inf_x86_neutral_e9873718d5894498\fsquirt.exe", 0, "Transfer Files Using Bluetooth")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\mmc.exe", 0, "Group Policy Editor")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\mspaint.exe", 0, "MS Paint")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\MdSched.exe", 0, "Memory Diagnostic Tool")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\eventvwr.exe", 0, "Event Viewer")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\perfmon.exe", 0, "Reliability and Performance")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\resmon.exe", 0, "Resource and Performance monitor")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\taskmgr.exe", 0, "Task Manager")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\charmap.exe", 0, "Character Map")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\cttune.exe", 0, "Clear Type Text Tuner")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\NetProj.exe", 0, "Connect to Projector")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\DisplaySwitch.exe", 0, "Projector Display Switch")
        GetIconFromFile(ImageIcon, ListViewUtil, "%ProgramFiles%\Windows NT\Accessories\wordpad.exe", 0, "Wordpad")

    End Sub

    ''' <summary>
    ''' Reveals LinkLabel13 when the list is clicked with an entry selected, and hides it otherwise.
    ''' BtnSystem_Click hides it again each time the list is refilled.
    ''' </summary>
    Private Sub ListViewUtil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewUtil.Click
        If ListViewUtil.SelectedItems.Count > 0 Then
            LinkLabel13.Show()
        Else
            LinkLabel13.Hide()
        End If


    End Sub
    ''' <summary>
    ''' Dispatches on the lower-cased text of the first selected item, so a selection must exist
    ''' before this is called: SelectedItems(0) throws when nothing is selected. Captions that match
    ''' no branch do nothing.
    ''' </summary>
    Private Sub custom()
        If ListViewUtil.SelectedItems(0).Text.ToLower = "windows user account" Then
            ' frmUserAccounts is the default form instance that VB provides through My.Forms, so
            ' repeated picks reuse one window, shown with this form as its owner.
            frmUserAccounts.Visible = False
            frmUserAccounts.Show(Me)
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "shutdown button settings" Then
            ' Reads the Windows ProductName from the registry and lower-cases it. InStr returns 0
            ' when "vista" is absent, so on any other Windows version only the message box
            ' appears.
            If InStr(LCase(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\MICROSOFT\Windows NT\CurrentVersion", "ProductName", Nothing)), "vista", CompareMethod.Text) = 0 Then
                MessageBox.Show("The program only works in Windows Vista.", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                FrmStartMenuShutdown.Visible = False
                FrmStartMenuShutdown.Show(Me)
            End If
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "guid generator" Then
            ' Passing a web address to Process.Start opens it in the default browser through shell
            ' execute. The branches below work the same way.
            Diagnostics.Process.Start("http://tools.example/guidgenerator/")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "random number generator" Then
            Diagnostics.Process.Start("http://tools.example/randomnumbergenerator/")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "customize long url and short url" Then
            Diagnostics.Process.Start("http://tools.example/url/")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "youtube downloader" Then
            Diagnostics.Process.Start("http://tools.example/youtube/")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "lucky pick!" Then
            Diagnostics.Process.Start("http://tools.example/LuckyLotto/")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "easy password generator" Then

            Diagnostics.Process.Start("http://tools.example/passwordgenerator/easy/")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "encrypted password generator" Then

            Diagnostics.Process.Start("http://tools.example/passwordgenerator/encryptdecrypt/")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "random password generator" Then

            Diagnostics.Process.Start("http://tools.example/passwordgenerator/random/")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "google chrome extension creator" Then
            Diagnostics.Process.Start("cmd.exe")
        End If

    End Sub
    ''' <summary>
    ''' Starts the program, dialog or action that matches the selected caption, compared in lower
    ''' case. Like custom, it reads SelectedItems(0) and so needs a selection. Process.Start throws
    ''' if a fixed path below does not exist, and only the two file-dialog branches catch that.
    ''' </summary>
    Private Sub LogonClick()
        If ListViewUtil.SelectedItems(0).Text.ToLower = "command prompt" Then
            Diagnostics.Process.Start("cmd.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "music files" Then
            Try

                Dim answer As Integer = 0

                ' Setting FileName to a wildcard makes the dialog open listing files of that type.
                ' The filter string alternates a description with a semicolon-separated list of
                ' patterns, separated by "|".
                OpenFileDg.FileName = "*.m3u"
                OpenFileDg.Filter = "Media Playlist|*.m3u;*.asx;*.wax;*.wpl;*.wvx;*.wmx;*.search-ms|Try any files|*.*|MP3 files|*.mp3|MP4 files|*.mp4;*.m4v;*.mp4v;*.3gp;*.3gpp;*.3g2;*.3gp2;*.m4a|Windows audio file|*.wma;*.mp2;*.aac;*.wav;*.snd;*.au;*.aif;*.aiff;*.aifc;*.mp3;*.adts"
                answer = OpenFileDg.ShowDialog()
                ' Cancelling skips the launch.
                If answer = DialogResult.OK Then
                    If OpenFileDg.CheckFileExists = True Or OpenFileDg.CheckPathExists = True Then
                        ' The chosen file opens in whatever program Windows has associated with
                        ' its extension. Errors, such as an extension with no associated program,
                        ' are shown by the Catch block.
                        Diagnostics.Process.Start(OpenFileDg.FileName)
                    End If
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "dvd" Then

            ' Starts the player with a command-line switch that opens the DVD device instead of a
            ' file.
            Diagnostics.Process.Start("wmplayer", "/device:dvd")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "movie files" Then

            Try
                Dim answer As Integer = 0

                ' The "*.*" pattern matches the filter's first entry, so every file is listed at
                ' first.
                OpenFileDg.FileName = "*.*"
                OpenFileDg.Filter = "Try any files|*.*|DIVX files|*.avi|MP4 Video File|*.mp4;*.m4v;*.mp4v;*.3gp;*.3gpp;*.3g2;*.3gp2|MPEG Movie File|*.mpeg;*.mpg;*.m1v;*.m2v;*.mod;*.mpa;*.mpe;*.ifo;*.vob|Windows Media file|*.asf;*.wm;*.wma;*.mwv;*.wmd|QuickTime Movie|*.mov|MPEG-2 TS Video File|*.m2ts;*.m2t;*.mts;*.ts;*.tts|Microsoft Recorded TV Show|*.dvr-ms;*.wtv|MIDI File|*.mid;*.midi;*.rmi|Media Playlist|*.m3u;*.asx;*.wax;*.wpl;*.wvx;*.wmx;*.search-ms"

                answer = OpenFileDg.ShowDialog()
                If answer = DialogResult.OK Then
                    If OpenFileDg.CheckFileExists = True Or OpenFileDg.CheckPathExists = True Then
                        Diagnostics.Process.Start(OpenFileDg.FileName)
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows defender" Then

            Diagnostics.Process.Start("C:\Program Files\Windows Defender\MSASCui.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "audio cd" Then

            Diagnostics.Process.Start("wmplayer", "/device:AudioCD")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "screenshot" Then
            ' CaptureScreen runs before Background is read, so the picture box shows and saves the
            ' newest capture. The file goes straight to the root of drive C, and the message box
            ' reports the exact name used.
            CaptureScreen()
            PictureBox13.Image = Background
            If x = 0 Then
                x = 1
            End If
            ' With x at 0 the first save is C:\Capture1.jpg. x then becomes 2, so the next capture
            ' is C:\Capture2.jpg.
            PictureBox13.Image.Save("C:\Capture" & x & ".jpg")
            MessageBox.Show("C:\Capture" & x & ".jpg was saved.")
            x = x + 1
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "volume mixer" Then
            Diagnostics.Process.Start("SndVol.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows user account" Then
            frmUserAccounts.Visible = False
            frmUserAccounts.Show(Me)
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "network connections" Then
            Diagnostics.Process.Start("rasphone.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "user account control" Then

            Diagnostics.Process.Start("UserAccountControlSettings.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "internet explorer (no add-ons)" Then

            Diagnostics.Process.Start("C:\Program Files\Internet Explorer\iexplore.exe", "-extoff")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "internet explorer" Then

            Diagnostics.Process.Start("C:\Program Files\Internet Explorer\iexplore.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "create system repair disc" Then

            ' Only on a version whose ProductName contains "vista", the batch file in the tools
            ' folder beside the executable is started hidden. Wait is False, so recdisc.exe starts
            ' right away without waiting for the batch file to finish.
            If InStr(LCase(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\MICROSOFT\Windows NT\CurrentVersion", "ProductName", Nothing)), "vista", CompareMethod.Text) > 0 Then
                Shell(AppDomain.CurrentDomain.BaseDirectory & "tools\patchrecdisc.bat", AppWinStyle.Hide, False)
            End If
            Diagnostics.Process.Start("recdisc.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "task manager" Then

            Diagnostics.Process.Start("taskmgr.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "backup and restore" Then

            ' This branch and the "sdclt" branch start the same program, so either caption leads
            ' here.
            Diagnostics.Process.Start("sdclt.exe")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "sdclt" Then

            Diagnostics.Process.Start("sdclt.exe")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "yahoo messenger" Then
            ' These entries start programs from fixed install folders rather than searching for
            ' them. If the folder is absent, Process.Start throws a Win32Exception, and no Catch
            ' handles it here.
            Diagnostics.Process.Start("C:\Program Files\Yahoo!\Messenger\YahooMessenger.exe")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows live messenger" Then
            Diagnostics.Process.Start("C:\Program Files\Windows Live\Messenger\msnmsgr.exe")


        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "google talk" Then
            Diagnostics.Process.Start("C:\Users\Lanlavio\AppData\Roaming\Google\Google Talk\googletalk.exe")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "google chrome" Then
            Diagnostics.Process.Start("C:\testing\Chrome\Application\chrome.exe")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "skype" Then
            Diagnostics.Process.Start("C:\Program Files\Skype\Phone\Skype.exe")
        End If

    End Sub

End Class
