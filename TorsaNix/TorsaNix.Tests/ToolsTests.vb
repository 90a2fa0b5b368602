Imports System.IO
Imports System.Reflection

Public Class ToolsTests
    Private Const Background As String = "HKEY_CLASSES_ROOT\Directory\Background\shell\tools test"

    Private Shared Function ToolsTab() As FrmMain
        ' A known file type in the list (Load fills it), here .txt with its ProgID.
        Registry.SetValue("HKEY_CLASSES_ROOT\.txt", "", "txtfile")
        Registry.SetValue("HKEY_CLASSES_ROOT\txtfile\shell\open\command", "", "notepad.exe %1")
        Dim frm = DefaultForm(Of FrmMain)()
        frm.TabCtl.SelectedTab = frm.TabMiscellaneous
        frm.CbFileType2.Text = ".txt"
        Return frm
    End Function

    ' Types the file name into the "Save As" dialog as it opens, then answers Save and the OK after.
    Private Shared Sub AnswerSaveAs(ByVal fileName As String)
        Dim timer As New Timer With {.Interval = 20}
        AddHandler timer.Tick, Sub()
                                   Dim dialog = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Text = "Save As")
                                   If dialog Is Nothing Then Return
                                   timer.Stop()
                                   All(dialog).OfType(Of ComboBox).First(Function(c) c.Text = "*.reg").Text = fileName
                                   AnswerNext("Save") : AnswerNext("OK")
                               End Sub
        timer.Start()
    End Sub

    Private Shared Function All(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) All(c).Concat({c}))
    End Function

    ' A click on a check box as the user makes it: it toggles the box and raises Click.
    Private Shared Sub Tick(ByVal box As CheckBox)
        GetType(CheckBox).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub DesktopMenuEntry_IsAdded_SavedInSearchMode_AndRemoved()
        OnUi(Sub()
                 Dim frm = ToolsTab()
                 frm.BtnContextDesktop.PerformClick()
                 frm.TxtAddEntry.Text = "Tools Test"
                 frm.TxtCommand.Text = "notepad.exe"
                 AnswerNext("OK")
                 frm.BtnAddContext.PerformClick()
                 Assert.Equal("notepad.exe", Registry.GetValue(Background & "\command", "", Nothing))
                 Assert.Contains("tools test", frm.LstContextMenu.Items.Cast(Of String))

                 AnswerNext("No")
                 frm.BtnKey.PerformClick()
                 frm.LstContextMenu.SelectedItem = "tools test"
                 Assert.Equal("notepad.exe", frm.TxtCommand.Text)
                 frm.TxtCommand.Text = "calc.exe"
                 AnswerNext("OK")
                 frm.BtnAddContext.PerformClick()
                 Assert.Equal("calc.exe", Registry.GetValue(Background & "\command", "", Nothing))

                 frm.LstContextMenu.SelectedItem = "tools test"
                 AnswerNext("Yes") : AnswerNext("OK")
                 frm.BtnRemoveContext.PerformClick()
                 Assert.Null(Registry.ClassesRoot.OpenSubKey("Directory\Background\shell\tools test"))
                 AnswerNext("OK")
                 frm.BtnKey.PerformClick()
                 Assert.Equal({"added.", "saved.", "removed."}, Dialogs.Where(Function(d) d.Contains(" item has been ")).Select(Function(d) d.Split(" "c).Last()))
             End Sub)
    End Sub

    <Fact>
    Public Sub IndividualFiles_ListsTheVerbsOfTheFileType()
        OnUi(Sub()
                 Dim frm = ToolsTab()
                 Registry.SetValue("HKEY_CLASSES_ROOT\txtfile\shell\print\command", "", "notepad.exe /p %1")
                 frm.BtnIndividual.Visible = True ' shown nowhere in the program
                 frm.BtnIndividual.PerformClick()
                 Assert.Equal("individual", frm.LstContextMenu.Tag)
                 Assert.Equal({"open", "print"}, frm.LstContextMenu.Items.Cast(Of String).OrderBy(Function(v) v))
                 Dim regFile = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "txt.reg")
                 AnswerSaveAs(regFile)
                 frm.BtnBackupContextMenu.PerformClick()
                 Assert.Contains("[HKEY_CLASSES_ROOT\txtfile\shell\print\command]" & vbCrLf & "@=""notepad.exe /p %1""", File.ReadAllText(regFile))
             End Sub)
    End Sub

    <Fact>
    Public Sub Set_AddsAComputerItem_ThatHideShowItemsLists()
        OnUi(Sub()
                 Dim frm = ToolsTab()
                 frm.BtnNew.PerformClick()
                 frm.TxtName.Text = "Tools Item"
                 frm.TxtFileFolder.Text = "calc.exe"
                 frm.TxtIcon.Text = "calc.exe,0"
                 AnswerNext("OK")
                 frm.BtnSet.PerformClick()
                 Dim clsid = "HKEY_CLASSES_ROOT\CLSID\" & frm.lblGuid.Text
                 Assert.Equal("Tools Item", Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\MyComputer\NameSpace\" & frm.lblGuid.Text, "", Nothing))
                 Assert.Equal("calc.exe", Registry.GetValue(clsid & "\Shell\Open\command", "", Nothing))
                 Assert.Equal("calc.exe,0", Registry.GetValue(clsid & "\DefaultIcon", "", Nothing))
                 Assert.Contains("EXPLORER.EXE /n,/e,/select,c:\", StubLog())
                 frm.Button15.PerformClick()
                 Assert.Contains("Tools Item", DefaultForm(Of FrmMyComputer)().LstList.Items.Cast(Of String))
                 DefaultForm(Of FrmMyComputer)().Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub AddMyShortcut_BrowseSetAndAdd_ListTheirItems_AndNewClears()
        Const Place = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\MyComputer\NameSpace"
        ClearKey(Place)
        Dim calc = Environment.GetEnvironmentVariable("PATH").Split(":"c)(0) & "/calc.exe"
        OnUi(Sub()
                 ToolsTab().Button15.PerformClick()
                 Dim win = DefaultForm(Of FrmMyComputer)()
                 PickFile(calc)
                 win.BtnBrowse1.PerformClick()
                 Assert.Equal(calc & ",0", win.TxtIcon.Text)
                 win.TxtName.Text = "Calculator"
                 win.TxtToolTip.Text = "Adds up"
                 win.BtnSet.PerformClick()
                 Dim clsid = "HKEY_CLASSES_ROOT\CLSID\" & Registry.CurrentUser.OpenSubKey(Place.Substring(18)).GetSubKeyNames().Single()
                 Assert.Equal(calc, Registry.GetValue(clsid & "\Shell\Open\command", "", Nothing))
                 Assert.Equal("Adds up", Registry.GetValue(clsid, "InfoTip", Nothing))
                 win.ChkIE.Checked = True
                 win.ChkWinbubble.Checked = True
                 win.Button14.PerformClick()
                 Assert.Equal("Internet Explorer", Registry.GetValue(Place & "\{871C5380-42A0-1069-A2EA-08002B30309D}", "", Nothing))
                 Assert.Equal({"Calculator", "Internet Explorer", "WinBubble"}, win.LstList.Items.Cast(Of String).OrderBy(Function(v) v))
                 Dim bubble = Registry.CurrentUser.OpenSubKey(Place.Substring(18)).GetSubKeyNames().Single(Function(k) Registry.GetValue(Place & "\" & k, "", Nothing) = "WinBubble")
                 Assert.Equal(Application.ExecutablePath, Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\" & bubble & "\Shell\Open\command", "", Nothing))
                 win.BtnNew.PerformClick()
                 Assert.Equal("", win.TxtName.Text & win.TxtFileFolder.Text & win.TxtIcon.Text & win.TxtToolTip.Text)
                 win.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub Backup_ExportsTheLocationWithItsSubkeys()
        OnUi(Sub()
                 Dim regFile = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "disk.reg")
                 Registry.SetValue("HKEY_CLASSES_ROOT\Drive\shell\one\command", "", "one.exe")
                 Registry.SetValue("HKEY_CLASSES_ROOT\Drive\shell\two", "icon", "two.ico")
                 Dim frm = ToolsTab()
                 frm.BtnContextDisk.PerformClick()
                 AnswerSaveAs(regFile)
                 frm.BtnBackupContextMenu.PerformClick()
                 Dim text = File.ReadAllText(regFile)
                 Assert.StartsWith("Windows Registry Editor Version 5.00" & vbCrLf & vbCrLf & "[HKEY_CLASSES_ROOT\Drive\shell]" & vbCrLf, text)
                 Assert.Contains(vbCrLf & "[HKEY_CLASSES_ROOT\Drive\shell\one]" & vbCrLf & vbCrLf & "[HKEY_CLASSES_ROOT\Drive\shell\one\command]" & vbCrLf & "@=""one.exe""" & vbCrLf, text)
                 Assert.Contains(vbCrLf & "[HKEY_CLASSES_ROOT\Drive\shell\two]" & vbCrLf & """icon""=""two.ico""" & vbCrLf, text)
             End Sub)
    End Sub

    <Fact>
    Public Sub MyTweaker_WritesATickedSlot_AndDeletesItUnticked_AndResetRevertsOnlyDefinedSlots()
        OnUi(Sub()
                 Const Saved = "HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker"
                 For Each v In {"Opt1=Tools tweak", "RegKey1=HKEY_CURRENT_USER\Software\TorsaNixTools", "Data1=Slot", "DataValue1=1", "ValueType1=DWORD", "Unchecked1=delete"}
                     Registry.SetValue(Saved, v.Split("="c)(0), v.Split("="c)(1))
                 Next
                 Dim frm = ToolsTab()
                 frm.LoadMyTweaker()
                 Assert.False(frm.ChkMyTweaker1.Checked)
                 Tick(frm.ChkMyTweaker1)
                 frm.BtnMyTweaker.PerformClick()
                 Assert.Equal(1, Registry.GetValue("HKEY_CURRENT_USER\Software\TorsaNixTools", "Slot", Nothing))
                 Assert.True(frm.ChkMyTweaker1.Checked)
                 Tick(frm.ChkMyTweaker1)
                 frm.BtnMyTweaker.PerformClick()
                 Assert.Null(Registry.GetValue("HKEY_CURRENT_USER\Software\TorsaNixTools", "Slot", Nothing))
                 Tick(frm.ChkMyTweaker1)
                 frm.BtnMyTweaker.PerformClick()
                 frm.BtnTweakReset.PerformClick()
                 Assert.Null(Registry.GetValue("HKEY_CURRENT_USER\Software\TorsaNixTools", "Slot", Nothing))

                 ' With no data saved, slot 1 is ticked when its named value exists.
                 Registry.SetValue("HKEY_CURRENT_USER\Software\TorsaNixTools", "Slot", 5)
                 For Each v In {"Opt1=Tools tweak", "RegKey1=HKEY_CURRENT_USER\Software\TorsaNixTools", "Data1=Slot", "Unchecked1=delete"}
                     Registry.SetValue(Saved, v.Split("="c)(0), v.Split("="c)(1))
                 Next
                 frm.LoadMyTweaker()
                 Assert.True(frm.ChkMyTweaker1.Checked)
                 ' A saved key that starts with no hive resets My Tweaker, whose revert of that slot fails.
                 Registry.SetValue(Saved, "RegKey1", "NoHive\Software")
                 AnswerNext("OK") : AnswerNext("OK")
                 frm.LoadMyTweaker()
                 Assert.Equal({"Winbubble 1.70: Error: Invalid Registry Key Set. My Tweaker will Reset.", "WinBubble: Error: Registry key name must start with a valid base key name."}, Dialogs)
                 Assert.Null(Registry.GetValue(Saved, "Opt1", Nothing))
             End Sub)
    End Sub

    <Fact>
    Public Sub MyTweakerWindow_ShowsASlotAsSaved()
        OnUi(Sub()
                 Const Saved = "HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker"
                 ClearKey(Saved)
                 For Each v In {"Unchecked1=delete", "RegKey2=HKEY_CURRENT_USER\Software\A", "Data2=On", "ValueType2=STRING", "DataValue2=hello",
                                "Unchecked2=notdelete", "RegKeyb2=HKEY_CURRENT_USER\Software\B", "Datab2=Off", "ValueTypeb2=STRING", "DataValueb2=bye"}
                     Registry.SetValue(Saved, v.Split("="c)(0), v.Split("="c)(1))
                 Next
                 Dim frm = ToolsTab()
                 frm.TxtMyTweaker1.Text = "One"
                 frm.TxtMyTweaker2.Text = "Two"
                 frm.BtnMyTweaker.PerformClick()
                 Dim win = DefaultForm(Of MyTweaker)()
                 win.CBOption.SelectedIndex = 1
                 Assert.Equal({"hello", "HKEY_CURRENT_USER\Software\B", "bye"}, {win.TxtValueData1.Text, win.TxtKey2.Text, win.TxtValueData2.Text})
                 win.Close()
             End Sub)
    End Sub
End Class
