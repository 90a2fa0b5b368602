Imports System.IO
Imports System.Reflection

Public Class DesktopTabTests
    ' The folder the handlers open files from: the build output, beside TorsaNix.exe.
    Private ReadOnly OutDir As String = AppDomain.CurrentDomain.BaseDirectory

    ' The "Accent Color\..." string the swatch's handler opens (ldstr tokens in its IL).
    Private Shared Function PresetOf(ByVal swatch As Button) As String
        Dim handler = GetType(FrmMain).GetMethod(swatch.Name & "_Click", BindingFlags.Instance Or BindingFlags.NonPublic)
        Dim il = handler.GetMethodBody().GetILAsByteArray()
        For i = 0 To il.Length - 5
            If il(i) = &H72 AndAlso il(i + 4) = &H70 Then
                Dim s = handler.Module.ResolveString(BitConverter.ToInt32(il, i + 1))
                If s.StartsWith("Accent Color\") Then Return s
            End If
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub EverySwatchOpensAPresetOfItsColour()
        Dim presets As New List(Of String)
        OnUi(Sub()
                 Using frm As New FrmMain()
                     For Each swatch As Button In frm.Panel22.Controls
                         Dim preset = PresetOf(swatch)
                         presets.Add(preset)
                         Dim text = File.ReadAllText(Path.Combine(OutDir, preset.Replace("\", Path.DirectorySeparatorChar)))
                         Dim c = swatch.BackColor
                         ' AccentColor is stored as ABGR, ColorizationColor as ARGB.
                         Assert.Contains(String.Format("""AccentColor""=dword:ff{0:x2}{1:x2}{2:x2}", c.B, c.G, c.R), text)
                         Assert.Contains(String.Format("""ColorizationColor""=dword:ff{0:x2}{1:x2}{2:x2}", c.R, c.G, c.B), text)
                     Next
                 End Using
             End Sub)
        Assert.Equal(48, presets.Distinct().Count())
    End Sub

    <Fact>
    Public Sub MenuFilesAddToTheDesktopBackgroundMenu()
        For Each name In {"control_panel.reg", "Desktop_tools.reg", "Desktop_system.reg"}
            Dim lines = File.ReadAllLines(Path.Combine(OutDir, "tools", name))
            Assert.Equal("Windows Registry Editor Version 5.00", lines(0))
            For Each line In lines.Skip(1).Where(Function(l) l <> "")
                Assert.Matches("^(\[HKEY_CLASSES_ROOT\\Directory\\Background\\shell\\[^\]]+\]|(@|""\w+"")=""[^""]*"")$", line)
            Next
        Next
    End Sub

    <Fact>
    Public Sub XRemovesTheControlPanelMenuFromBothTabs()
        ' The key control_panel.reg adds first: its cascading menu.
        Dim key = File.ReadAllLines(Path.Combine(OutDir, "tools", "control_panel.reg"))(2).Trim("["c, "]"c).Replace("HKEY_CLASSES_ROOT\", "")
        OnUi(Sub()
                 Using frm As New FrmMain()
                     frm.Show()
                     For Each x In {Tuple.Create(frm.TabPageDesktop, frm.Button68), Tuple.Create(frm.TabPgCustomize, frm.ButtonRestoreDesktop1)}
                         Registry.ClassesRoot.CreateSubKey(key & "\shell\01ControlPanel\command").Close()
                         frm.TabCtl.SelectedTab = x.Item1
                         x.Item2.PerformClick()
                         Assert.Null(Registry.ClassesRoot.OpenSubKey(key))
                     Next
                 End Using
             End Sub)
    End Sub
End Class
