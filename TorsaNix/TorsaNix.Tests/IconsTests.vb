Imports System.IO

Public Class IconsTests
    Private Const DriveE As String = "HKEY_CLASSES_ROOT\Applications\Explorer.exe\Drives\E\DefaultIcon"
    Private Const DriveC As String = "HKEY_CLASSES_ROOT\Applications\Explorer.exe\Drives\C\DefaultIcon"
    Private Const Computer As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\DefaultIcon"

    ' A real .ico in the temporary folder.
    Private Shared Function TempIcon(ByVal name As String) As String
        Dim file As String = Path.Combine(Path.GetTempPath(), name)
        Using stream As New FileStream(file, FileMode.Create)
            Drawing.SystemIcons.Application.Save(stream)
        End Using
        Return file
    End Function

    Private Shared Function IconsTab() As FrmMain
        Dim frm = DefaultForm(Of FrmMain)()
        frm.TabCtl.SelectedTab = frm.TbDesktopIcons
        Return frm
    End Function

    <Fact>
    Public Sub DriveIconIsSetShownAndReset()
        OnUi(Sub()
                 Dim frm = IconsTab()
                 Dim ico = TempIcon("drive.ico")
                 frm.CbDriveIcon.Text = "E:\"
                 frm.PctIcon4.Image = Nothing
                 PickFile(ico)
                 frm.CmdBrowseIcon4.PerformClick()
                 Assert.Equal(ico, Registry.GetValue(DriveE, "", Nothing))
                 Assert.NotNull(frm.PctIcon4.Image)
                 frm.BtnIcondefault4.PerformClick()
                 Assert.Null(Registry.ClassesRoot.OpenSubKey("Applications\Explorer.exe\Drives\E\DefaultIcon"))
             End Sub)
    End Sub

    <Fact>
    Public Sub DocumentsIconGoesToItsDesktopIni()
        OnUi(Sub()
                 Dim frm = IconsTab()
                 Dim ico = TempIcon("documents.ico")
                 PickFile(ico)
                 frm.CmdBrowseIcon5.PerformClick()
                 Assert.Contains("IconResource=" & ico, File.ReadAllLines(Path.Combine(Environment.GetEnvironmentVariable("HOME"), "Desktop.ini")))
             End Sub)
    End Sub

    <Fact>
    Public Sub BubExportThenLoadSetsTwoRows()
        OnUi(Sub()
                 Dim frm = IconsTab()
                 Dim c = TempIcon("c.ico"), myComputer = TempIcon("computer.ico"), bub = Path.Combine(Path.GetTempPath(), "pack.bub")
                 frm.CmdBrowseIcon1.Tag = c
                 frm.CmdBrowseIcon8.Tag = myComputer
                 frm.SaveBub(bub)
                 ClearKey(DriveC)
                 ClearKey(Computer)
                 frm.Button5.Visible = True
                 PickFile(bub)
                 frm.Button5.PerformClick()
                 Assert.Equal(c, Registry.GetValue(DriveC, "", Nothing))
                 Assert.Equal(myComputer, Registry.GetValue(Computer, "", Nothing))
                 ' Cancel in the save dialog saves nothing and claims no success.
                 frm.Button4.Visible = True
                 AnswerNext("Cancel")
                 frm.Button4.PerformClick()
                 Assert.Equal({"Save As: "}, Dialogs)
             End Sub)
    End Sub

    <Fact>
    Public Sub RestoreAllResetsASetIcon()
        OnUi(Sub()
                 Dim frm = IconsTab()
                 Registry.SetValue(DriveC, "", TempIcon("c.ico"))
                 ' The user folders the reset writes a desktop.ini in. Favorites is "" here, so its
                 ' desktop.ini is "\Desktop.ini": an error box, or (as root) a file to take away.
                 For Each folder In {"Pictures", "Music", "Downloads", "Videos", "Contacts", "Desktop"}
                     Directory.CreateDirectory(Path.Combine(Environment.GetEnvironmentVariable("HOME"), folder))
                 Next
                 Dim stray As Boolean = Not File.Exists("/Desktop.ini")
                 AnswerNext("Yes")
                 AnswerNext("OK")
                 frm.CmdRestore.PerformClick()
                 If stray AndAlso File.Exists("/Desktop.ini") Then File.Delete("/Desktop.ini")
                 Assert.Null(Registry.ClassesRoot.OpenSubKey("Applications\Explorer.exe\Drives\C\DefaultIcon"))
             End Sub)
    End Sub
End Class
