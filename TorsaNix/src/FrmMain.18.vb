' Handles three jobs for the main form: shrinking an oversized logon background JPEG in place,
' filling ListViewUtil with system tool entries, and launching whichever entry is selected.
' BtnSystem_Click, wired to BtnTools.Click, clears the list and refills it with captions and
' icons. custom and LogonClick then read the first selected item's caption, lowercase it and
' compare it with lowercase literals, so a caption added to the list does something in these two
' methods only if one of them has a matching literal. CheckAndResizeAgain works on files in a
' logonbackgrounds folder under the Windows directory and swaps in temporary _tmpN copies produced
' through ConvertImages.
Imports System.IO

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Makes up to four passes (x = 0 to 3) over StrFilename.jpg in the logonbackgrounds folder,
    ''' each pass using its own temporary name StrFilename_tmpX.jpg. The loop stops early once the
    ''' file is found below the size limit. Every failure inside a pass is swallowed, so the caller
    ''' gets no signal whether the image was actually shrunk.
    ''' </summary>
    Private Sub CheckAndResizeAgain(ByVal StrFilename As String)
        Dim JpgInfo As FileInfo
        Dim x As Integer
        ' Lets the form process pending messages before the disk work starts; the later DoEvents
        ' calls do the same between file operations so the UI keeps responding.
        Application.DoEvents()
        For x = 0 To 3
            ' The folder is rebuilt the same way on every line: Mid keeps the system folder up to
            ' and including the backslash of "\system" (case-insensitive through
            ' CompareMethod.Text). For example, "C:\Windows\system32" has "\system" at position
            ' 11, so Mid(...,1,11) gives "C:\Windows\" and the full path becomes
            ' "C:\Windows\Globalization\MCT\logonbackgrounds\<name>.jpg". If "\system" were not
            ' found, InStr returns 0, Mid returns an empty string and the path turns relative.
            If System.IO.File.Exists(Mid(System.Environment.GetFolderPath(Environment.SpecialFolder.System), 1, InStr(System.Environment.GetFolderPath(Environment.SpecialFolder.System), "\system", CompareMethod.Text)) & "Globalization\MCT\logonbackgrounds\" & StrFilename & ".jpg") = True Then
                JpgInfo = My.Computer.FileSystem.GetFileInfo(Mid(System.Environment.GetFolderPath(Environment.SpecialFolder.System), 1, InStr(System.Environment.GetFolderPath(Environment.SpecialFolder.System), "\system", CompareMethod.Text)) & "Globalization\MCT\logonbackgrounds\" & StrFilename & ".jpg")
                ' Files of 249000 bytes or more are converted again; anything smaller counts as
                ' done and ends the loop at the Else branch.
                If JpgInfo.Length >= 249000 Then
                    ' Passes the temp name for this pass, the full source path, the current byte
                    ' length and 0. The steps below read the result from the same folder as
                    ' StrFilename_tmpX.jpg.
                    ConvertImages(StrFilename & "_tmp" & x.ToString, Mid(System.Environment.GetFolderPath(Environment.SpecialFolder.System), 1, InStr(System.Environment.GetFolderPath(Environment.SpecialFolder.System), "\system", CompareMethod.Text)) & "Globalization\MCT\logonbackgrounds\" & StrFilename & ".jpg", JpgInfo.Length, 0)
                    Application.DoEvents()
                    Try
                        ' Order matters: the original is deleted first because File.Copy without
                        ' overwrite fails when the destination exists; then the temp copy takes
                        ' its name, and the temp is removed last.
                        System.IO.File.Delete(Mid(System.Environment.GetFolderPath(Environment.SpecialFolder.System), 1, InStr(System.Environment.GetFolderPath(Environment.SpecialFolder.System), "\system", CompareMethod.Text)) & "Globalization\MCT\logonbackgrounds\" & StrFilename & ".jpg")
                        Application.DoEvents()
                        System.IO.File.Copy(Mid(System.Environment.GetFolderPath(Environment.SpecialFolder.System), 1, InStr(System.Environment.GetFolderPath(Environment.SpecialFolder.System), "\system", CompareMethod.Text)) & "Globalization\MCT\logonbackgrounds\" & StrFilename & "_tmp" & x.ToString & ".jpg", Mid(System.Environment.GetFolderPath(Environment.SpecialFolder.System), 1, InStr(System.Environment.GetFolderPath(Environment.SpecialFolder.System), "\system", CompareMethod.Text)) & "Globalization\MCT\logonbackgrounds\" & StrFilename & ".jpg")
                        Application.DoEvents()
                        System.IO.File.Delete(Mid(System.Environment.GetFolderPath(Environment.SpecialFolder.System), 1, InStr(System.Environment.GetFolderPath(Environment.SpecialFolder.System), "\system", CompareMethod.Text)) & "Globalization\MCT\logonbackgrounds\" & StrFilename & "_tmp" & x.ToString & ".jpg")
                        Application.DoEvents()
                    Catch ex As Exception
                        ' Any failure in the swap ends this attempt silently; the check below can
                        ' still restore the original name from the temp file.
                        Exit Try
                    End Try
                Else
                    ' The file is already under the size limit, so no further passes run.
                    Exit For
                End If
            End If
            ' Recovery step: when the original name is missing, for example because the delete
            ' succeeded but the copy failed, the temp file from this pass is copied back to the
            ' original name and then removed.
            If System.IO.File.Exists(Mid(System.Environment.GetFolderPath(Environment.SpecialFolder.System), 1, InStr(System.Environment.GetFolderPath(Environment.SpecialFolder.System), "\system", CompareMethod.Text)) & "Globalization\MCT\logonbackgrounds\" & StrFilename & ".jpg") = False Then
                Try
                    If System.IO.File.Exists(Mid(System.Environment.GetFolderPath(Environment.SpecialFolder.System), 1, InStr(System.Environment.GetFolderPath(Environment.SpecialFolder.System), "\system", CompareMethod.Text)) & "Globalization\MCT\logonbackgrounds\" & StrFilename & "_tmp" & x.ToString & ".jpg") = True Then
                        System.IO.File.Copy(Mid(System.Environment.GetFolderPath(Environment.SpecialFolder.System), 1, InStr(System.Environment.GetFolderPath(Environment.SpecialFolder.System), "\system", CompareMethod.Text)) & "Globalization\MCT\logonbackgrounds\" & StrFilename & "_tmp" & x.ToString & ".jpg", Mid(System.Environment.GetFolderPath(Environment.SpecialFolder.System), 1, InStr(System.Environment.GetFolderPath(Environment.SpecialFolder.System), "\system", CompareMethod.Text)) & "Globalization\MCT\logonbackgrounds\" & StrFilename & ".jpg")
                        Application.DoEvents()
                        System.IO.File.Delete(Mid(System.Environment.GetFolderPath(Environment.SpecialFolder.System), 1, InStr(System.Environment.GetFolderPath(Environment.SpecialFolder.System), "\system", CompareMethod.Text)) & "Globalization\MCT\logonbackgrounds\" & StrFilename & "_tmp" & x.ToString & ".jpg")
                        Application.DoEvents()
                    End If
                Catch ex As Exception
                    ' A failed recovery moves straight on to the next pass, which uses a new temp
                    ' name.
                    Continue For
                End Try
            End If
        Next
    End Sub
    Private Sub ChkSound_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Rebuilds the tool list from scratch on each click of BtnTools. Clear removes the earlier
    ''' items, so repeated clicks do not pile up entries, and Tag is set to "1" before the list is
    ''' refilled.
    ''' </summary>
    Private Sub BtnSystem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTools.Click
        LinkLabel13.Visible = False
        ListViewUtil.Clear()
        ListViewUtil.Tag = "1"

        ' Each call passes the image list, the target list view, a file path to take icon index 0
        ' from, and the caption shown. The caption, lowercased, is the text the dispatch methods
        ' compare against.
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
        ' Several entries reuse cmd.exe's icon under different captions, so the caption alone
        ' tells these entries apart.
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "IP Configuration Utility")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Get MAC Address")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\OptionalFeatures.exe", 0, "Windows Optional Features")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\dxdiag.exe", 0, "DirectX Diagnostic Tool")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\msconfig.exe", 0, "System Configuration Utility")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\msinfo32.exe", 0, "System Information")

        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\regedit.exe", 0, "Registry Editor")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\cmd.exe", 0, "Group Policy Update Utility")
        ' This entry uses a fixed DriverStore folder name that includes an architecture and hash
        ' suffix.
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
    ''' Hides LinkLabel13 only when a click leaves nothing selected; with a selection the handler
    ''' returns at once.
    ''' </summary>
    Private Sub ListViewUtil_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewUtil.Click
        If ListViewUtil.SelectedItems.Count > 0 Then
            Return
        End If
        LinkLabel13.Hide()
    End Sub
    ''' <summary>
    ''' Dispatches on the first selected item's caption. There must be at least one selection,
    ''' because SelectedItems(0) throws on an empty collection. Literals must stay lowercase to
    ''' match the ToLower'd caption.
    ''' </summary>
    Private Sub custom()
        If ListViewUtil.SelectedItems(0).Text.ToLower = "windows user account" Then
            ' Hiding first before Show(Me) displays the form modelessly with this form as its
            ' owner.
            frmUserAccounts.Visible = False
            frmUserAccounts.Show(Me)
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "shutdown button settings" Then
            ' Reads ProductName from the registry, lowercases it and looks for "vista"; a result
            ' of 0 means no match, so the shutdown settings form opens only when the product name
            ' contains it.
            If InStr(LCase(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\MICROSOFT\Windows NT\CurrentVersion", "ProductName", Nothing)), "vista", CompareMethod.Text) = 0 Then
                MessageBox.Show("The program only works in Windows Vista.", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Else
                FrmStartMenuShutdown.Visible = False
                FrmStartMenuShutdown.Show(Me)
            End If
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "guid generator" Then
            ' Passing a web address to Process.Start hands it to the shell, which opens it in the
            ' default browser.
            Process.Start("http://tools.example/guidgenerator/")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "random number generator" Then
            Process.Start("http://tools.example/randomnumbergenerator/")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "customize long url and short url" Then
            Process.Start("http://tools.example/url/")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "youtube downloader" Then
            Process.Start("http://tools.example/youtube/")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "lucky pick!" Then
            Process.Start("http://tools.example/LuckyLotto/")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "easy password generator" Then
            Process.Start("http://tools.example/passwordgenerator/easy/")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "encrypted password generator" Then
            Process.Start("http://tools.example/passwordgenerator/encryptdecrypt/")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "random password generator" Then
            Process.Start("http://tools.example/passwordgenerator/random/")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "google chrome extension creator" Then
            Process.Start("cmd.exe")

        End If
    End Sub
    ''' <summary>
    ''' Second dispatcher over the same selected caption, with the same precondition that at least
    ''' one item is selected. Most branches start an executable either by bare name, resolved by the
    ''' shell, or by a fixed absolute path, and some show dialogs or forms.
    ''' </summary>
    Private Sub LogonClick()
        Dim retval As Integer
        If ListViewUtil.SelectedItems(0).Text.ToLower = "command prompt" Then
            Process.Start("cmd.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "music files" Then
            Try
                ' retval is an Integer and gets the DialogResult value returned by ShowDialog,
                ' which is why it is compared with DialogResult.OK below.
                retval = 0
                OpenFileDg.FileName = "*.m3u"
                ' The filter alternates description and pattern separated by "|". The first pair
                ' is the playlist group, and FileName is preset to the matching "*.m3u".
                OpenFileDg.Filter = "Media Playlist|*.m3u;*.asx;*.wax;*.wpl;*.wvx;*.wmx;*.search-ms|Try any files|*.*|MP3 files|*.mp3|MP4 files|*.mp4;*.m4v;*.mp4v;*.3gp;*.3gpp;*.3g2;*.3gp2;*.m4a|Windows audio file|*.wma;*.mp2;*.aac;*.wav;*.snd;*.au;*.aif;*.aiff;*.aifc;*.mp3;*.adts"
                retval = OpenFileDg.ShowDialog()
                ' Cancel leaves everything unchanged.
                If retval = DialogResult.OK Then
                    If OpenFileDg.CheckFileExists = True Or OpenFileDg.CheckPathExists = True Then Process.Start(OpenFileDg.FileName)
                End If
            Catch ex3 As Exception
                ' Shows any failure from the dialog or from starting the file as a message instead
                ' of letting it escape the click.
                MessageBox.Show(ex3.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "dvd" Then
            ' Starts wmplayer with the /device:dvd argument; the audio CD entry below does the
            ' same with /device:AudioCD.
            Process.Start("wmplayer", "/device:dvd")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "movie files" Then
            Try
                Dim retval1 As Integer = 0
                OpenFileDg.FileName = "*.*"
                ' "Try any files" comes first here, unlike the music filter, so all files are
                ' listed by default.
                OpenFileDg.Filter = "Try any files|*.*|DIVX files|*.avi|MP4 Video File|*.mp4;*.m4v;*.mp4v;*.3gp;*.3gpp;*.3g2;*.3gp2|MPEG Movie File|*.mpeg;*.mpg;*.m1v;*.m2v;*.mod;*.mpa;*.mpe;*.ifo;*.vob|Windows Media file|*.asf;*.wm;*.wma;*.mwv;*.wmd|QuickTime Movie|*.mov|MPEG-2 TS Video File|*.m2ts;*.m2t;*.mts;*.ts;*.tts|Microsoft Recorded TV Show|*.dvr-ms;*.wtv|MIDI File|*.mid;*.midi;*.rmi|Media Playlist|*.m3u;*.asx;*.wax;*.wpl;*.wvx;*.wmx;*.search-ms"
                retval1 = OpenFileDg.ShowDialog()
                If retval1 = DialogResult.OK Then
                    If OpenFileDg.CheckFileExists = True Or OpenFileDg.CheckPathExists = True Then Process.Start(OpenFileDg.FileName)
                End If
            Catch ex3 As Exception
                MessageBox.Show(ex3.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows defender" Then
            Process.Start("C:\Program Files\Windows Defender\MSASCui.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "audio cd" Then
            Process.Start("wmplayer", "/device:AudioCD")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "screenshot" Then
            ' CaptureScreen runs first, and Background is then shown in PictureBox13, which is
            ' saved from there.
            CaptureScreen()
            'Copy the Background back into the PictureBox.
            PictureBox13.Image = Background
            ' This x is not the loop variable of CheckAndResizeAgain; it is declared outside this
            ' method and keeps its value between clicks. It works as a counter: 0 becomes 1, so
            ' the first capture is C:\Capture1.jpg and the next one C:\Capture2.jpg.
            If x = 0 Then x = 1
            PictureBox13.Image.Save("C:\Capture" & x & ".jpg")
            MessageBox.Show("C:\Capture" & x & ".jpg" & " was saved.")
            x = x + 1

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "volume mixer" Then
            Process.Start("SndVol.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows user account" Then
            frmUserAccounts.Visible = False
            frmUserAccounts.Show(Me)
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "network connections" Then
            Process.Start("rasphone.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "user account control" Then
            Process.Start("UserAccountControlSettings.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "internet explorer (no add-ons)" Then
            ' The no-add-ons entry starts the same executable as the plain entry below, adding the
            ' -extoff argument.
            Process.Start("C:\Program Files\Internet Explorer\iexplore.exe", "-extoff")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "internet explorer" Then
            Process.Start("C:\Program Files\Internet Explorer\iexplore.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "create system repair disc" Then
            ' On systems whose product name contains "vista", a batch file from the tools folder
            ' under the application's base directory runs hidden before recdisc.exe is started. On
            ' other systems only recdisc.exe runs.
            If InStr(LCase(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\MICROSOFT\Windows NT\CurrentVersion", "ProductName", Nothing)), "vista", CompareMethod.Text) > 0 Then
                Shell(AppDomain.CurrentDomain.BaseDirectory & "tools\patchrecdisc.bat", vbHide)
            End If
            Process.Start("recdisc.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "task manager" Then
            Process.Start("taskmgr.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "backup and restore" Then
            ' Two captions, "backup and restore" and "sdclt", start the same program.
            Process.Start("sdclt.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "sdclt" Then
            Process.Start("sdclt.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "yahoo messenger" Then
            ' The remaining messenger, browser and phone entries start programs at fixed absolute
            ' paths, so they fail with an exception if the program lives somewhere else.
            Process.Start("C:\Program Files\Yahoo!\Messenger\YahooMessenger.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows live messenger" Then
            Process.Start("C:\Program Files\Windows Live\Messenger\msnmsgr.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "google talk" Then
            Process.Start("C:\Users\SampleUser\AppData\Roaming\Google\Google Talk\googletalk.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "google chrome" Then
            Process.Start("C:\testing\Chrome\Application\chrome.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "skype" Then
            Process.Start("C:\Program Files\Skype\Phone\Skype.exe")
        End If

    End Sub

End Class
