Imports Microsoft.Win32

Public Class frmUserAccounts
    Private Sub frmUserAccounts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Every user account that has a profile on this machine is a subkey of ProfileList
            ' named by its SID, and the last folder of its ProfileImagePath is the account name.
            ' User SIDs begin with S-1-5-21; the others are Windows' own service profiles.
            Dim Key As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion\ProfileList")
            If Key Is Nothing Then Exit Sub
            For Each Sid As String In Key.GetSubKeyNames()
                If Sid.ToUpper.StartsWith("S-1-5-21-") Then
                    Dim ProfilePath As String = Key.OpenSubKey(Sid).GetValue("ProfileImagePath", "")
                    LstUsers.Items.Add(Mid(ProfilePath, InStrRev(ProfilePath, "\") + 1))
                End If
            Next
            Key.Close()
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BtnManage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnManage.Click
        Try
            ' Windows' own User Accounts window, where accounts are added, removed and given
            ' passwords.
            Process.Start("control", "userpasswords2")
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
