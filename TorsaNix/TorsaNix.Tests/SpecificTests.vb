''' <summary>The Specific tab: Tweaking Toolbox, your own tool buttons, screensaver presets and the shortcut arrow.</summary>
Public Class SpecificTests
    ' Runs body with the program open on the Specific tab, where PerformClick fires.
    Private Shared Sub OnSpecificTab(ByVal body As Action(Of FrmMain))
        OnUi(Sub()
                 Using frm As New FrmMain()
                     frm.Show()
                     frm.TabCtl.SelectedTab = frm.TabPgCustomize2
                     body(frm)
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub HideAndShowComputerSetItsDesktopIconValue()
        OnSpecificTab(Sub(frm)
                          Dim key As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\NewStartPanel"
                          frm.BtnHideComp.PerformClick()
                          Assert.Equal(1, Registry.GetValue(key, "{20D04FE0-3AEA-1069-A2D8-08002B30309D}", Nothing))
                          frm.BtnShowComp.PerformClick()
                          Assert.Equal(0, Registry.GetValue(key, "{20D04FE0-3AEA-1069-A2D8-08002B30309D}", Nothing))
                      End Sub)
    End Sub

    <Fact>
    Public Sub CommandPromptColourOpensOnAFreshRegistryAndSetsTheDefaultColour()
        Registry.CurrentUser.DeleteSubKeyTree("Software\Microsoft\Command Processor", False)
        OnSpecificTab(Sub(frm)
                          frm.btncmdColor.PerformClick()
                          Dim colours As Form = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.Name = "frmCommandPromptColor")
                          Assert.False(frm.IsDisposed)
                          Ctl(Of ComboBox)(colours, "ComboBox1").SelectedIndex = 1
                          Ctl(Of ComboBox)(colours, "ComboBox2").SelectedIndex = 14
                          StubLog()
                          Ctl(Of Button)(colours, "BtnSet").PerformClick()
                          colours.Close()
                          Assert.Equal(&H1E, Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Command Processor", "DefaultColor", Nothing))
                          Assert.Equal({"cmd.exe"}, StubLog())
                      End Sub)
    End Sub

    <Fact>
    Public Sub ToolButtonKeepsStartsAndResetFreesItsProgram()
        ClearKey("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTools")
        Dim calc As String = Environment.GetEnvironmentVariable("PATH").Split(":"c)(0) & "/calc.exe"
        OnSpecificTab(Sub(frm)
                          PickFile(calc)
                          frm.Button3.PerformClick()
                          Assert.Equal("calc", frm.Button3.Text)
                          frm.Button3.PerformClick()
                          Assert.Contains("calc.exe", StubLog())
                          Using reopened As New FrmMain()
                              reopened.Show()
                              Assert.Equal("calc", reopened.Button3.Text)
                          End Using
                          frm.BtnResetTools.PerformClick()
                          Assert.Equal("Add your Tools here", frm.Button3.Text)
                          Assert.Null(Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTools", "Button3", Nothing))
                      End Sub)
    End Sub

    <Fact>
    Public Sub RibbonsPartyIsWritten()
        OnSpecificTab(Sub(frm)
                          frm.CbRibbon.Text = "Party"
                          frm.BtnSet2.PerformClick()
                          Dim key As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Screensavers\Ribbons"
                          Assert.Equal(80, Registry.GetValue(key, "NumRibbons", Nothing))
                          Assert.Equal(0.01F, BitConverter.ToSingle(BitConverter.GetBytes(CInt(Registry.GetValue(key, "RibbonWidth", Nothing))), 0))
                      End Sub)
    End Sub

    <Fact>
    Public Sub NoArrowIsSetAsShortcutOverlayAndDefaultRemovesIt()
        OnSpecificTab(Sub(frm)
                          Dim key As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\explorer\Shell Icons"
                          frm.CbShortCut.Text = "No Arrow"
                          Assert.NotNull(frm.PicShortcutIcon.Image)
                          AnswerNext("OK")
                          frm.BtnSet4.PerformClick()
                          Assert.Equal(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Shortcut Icons\No Arrow.ico,0"), Registry.GetValue(key, "29", Nothing))
                          frm.CbShortCut.Text = "Default"
                          AnswerNext("OK")
                          frm.BtnSet4.PerformClick()
                          Assert.Null(Registry.GetValue(key, "29", Nothing))
                      End Sub)
    End Sub

    <Fact>
    Public Sub ClearDNSCacheFlushesWithIpconfig()
        OnSpecificTab(Sub(frm)
                          frm.BtnClearDNSCache.PerformClick()
                          Assert.Contains("cmd.exe /k ipconfig /flushdns", StubLog())
                      End Sub)
    End Sub
End Class
