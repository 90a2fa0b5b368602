Imports Microsoft.Win32

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The program's own password, kept as a SHA-256 hash under its own key, never as text.
    ''' </summary>
    Private Const PasswordKey As String = "HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles"

    Private Shared Function PasswordHash(ByVal Password As String) As String
        Using Sha As New System.Security.Cryptography.SHA256Managed
            Return BitConverter.ToString(Sha.ComputeHash(System.Text.Encoding.UTF8.GetBytes(Password))).Replace("-", "")
        End Using
    End Function

    ''' <summary>
    ''' Asks for the password when one is set; True when none is set or the answer matches.
    ''' </summary>
    Private Function AskPassword(ByVal Prompt As String) As Boolean
        Dim Saved As String = My.Computer.Registry.GetValue(PasswordKey, "Password", Nothing)
        If Saved Is Nothing Then Return True
        If PasswordHash(InputBox(Prompt, "WinBubble")) = Saved Then Return True
        MessageBox.Show("Wrong password.", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Return False
    End Function

    ''' <summary>
    ''' At start: asks the password when one is set (a wrong one closes the program), then starts
    ''' the update check once.
    ''' </summary>
    Private Sub FrmMain_Start(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not AskPassword("Enter the password:") Then
            Me.Close()
            Exit Sub
        End If
        BackgroundWorker1.RunWorkerAsync("download")
    End Sub

    Private Sub BtnPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPassword.Click, MenuItem5.Click
        Try
            If Not AskPassword("Enter the current password:") Then Exit Sub
            Dim NewPassword As String = InputBox("Enter the new password:", "WinBubble")
            If NewPassword = "" Then Exit Sub
            My.Computer.Registry.SetValue(PasswordKey, "Password", PasswordHash(NewPassword), RegistryValueKind.String)
            MessageBox.Show("The password has been set.", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BtnRemovePassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRemovePassword.Click
        Try
            If My.Computer.Registry.GetValue(PasswordKey, "Password", Nothing) Is Nothing Or Not AskPassword("Enter the password:") Then Exit Sub
            SetOrDelete(PasswordKey, "Password", Nothing)
            MessageBox.Show("The password has been removed.", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' "Restore to Windows Default": unticks every ticked tweak and applies it, after a Yes/No. The
    ''' boxes that are ticked in Windows' default state are ticked instead. The program's own boxes
    ''' (My Tweaker, speech, all users) are left as they are.
    ''' </summary>
    Private Sub BtnResetAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnResetAll.Click, MenuItem2.Click
        If MessageBox.Show("This will restore all settings to Windows default. Do you want to continue?", "WinBubble", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        UncheckTweaks(Me)
        BtnApply_Click(BtnApply, System.EventArgs.Empty)
    End Sub

    Private Sub UncheckTweaks(ByVal Parent As Control)
        Dim DefaultOn() As CheckBox = {ChkDisableUAC, ChkTurnOffPopupBlocker, ChkEnableDownloadNotif, ChkEnableClearType, ChkTurnOffPhising, ChkClearPageFile, ChkEnableWelcome}
        For Each Ctrl As Control In Parent.Controls
            If TypeOf Ctrl Is CheckBox AndAlso CType(Ctrl, CheckBox).Checked <> Array.Exists(DefaultOn, Function(Box) Box Is Ctrl) AndAlso Not Ctrl.Name.StartsWith("ChkMyTweaker") AndAlso Ctrl IsNot ChkSpeech AndAlso Ctrl IsNot ChkUser Then
                CType(Ctrl, CheckBox).Checked = Not CType(Ctrl, CheckBox).Checked
                Ctrl.Tag = "click"
            End If
            UncheckTweaks(Ctrl)
        Next
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' "Background Color": the picked colour goes to the form or to the tab its item names.
    ''' </summary>
    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click, MenuItem9.Click, MenuItem10.Click, MenuItem11.Click, MenuItem12.Click, MenuItem13.Click, MenuItem14.Click, MenuItem15.Click, MenuItem16.Click, MenuItem17.Click
        Dim Surfaces() As Control = {Me, TabPgCustomize, TabPgCustomize2, TbDesktopIcons, TabWin7, TabPgSecurity, TabPgOptimize, TabMiscellaneous, TabMore, TabPgIE}
        If clr.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Surfaces(Array.IndexOf(New Object() {MenuItem8, MenuItem9, MenuItem10, MenuItem11, MenuItem12, MenuItem13, MenuItem14, MenuItem15, MenuItem16, MenuItem17}, sender)).BackColor = clr.Color
        End If
    End Sub

    Private Sub BtnSystemRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSystemRestore.Click, MenuItem3.Click
        Try
            ' The update check started at Load may still be running on the same worker.
            Do While BackgroundWorker1.IsBusy
                Application.DoEvents()
            Loop
            BackgroundWorker1.RunWorkerAsync("restorepoint")
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Makes Windows start this program instead of the Ease of Access program on the Welcome
    ''' Screen (the Image File Execution Options "Debugger" value of utilman.exe); Restore removes it.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click, BtnRestoreEaseOAC.Click
        Const UtilmanKey As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion\Image File Execution Options\utilman.exe"
        Try
            If sender Is Button18 Then
                My.Computer.Registry.SetValue(UtilmanKey, "Debugger", """" & Application.ExecutablePath & """", RegistryValueKind.String)
            Else
                SetOrDelete(UtilmanKey, "Debugger", Nothing)
            End If
            MessageBox.Show("Done.", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Each help picture opens the guide page of its own panel, as help10_Click does.
    ''' </summary>
    Private Sub help1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles help1.Click, help2.Click, help3.Click, help4.Click, help5.Click, help6.Click, help7.Click, help8.Click, help9.Click
        Dim Pages() As String = {"oeminfo", "desktopmenus", "screensavers", "tweakingtoolbox", "icons", "utilities", "security", "shortcutitems", "morepolicies"}
        Try
            Process.Start("http://tools.example/" & Pages(Array.IndexOf(New Object() {help1, help2, help3, help4, help5, help6, help7, help8, help9}, sender)) & ".html")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked, LinkMe.LinkClicked, lnWinBubbleOptions.LinkClicked
        Try
            Process.Start(If(sender Is lnWinBubbleOptions, "http://tools.example/options.html", "http://torsanix.example"))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LinkLabel8_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        BtnResetFolderDownload_Click(sender, System.EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Clicking the GUID shows it in a text box for copying, as lblSettings does; a click on the
    ''' panel hides it again.
    ''' </summary>
    Private Sub lblGuid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblGuid.Click
        TxtCopyGuid.Text = lblGuid.Text
        TxtCopyGuid.Visible = True
        lblGuid.SendToBack()
    End Sub

    Private Sub Panel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel4.Click
        TxtCopyGuid.Visible = False
    End Sub
End Class
