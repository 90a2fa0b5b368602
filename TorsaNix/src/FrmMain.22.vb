' Event handlers on the main form that open help pages in the default browser or start Windows
' tools. The help link and the link label hand a web address to Process.Start. The label handler
' picks the address from the text of the first selected item in ListViewUtil. The two buttons
' start executables through Shell and report a failed launch in an error box. The handlers share
' no state beyond the form's controls, and they can run in any order.
Imports System.Drawing.Text
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens one fixed help page, with no dependence on any selection in the form.
    ''' </summary>
    Private Sub help10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles help10.Click
        ' A failed browser launch is caught and dropped, so the click does nothing visible. The
        ' two button handlers further down show the message instead.
        Try
            Process.Start("http://tweaks.example/ie.html")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Maps the first selected tool's label to its help page and opens it in the default browser.
    ''' With no item selected, nothing happens.
    ''' </summary>
    Private Sub LinkLabel13_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel13.LinkClicked
        ' The guard is required because indexing SelectedItems(0) on an empty collection throws an
        ' ArgumentOutOfRangeException before any comparison runs.
        If ListViewUtil.SelectedItems.Count = 0 Then Exit Sub
        ' Each branch lowercases the label and tests it for exact equality, so matching ignores
        ' case but not spacing or punctuation. For example, an item reading "Task Manager" becomes
        ' "task manager" and opens the task manager page. The first matching branch wins. A label
        ' that matches no branch ends the handler without opening anything. No Try surrounds these
        ' Process.Start calls, so an exception from a launch leaves this handler rather than being
        ' dropped as in help10_Click.
        If ListViewUtil.SelectedItems(0).Text.ToLower = "command prompt" Then
            Process.Start("http://tweaks.example/utilities/commandprompt.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "music files" Then
            ' The music files and movie files labels open the same page, so a change to that
            ' address has to be made in both branches.
            Process.Start("http://tweaks.example/utilities/AudioVideoWelcomeScreen.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "dvd" Then
            Process.Start("http://tweaks.example/utilities/dvd.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "movie files" Then
            Process.Start("http://tweaks.example/utilities/AudioVideoWelcomeScreen.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows defender" Then
            Process.Start("http://tweaks.example/utilities/windowsdefender.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "audio cd" Then
            Process.Start("http://tweaks.example/utilities/audiofiles.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "screenshot" Then
            Process.Start("http://tweaks.example/utilities/screenshot.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "volume mixer" Then
            Process.Start("http://tweaks.example/utilities/volumemixer.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows user account" Then
            ' The windows user account label shares its target with the user accounts branch
            ' further down, so the two stay in step only if both are edited.
            Process.Start("http://tweaks.example/TweakingToolBox.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "network connections" Then
            Process.Start("http://tweaks.example/utilities/NetworkConnections.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "user account control" Then
            Process.Start("http://tweaks.example/utilities/useraccountcontrol.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "internet explorer (no add-ons)" Then
            ' Because equality is tested rather than a prefix, the no-add-ons label never falls
            ' into the plain internet explorer branch that follows, whatever the order of the two.
            Process.Start("http://tweaks.example/utilities/ienoaddons.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "internet explorer" Then
            Process.Start("http://tweaks.example/utilities/ie.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "create system repair disc" Then
            Process.Start("http://tweaks.example/utilities/systemrepairdisc.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "task manager" Then
            Process.Start("http://tweaks.example/utilities/taskmanager.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "backup and restore" Then
            Process.Start("http://tweaks.example/utilities/backupandrestore.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "sdclt" Then
            Process.Start("http://tweaks.example/utilities/sdclt.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "yahoo messenger" Then
            Process.Start("http://tweaks.example/utilities/yahoomessenger.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows live messenger" Then
            Process.Start("http://tweaks.example/utilities/windowslivemessenger.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "google talk" Then
            Process.Start("http://tweaks.example/utilities/googletalk.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "google chrome" Then
            Process.Start("http://tweaks.example/utilities/googlechrome.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "skype" Then
            Process.Start("http://tweaks.example/utilities/skype.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "sticky notes" Then
            Process.Start("http://tweaks.example/utilities/stickynotes.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "media player" Then
            Process.Start("http://tweaks.example/utilities/windowsmediaplayer.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows defender" Then
            Process.Start("http://tweaks.example/utilities/WindowsDefender.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "snipping tools" Then
            Process.Start("http://tweaks.example/utilities/SnippingTool.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "system restore" Then
            Process.Start("http://tweaks.example/utilities/SystemRestore.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows easy transfer" Then
            ' From this branch onward, most labels open dated articles on other sites instead of
            ' pages in the utilities section.
            Process.Start("http://journal.example/2010/02/what-is-windows-easy-transfer.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "ip configuration utility" Then
            Process.Start("http://journal.example/2010/02/what-is-windows-easy-transfer.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "get mac address" Then
            ' Two spellings of the same tool, "get mac address" and "getmac", lead to one article,
            ' so either label text in the list still finds a page.
            Process.Start("http://notes.example/2010/02/using-getmac-tool-to-display-mac.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "getmac" Then
            Process.Start("http://notes.example/2010/02/using-getmac-tool-to-display-mac.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows optional features" Then
            Process.Start("http://blog.tweaks.example/2010/02/unlocking-windows-optional-features.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "system configuration utility" Then
            Process.Start("http://blog.tweaks.example/2010/02/microsoft-system-configuration-tool-or.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "system information" Then
            Process.Start("http://blog.tweaks.example/2010/02/system-information-utility-or.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "event viewer" Then
            Process.Start("http://notes.example/2010/02/event-viewer-in-windows-7-and-vista.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "memory diagnostic tool" Then
            Process.Start("http://blog.tweaks.example/2010/02/test-your-computer-for-bad-memory-using.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "query user utility" Then
            Process.Start("http://journal.example/2009/12/query-user-utility-displays-logon-time.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "wordpad" Then
            ' The wordpad and projector entries open only a site's front page rather than a
            ' specific article.
            Process.Start("http://journal.example/")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "connect to projector" Then
            Process.Start("http://journal.example/")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "reliability and performance" Then
            Process.Start("http://journal.example/2010/03/system-stability-measurement-with.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "guid generator" Then
            ' The generator and utility entries from here through the encrypted password generator
            ' all open the site root, which has no page for each tool.
            Process.Start("http://tweaks.example")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "random number generator" Then
            Process.Start("http://tweaks.example")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "youtube downloader" Then
            Process.Start("http://tweaks.example")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "customize long url and short url" Then
            Process.Start("http://tweaks.example")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "lucky pick!" Then
            Process.Start("http://tweaks.example")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "easy password generator" Then
            Process.Start("http://tweaks.example")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "random password generator" Then
            Process.Start("http://tweaks.example")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "encrypted password generator" Then
            Process.Start("http://tweaks.example")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "character map" Then
            Process.Start("http://journal.example/2010/03/inserting-special-characters-with.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "user accounts" Then
            Process.Start("http://tweaks.example/TweakingToolBox.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "data and execution prevention" Then
            Process.Start("http://blog.tweaks.example/2010/03/using-data-execution-prevention-in.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "disk defragmenter" Then
            Process.Start("http://blog.tweaks.example/")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "take own" Then
            ' The last two labels open pages in the command reference section of the site. Adding
            ' a label means adding a branch before the End If, or the new item gets no help page.
            Process.Start("http://tweaks.example/cmd/takeown.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "subst" Then
            Process.Start("http://tweaks.example/cmd/subst.html")

        End If
    End Sub

    ''' <summary>
    ''' Starts the optional features dialog by file name, which Windows looks up on its search path.
    ''' Shell returns once the process has started and does not wait for the window to close.
    ''' </summary>
    Private Sub BtnFeatures_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFeatures.Click
        Try
            ' NormalFocus gives the new window its normal size and moves the focus to it. The
            ' process ID that Shell returns is discarded because nothing here tracks the process.
            Shell("OptionalFeatures.exe", AppWinStyle.NormalFocus)
        Catch ex As Exception
            ' The failure, for instance a FileNotFoundException when the executable cannot be
            ' found, is shown to the user with its message after an "Error: " prefix, and the form
            ' stays open.
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Launches the system configuration utility through Shell, with the same focus and error
    ''' handling as BtnFeatures_Click.
    ''' </summary>
    Private Sub Btnmsconfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnmsconfig.Click
        Try
            ' The whole string is passed to Shell, so the "-4" after the program name reaches
            ' msconfig unchanged as its command-line argument.
            Shell("msconfig -4", AppWinStyle.NormalFocus)
        Catch ex As Exception
            ' A launch failure is reported the same way as in the optional features button: an
            ' error box with the exception message and a single OK button.
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
