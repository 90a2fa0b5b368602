Imports System.Reflection

Public Class UtilitiesTests
    ' Shows the button's tab (PerformClick needs it on Mono) and clicks the button.
    Private Shared Sub Click(ByVal frm As FrmMain, ByVal name As String)
        Dim button As Button = Ctl(Of Button)(frm, name)
        Dim page As Control = button
        Do Until TypeOf page Is TabPage : page = page.Parent : Loop
        frm.TabCtl.SelectedTab = page
        button.PerformClick()
    End Sub

    ' Selects only the entry with that caption and double-clicks the list.
    Private Shared Sub DoubleClick(ByVal frm As FrmMain, ByVal caption As String)
        frm.ListViewUtil.SelectedItems.Clear()
        frm.ListViewUtil.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = caption).Selected = True
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm.ListViewUtil, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub OnlineToolsListGuidGeneratorAndOpenUserAccounts()
        OnUi(Sub()
                 Dim frm = DefaultForm(Of FrmMain)()
                 Click(frm, "btnCustomTools")
                 Assert.Contains("GUID Generator", frm.ListViewUtil.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
                 DoubleClick(frm, "Windows User Account")
                 Dim accounts = Application.OpenForms.OfType(Of frmUserAccounts)().Single()
                 Assert.True(accounts.Visible)
                 accounts.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub LogonToolsCommandPromptStartsCmd()
        OnUi(Sub()
                 Dim frm = DefaultForm(Of FrmMain)()
                 StubLog()
                 Click(frm, "BtnLogonTools")
                 DoubleClick(frm, "Command Prompt")
                 Assert.Equal({"cmd.exe"}, StubLog())
             End Sub)
    End Sub

    <Fact>
    Public Sub AeroOffStopsTheDwmService()
        OnUi(Sub()
                 Dim frm = DefaultForm(Of FrmMain)()
                 StubLog()
                 Click(frm, "BtnAeroOff")
                 Assert.Equal({"net.exe stop uxsms"}, StubLog())
             End Sub)
    End Sub

    <Fact>
    Public Sub ChangeUacLevelsStartsItsProgram()
        OnUi(Sub()
                 Dim frm = DefaultForm(Of FrmMain)()
                 StubLog()
                 Click(frm, "BtnUAClauncher")
                 Assert.Equal({"UserAccountControlSettings.exe"}, StubLog())
             End Sub)
    End Sub

    <Fact>
    Public Sub DosUtilitiesListNetstatOnceAndAToolFoundUnderWindir()
        OnUi(Sub()
                 Dim frm = DefaultForm(Of FrmMain)()
                 Click(frm, "BtnDOSUtil")
                 Dim captions = frm.ListViewUtil.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text)
                 Assert.Single(captions, "netstat")
                 Assert.Contains("sdclt", captions)
             End Sub)
    End Sub
End Class
