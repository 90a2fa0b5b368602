Imports TorsaNix

Public Class IETests
    ' Shows the IE tab (PerformClick needs it on Mono) and clicks the button.
    Private Shared Sub Click(ByVal frm As FrmMain, ByVal name As String)
        frm.TabCtl.SelectedTab = frm.TabPgIE
        Ctl(Of Button)(frm, name).PerformClick()
    End Sub

    <Fact>
    Public Sub RefreshListsTheTypedUrlsInOrder()
        For k = 1 To 3
            Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\TypedURLs", "url" & k, "http://site" & k & ".example/")
        Next
        OnUi(Sub()
                 Dim frm = DefaultForm(Of FrmMain)()
                 Click(frm, "BtnURLRefresh")
                 Assert.Equal({"http://site1.example/", "http://site2.example/", "http://site3.example/"}, frm.CbTypeURL.Items.Cast(Of String))
             End Sub)
    End Sub

    <Fact>
    Public Sub DeleteCookiesRunsTheClearingCommandAfterYesOnly()
        OnUi(Sub()
                 Dim frm = DefaultForm(Of FrmMain)()
                 StubLog()
                 AnswerNext("No")
                 Click(frm, "CmdDelCookies")
                 Assert.Empty(StubLog())
                 AnswerNext("Yes")
                 Click(frm, "CmdDelCookies")
                 Assert.Equal({"RunDll32.exe InetCpl.cpl,ClearMyTracksByProcess 2"}, StubLog())
             End Sub)
    End Sub

    <Fact>
    Public Sub BrowseSetsTheDownloadFolderPendingAndApplyWritesIt()
        Dim folder = IO.Directory.CreateDirectory(IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "Downloads2")).FullName
        OnUi(Sub()
                 Dim frm As New FrmMain
                 frm.Show()
                 frm.SelectDir.SelectedPath = folder
                 AnswerNext("OK")
                 Click(frm, "BtnBrowseDW")
                 Assert.Equal(folder, frm.TxtBrowseDW.Text)
                 Assert.Equal("click", frm.TxtBrowseDW.Tag)
                 Assert.Equal(Color.Yellow, frm.BtnApply.BackColor)
                 frm.BtnApply.PerformClick()
                 frm.Close()
                 Assert.Equal(folder, Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer", "Download Directory", Nothing))
             End Sub)
    End Sub
End Class
