Imports System.Security.Permissions

Imports System.Runtime.InteropServices
Imports System.Management
Imports Microsoft.Win32


Public Class FrmMyComputer
    ' Key names (CLSIDs) of the items listed in LstList, in the same order.
    Private ItemKeys As New List(Of String)

    Private Sub FrmMyComputer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RbComputer.Checked = True
        RbFile.Checked = True
        ' Current user is the start, the hive FrmMain's BtnSet_Click writes to, so the list shown
        ' by "Hide/Show Items" (which hides this box) holds the items added there.
        ChkAllUsers.Checked = False
        ' Setting Checked in code does not raise Click, so Tag is set here to match the initial
        ' checked state. Tag must hold a root hive name because it starts every registry path.
        ChkAllUsers.Tag = "HKEY_CURRENT_USER"
    End Sub

    ' Path, under the hive, of the NameSpace key of the place chosen by the radio buttons.
    Private Function NameSpacePath() As String
        Dim Place As String = "MyComputer"
        If RbControlPanel.Checked Then Place = "ControlPanel"
        If RbDesktop.Checked Then Place = "Desktop"
        Return "Software\Microsoft\Windows\CurrentVersion\Explorer\" & Place & "\NameSpace"
    End Function

    ' Opens that NameSpace key in HKEY_LOCAL_MACHINE (all users, box checked) or
    ' HKEY_CURRENT_USER; Nothing when the key does not exist.
    Private Function OpenNameSpace(ByVal writable As Boolean) As RegistryKey
        If ChkAllUsers.Checked Then Return Registry.LocalMachine.OpenSubKey(NameSpacePath, writable)
        Return Registry.CurrentUser.OpenSubKey(NameSpacePath, writable)
    End Function

    ' Lists the items of the chosen place and hive by name: the key's default value, which
    ' BtnSet_Click writes from TxtName, or the CLSID when it has none.
    Private Sub LoadList()
        LstList.Items.Clear()
        ItemKeys.Clear()
        Dim Key As RegistryKey = OpenNameSpace(False)
        If Key Is Nothing Then Exit Sub
        For Each Clsid As String In Key.GetSubKeyNames()
            Dim ItemName As String = Key.OpenSubKey(Clsid).GetValue("", "")
            If ItemName = "" Then ItemName = Clsid
            LstList.Items.Add(ItemName)
            ItemKeys.Add(Clsid)
        Next
        Key.Close()
    End Sub

    Private Sub BtnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRemove.Click
        Try
            If LstList.SelectedIndex = -1 Then
                MessageBox.Show("Please select the item first.", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' Deleting the NameSpace entry takes the item out of Computer, Control Panel or the
            ' Desktop. Its CLSID under HKEY_CLASSES_ROOT stays, as Windows' own items need theirs.
            Dim Key As RegistryKey = OpenNameSpace(True)
            Key.DeleteSubKeyTree(ItemKeys(LstList.SelectedIndex))
            Key.Close()
            LoadList()
            MessageBox.Show("Selected item has been removed.", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As System.Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub ChkAllUsers_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkAllUsers.Click
        If ChkAllUsers.CheckState = CheckState.Checked Then
            ChkAllUsers.Tag = "HKEY_LOCAL_MACHINE"
        ElseIf ChkAllUsers.CheckState = CheckState.Unchecked Then
            ChkAllUsers.Tag = "HKEY_CURRENT_USER"
        End If
    End Sub
    Private Sub BtnSet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSet.Click
        Try
            Dim MyGuid As String
            ' Guid.ToString gives no braces, so they are added to form the key name. Each click
            ' makes a fresh GUID, so repeated Set adds entries rather than overwriting.
            MyGuid = "{" & System.Guid.NewGuid.ToString & "}"
            My.Computer.Registry.SetValue(ChkAllUsers.Tag & "\" & NameSpacePath() & "\" & MyGuid, Nothing, TxtName.Text, RegistryValueKind.String)
            ' The CLSID keys always go under HKEY_CLASSES_ROOT, whatever ChkAllUsers says.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\" & MyGuid & "\Shell\Open\command", Nothing, TxtFileFolder.Text, RegistryValueKind.String)
            ' "(default)", which BtnBrowse1 gives a folder, leaves the CLSID without a DefaultIcon.
            If TxtIcon.Text.Trim <> "" And TxtIcon.Text.Trim.ToLower <> "(default)" Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\" & MyGuid & "\DefaultIcon", Nothing, TxtIcon.Text, RegistryValueKind.String)
            End If
            ' The tooltip is stored as the InfoTip value under the CLSID key.
            If TxtToolTip.Text.Trim <> "" Then My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\" & MyGuid, "InfoTip", TxtToolTip.Text, RegistryValueKind.String)
            LoadList()
        Catch ex As System.Exception
            ' Writes made before a failure stay in place.
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub


    Private Sub ChkAllUsers_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAllUsers.CheckedChanged
        LoadList()
    End Sub

    Private Sub BtnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

  
    Private Sub RbComputer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbComputer.CheckedChanged, RbControlPanel.CheckedChanged, RbDesktop.CheckedChanged
        ' Raised for the button unchecked and the one checked: the list is made once, for the latter.
        If sender.Checked Then LoadList()
    End Sub

    Private Sub BtnBrowse1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse1.Click
        If RbFile.Checked = True Then
            ' A file is its own command, and its first icon (",0") the item's icon.
            Dim Ofd As New OpenFileDialog With {.FileName = "*.exe", .Filter = "Exe files|*.exe|All files|*.*"}
            ' Cancel leaves the fields as they were.
            If Ofd.ShowDialog = DialogResult.Cancel Then Exit Sub
            TxtFileFolder.Text = Ofd.FileName
            TxtIcon.Text = Ofd.FileName & ",0"
        ElseIf RbFolder.Checked = True Then
            Dim Fbd As New FolderBrowserDialog()
            If Fbd.ShowDialog = DialogResult.Cancel Then Exit Sub
            ' Quoted, so a path with spaces reaches explorer.exe as one argument.
            TxtFileFolder.Text = "explorer.exe """ & Fbd.SelectedPath & """"
            TxtIcon.Text = "(default)"
        End If
    End Sub

    Private Sub BtnBrowse2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse2.Click
        Dim Ofd As New OpenFileDialog With {.FileName = "*.ico", .Filter = "Icon files|*.ico;*.exe;*.dll|All files|*.*"}
        If Ofd.ShowDialog = DialogResult.Cancel Then Exit Sub
        TxtIcon.Text = Ofd.FileName & ",0"
    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        TxtName.Text = ""
        TxtFileFolder.Text = ""
        TxtIcon.Text = ""
        TxtToolTip.Text = ""
    End Sub

    ' Adds each ticked item to the chosen place, by name: Windows' own items under their shell
    ' CLSID, and WinBubble as a new CLSID that opens this program, the way Set adds a file.
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Try
            Dim Items() As CheckBox = {ChkAdminTools, ChkNetworkIcon, ChkAddCPMyComp, ChkIE, ChkMySharingFolder}
            Dim Clsids() As String = {"{D20EA4E1-3957-11d2-A40B-0C5020524153}", "{6DFD7C5C-2451-11d3-A299-00C04F8EF6AF}", "{21EC2020-3AEA-1069-A2DD-08002B30309D}", "{871C5380-42A0-1069-A2EA-08002B30309D}", "{ED228FDF-9EA8-4870-83b1-96b02CFE0D52}"}
            For i As Integer = 0 To Items.Length - 1
                If Items(i).Checked Then My.Computer.Registry.SetValue(ChkAllUsers.Tag & "\" & NameSpacePath() & "\" & Clsids(i), Nothing, Items(i).Text, RegistryValueKind.String)
            Next
            If ChkWinbubble.Checked Then
                Dim MyGuid As String = "{" & System.Guid.NewGuid.ToString & "}"
                My.Computer.Registry.SetValue(ChkAllUsers.Tag & "\" & NameSpacePath() & "\" & MyGuid, Nothing, ChkWinbubble.Text, RegistryValueKind.String)
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\" & MyGuid & "\Shell\Open\command", Nothing, Application.ExecutablePath, RegistryValueKind.String)
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\" & MyGuid & "\DefaultIcon", Nothing, Application.ExecutablePath & ",0", RegistryValueKind.String)
            End If
            LoadList()
        Catch ex As System.Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

   
End Class
