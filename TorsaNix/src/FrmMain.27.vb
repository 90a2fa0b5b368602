Partial Public Class FrmMain
    Inherits Form

    ''' <summary>
    ''' "..." of each icon row: picks an icon file, sets it on that row (SetBrowseIcon) and
    ''' refreshes the previews. Cancel changes nothing.
    ''' </summary>
    Private Sub CmdBrowseIcon1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdBrowseIcon1.Click, CmdBrowseIcon2.Click, CmdBrowseIcon3.Click, CmdBrowseIcon4.Click, CmdBrowseIcon5.Click, CmdBrowseIcon6.Click, CmdBrowseIcon7.Click, CmdBrowseIcon8.Click, CmdBrowseIcon9.Click, CmdBrowseIcon10.Click, CmdBrowseIcon11.Click, CmdBrowseIcon12.Click, CmdBrowseIcon13.Click, CmdBrowseIcon14.Click, CmdBrowseIcon15.Click, CmdBrowseIcon16.Click, CmdBrowseIcon17.Click, CmdBrowseIcon18.Click
        Try
            OpenFileDg.FileName = "*.ico"
            OpenFileDg.Filter = "Icon files|*.ico|Programs and libraries|*.exe;*.dll|All files|*.*"
            If OpenFileDg.ShowDialog = Windows.Forms.DialogResult.OK Then
                SetBrowseIcon(sender, OpenFileDg.FileName)
                OpenIcon()
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the icon of the row whose "..." button is sender, the inverse of that row's branch in
    ''' BtnIcondefault1_Click: the same DefaultIcon key and value, or EditDesktopIni with the same
    ''' desktop.ini and keyword. The path is kept in the button's Tag, which SaveBub exports.
    ''' </summary>
    Private Sub SetBrowseIcon(ByVal sender As Object, ByVal IconPath As String)
        ' The user profile, as the reset branches take it.
        Dim Profile As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile)
        Try
            If sender Is CmdBrowseIcon1 Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Applications\Explorer.exe\Drives\C\DefaultIcon", Nothing, IconPath)
            ElseIf sender Is CmdBrowseIcon2 Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{59031a47-3f72-44a7-89c5-5595fe6b30ee}\DefaultIcon", Nothing, IconPath)
            ElseIf sender Is CmdBrowseIcon3 Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Applications\Explorer.exe\Drives\D\DefaultIcon", Nothing, IconPath)
            ElseIf sender Is CmdBrowseIcon4 Then
                If Trim(CbDriveIcon.Text) = "" Then
                    MessageBox.Show("Please select a drive", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Applications\Explorer.exe\Drives\" & Mid(CbDriveIcon.Text, 1, 1) & "\DefaultIcon", Nothing, IconPath)
            ElseIf sender Is CmdBrowseIcon5 Then
                EditDesktopIni(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) + "\Desktop.ini", IconPath, "documents")
            ElseIf sender Is CmdBrowseIcon6 Then
                EditDesktopIni(Environment.GetFolderPath(Environment.SpecialFolder.MyPictures) + "\Desktop.ini", IconPath, "pictures")
            ElseIf sender Is CmdBrowseIcon7 Then
                EditDesktopIni(Environment.GetFolderPath(Environment.SpecialFolder.MyMusic) + "\Desktop.ini", IconPath, "music")
            ElseIf sender Is CmdBrowseIcon8 Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\DefaultIcon", Nothing, IconPath)
            ElseIf sender Is CmdBrowseIcon9 Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{21EC2020-3AEA-1069-A2DD-08002B30309D}\DefaultIcon", Nothing, IconPath)
            ElseIf sender Is CmdBrowseIcon10 Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{F02C1A0D-BE21-4350-88B0-7367FC96EF3C}\DefaultIcon", Nothing, IconPath)
            ElseIf sender Is CmdBrowseIcon11 Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{645FF040-5081-101B-9F08-00AA002F954E}\DefaultIcon", "Empty", IconPath)
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{645FF040-5081-101B-9F08-00AA002F954E}\DefaultIcon", Nothing, IconPath)
                SHUpdateRecycleBinIcon()
            ElseIf sender Is CmdBrowseIcon12 Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{645FF040-5081-101B-9F08-00AA002F954E}\DefaultIcon", "Full", IconPath)
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{645FF040-5081-101B-9F08-00AA002F954E}\DefaultIcon", Nothing, IconPath)
                SHUpdateRecycleBinIcon()
            ElseIf sender Is CmdBrowseIcon13 Then
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\explorer\Shell Icons", "4", IconPath)
            ElseIf sender Is CmdBrowseIcon14 Then
                ' EditDesktopIni adds ",0" for downloads itself.
                EditDesktopIni(Profile + "\Downloads\Desktop.ini", IconPath, "downloads")
            ElseIf sender Is CmdBrowseIcon15 Then
                EditDesktopIni(Environment.GetFolderPath(Environment.SpecialFolder.Favorites) + "\Desktop.ini", IconPath, "favorites")
            ElseIf sender Is CmdBrowseIcon16 Then
                EditDesktopIni(Profile + "\Videos\Desktop.ini", IconPath, "movies")
            ElseIf sender Is CmdBrowseIcon17 Then
                EditDesktopIni(Profile + "\Contacts\Desktop.ini", IconPath, "contacts")
            ElseIf sender Is CmdBrowseIcon18 Then
                EditDesktopIni(Profile + "\Desktop\Desktop.ini", IconPath, "desktop")
            End If
            CType(sender, Button).Tag = IconPath
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CmdRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdRestore.Click
        If MessageBox.Show("This will restore all icons to default. Do you want to continue?", "WinBubble", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            IconRestore2()
            OpenIcon()
        End If
    End Sub

    ''' <summary>
    ''' "Load .BUB": one icon path a line in the row order SaveBub writes. Each line sets its row as
    ''' "..." does; an empty line leaves the row alone.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            OpenFileDg.FileName = "*.bub"
            OpenFileDg.Filter = "WinBubble Icon Pack|*.bub"
            If OpenFileDg.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim Rows() As Button = {CmdBrowseIcon1, CmdBrowseIcon2, CmdBrowseIcon3, CmdBrowseIcon4, CmdBrowseIcon5, CmdBrowseIcon6, CmdBrowseIcon7, CmdBrowseIcon8, CmdBrowseIcon9, CmdBrowseIcon10, CmdBrowseIcon11, CmdBrowseIcon12, CmdBrowseIcon13, CmdBrowseIcon14, CmdBrowseIcon15, CmdBrowseIcon16, CmdBrowseIcon17, CmdBrowseIcon18}
                Dim Lines() As String = IO.File.ReadAllLines(OpenFileDg.FileName)
                For i As Integer = 0 To Math.Min(Lines.Length, Rows.Length) - 1
                    If Lines(i) <> "" Then SetBrowseIcon(Rows(i), Lines(i))
                Next
                OpenIcon()
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' "..." of the file-type row: sets the DefaultIcon of the ProgID that the extension in
    ''' cbFiletype names, then shows it as cbFiletype_SelectedIndexChanged does.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Try
            If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\" & cbFiletype.Text.Trim, Nothing, Nothing) Is Nothing Then Exit Sub
            OpenFileDg.FileName = "*.ico"
            OpenFileDg.Filter = "Icon files|*.ico|Programs and libraries|*.exe;*.dll|All files|*.*"
            If OpenFileDg.ShowDialog = Windows.Forms.DialogResult.OK Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\" & My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\" & cbFiletype.Text.Trim, Nothing, Nothing) & "\DefaultIcon", Nothing, OpenFileDg.FileName)
                cbFiletype_SelectedIndexChanged(cbFiletype, e)
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' "X" of the file-type row: removes the DefaultIcon of the file type's ProgID, so the shell
    ''' falls back to its own icon, and clears the preview.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Try
            Dim ProgId As Object = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\" & cbFiletype.Text.Trim, Nothing, Nothing)
            If ProgId IsNot Nothing AndAlso My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\" & ProgId & "\DefaultIcon", Nothing, Nothing) IsNot Nothing Then
                My.Computer.Registry.ClassesRoot.DeleteSubKeyTree(ProgId & "\DefaultIcon")
                PictureBox1.Image = Nothing
                cbFiletype_SelectedIndexChanged(cbFiletype, e)
            Else
                MessageBox.Show("Settings not Found.", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
