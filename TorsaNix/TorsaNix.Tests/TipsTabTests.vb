Imports System.IO
Imports System.Net.Sockets

''' <summary>The right-click menu, the program's own options (Tips and Tricks tab) and the update check.</summary>
Public Class TipsTabTests
    Private Const OwnKey As String = "HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles"

    <Fact>
    Public Sub ExitClosesTheProgramAndBackgroundColourPaintsItsTab()
        OnUi(Sub()
                 Dim frm As New FrmMain()
                 frm.Show()
                 frm.TabPgIE.BackColor = Color.White
                 AnswerNext("OK")
                 frm.MenuItem17.PerformClick()
                 Assert.NotEqual(Color.White, frm.TabPgIE.BackColor)
                 frm.MenuItem4.PerformClick()
                 Assert.True(frm.IsDisposed)
             End Sub)
    End Sub

    <Fact>
    Public Sub ResetToWindowsDefaultWritesTheUncheckedValuesOfTickedTweaksAndTicksWindowsDefaults()
        Const Lua As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System"
        Const Popups As String = "HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\New Windows"
        Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "PaintDesktopVersion", 1)
        Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "HideDrivesWithNoMedia", 1)
        Registry.SetValue(Lua, "EnableLUA", 1)
        Registry.SetValue(Popups, "PopupMgr", "no")
        OnUi(Sub()
                 Using frm As New FrmMain()
                     frm.Show()
                     Assert.True(frm.ChkVistaBuild.Checked)
                     frm.TabCtl.SelectedTab = frm.TabAbout
                     AnswerNext("No")
                     frm.BtnResetAll.PerformClick()
                     Assert.Equal(1, Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "PaintDesktopVersion", Nothing))
                     AnswerNext("Yes")
                     frm.BtnResetAll.PerformClick()
                     Assert.False(frm.ChkVistaBuild.Checked)
                 End Using
             End Sub)
        Assert.Equal(0, Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "PaintDesktopVersion", Nothing))
        Assert.Equal(0, Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "HideDrivesWithNoMedia", Nothing))
        Assert.Equal(1, Registry.GetValue(Lua, "EnableLUA", Nothing))
        Assert.Equal("yes", Registry.GetValue(Popups, "PopupMgr", Nothing))
    End Sub

    <Fact>
    Public Sub EaseOfAccessStartsTheProgramUntilRestored()
        OnUi(Sub()
                 Using frm As New FrmMain()
                     frm.Show()
                     frm.TabCtl.SelectedTab = frm.TabAbout
                     AnswerNext("OK")
                     frm.Button18.PerformClick()
                     Dim key As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion\Image File Execution Options\utilman.exe"
                     Assert.Equal("""" & Application.ExecutablePath & """", Registry.GetValue(key, "Debugger", Nothing))
                     AnswerNext("OK")
                     frm.BtnRestoreEaseOAC.PerformClick()
                     Assert.Null(Registry.GetValue(key, "Debugger", Nothing))
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub PasswordIsSetAskedAtStartAndRemoved()
        ClearKey(OwnKey)
        OnUi(Sub()
                 Using frm As New FrmMain()
                     frm.Show()
                     frm.TabCtl.SelectedTab = frm.TabAbout
                     AnswerNext("OK", "secret")
                     AnswerNext("OK")
                     frm.BtnPassword.PerformClick()
                     Assert.DoesNotContain("secret", CStr(Registry.GetValue(OwnKey, "Password", "")))
                 End Using
                 ' A wrong answer at start closes the program; the right one opens it.
                 AnswerNext("OK", "wrong")
                 AnswerNext("OK")
                 Dim refused As New FrmMain()
                 refused.Show()
                 Assert.True(refused.IsDisposed)
                 AnswerNext("OK", "secret")
                 Using frm As New FrmMain()
                     frm.Show()
                     Assert.False(frm.IsDisposed)
                     frm.TabCtl.SelectedTab = frm.TabAbout
                     AnswerNext("OK", "secret")
                     AnswerNext("OK")
                     frm.BtnRemovePassword.PerformClick()
                 End Using
                 Assert.Null(Registry.GetValue(OwnKey, "Password", Nothing))
             End Sub)
    End Sub

    <Fact>
    Public Sub RestorePointAsksWindowsSystemRestore()
        OnUi(Sub()
                 Using frm As New FrmMain()
                     frm.Show()
                     frm.TabCtl.SelectedTab = frm.TabAbout
                     AnswerNext("OK")
                     frm.BtnSystemRestore.PerformClick()
                     Dim until As Date = Date.Now.AddSeconds(10)
                     Do While Dialogs.Count = 0 AndAlso Date.Now < until
                         Application.DoEvents()
                     Loop
                     ' WMI's SystemRestore is not on this machine: CreateRestorePoint reports it.
                     Assert.StartsWith("WinBubble: Error: ", Dialogs.Single())
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub UpdateNoticeIsShownAndADeclinedOneRecorded()
        Dim line As String = "new TorsaNix 2.0 is out@http://torsanix.example/new"
        Dim server As New TcpListener(Net.IPAddress.Loopback, 0)
        server.Start()
        Dim serving = Threading.Tasks.Task.Run(Sub()
                                                    Using client As TcpClient = server.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                                                        Dim request As New StreamReader(stream)
                                                        Do While request.ReadLine() <> ""
                                                        Loop
                                                        Dim answer As Byte() = Text.Encoding.ASCII.GetBytes("HTTP/1.0 200 OK" & vbCrLf & "Content-Length: " & (line.Length + 1) & vbCrLf & vbCrLf & line & vbLf)
                                                        stream.Write(answer, 0, answer.Length)
                                                    End Using
                                                End Sub)
        Dim declined As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "new.set")
        File.Delete(declined)
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & CType(server.LocalEndpoint, Net.IPEndPoint).Port)
        Try
            OnUi(Sub()
                     Using frm As New FrmMain()
                         AnswerNext("No")
                         Assert.False(frm.Download())
                         Assert.Equal({"New: TorsaNix 2.0 is out"}, Dialogs)
                     End Using
                 End Sub)
            Assert.Equal(line, File.ReadAllText(declined))
        Finally
            Net.WebRequest.DefaultWebProxy = Nothing
            server.Stop()
            File.Delete(declined)
        End Try
    End Sub
End Class
