Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The six browsing-history buttons of the IE tab. Each one runs Internet Explorer's own
    ''' clearing command with the flag of its category (1 history, 2 cookies, 8 temporary files,
    ''' 16 form data, 32 passwords, 255 all) after a Yes/No.
    ''' </summary>
    Private Sub BtnDeleteAllHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDeleteAllHistory.Click, CmdTempInternetFiles.Click, CmdDelCookies.Click, CmdDelFormData.Click, CmdDelPwd.Click, CmdDelHistory.Click
        Try
            Dim Flag As Integer = 255
            If sender Is CmdDelHistory Then Flag = 1
            If sender Is CmdDelCookies Then Flag = 2
            If sender Is CmdTempInternetFiles Then Flag = 8
            If sender Is CmdDelFormData Then Flag = 16
            If sender Is CmdDelPwd Then Flag = 32
            If MessageBox.Show(CType(sender, Button).Text & " of Internet Explorer. Do you want to Continue?", "WinBubble", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                Diagnostics.Process.Start("RunDll32.exe", "InetCpl.cpl,ClearMyTracksByProcess " & Flag)
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BtnOpenOptimizeIE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpenOptimizeIE.Click
        Try
            Diagnostics.Process.Start("C:\Program Files\Internet Explorer\iexplore.exe", "-extoff")
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The chosen folder becomes the pending IE download folder that Apply writes.
    ''' </summary>
    Private Sub BtnBrowseDW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowseDW.Click
        If SelectDir.ShowDialog = Windows.Forms.DialogResult.OK Then
            TxtBrowseDW.Text = SelectDir.SelectedPath
            ChkAeroOff_Click(TxtBrowseDW, e)
        End If
    End Sub

    ''' <summary>
    ''' Typing marks the download folder pending; Esc puts back the value ReadRegInfo read from
    ''' the registry and unmarks the box.
    ''' </summary>
    Private Sub TxtBrowseDW_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtBrowseDW.KeyDown
        If e.KeyCode = Keys.Escape Then
            TxtBrowseDW.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer", "Download Directory", "")
            TxtBrowseDW.BackColor = SystemColors.Window
            TxtBrowseDW.Tag = ""
        Else
            ChkAeroOff_Click(TxtBrowseDW, e)
        End If
    End Sub

End Class
