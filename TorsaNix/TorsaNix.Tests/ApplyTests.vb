Imports System.Reflection

Public Class ApplyTests
    Private Const PolExp As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
    Private Const Desktop As String = "HKEY_CURRENT_USER\Control Panel\Desktop"
    Private Const Oem As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\OEMInformation"
    Private Const NewMenu As String = "HKEY_CLASSES_ROOT\Directory\Background\shellex\ContextMenuHandlers\New"

    ' A new FrmMain, so that its Load reads what the test has written.
    Private Shared Function Opened() As Form
        Dim frm As New TorsaNix.FrmMain
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ' A user's click: the box toggles and its Click handlers mark it.
    Private Shared Sub Click(ByVal frm As Form, ByVal name As String)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Ctl(Of CheckBox)(frm, name), {EventArgs.Empty})
    End Sub

    Private Shared Sub Apply(ByVal frm As Form)
        Ctl(Of Button)(frm, "BtnApply").PerformClick()
    End Sub

    <Fact>
    Public Sub Apply_writes_what_Load_reads_back_and_clears_the_marks()
        Registry.SetValue(PolExp, "NoRun", 1)
        OnUi(Sub()
                 Dim frm As Form = Opened()
                 Assert.True(Ctl(Of CheckBox)(frm, "ChkNoRun").Checked)
                 Click(frm, "ChkNoRun")
                 Click(frm, "ChkVistaBuild")
                 Assert.Equal("click", Ctl(Of CheckBox)(frm, "ChkNoRun").Tag)
                 Ctl(Of ComboBox)(frm, "TxtMenuShowDelay").Text = "150"
                 Ctl(Of TextBox)(frm, "TxtManufacturer").Text = "Acme"
                 Apply(frm)
                 Assert.NotEqual(Color.Yellow, Ctl(Of CheckBox)(frm, "ChkNoRun").BackColor)
                 Assert.Equal("", Ctl(Of CheckBox)(frm, "ChkNoRun").Tag)
                 Assert.Equal(Color.Black, Ctl(Of Button)(frm, "BtnApply").ForeColor)
                 frm.Close()
                 Assert.Equal(0, Registry.GetValue(PolExp, "NoRun", Nothing))
                 Assert.Equal(1, Registry.GetValue(Desktop, "PaintDesktopVersion", Nothing))

                 frm = Opened()
                 Assert.False(Ctl(Of CheckBox)(frm, "ChkNoRun").Checked)
                 Assert.True(Ctl(Of CheckBox)(frm, "ChkVistaBuild").Checked)
                 Assert.Equal("150", Ctl(Of ComboBox)(frm, "TxtMenuShowDelay").Text)
                 Assert.Equal("Acme", Ctl(Of TextBox)(frm, "TxtManufacturer").Text)
                 Click(frm, "ChkVistaBuild")
                 Apply(frm)
                 frm.Close()
                 Assert.Equal(0, Registry.GetValue(Desktop, "PaintDesktopVersion", Nothing))
             End Sub)
    End Sub

    <Fact>
    Public Sub Removing_the_New_menu_and_the_shortcut_arrow_writes_their_keys_and_hidden_drives_are_kept_and_hidden_by_policy()
        Registry.SetValue(NewMenu, "", "{D969A300-E7FF-11d0-A93B-00A0C90F2719}")
        OnUi(Sub()
                 Dim frm As Form = Opened()
                 Assert.False(Ctl(Of CheckBox)(frm, "ChkRemoveNew").Checked)
                 Click(frm, "ChkRemoveNew")
                 Click(frm, "ChkDisableA")
                 Click(frm, "ChkDisableC")
                 Click(frm, "ChkRemoveArrow")
                 Apply(frm)
                 frm.Close()
                 Assert.Null(Registry.GetValue(NewMenu, "", Nothing))
                 Assert.Equal(5, Registry.GetValue(PolExp, "NoDrives", Nothing))
                 Assert.EndsWith("No Arrow.ico,0", Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\explorer\Shell Icons", "29", ""))

                 frm = Opened()
                 Assert.True(Ctl(Of CheckBox)(frm, "ChkRemoveNew").Checked)
                 Assert.True(Ctl(Of CheckBox)(frm, "ChkDisableA").Checked)
                 Click(frm, "ChkDisableA")
                 Click(frm, "ChkDisableC")
                 Apply(frm)
                 frm.Close()
                 Assert.Null(Registry.GetValue(PolExp, "NoDrives", Nothing))
             End Sub)
    End Sub
End Class
