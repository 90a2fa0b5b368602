Imports Microsoft.Win32
Imports System.IO

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ' The "Add your Tools here" buttons keep their programs here, one value per button name.
    Private Const MyToolsKey As String = "HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTools"
    Private Const ScreensaversKey As String = "Software\Microsoft\Windows\CurrentVersion\Screensavers\"
    Private Const ShellIconsKey As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\explorer\Shell Icons"

#Region "Tweaking Toolbox"

    ''' <summary>
    ''' Starts a console command of Windows in a kept-open command window, so its output stays
    ''' readable, as the DOS utilities list does.
    ''' </summary>
    Private Sub BtnClearDNSCache_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClearDNSCache.Click, CmdDisHibernation.Click, BtnEnableHibernation.Click, BtnSFC.Click, btnAuroraBoot.Click
        Try
            If sender Is BtnClearDNSCache Then
                Process.Start("cmd.exe", "/k ipconfig /flushdns")
            ElseIf sender Is CmdDisHibernation Then
                Process.Start("cmd.exe", "/k powercfg -h off")
            ElseIf sender Is BtnEnableHibernation Then
                Process.Start("cmd.exe", "/k powercfg -h on")
            ElseIf sender Is BtnSFC Then
                Process.Start("cmd.exe", "/k sfc /scannow")
            Else
                ' Booting with no GUI ("quietboot", msconfig's "No GUI boot") shows the aurora
                ' screen instead of the progress bar.
                Process.Start("cmd.exe", "/k bcdedit /set {current} quietboot on")
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the newest formal WinSAT assessment in Notepad, where its scores can be edited. The
    ''' file names start with the date and time of the assessment, so the last in order is the newest.
    ''' </summary>
    Private Sub BtnHackWEI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHackWEI.Click
        Try
            Dim Files() As String = Directory.GetFiles(Environ("windir") & "\Performance\WinSAT\DataStore", "*Formal.Assessment*.xml")
            Array.Sort(Files)
            Process.Start("notepad.exe", """" & Files(Files.Length - 1) & """")
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Forgets the view (icon size, sort, columns) Explorer keeps for every folder, so all folders
    ''' open in their default view again.
    ''' </summary>
    Private Sub BtnResetView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnResetView.Click
        Try
            For Each Bags As String In {"Software\Microsoft\Windows\Shell\Bags", "Software\Microsoft\Windows\Shell\BagMRU", "Software\Classes\Local Settings\Software\Microsoft\Windows\Shell\Bags", "Software\Classes\Local Settings\Software\Microsoft\Windows\Shell\BagMRU"}
                My.Computer.Registry.CurrentUser.DeleteSubKeyTree(Bags, False)
            Next
            MessageBox.Show("Folder views have been reset. Log off and log on again to see the change.", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the Computer icon's HideDesktopIcons value that ReadRegInfo reads for ChkCompIcon:
    ''' 1 hides the icon from the desktop, 0 shows it.
    ''' </summary>
    Private Sub BtnHideComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHideComp.Click, BtnShowComp.Click
        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\NewStartPanel", "{20D04FE0-3AEA-1069-A2D8-08002B30309D}", If(sender Is BtnHideComp, 1, 0), RegistryValueKind.DWord)
            ChkCompIcon.Checked = sender Is BtnShowComp
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BtnWinFlog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnWinFlog.Click
        Try
            Process.Start("services.msc")
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BtnUserAccounts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUserAccounts.Click
        frmUserAccounts.Visible = False
        frmUserAccounts.Show(Me)
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        FrmStartMenuShutdown.Visible = False
        FrmStartMenuShutdown.Show(Me)
    End Sub

    Private Sub btncmdColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncmdColor.Click
        frmCommandPromptColor.Visible = False
        frmCommandPromptColor.Show(Me)
    End Sub

    ''' <summary>
    ''' A free button asks for a program, keeps it under the button's name and takes the program's
    ''' name as its caption; a button that holds a program starts it.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click, Button6.Click, Button7.Click, Button9.Click, Button10.Click
        Dim Btn As Button = CType(sender, Button)
        Try
            Dim ToolPath As String = My.Computer.Registry.GetValue(MyToolsKey, Btn.Name, Nothing)
            If ToolPath Is Nothing Then
                OpenFileDg.FileName = "*.exe"
                OpenFileDg.Filter = "Exe files|*.exe|All files|*.*"
                If OpenFileDg.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
                My.Computer.Registry.SetValue(MyToolsKey, Btn.Name, OpenFileDg.FileName)
                Btn.Text = Path.GetFileNameWithoutExtension(OpenFileDg.FileName)
            Else
                Process.Start(ToolPath)
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BtnResetTools_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnResetTools.Click
        Try
            My.Computer.Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\TorsaNix\WinBubbles\MyTools", False)
            For Each Btn As Button In {Button3, Button6, Button7, Button9, Button10}
                Btn.Text = "Add your Tools here"
            Next
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>Shows the kept tools' names on their buttons.</summary>
    Private Sub LoadMyTools(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each Btn As Button In {Button3, Button6, Button7, Button9, Button10}
            Dim ToolPath As String = My.Computer.Registry.GetValue(MyToolsKey, Btn.Name, Nothing)
            If ToolPath IsNot Nothing Then Btn.Text = Path.GetFileNameWithoutExtension(ToolPath)
        Next
    End Sub

#End Region

#Region "Screensavers and shortcut arrow"

    ''' <summary>
    ''' A preset fills the boxes with its values and locks them; "User Defined" unlocks them, and
    ''' "Default" empties them (its Set removes the values, so Windows' own apply).
    ''' </summary>
    Private Sub CbRibbon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbRibbon.SelectedIndexChanged
        Select Case CbRibbon.Text
            Case "Default" : TxtNumRibbons.Text = "" : TxtRibbonWidth.Text = ""
            Case "Party" : TxtNumRibbons.Text = "80" : TxtRibbonWidth.Text = "0.01"
            Case "Comet" : TxtNumRibbons.Text = "1" : TxtRibbonWidth.Text = "0.2"
        End Select
        TxtNumRibbons.ReadOnly = CbRibbon.Text <> "User Defined"
        TxtRibbonWidth.ReadOnly = TxtNumRibbons.ReadOnly
    End Sub

    Private Sub CbMystify_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbMystify.SelectedIndexChanged
        Select Case CbMystify.Text
            Case "Default" : TxtMystify.Text = ""
            Case "Party" : TxtMystify.Text = "20"
            Case "Sense" : TxtMystify.Text = "1"
        End Select
        TxtMystify.ReadOnly = CbMystify.Text <> "User Defined"
    End Sub

    ''' <summary>
    ''' Writes the Bubbles values ReadRegInfo reads (glass or metal, shadows, desktop or black
    ''' background) and, for the sized presets, the bubble radius, a float kept as DWORD bits.
    ''' </summary>
    Private Sub BtnSet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSet1.Click
        Try
            Dim Key As RegistryKey = My.Computer.Registry.CurrentUser.CreateSubKey(ScreensaversKey & "Bubbles")
            Key.SetValue("ShowShadows", If(ChkShadowBubbles.Checked, 1, 0), RegistryValueKind.DWord)
            Key.SetValue("ShowBubbles", If(ChkBlackBack.Checked, 0, 1), RegistryValueKind.DWord)
            If CbBubbles.Text = "Default" Then
                Key.DeleteValue("MaterialGlass", False)
            Else
                Key.SetValue("MaterialGlass", If(CbBubbles.Text.StartsWith("Glassy"), 1, 0), RegistryValueKind.DWord)
            End If
            If CbBubbles.Text.EndsWith("(medium)") Then
                Key.SetValue("Radius", &H42200000, RegistryValueKind.DWord) ' 40.0
            ElseIf CbBubbles.Text.EndsWith("(small)") Then
                Key.SetValue("Radius", &H41700000, RegistryValueKind.DWord) ' 15.0
            Else
                Key.DeleteValue("Radius", False)
            End If
            Key.Close()
            BtnView1.Enabled = True
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>The screensavers keep their float settings as the bits of a DWORD.</summary>
    Private Shared Function FloatBits(ByVal Value As Single) As Integer
        Return BitConverter.ToInt32(BitConverter.GetBytes(Value), 0)
    End Function

    ''' <summary>Number of ribbons, and their width as a float kept as DWORD bits.</summary>
    Private Sub BtnSet2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSet2.Click
        Try
            If CbRibbon.Text = "Default" Then
                My.Computer.Registry.CurrentUser.DeleteSubKeyTree(ScreensaversKey & "Ribbons", False)
            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\" & ScreensaversKey & "Ribbons", "NumRibbons", CInt(Val(TxtNumRibbons.Text)), RegistryValueKind.DWord)
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\" & ScreensaversKey & "Ribbons", "RibbonWidth", FloatBits(Val(TxtRibbonWidth.Text)), RegistryValueKind.DWord)
            End If
            BtnView2.Enabled = True
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BtnSet3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSet3.Click
        Try
            If CbMystify.Text = "Default" Then
                My.Computer.Registry.CurrentUser.DeleteSubKeyTree(ScreensaversKey & "Mystify", False)
            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\" & ScreensaversKey & "Mystify", "NumLines", CInt(Val(TxtMystify.Text)), RegistryValueKind.DWord)
            End If
            BtnView3.Enabled = True
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Aurora's amplitude, brightness and speed, floats kept as DWORD bits: Set 1 is bright and
    ''' quick, Set 2 dim and slow.
    ''' </summary>
    Private Sub BtnSet5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSet5.Click
        Try
            If CbAurora.Text = "Default" Then
                My.Computer.Registry.CurrentUser.DeleteSubKeyTree(ScreensaversKey & "Aurora", False)
            Else
                Dim Preset() As Single = If(CbAurora.Text = "Set 1", {0.8F, 1.0F, 0.8F}, {0.3F, 0.5F, 0.2F})
                Dim Key As RegistryKey = My.Computer.Registry.CurrentUser.CreateSubKey(ScreensaversKey & "Aurora")
                Key.SetValue("Amplitude", FloatBits(Preset(0)), RegistryValueKind.DWord)
                Key.SetValue("Brightness", FloatBits(Preset(1)), RegistryValueKind.DWord)
                Key.SetValue("Speed", FloatBits(Preset(2)), RegistryValueKind.DWord)
                Key.Close()
            End If
            BtnView4.Enabled = True
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the chosen overlay and keeps its icon file in PicShortcutIcon.Tag: the presets are
    ''' the icons in "Shortcut Icons" beside the program, "Browse..." picks any icon file and
    ''' "Default" (Windows' own arrow) has none.
    ''' </summary>
    Private Sub CbShortCut_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbShortCut.SelectedIndexChanged
        Try
            If CbShortCut.Text = "Default" Then
                PicShortcutIcon.Tag = ""
                PicShortcutIcon.Image = Nothing
                Exit Sub
            ElseIf CbShortCut.Text = "Browse..." Then
                OpenFileDg.FileName = "*.ico"
                OpenFileDg.Filter = "Icon files|*.ico"
                If OpenFileDg.ShowDialog <> Windows.Forms.DialogResult.OK Then
                    CbShortCut.SelectedIndex = 0
                    Exit Sub
                End If
                PicShortcutIcon.Tag = OpenFileDg.FileName
            Else
                PicShortcutIcon.Tag = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Shortcut Icons\" & CbShortCut.Text & ".ico")
            End If
            PicShortcutIcon.Image = New Icon(PicShortcutIcon.Tag.ToString, 48, 48).ToBitmap
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the chosen icon as Explorer's shortcut overlay (Shell Icons value 29); "Default"
    ''' removes the value, bringing back Windows' arrow.
    ''' </summary>
    Private Sub BtnSet4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSet4.Click
        Try
            If CbShortCut.Text = "Default" Then
                SetOrDelete(ShellIconsKey, "29", Nothing)
            Else
                My.Computer.Registry.SetValue(ShellIconsKey, "29", PicShortcutIcon.Tag & ",0")
            End If
            MessageBox.Show("The shortcut arrow has been set. Log off and log on again to see the change.", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region
End Class
