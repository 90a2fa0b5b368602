Imports Microsoft.Win32

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds the entry TxtAddEntry, run by TxtCommand and shown with the icon TxtContextMenuIcon,
    ''' under the shell key of the location LstContextMenu.Tag names. In search mode (BtnKey Tag
    ''' "contextaccess", caption "Save") the fields hold the selected entry, which is so rewritten.
    ''' The location is then listed again as its button does.
    ''' </summary>
    Private Sub BtnAddContext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddContext.Click
        Try
            If Trim(TxtAddEntry.Text) = "" Or Trim(TxtCommand.Text) = "" Then
                MessageBox.Show("Please enter the name and the command first.", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim StrKey As String = "", Location As Button = Nothing
            Select Case LCase(LstContextMenu.Tag)
                Case "comp" : Location = BtnContextComp : StrKey = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell"
                Case "ie" : Location = BtnContextInternet : StrKey = "HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\MenuExt"
                Case "cp" : Location = BtnContextCP : StrKey = "HKEY_CLASSES_ROOT\CLSID\{5399E694-6CE5-4D6C-8FCE-1D8870FDCBA0}\shell"
                Case "desktop" : Location = BtnContextDesktop : StrKey = "HKEY_CLASSES_ROOT\Directory\Background\shell"
                Case "network" : Location = BtnContextNetwork : StrKey = "HKEY_CLASSES_ROOT\CLSID\{F02C1A0D-BE21-4350-88B0-7367FC96EF3C}\shell"
                Case "startmenu" : Location = BtnContextStartMenu : StrKey = "HKEY_CLASSES_ROOT\Directory\shell"
                Case "explorerallfiles" : Location = BtnContextExplorerAllfiles : StrKey = "HKEY_CLASSES_ROOT\*\shell"
                Case "drive" : Location = BtnContextDisk : StrKey = "HKEY_CLASSES_ROOT\Drive\shell"
                Case "individual" : StrKey = "HKEY_CLASSES_ROOT\" & Registry.GetValue("HKEY_CLASSES_ROOT\" & CbFileType2.Text, Nothing, Nothing) & "\shell"
                Case Else : Exit Sub
            End Select
            Dim Entry As String = StrKey & "\" & Trim(TxtAddEntry.Text)
            ' Under MenuExt the command is the entry's own default value, elsewhere that of its
            ' command subkey.
            My.Computer.Registry.SetValue(If(Location Is BtnContextInternet, Entry, Entry & "\command"), Nothing, TxtCommand.Text)
            If Trim(TxtContextMenuIcon.Text) <> "" Then
                My.Computer.Registry.SetValue(Entry, "icon", TxtContextMenuIcon.Text)
            Else
                SetOrDelete(Entry, "icon", Nothing)
            End If
            If Location Is Nothing Then
                CbFileType2_SelectedIndexChanged(CbFileType2, System.EventArgs.Empty)
            Else
                BtnContextComp_Click(Location, System.EventArgs.Empty)
            End If
            MessageBox.Show(If(BtnKey.Tag = "contextaccess", "Selected Context Menu item has been saved.", "Context Menu item has been added."), "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Picks the program that the context-menu entry runs.
    ''' </summary>
    Private Sub BtnBrowseContext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowseContext.Click
        OpenFileDg.FileName = "*.exe"
        OpenFileDg.Filter = "Exe files|*.exe|All files|*.*"
        If OpenFileDg.ShowDialog = DialogResult.Cancel Then Exit Sub
        TxtCommand.Text = """" & OpenFileDg.FileName & """"
    End Sub

    ''' <summary>
    ''' Picks an icon, the first one in the chosen file, for the context-menu entry or, from
    ''' BtnBrowse2, for the shortcut item.
    ''' </summary>
    Private Sub BtnCMIconBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCMIconBrowse.Click, BtnBrowse2.Click
        OpenFileDg.FileName = "*.ico"
        OpenFileDg.Filter = "Icon files|*.ico;*.exe;*.dll|All files|*.*"
        If OpenFileDg.ShowDialog = DialogResult.Cancel Then Exit Sub
        If sender Is BtnBrowse2 Then
            TxtIcon.Text = OpenFileDg.FileName & ",0"
        Else
            TxtContextMenuIcon.Text = OpenFileDg.FileName & ",0"
        End If
    End Sub

    ''' <summary>
    ''' "Individual Files": lists the verbs of the file type in CbFileType2 (Tag "individual").
    ''' An unknown type leaves no location chosen.
    ''' </summary>
    Private Sub BtnIndividual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnIndividual.Click
        LstContextMenu.Tag = ""
        CbFileType2_SelectedIndexChanged(CbFileType2, System.EventArgs.Empty)
        lblButton.Text = BtnIndividual.Text
    End Sub
End Class
