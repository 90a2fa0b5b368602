Imports System.Reflection

Public Class LoadTests
    ' A new FrmMain (not the shared My.Forms one) so that its Load reads the values seeded here.
    Private Shared Function Opened() As Form
        Dim frm As New TorsaNix.FrmMain
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    <Fact>
    Public Sub Load_checks_the_seeded_boxes_marks_nothing_and_lists_file_types()
        Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "Start_TrackProgs", 1)
        Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoFolderOptions", 1)
        Registry.ClassesRoot.CreateSubKey(".loadtest").Close()
        ' Each policy only in its own key, and DontSetAutoplayCheckbox at 1, which checks its box as 2 does.
        Registry.SetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Windows\System", "DisableCMD", 1)
        Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System", "DisableRegistryTools", 1)
        Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "DontSetAutoplayCheckbox", 1)
        OnUi(Sub()
                 Dim frm As Form = Opened()
                 Assert.True(Ctl(Of CheckBox)(frm, "Chk").Checked)
                 Assert.True(Ctl(Of CheckBox)(frm, "ChkFolderOptions").Checked)
                 Assert.True(Ctl(Of CheckBox)(frm, "ChkRemoveFolderOption").Checked)
                 Assert.True(Ctl(Of CheckBox)(frm, "ChkPreventAccessCMD").Checked)
                 Assert.True(Ctl(Of CheckBox)(frm, "PreventAccessRegedit").Checked)
                 Assert.True(Ctl(Of CheckBox)(frm, "ChkAutoplayCheckBoxnotSet").Checked)
                 Assert.NotEqual(Color.Yellow, Ctl(Of CheckBox)(frm, "ChkFolderOptions").BackColor)
                 Assert.NotEqual(Color.Yellow, Ctl(Of Button)(frm, "BtnApply").BackColor)
                 Assert.Contains(".loadtest", Ctl(Of ComboBox)(frm, "CbFileType2").Items.Cast(Of String))
                 Assert.Equal(1.0, frm.Opacity)
                 frm.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub A_change_marks_its_box_and_its_pair_typing_or_a_list_pick_marks_a_text_box_and_a_number_box_refuses_letters()
        OnUi(Sub()
                 Dim frm As Form = Opened()
                 Ctl(Of CheckBox)(frm, "ChkPreventAccessDrives").Checked = True
                 For Each name In {"ChkPreventAccessDrives", "ChkNoDrives"}
                     Assert.True(Ctl(Of CheckBox)(frm, name).Checked)
                     Assert.Equal("click", Ctl(Of CheckBox)(frm, name).Tag)
                 Next
                 Assert.Equal(Color.Red, Ctl(Of Button)(frm, "BtnApply").ForeColor)
                 Dim letter As New KeyPressEventArgs("a"c)
                 GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Ctl(Of TextBox)(frm, "TxtRecentItems"), {letter})
                 Assert.True(letter.Handled)
                 GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Ctl(Of TextBox)(frm, "TxtIETitle"), {New KeyPressEventArgs("t"c)})
                 GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Ctl(Of ComboBox)(frm, "TxtMenuShowDelay"), {EventArgs.Empty})
                 Assert.Equal("click", Ctl(Of TextBox)(frm, "TxtIETitle").Tag)
                 Assert.Equal("click", Ctl(Of ComboBox)(frm, "TxtMenuShowDelay").Tag)
                 frm.Close()
             End Sub)
    End Sub
End Class
