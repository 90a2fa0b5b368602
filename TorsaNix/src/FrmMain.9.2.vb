' Rewrites desktop.ini files for a fixed set of folder keywords and saves the form's chosen icon
' paths to a .bub file. EditDesktopIni and RestoreDesktopIni share one sequence: clear the target
' file's attributes, recreate it with FileMode.Create, write a [.ShellClassInfo] section chosen by
' the keyword, then mark the file read-only and hidden again. EditDesktopIni puts the caller's
' icon path into IconResource. RestoreDesktopIni writes fixed imageres.dll references and also
' refreshes a preview picture box with the icon named by that reference. Button4_Click asks the
' user for a target file and passes it to SaveBub, which writes one button Tag per line and lets
' its errors rise back to the click handler.
Imports System.IO
Partial Public Class FrmMain
    Inherits Form

    ''' <summary>
    ''' iniDirPath is opened directly as a file, so it must be the full path of the ini file itself,
    ''' not of its folder. sFolderName must equal one of the keywords tested below. If no keyword
    ''' matches, the file is still recreated empty and then marked read-only and hidden. Failures
    ''' inside the Try are only shown in a dialog, so the caller cannot tell whether the write
    ''' succeeded.
    ''' </summary>
    Public Sub EditDesktopIni(ByVal iniDirPath As String, ByVal IconPath As String, ByVal sFolderName As String, Optional ByVal Iconindex As Integer = 0)

        Dim strPath As String = iniDirPath

        ' The same FileInfo is used both to unlock the file before writing and to lock it again
        ' afterwards.
        Dim iniFile As FileInfo = My.Computer.FileSystem.GetFileInfo(iniDirPath)

        Dim PictureStream As FileStream

        ' Only an existing file is unlocked here. Opening a read-only file with write access would
        ' fail. Setting Normal also drops any Hidden or System flag until the end of the method.
        If File.Exists(strPath) Then
            iniFile.IsReadOnly = False
            iniFile.Attributes = FileAttributes.Normal
        End If
        Try
            ' FileMode.Create truncates an existing file, so any key that the matching branch does
            ' not write is lost. The whole file is rebuilt from that one branch.
            PictureStream = New FileStream(strPath, FileMode.Create, FileAccess.ReadWrite)

            Dim sw As New StreamWriter(PictureStream)

            ' Each branch starts with an empty line and the [.ShellClassInfo] header, then writes
            ' that folder's keys. The numeric resource references are written verbatim.
            If sFolderName = "documents" Then
                sw.WriteLine("")
                sw.WriteLine("[.ShellClassInfo]")
                sw.WriteLine("LocalizedResourceName=@%SystemRoot%\system32\shell32.dll,-21770")
                ' IconPath is inserted exactly as the caller gives it, so it must already be in
                ' the form the shell reads, a path optionally followed by ",index".
                sw.WriteLine("IconResource=" & IconPath)
                sw.WriteLine("IconFile=%SystemRoot%\system32\shell32.dll")
                sw.WriteLine("IconIndex = -235")
            ElseIf sFolderName = "desktop" Then
                sw.WriteLine("")
                sw.WriteLine("[.ShellClassInfo]")
                sw.WriteLine("LocalizedResourceName=@%SystemRoot%\system32\shell32.dll,-21769")
                sw.WriteLine("IconResource=" & IconPath)
            ElseIf sFolderName = "pictures" Then
                sw.WriteLine("")
                sw.WriteLine("[.ShellClassInfo]")
                sw.WriteLine("LocalizedResourceName=@%SystemRoot%\system32\shell32.dll,-21779")
                sw.WriteLine("InfoTip=@%SystemRoot%\system32\shell32.dll,-12688")
                sw.WriteLine("IconResource=" & IconPath)
                sw.WriteLine("IconFile=%SystemRoot%\system32\shell32.dll")
                sw.WriteLine("IconIndex = -236")
                ' The pictures, music and movies branches add a second [LocalizedFileNames]
                ' section after the class info keys.
                sw.WriteLine("[LocalizedFileNames]")
                sw.WriteLine("Sample Pictures.lnk=@%SystemRoot%\system32\shell32.dll,-21805")
            ElseIf sFolderName = "music" Then
                sw.WriteLine("")
                sw.WriteLine("[.ShellClassInfo]")
                sw.WriteLine("LocalizedResourceName=@%SystemRoot%\system32\shell32.dll,-21790")
                sw.WriteLine("InfoTip=@%SystemRoot%\system32\shell32.dll,-12689")
                sw.WriteLine("IconResource=" & IconPath)
                sw.WriteLine("IconFile=%SystemRoot%\system32\shell32.dll")
                sw.WriteLine("IconIndex = -237")
                sw.WriteLine("[LocalizedFileNames]")
                sw.WriteLine("Sample Music.lnk=@%SystemRoot%\system32\shell32.dll,-21806")
            ElseIf sFolderName = "favorites" Then
                sw.WriteLine("")
                sw.WriteLine("[.ShellClassInfo]")
                sw.WriteLine("LocalizedResourceName=@%SystemRoot%\system32\shell32.dll,-21796")
                sw.WriteLine("IconResource=" & IconPath)
                sw.WriteLine("IconFile=%SystemRoot%\system32\shell32.dll")
                sw.WriteLine("IconIndex = -173")
            ElseIf sFolderName = "movies" Then
                sw.WriteLine("")
                sw.WriteLine("[.ShellClassInfo]")
                sw.WriteLine("LocalizedResourceName=@%SystemRoot%\system32\shell32.dll,-21791")
                sw.WriteLine("InfoTip=@%SystemRoot%\system32\shell32.dll,-12690")
                sw.WriteLine("IconResource=" & IconPath)
                sw.WriteLine("IconFile=%SystemRoot%\system32\shell32.dll")
                sw.WriteLine("IconIndex = -238")
                sw.WriteLine("[LocalizedFileNames]")
                sw.WriteLine("Sample Videos.lnk=@%SystemRoot%\system32\shell32.dll,-21807")
            ElseIf sFolderName = "contacts" Then
                sw.WriteLine("")
                sw.WriteLine("[.ShellClassInfo]")
                sw.WriteLine("LocalizedResourceName=@%CommonProgramFiles%\system\wab32res.dll,-10100")
                sw.WriteLine("InfoTip=@%CommonProgramFiles%\system\wab32res.dll,-10200")
                sw.WriteLine("IconResource=" & IconPath)
            ElseIf sFolderName = "downloads" Then
                sw.WriteLine("")
                sw.WriteLine("[.ShellClassInfo]")
                sw.WriteLine("LocalizedResourceName=@%SystemRoot%\system32\shell32.dll,-21798")
                ' Only the downloads branch appends ",0". For example, a caller passing
                ' C:\icons\dl.ico gets IconResource=C:\icons\dl.ico,0 here, while every other
                ' branch writes the path unchanged.
                sw.WriteLine("IconResource=" & IconPath & ",0")
            End If

            ' Flush pushes the buffered text into the stream before the writer and stream are
            ' closed.
            sw.Flush()
            PictureStream.Seek(0, SeekOrigin.Begin)
            sw.Close()
            PictureStream.Close()
            ' The file is locked again only when every earlier step succeeded. If an exception is
            ' thrown first, the Catch runs and the file keeps the Normal attributes set above.
            If File.Exists(strPath) Then
                iniFile.IsReadOnly = True
                iniFile.Attributes = iniFile.Attributes Or FileAttributes.Hidden
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same keywords as EditDesktopIni but writes fixed imageres.dll icon references
    ''' instead of a caller path. Each branch also loads that same icon into its preview box:
    ''' documents PctIcon5, desktop PctIcon18, pictures PctIcon6, music PctIcon7, favorites
    ''' PctIcon15, movies PctIcon16, contacts PctIcon17, downloads PctIcon14.
    ''' </summary>
    Private Sub RestoreDesktopIni(ByVal iniDirPath As String, ByVal sFolderName As String)
        Dim strPath As String = iniDirPath

        Dim iniFile As FileInfo = My.Computer.FileSystem.GetFileInfo(iniDirPath)

        Dim PictureStream As FileStream

        If File.Exists(strPath) Then
            iniFile.IsReadOnly = False
            iniFile.Attributes = FileAttributes.Normal
        End If
        Try
            PictureStream = New FileStream(strPath, FileMode.Create, FileAccess.ReadWrite)

            Dim sw As New StreamWriter(PictureStream)

            If sFolderName = "documents" Then
                sw.WriteLine("")
                sw.WriteLine("[.ShellClassInfo]")
                sw.WriteLine("LocalizedResourceName=@%SystemRoot%\system32\shell32.dll,-21770")
                ' The file keeps the %SystemRoot% form for the shell, while the preview below
                ' builds a concrete path from the system folder returned by GetFolderPath.
                sw.WriteLine("IconResource=%SystemRoot%\system32\imageres.dll,-112")
                sw.WriteLine("IconFile=%SystemRoot%\system32\shell32.dll")
                sw.WriteLine("IconIndex = -235")
                ' The preview string repeats the resource written into the file, so changing one
                ' without the other makes the preview differ from what the file names.
                Dim iResource As String = System.Environment.GetFolderPath(Environment.SpecialFolder.System) & "\imageres.dll,-112"
                Dim indexIcon, GetIcon As Integer
                indexIcon = 0
                GetIcon = 0

                If Not iResource = "" Then
                    ' Splits "path,index" at the first comma.
                    If InStr(iResource, ",", CompareMethod.Text) > 0 Then

                        ' For example, with "<system folder>\imageres.dll,-112", InStr returns the
                        ' comma's position p, and Mid$ from p+1 gives "-112". That text is
                        ' converted implicitly to the Integer -112, and the next step keeps only
                        ' the text before the comma as the path.
                        indexIcon = Mid$(iResource, Val(InStr(iResource, ",", CompareMethod.Text) + 1))
                        'retrieve index
                        iResource = Mid$(iResource, 1, InStr(iResource, ",", CompareMethod.Text) - 1)
                        'set iResource to path only

                    End If

                    ' ExtractIcon receives the form handle, the bare path and the parsed index. A
                    ' result above zero is treated as an icon handle; zero or less leaves the
                    ' preview unchanged.
                    GetIcon = ExtractIcon(Me.Handle.ToInt32, iResource, indexIcon)
                    If GetIcon > 0 Then
                        ' ToBitmap makes a separate Bitmap first, so the picture box keeps its
                        ' image after DestroyIcon releases the handle on the next line.
                        PctIcon5.Image = System.Drawing.Icon.FromHandle(New System.IntPtr(GetIcon)).ToBitmap
                        DestroyIcon(New System.IntPtr(GetIcon))
                    End If

                    ' Resetting the local keeps a released handle value from lingering. It has no
                    ' effect outside this branch.
                    GetIcon = 0


                End If
            ElseIf sFolderName = "desktop" Then
                sw.WriteLine("")
                sw.WriteLine("[.ShellClassInfo]")
                sw.WriteLine("LocalizedResourceName=@%SystemRoot%\system32\shell32.dll,-21769")
                sw.WriteLine("IconResource=%SystemRoot%\system32\imageres.dll,-183")
                ' Same parse-and-preview steps as the documents branch, with index -183 shown in
                ' PctIcon18.
                Dim iResource As String = System.Environment.GetFolderPath(Environment.SpecialFolder.System) & "\imageres.dll,-183"
                Dim indexIcon, GetIcon As Integer
                indexIcon = 0
                GetIcon = 0

                If Not iResource = "" Then
                    If InStr(iResource, ",", CompareMethod.Text) > 0 Then

                        indexIcon = Mid$(iResource, Val(InStr(iResource, ",", CompareMethod.Text) + 1))
                        'retrieve index
                        iResource = Mid$(iResource, 1, InStr(iResource, ",", CompareMethod.Text) - 1)
                        'set iResource to path only

                    End If

                    GetIcon = ExtractIcon(Me.Handle.ToInt32, iResource, indexIcon)
                    If GetIcon > 0 Then
                        PctIcon18.Image = System.Drawing.Icon.FromHandle(New System.IntPtr(GetIcon)).ToBitmap
                        DestroyIcon(New System.IntPtr(GetIcon))
                    End If

                    GetIcon = 0


                End If
            ElseIf sFolderName = "pictures" Then
                sw.WriteLine("")
                sw.WriteLine("[.ShellClassInfo]")
                sw.WriteLine("LocalizedResourceName=@%SystemRoot%\system32\shell32.dll,-21779")
                sw.WriteLine("InfoTip=@%SystemRoot%\system32\shell32.dll,-12688")
                sw.WriteLine("IconResource=%SystemRoot%\system32\imageres.dll,-113")
                sw.WriteLine("IconFile=%SystemRoot%\system32\shell32.dll")
                sw.WriteLine("IconIndex = -236")
                sw.WriteLine("[LocalizedFileNames]")
                sw.WriteLine("Sample Pictures.lnk=@%SystemRoot%\system32\shell32.dll,-21805")
                ' Same parse-and-preview steps as above, with index -113 shown in PctIcon6.
                Dim iResource As String = System.Environment.GetFolderPath(Environment.SpecialFolder.System) & "\imageres.dll,-113"
                Dim indexIcon, GetIcon As Integer
                indexIcon = 0
                GetIcon = 0

                If Not iResource = "" Then
                    If InStr(iResource, ",", CompareMethod.Text) > 0 Then

                        indexIcon = Mid$(iResource, Val(InStr(iResource, ",", CompareMethod.Text) + 1))
                        'retrieve index
                        iResource = Mid$(iResource, 1, InStr(iResource, ",", CompareMethod.Text) - 1)
                        'set iResource to path only

                    End If

                    GetIcon = ExtractIcon(Me.Handle.ToInt32, iResource, indexIcon)
                    If GetIcon > 0 Then
                        PctIcon6.Image = System.Drawing.Icon.FromHandle(New System.IntPtr(GetIcon)).ToBitmap
                        DestroyIcon(New System.IntPtr(GetIcon))
                    End If

                    GetIcon = 0


                End If
            ElseIf sFolderName = "music" Then
                sw.WriteLine("")
                sw.WriteLine("[.ShellClassInfo]")
                sw.WriteLine("LocalizedResourceName=@%SystemRoot%\system32\shell32.dll,-21790")
                sw.WriteLine("InfoTip=@%SystemRoot%\system32\shell32.dll,-12689")
                sw.WriteLine("IconResource=%SystemRoot%\system32\imageres.dll,-108")
                sw.WriteLine("IconFile=%SystemRoot%\system32\shell32.dll")
                sw.WriteLine("IconIndex = -237")
                sw.WriteLine("[LocalizedFileNames]")
                sw.WriteLine("Sample Music.lnk=@%SystemRoot%\system32\shell32.dll,-21806")

                ' Same parse-and-preview steps as above, with index -108 shown in PctIcon7.
                Dim iResource As String = System.Environment.GetFolderPath(Environment.SpecialFolder.System) & "\imageres.dll,-108"
                Dim indexIcon, GetIcon As Integer
                indexIcon = 0
                GetIcon = 0

                If Not iResource = "" Then
                    If InStr(iResource, ",", CompareMethod.Text) > 0 Then

                        indexIcon = Mid$(iResource, Val(InStr(iResource, ",", CompareMethod.Text) + 1))
                        'retrieve index
                        iResource = Mid$(iResource, 1, InStr(iResource, ",", CompareMethod.Text) - 1)
                        'set iResource to path only

                    End If

                    GetIcon = ExtractIcon(Me.Handle.ToInt32, iResource, indexIcon)
                    If GetIcon > 0 Then
                        PctIcon7.Image = System.Drawing.Icon.FromHandle(New System.IntPtr(GetIcon)).ToBitmap
                        DestroyIcon(New System.IntPtr(GetIcon))
                    End If

                    GetIcon = 0


                End If
            ElseIf sFolderName = "favorites" Then
                sw.WriteLine("")
                sw.WriteLine("[.ShellClassInfo]")
                sw.WriteLine("LocalizedResourceName=@%SystemRoot%\system32\shell32.dll,-21796")
                sw.WriteLine("IconResource=%SystemRoot%\system32\imageres.dll,-115")
                sw.WriteLine("IconFile=%SystemRoot%\system32\shell32.dll")
                sw.WriteLine("IconIndex = -173")
                ' Same parse-and-preview steps as above, with index -115 shown in PctIcon15.
                Dim iResource As String = System.Environment.GetFolderPath(Environment.SpecialFolder.System) & "\imageres.dll,-115"
                Dim indexIcon, GetIcon As Integer
                indexIcon = 0
                GetIcon = 0

                If Not iResource = "" Then
                    If InStr(iResource, ",", CompareMethod.Text) > 0 Then

                        indexIcon = Mid$(iResource, Val(InStr(iResource, ",", CompareMethod.Text) + 1))
                        'retrieve index
                        iResource = Mid$(iResource, 1, InStr(iResource, ",", CompareMethod.Text) - 1)
                        'set iResource to path only

                    End If

                    GetIcon = ExtractIcon(Me.Handle.ToInt32, iResource, indexIcon)
                    If GetIcon > 0 Then
                        PctIcon15.Image = System.Drawing.Icon.FromHandle(New System.IntPtr(GetIcon)).ToBitmap
                        DestroyIcon(New System.IntPtr(GetIcon))
                    End If

                    GetIcon = 0


                End If
            ElseIf sFolderName = "movies" Then
                sw.WriteLine("")
                sw.WriteLine("[.ShellClassInfo]")
                sw.WriteLine("LocalizedResourceName=@%SystemRoot%\system32\shell32.dll,-21791")
                sw.WriteLine("InfoTip=@%SystemRoot%\system32\shell32.dll,-12690")
                sw.WriteLine("IconResource=%SystemRoot%\system32\imageres.dll,-189")
                sw.WriteLine("IconFile=%SystemRoot%\system32\shell32.dll")
                sw.WriteLine("IconIndex = -238")
                sw.WriteLine("[LocalizedFileNames]")
                sw.WriteLine("Sample Videos.lnk=@%SystemRoot%\system32\shell32.dll,-21807")

                ' Same parse-and-preview steps as above, with index -189 shown in PctIcon16.
                Dim iResource As String = System.Environment.GetFolderPath(Environment.SpecialFolder.System) & "\imageres.dll,-189"
                Dim indexIcon, GetIcon As Integer
                indexIcon = 0
                GetIcon = 0

                If Not iResource = "" Then
                    If InStr(iResource, ",", CompareMethod.Text) > 0 Then

                        indexIcon = Mid$(iResource, Val(InStr(iResource, ",", CompareMethod.Text) + 1))
                        'retrieve index
                        iResource = Mid$(iResource, 1, InStr(iResource, ",", CompareMethod.Text) - 1)
                        'set iResource to path only

                    End If

                    GetIcon = ExtractIcon(Me.Handle.ToInt32, iResource, indexIcon)
                    If GetIcon > 0 Then
                        PctIcon16.Image = System.Drawing.Icon.FromHandle(New System.IntPtr(GetIcon)).ToBitmap
                        DestroyIcon(New System.IntPtr(GetIcon))
                    End If

                    GetIcon = 0


                End If
            ElseIf sFolderName = "contacts" Then
                sw.WriteLine("")
                sw.WriteLine("[.ShellClassInfo]")
                sw.WriteLine("LocalizedResourceName=@%CommonProgramFiles%\system\wab32res.dll,-10100")
                sw.WriteLine("InfoTip=@%CommonProgramFiles%\system\wab32res.dll,-10200")
                sw.WriteLine("IconResource=%SystemRoot%\system32\imageres.dll,-181")

                ' The written name and tip resources come from wab32res.dll under
                ' %CommonProgramFiles%, but the icon and its preview still come from imageres.dll,
                ' index -181, shown in PctIcon17.
                Dim iResource As String = System.Environment.GetFolderPath(Environment.SpecialFolder.System) & "\imageres.dll,-181"
                Dim indexIcon, GetIcon As Integer
                indexIcon = 0
                GetIcon = 0

                If Not iResource = "" Then
                    If InStr(iResource, ",", CompareMethod.Text) > 0 Then

                        indexIcon = Mid$(iResource, Val(InStr(iResource, ",", CompareMethod.Text) + 1))
                        'retrieve index
                        iResource = Mid$(iResource, 1, InStr(iResource, ",", CompareMethod.Text) - 1)
                        'set iResource to path only

                    End If

                    GetIcon = ExtractIcon(Me.Handle.ToInt32, iResource, indexIcon)
                    If GetIcon > 0 Then
                        PctIcon17.Image = System.Drawing.Icon.FromHandle(New System.IntPtr(GetIcon)).ToBitmap
                        DestroyIcon(New System.IntPtr(GetIcon))
                    End If

                    GetIcon = 0


                End If
            ElseIf sFolderName = "downloads" Then
                sw.WriteLine("")
                sw.WriteLine("[.ShellClassInfo]")
                sw.WriteLine("LocalizedResourceName=@%SystemRoot%\system32\shell32.dll,-21798")
                sw.WriteLine("IconResource=%SystemRoot%\system32\imageres.dll,-184")

                ' Same parse-and-preview steps as above, with index -184 shown in PctIcon14.
                Dim iResource As String = System.Environment.GetFolderPath(Environment.SpecialFolder.System) & "\imageres.dll,-184"
                Dim indexIcon, GetIcon As Integer
                indexIcon = 0
                GetIcon = 0

                If Not iResource = "" Then
                    If InStr(iResource, ",", CompareMethod.Text) > 0 Then

                        indexIcon = Mid$(iResource, Val(InStr(iResource, ",", CompareMethod.Text) + 1))
                        'retrieve index
                        iResource = Mid$(iResource, 1, InStr(iResource, ",", CompareMethod.Text) - 1)
                        'set iResource to path only

                    End If

                    GetIcon = ExtractIcon(Me.Handle.ToInt32, iResource, indexIcon)
                    If GetIcon > 0 Then
                        PctIcon14.Image = System.Drawing.Icon.FromHandle(New System.IntPtr(GetIcon)).ToBitmap
                        DestroyIcon(New System.IntPtr(GetIcon))
                    End If

                    GetIcon = 0


                End If
            End If

            ' Flush, then close. The relock below runs only if every step in the Try succeeded.
            sw.Flush()
            PictureStream.Seek(0, SeekOrigin.Begin)
            sw.Close()
            PictureStream.Close()
            If File.Exists(strPath) Then
                iniFile.IsReadOnly = True
                iniFile.Attributes = iniFile.Attributes Or FileAttributes.Hidden
            End If
        Catch ex As Exception
            ' Mid takes the first 34 characters of the message. Messages that begin with exactly
            ' "The process cannot access the file" are dropped without any dialog, and all other
            ' errors are shown.
            If Mid(ex.Message, 1, 34) = "The process cannot access the file" Then

            Else
                MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
    End Sub
    Public Sub SaveBub(ByVal Sfilename As String)
        Dim strPath As String = Sfilename
        Try
            Dim PictureStream As New FileStream(strPath, FileMode.Create, FileAccess.ReadWrite)
            Dim sw As New StreamWriter(PictureStream)
            ' Tag is an Object, so WriteLine writes its text form, and an unset Tag produces an
            ' empty line.
            sw.WriteLine(CmdBrowseIcon1.Tag)
            sw.WriteLine(CmdBrowseIcon2.Tag)
            sw.WriteLine(CmdBrowseIcon3.Tag)
            sw.WriteLine(CmdBrowseIcon4.Tag)
            sw.WriteLine(CmdBrowseIcon5.Tag)
            sw.WriteLine(CmdBrowseIcon6.Tag)
            sw.WriteLine(CmdBrowseIcon7.Tag)
            sw.WriteLine(CmdBrowseIcon8.Tag)
            sw.WriteLine(CmdBrowseIcon9.Tag)
            sw.WriteLine(CmdBrowseIcon10.Tag)
            sw.WriteLine(CmdBrowseIcon11.Tag)
            sw.WriteLine(CmdBrowseIcon12.Tag)
            sw.WriteLine(CmdBrowseIcon13.Tag)
            sw.WriteLine("")
            sw.WriteLine(CmdBrowseIcon15.Tag)
            sw.WriteLine(CmdBrowseIcon16.Tag)
            sw.WriteLine(CmdBrowseIcon17.Tag)
            ' A final empty line makes the file 18 lines long.
            sw.WriteLine("")
            ' Flush before closing so every buffered line reaches the file.
            sw.Flush()
            PictureStream.Seek(0, SeekOrigin.Begin)
            sw.Close()

            PictureStream.Close()

        Catch ex As Exception
            ' The bare Throw passes the original exception on unchanged. Button4_Click catches it
            ' and shows its message.
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Lets the user pick a .bub target, then saves the current button Tags through SaveBub.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            Dim Sfilename As String = ""
            ' Presetting FileName to "*.bub" shows the pattern in the name box, and the filter
            ' limits the listing to .bub files.
            SaveFileDg.FileName = "*.bub"
            SaveFileDg.Filter = "WinBubble Icon Pack|*.bub"
            ' Cancelling the dialog leaves without writing anything.
            If SaveFileDg.ShowDialog() <> DialogResult.OK Then Exit Sub
            If SaveFileDg.FileName <> "" Then
                Call SaveBub(SaveFileDg.FileName)
                ' The success message appears only when SaveBub returned without throwing. Any
                ' failure jumps to the Catch below instead.
                MessageBox.Show("Success!", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
