Imports System.IO

Public Class UninstallTests
    Const Installed As String = "HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles"
    Const AddRemove As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Uninstall\WinBubble"

    <Fact>
    Public Sub Uninstall_removes_each_ticked_item_and_leaves_an_unticked_one()
        Dim shortcut As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "/WinBubbles.lnk"
        Dim menu As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/Microsoft/Windows/Start Menu/Programs/WinBubble"
        Dim program As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Directory.CreateDirectory(Path.GetDirectoryName(shortcut))
        File.WriteAllText(shortcut, "")
        Directory.CreateDirectory(menu)
        File.WriteAllText(menu & "/WinBubbles.lnk", "")
        Registry.SetValue(Installed, "path", program)
        Registry.SetValue(AddRemove, "DisplayName", "WinBubble")
        OnUi(Sub()
                 Dim form As Form1 = DefaultForm(Of Form1)()
                 Ctl(Of CheckBox)(form, "chkaddremove").Checked = False
                 AnswerNext("OK")
                 Ctl(Of Button)(form, "ButtonUninstall").PerformClick()
                 Assert.False(File.Exists(shortcut))
                 Assert.False(Directory.Exists(menu))
                 Assert.False(Directory.Exists(program))
                 Assert.Equal(program, Registry.GetValue(Installed, "path", Nothing))
                 Assert.Equal("WinBubble", Registry.GetValue(AddRemove, "DisplayName", Nothing))

                 Ctl(Of CheckBox)(form, "chkaddremove").Checked = True
                 AnswerNext("OK")
                 Ctl(Of Button)(form, "ButtonUninstall").PerformClick()
                 Assert.Null(Registry.GetValue(Installed, "path", Nothing))
                 Assert.Null(Registry.GetValue(AddRemove, "DisplayName", Nothing))
                 Assert.Equal({"WinBubble: Thank you for using the application.", "WinBubble: Thank you for using the application."}, Dialogs)

                 ' Run again with the program's key already gone: the Add/Remove entry still goes.
                 Registry.SetValue(AddRemove, "DisplayName", "WinBubble")
                 AnswerNext("OK")
                 Ctl(Of Button)(form, "ButtonUninstall").PerformClick()
                 Assert.Null(Registry.GetValue(AddRemove, "DisplayName", Nothing))
             End Sub)
    End Sub
End Class
