Imports Microsoft.Win32

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set at the end of FrmMain_Load: the boxes ReadRegInfo sets while loading are not user
    ''' changes, so the CheckedChanged handler below marks nothing until then.
    ''' </summary>
    Private FormLoaded As Boolean = False

    ''' <summary>
    ''' Reads the current settings into the tabs, fills the drive and file-type lists, restores the
    ''' voice help setting, then shows the form (the designer starts it almost transparent).
    ''' </summary>
    Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ReadRegInfo()
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ReadOEMInfo()
        ReadUserInfo()
        LoadMyTweaker()
        LoadTypeurls()
        ' Drive names as the system gives them ("C:\" on Windows); the handlers use the letter.
        For Each Drive As IO.DriveInfo In IO.DriveInfo.GetDrives
            CbDriveIcon.Items.Add(Drive.Name)
            If Mid(Drive.Name, 2, 1) = ":" Then cbDriveLabel.Items.Add(Mid(Drive.Name, 1, 1))
        Next
        For Each Ext As String In Registry.ClassesRoot.GetSubKeyNames
            If Ext.StartsWith(".") Then
                cbFiletype.Items.Add(Ext)
                CbFileType2.Items.Add(Ext)
            End If
        Next
        OpenIcon()
        If OpenSetting(AppDomain.CurrentDomain.BaseDirectory & "tools\voice.ini") = "1" Then ChkSpeech.CheckState = CheckState.Checked
        Me.ContextMenu = ContextMenu1
        Me.Opacity = 1
        FormLoaded = True
    End Sub

    ''' <summary>
    ''' Marks a changed box as ChkAeroOff_Click does. The boxes ReadRegInfo sets in pairs from one
    ''' value follow each other, so both are marked and written together.
    ''' </summary>
    Private Sub Chk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk.CheckedChanged, ChkControlPanelRestrict.CheckedChanged, ChkDisableControlPanel.CheckedChanged, ChkFolderOptions.CheckedChanged, ChkRemoveFolderOption.CheckedChanged, ChkPreventAccessDrives.CheckedChanged, ChkNoDrives.CheckedChanged
        If Not FormLoaded Then Exit Sub
        Dim Pairs As CheckBox() = {ChkControlPanelRestrict, ChkDisableControlPanel, ChkFolderOptions, ChkRemoveFolderOption, ChkPreventAccessDrives, ChkNoDrives}
        Dim i As Integer = Array.IndexOf(Pairs, sender)
        If i >= 0 Then
            Pairs(i Xor 1).CheckState = CType(sender, CheckBox).CheckState
            ChkAeroOff_Click(Pairs(i Xor 1), e)
        End If
        ChkAeroOff_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Typing, or a pick from TxtMenuShowDelay's list, marks the box. MenuShowDelay and
    ''' MaxRecentDocs are numbers, so their boxes take digits only (and Backspace).
    ''' </summary>
    Private Sub TxtMenuShowDelay_KeyPress(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMenuShowDelay.KeyPress, TxtRecentItems.KeyPress, TxtRecentItems.KeyDown, TxtLogonPrompt.KeyPress, TxtOtherStartup2.KeyPress, TxtOtherStartup3.KeyPress, TxtManufacturer.KeyPress, TxtModel.KeyPress, TxtPhone.KeyPress, TxtTime.KeyPress, TxtWebsite.KeyPress, TxtIETitle.KeyPress, TxtStartupPage.KeyPress, TxtOtherStartup.KeyPress, TxtOwner.KeyPress, TxtOrg.KeyPress, TxtMenuShowDelay.SelectionChangeCommitted
        Dim Key As KeyPressEventArgs = TryCast(e, KeyPressEventArgs)
        If Key IsNot Nothing And (sender Is TxtMenuShowDelay Or sender Is TxtRecentItems) Then
            If Not (Char.IsDigit(Key.KeyChar) Or Char.IsControl(Key.KeyChar)) Then
                Key.Handled = True
                Exit Sub
            End If
        End If
        ChkAeroOff_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Picks the OEM logo picture; Apply writes its path.
    ''' </summary>
    Private Sub BtnAddOem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddOem.Click
        OpenFileDg.FileName = "*.bmp"
        OpenFileDg.Filter = "Bitmap files|*.bmp|All files|*.*"
        If OpenFileDg.ShowDialog = Windows.Forms.DialogResult.OK Then
            TxtLogo.Text = OpenFileDg.FileName
            PictOEMlogo.ImageLocation = OpenFileDg.FileName
            ChkAeroOff_Click(TxtLogo, e)
        End If
    End Sub

    ''' <summary>
    ''' "Launch": refreshes the OEM boxes from the registry and opens System, where Windows shows
    ''' the OEM information.
    ''' </summary>
    Private Sub BtnOEM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOEM.Click
        Try
            ReadOEMInfo()
            Process.Start("control", "system")
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' "Launch": refreshes the owner boxes from the registry and opens winver, which shows the
    ''' registered owner and organisation.
    ''' </summary>
    Private Sub BtnWinver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnWinver.Click
        Try
            ReadUserInfo()
            Process.Start("winver.exe")
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
