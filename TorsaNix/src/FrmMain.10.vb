Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Utility of WinBubbles"

    ''' <summary>
    ''' Opens one fixed guide page, the same one the list link opens for the plain internet explorer
    ''' entry, whatever is selected in the list.
    ''' </summary>
    Private Sub help10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles help10.Click
        ' Any exception from starting the browser is caught and dropped, so a failure gives no
        ' message, unlike the two tool buttons below.
        Try
            Process.Start("http://tools.example/ie.html")
        Catch ex As Exception
        End Try
        
    End Sub
   
    ''' <summary>
    ''' Maps the selected item's caption to a guide page. Each branch lowercases the caption before
    ''' comparing, so matching ignores case but not spacing or punctuation; for example a caption of
    ''' "Task Manager" becomes "task manager" and opens the task manager tips article. The branches
    ''' are tested top to bottom and the first equal string wins; a caption that matches no branch
    ''' falls through and the click does nothing.
    ''' </summary>
    Private Sub LinkLabel13_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel13.LinkClicked
        If ListViewUtil.SelectedItems.Count = 0 Then Exit Sub
        ' Only the first entry of SelectedItems is read, so if several items are selected, that
        ' first entry alone decides the page.
        If ListViewUtil.SelectedItems(0).Text.ToLower = "command prompt" Then
            Process.Start("https://tips.example/2026/11/the-command-prompt-interpreter.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "music files" Then
            ' Shares its article with the media player entry further down, so both captions lead
            ' to the same page.
            Process.Start("https://tips.example/2026/11/media-player-in-windows.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "dvd" Then
            Process.Start("http://tools.example/utilities/dvd.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "movie files" Then
            Process.Start("http://tools.example/utilities/AudioVideoWelcomeScreen.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows defender" Then
            Process.Start("http://tools.example/utilities/windowsdefender.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "audio cd" Then
            Process.Start("http://tools.example/utilities/audiofiles.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "screenshot" Then
            Process.Start("http://tools.example/utilities/screenshot.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "volume mixer" Then
            Process.Start("http://tweaks.example/utilities/volumemixer.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows user account" Then
            ' Search-result pages stand in where no single article is used; words in the query are
            ' joined with + because that is how a space is written in a query string.
            Process.Start("https://tips.example/search?q=user+account")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "network connections" Then
            Process.Start("https://tips.example/search?q=network+connections")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "user account control" Then
            Process.Start("https://tips.example/search?q=user+account+control")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "internet explorer (no add-ons)" Then
            ' Kept as a separate caption from plain internet explorer. Because each test is
            ' full-string equality, neither caption can match the other's branch, whatever their
            ' order.
            Process.Start("http://tools.example/utilities/ienoaddons.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "internet explorer" Then
            Process.Start("http://tools.example/utilities/ie.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "create system repair disc" Then
            Process.Start("https://tips.example/2008/09/help-how-to-fix-repair-and-restore.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "task manager" Then
            Process.Start("https://tips.example/2008/10/tips-and-tricks-use-task-manager-like.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "backup and restore" Then
            Process.Start("https://tips.example/search?q=backup")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "sdclt" Then
            Process.Start("http://tools.example/utilities/sdclt.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "yahoo messenger" Then
            Process.Start("http://tools.example/utilities/yahoomessenger.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows live messenger" Then
            Process.Start("http://tools.example/utilities/windowslivemessenger.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "google talk" Then
            Process.Start("http://tools.example/utilities/googletalk.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "google chrome" Then
            Process.Start("http://tools.example/utilities/googlechrome.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "skype" Then
            Process.Start("http://tools.example/utilities/skype.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "sticky notes" Then
            Process.Start("http://tools.example/utilities/stickynotes.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "media player" Then
            Process.Start("https://tips.example/2026/11/media-player-in-windows.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows defender" Then
            Process.Start("http://tools.example/utilities/WindowsDefender.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "snipping tools" Then
            Process.Start("http://tools.example/utilities/SnippingTool.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "system restore" Then
            Process.Start("https://tips.example/search?q=system+restore")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows easy transfer" Then
            Process.Start("http://blog.tips.example/2010/02/what-is-windows-easy-transfer.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "ip configuration utility" Then
            Process.Start("http://blog.tips.example/2010/02/what-is-windows-easy-transfer.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "get mac address" Then
            Process.Start("http://tips.example/2010/02/using-getmac-tool-to-display-mac.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "getmac" Then
            ' The short command name and the descriptive name above lead to the same getmac
            ' article, so either caption works.
            Process.Start("http://tips.example/2010/02/using-getmac-tool-to-display-mac.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows optional features" Then
            Process.Start("http://blog.tools.example/2010/02/unlocking-windows-optional-features.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "system configuration utility" Then
            Process.Start("http://blog.tools.example/2010/02/microsoft-system-configuration-tool-or.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "system information" Then
            Process.Start("http://blog.tools.example/2010/02/system-information-utility-or.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "event viewer" Then
            Process.Start("http://tips.example/2010/02/event-viewer-in-windows-7-and-vista.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "memory diagnostic tool" Then
            Process.Start("http://blog.tools.example/2010/02/test-your-computer-for-bad-memory-using.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "query user utility" Then
            Process.Start("http://blog.tips.example/2009/12/query-user-utility-displays-logon-time.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "wordpad" Then
            ' Entries without their own article open the blog's front page.
            Process.Start("http://blog.tips.example/")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "connect to projector" Then
            Process.Start("http://blog.tips.example/")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "reliability and performance" Then
            Process.Start("http://blog.tips.example/2010/03/system-stability-measurement-with.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "guid generator" Then
            ' The generator, downloader, URL and password entries all open the tools site's home
            ' page rather than a specific article.
            Process.Start("http://tools.example")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "random number generator" Then
            Process.Start("http://tools.example")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "youtube downloader" Then
            Process.Start("http://tools.example")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "customize long url and short url" Then
            Process.Start("http://tools.example")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows firewall" Then
            Process.Start("https://tips.example/search?q=windows+firewall")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "lucky pick!" Then
            Process.Start("http://tools.example")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "easy password generator" Then
            Process.Start("http://tools.example")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "random password generator" Then
            Process.Start("http://tools.example")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "encrypted password generator" Then
            Process.Start("http://tools.example")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "character map" Then
            Process.Start("http://blog.tips.example/2010/03/inserting-special-characters-with.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "user accounts" Then
            ' Distinct from the "windows user account" and "user account control" captions, which
            ' open search results. Exact matching keeps the three apart, so a caption of "User
            ' Accounts" reaches only this branch.
            Process.Start("http://tools.example/TweakingToolBox.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "data and execution prevention" Then
            Process.Start("http://blog.tools.example/2010/03/using-data-execution-prevention-in.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "disk defragmenter" Then
            Process.Start("http://blog.tools.example/")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "take own" Then
            Process.Start("http://tools.example/cmd/takeown.html")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "subst" Then
            Process.Start("http://tools.example/cmd/subst.html")
        End If
    End Sub

    ''' <summary>
    ''' Starts the Windows Optional Features dialog. Shell looks the program up on the search path
    ''' and returns as soon as it has started, without waiting for it to close. If the program
    ''' cannot be found or started, the exception is caught and its message is shown in an error
    ''' box.
    ''' </summary>
    Private Sub BtnFeatures_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFeatures.Click
        Try
            ' NormalFocus opens the started window at its normal size and position and gives it
            ' the keyboard focus.
            Shell("OptionalFeatures.exe", AppWinStyle.NormalFocus)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Starts System Configuration. Shell passes the text after the program name to it as its
    ''' command line, and errors are reported the same way as for the features button.
    ''' </summary>
    Private Sub Btnmsconfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnmsconfig.Click
        Try
            Shell("msconfig -4", AppWinStyle.NormalFocus)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region
End Class
