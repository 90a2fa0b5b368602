' Fills a set of picture boxes with the icons Windows currently uses for a chosen file type, for
' drives, for special folders and for several shell items, so they can be previewed. OpenIcon
' works through nineteen fixed blocks in order. Each block reads an icon location from the
' registry, from a folder's Desktop.ini through OpenINIFileIcon, or from a hard-coded fallback,
' and splits it at the comma into a file path and an index for ExtractIcon. A returned handle is
' copied into a Bitmap for the target PictureBox and then freed with DestroyIcon, while
' Desktop.ini paths ending in .ico are loaded directly at 48x48. StrIcon, intIconid and rn are
' shared by every block, so each block reassigns or resets them before relying on them.
Partial Public Class FrmMain
    Inherits Form

    Public Sub OpenIcon()

        ' Holds the icon location for the block being processed: first the raw "path,index" text,
        ' then only the path part after the split.
        Dim StrIcon As String = ""
        ' Icon index taken from the text after the comma; every block sets it in both branches of
        ' its split, so no value carries over from the previous block.
        Dim intIconid As Integer = 0

        ' Native icon handle returned by ExtractIcon as an Integer; a value above zero is treated
        ' as a usable icon and must be passed to DestroyIcon after use.
        Dim rn As Integer

        'Icono1
        If String.IsNullOrEmpty(cbFiletype.Text) Then
            ' An empty combo would build the key "HKEY_CLASSES_ROOT\" with nothing after it, so
            ' the block falls back to the .txt extension and writes it back into the combo.
            cbFiletype.Text = ".txt"
        End If
        ' Registry.GetValue returns Nothing when the key is missing, and with a Nothing default it
        ' also returns Nothing when the default value is absent, so this test skips extensions
        ' that are not registered.
        If Microsoft.Win32.Registry.GetValue("HKEY_CLASSES_ROOT\" & cbFiletype.Text, vbNullString, vbNullString) Is Nothing = False Then
            'Obtenemos su icono
            StrIcon = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\" + Microsoft.Win32.Registry.GetValue("HKEY_CLASSES_ROOT\" & cbFiletype.Text.Trim, vbNullString, vbNullString) + "\DefaultIcon", vbNullString, vbNullString)
            ' The location is "file,index"; with no comma the whole string is the file and the
            ' first icon (index 0) is used.
            If InStr(StrIcon, ",", CompareMethod.Text) > 0 = True Then
                ' Mid takes everything after the first comma and the result is converted
                ' implicitly to Integer, so the text there must be numeric or the conversion
                ' throws. Example: "C:\x.dll,-3" has its comma at 9, Mid starts at 10 and gives
                ' "-3", so intIconid is -3, which ExtractIcon treats as a resource ID rather than
                ' a position.
                intIconid = Mid(StrIcon, Val(InStr(StrIcon, ",", CompareMethod.Text) + 1))
                ' Keeps the part before the comma: for "C:\x.dll,-3" this is Mid(...,1,8), giving
                ' "C:\x.dll".
                StrIcon = Mid(StrIcon, 1, InStr(StrIcon, ",", CompareMethod.Text) - 1)
                ' Registry paths are often quoted so that spaces are allowed; the quotes are
                ' removed because the value is used as a plain file path.
                StrIcon = StrIcon.Replace("""", "")
                Environment.GetFolderPath(Environment.SpecialFolder.System)
                ' Expands the lowercase forms of two environment-variable prefixes into real
                ' folder paths, lowercased to match, since ExtractIcon is given a literal path
                ' here.
                StrIcon = StrIcon.Replace("%SystemRoot%\System32".ToLower, Environment.GetFolderPath(Environment.SpecialFolder.System).ToLower)
                StrIcon = StrIcon.Replace("%ProgramFiles%".ToLower, Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles).ToLower)
            Else
                intIconid = 0
            End If

            ' Asks ExtractIcon for the icon at intIconid inside StrIcon; the form's handle is
            ' passed as the first argument.
            rn = ExtractIcon(Me.Handle.ToInt32, StrIcon, intIconid)
            If rn > 0 = True Then
                ' Only this block guards the conversion; a failure shows the path in a message
                ' box, and Finally still frees the native handle.
                Try
                    ' Icon.FromHandle wraps the handle without taking ownership, so disposing the
                    ' wrapper through Using does not free it; ToBitmap makes an independent copy
                    ' that outlives the wrapper.
                    Using ico As Icon = System.Drawing.Icon.FromHandle(rn)
                        PictureBox1.Image = ico.ToBitmap
                    End Using
                Catch ex As Exception
                    MessageBox.Show("Error: " & StrIcon, "WinBubbles", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Finally
                    ' Releases the native icon whether or not the bitmap copy succeeded, so the
                    ' handle is not leaked when an exception is shown.
                    DestroyIcon(New IntPtr(rn))
                End Try
            End If
            ' Shows the cleaned path and index actually used, for example
            ' "c:\windows\system32\x.dll,2", joined again with a comma so it reads like the
            ' registry format.
            lblFtypeicon.Text = StrIcon & "," & intIconid.ToString
        End If

        ' Clears the handle so a value left over from the file-type block cannot be mistaken for a
        ' fresh result further on.
        rn = 0
        'Icono 2
        If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Applications\Explorer.exe\Drives\C\DefaultIcon", vbNullString, vbNullString) Is Nothing = False Then

            ' Same "path,index" split as above, but without quote stripping or variable expansion,
            ' so the path goes to ExtractIcon exactly as stored apart from the index.
            StrIcon = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Applications\Explorer.exe\Drives\C\DefaultIcon", vbNullString, vbNullString)
            If InStr(StrIcon, ",", CompareMethod.Text) > 0 = True Then
                intIconid = Mid(StrIcon, Val(InStr(StrIcon, ",", CompareMethod.Text) + 1))
                StrIcon = Mid(StrIcon, 1, InStr(StrIcon, ",", CompareMethod.Text) - 1)
            Else
                intIconid = 0
            End If

            rn = ExtractIcon(Me.Handle.ToInt32, StrIcon, intIconid)
            If rn > 0 = True Then
                PctIcon1.Image = System.Drawing.Icon.FromHandle(rn).ToBitmap
                DestroyIcon(New IntPtr(rn))
            End If
        Else
            ' Fallback for C: index 30 in imageres.dll from the system folder, used without
            ' checking the drive type.
            rn = ExtractIcon(Me.Handle.ToInt32, Environment.GetFolderPath(Environment.SpecialFolder.System) & "\imageres.dll", 30)
            ' Any error while converting the fallback icon is swallowed and PctIcon1 keeps its
            ' previous image; when the conversion throws, the handle is not destroyed here.
            Try
                If rn > 0 = True Then
                    PctIcon1.Image = System.Drawing.Icon.FromHandle(rn).ToBitmap
                    DestroyIcon(New IntPtr(rn))
                End If
            Catch ex As Exception

            End Try

        End If
        ' This reset matters for the next block: when the D: drive type matches none of the four
        ' codes, no ExtractIcon call assigns rn, and the check further down must see 0.
        rn = 0
        'Icono 3
        If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Applications\Explorer.exe\Drives\D\DefaultIcon", vbNullString, vbNullString) Is Nothing = False Then

            ' Override for drive D, handled the same way as the C override.
            StrIcon = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Applications\Explorer.exe\Drives\D\DefaultIcon", vbNullString, vbNullString)
            If InStr(StrIcon, ",", CompareMethod.Text) > 0 = True Then
                intIconid = Mid(StrIcon, Val(InStr(StrIcon, ",", CompareMethod.Text) + 1))
                StrIcon = Mid(StrIcon, 1, InStr(StrIcon, ",", CompareMethod.Text) - 1)
            Else
                intIconid = 0
            End If

            rn = ExtractIcon(Me.Handle.ToInt32, StrIcon, intIconid)
            If rn > 0 = True Then
                PctIcon3.Image = System.Drawing.Icon.FromHandle(rn).ToBitmap
                DestroyIcon(New IntPtr(rn))
            End If
        Else
            ' With no override, the icon depends on the code GetDriveType returns for "D:". Codes
            ' 3, 5, 2 and 4 each select a different imageres.dll index; the API is called again
            ' for each comparison.
            If GetDriveType("D:") = 3 Then
                rn = ExtractIcon(Me.Handle.ToInt32, Environment.GetFolderPath(Environment.SpecialFolder.System) & "\imageres.dll", 30)
            Else
                If GetDriveType("D:") = 5 Then
                    rn = ExtractIcon(Me.Handle.ToInt32, Environment.GetFolderPath(Environment.SpecialFolder.System) & "\imageres.dll", 139)
                Else
                    If GetDriveType("D:") = 2 Then
                        rn = ExtractIcon(Me.Handle.ToInt32, Environment.GetFolderPath(Environment.SpecialFolder.System) & "\imageres.dll", 29)
                    Else
                        If GetDriveType("D:") = 4 Then
                            rn = ExtractIcon(Me.Handle.ToInt32, Environment.GetFolderPath(Environment.SpecialFolder.System) & "\imageres.dll", 27)
                        Else
                            ' For any other code, including a missing drive, the picture is
                            ' cleared, and rn stays 0, so nothing else is drawn.
                            PctIcon3.Image = Nothing
                        End If
                    End If
                End If
            End If

            ' Shared by all four drive-type branches; it is skipped when no branch matched or
            ' ExtractIcon returned 0.
            If rn > 0 = True Then
                PctIcon3.Image = System.Drawing.Icon.FromHandle(rn).ToBitmap
                DestroyIcon(New IntPtr(rn))
            End If
        End If
        ' Same reset for the selected-drive block, whose drive-type chain can also leave rn
        ' unassigned.
        rn = 0
        'Icono 4
        If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Applications\Explorer.exe\Drives\" & Mid(Me.CbDriveIcon.Text, 1, 1) & "\DefaultIcon", vbNullString, vbNullString) Is Nothing = False Then

            StrIcon = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Applications\Explorer.exe\Drives\" & Mid(Me.CbDriveIcon.Text, 1, 1) & "\DefaultIcon", vbNullString, vbNullString)
            If InStr(StrIcon, ",", CompareMethod.Text) > 0 = True Then
                intIconid = Mid(StrIcon, Val(InStr(StrIcon, ",", CompareMethod.Text) + 1))
                StrIcon = Mid(StrIcon, 1, InStr(StrIcon, ",", CompareMethod.Text) - 1)
            Else
                intIconid = 0
            End If

            rn = ExtractIcon(Me.Handle.ToInt32, StrIcon, intIconid)
            If rn > 0 = True Then
                PctIcon4.Image = System.Drawing.Icon.FromHandle(rn).ToBitmap
                DestroyIcon(New IntPtr(rn))
            End If
        Else
            ' Here the first two characters are passed (for example "E:"), the form GetDriveType
            ' is also given for D above, and the same four codes choose the same indexes as for D.
            If GetDriveType(Mid(Me.CbDriveIcon.Text, 1, 2)) = 3 Then
                rn = ExtractIcon(Me.Handle.ToInt32, Environment.GetFolderPath(Environment.SpecialFolder.System) & "\imageres.dll", 30)
            Else
                If GetDriveType(Mid(Me.CbDriveIcon.Text, 1, 2)) = 5 Then
                    rn = ExtractIcon(Me.Handle.ToInt32, Environment.GetFolderPath(Environment.SpecialFolder.System) & "\imageres.dll", 139)
                Else
                    If GetDriveType(Mid(Me.CbDriveIcon.Text, 1, 2)) = 2 Then
                        rn = ExtractIcon(Me.Handle.ToInt32, Environment.GetFolderPath(Environment.SpecialFolder.System) & "\imageres.dll", 29)
                    Else
                        ' Unlike the D block, an unmatched code leaves PctIcon4 unchanged instead
                        ' of clearing it.
                        If GetDriveType(Mid(Me.CbDriveIcon.Text, 1, 2)) = 4 Then
                            rn = ExtractIcon(Me.Handle.ToInt32, Environment.GetFolderPath(Environment.SpecialFolder.System) & "\imageres.dll", 27)
                        End If
                    End If
                End If
            End If
            If rn > 0 = True Then
                PctIcon4.Image = System.Drawing.Icon.FromHandle(rn).ToBitmap
                DestroyIcon(New IntPtr(rn))
            End If
        End If
        ' Reset before the Desktop.ini blocks, which assign rn only on their non-.ico path.
        rn = 0
        'Icono 5
        StrIcon = OpenINIFileIcon(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\Desktop.ini")
        If StrIcon <> "" Then

            If InStr(StrIcon, ",", CompareMethod.Text) > 0 = True Then
                intIconid = Mid(StrIcon, Val(InStr(StrIcon, ",", CompareMethod.Text) + 1))
                StrIcon = Mid(StrIcon, 1, InStr(StrIcon, ",", CompareMethod.Text) - 1)
            Else
                intIconid = 0
            End If
            ' Mid starting at Length - 3 returns the last four characters. For example, "a.ico"
            ' has length 5, so Mid starts at 2 and gives ".ico". Such files are read directly
            ' instead of through ExtractIcon.
            If Mid(StrIcon, StrIcon.Length - 3) = ".ico" Then

                ' The Icon constructor with a size picks the image in the .ico file closest to
                ' 48x48, so the preview has a consistent size whatever the file holds.
                Dim icon1 As Icon = New Icon(StrIcon, 48, 48)
                PctIcon5.Image = icon1.ToBitmap
            Else

                ' Any other file, such as a DLL or EXE, goes through ExtractIcon with the parsed
                ' index, like the registry-based blocks.
                rn = ExtractIcon(Me.Handle.ToInt32, StrIcon, intIconid)
                If rn > 0 = True Then
                    PctIcon5.Image = System.Drawing.Icon.FromHandle(rn).ToBitmap
                    DestroyIcon(New IntPtr(rn))
                End If
                ' Reset only on this path; the .ico path never touches rn.
                rn = 0
            End If


        End If
        'Icono 6
        StrIcon = OpenINIFileIcon(Environment.GetFolderPath(Environment.SpecialFolder.MyPictures) & "\Desktop.ini")
        If StrIcon <> "" Then

            If InStr(StrIcon, ",", CompareMethod.Text) > 0 = True Then
                intIconid = Mid(StrIcon, Val(InStr(StrIcon, ",", CompareMethod.Text) + 1))
                StrIcon = Mid(StrIcon, 1, InStr(StrIcon, ",", CompareMethod.Text) - 1)
            Else
                intIconid = 0
            End If
            If Mid(StrIcon, StrIcon.Length - 3) = ".ico" Then

                Dim icon1 As Icon = New Icon(StrIcon, 48, 48)
                PctIcon6.Image = icon1.ToBitmap
            Else

                rn = ExtractIcon(Me.Handle.ToInt32, StrIcon, intIconid)
                If rn > 0 = True Then
                    PctIcon6.Image = System.Drawing.Icon.FromHandle(rn).ToBitmap
                    DestroyIcon(New IntPtr(rn))
                End If
                rn = 0
            End If


        End If
        'Icono 7
        StrIcon = OpenINIFileIcon(Environment.GetFolderPath(Environment.SpecialFolder.Favorites) & "\Desktop.ini")
        If StrIcon <> "" Then

            If InStr(StrIcon, ",", CompareMethod.Text) > 0 = True Then
                intIconid = Mid(StrIcon, Val(InStr(StrIcon, ",", CompareMethod.Text) + 1))
                StrIcon = Mid(StrIcon, 1, InStr(StrIcon, ",", CompareMethod.Text) - 1)
            Else
                intIconid = 0
            End If
            If Mid(StrIcon, StrIcon.Length - 3) = ".ico" Then

                Dim icon1 As Icon = New Icon(StrIcon, 48, 48)
                PctIcon15.Image = icon1.ToBitmap
            Else

                rn = ExtractIcon(Me.Handle.ToInt32, StrIcon, intIconid)
                If rn > 0 = True Then
                    PctIcon15.Image = System.Drawing.Icon.FromHandle(rn).ToBitmap
                    DestroyIcon(New IntPtr(rn))
                End If
                rn = 0
            End If


        End If
        'Icono 8
        StrIcon = OpenINIFileIcon(Environment.GetFolderPath(Environment.SpecialFolder.MyMusic) & "\Desktop.ini")
        If StrIcon <> "" Then

            If InStr(StrIcon, ",", CompareMethod.Text) > 0 = True Then
                intIconid = Mid(StrIcon, Val(InStr(StrIcon, ",", CompareMethod.Text) + 1))
                StrIcon = Mid(StrIcon, 1, InStr(StrIcon, ",", CompareMethod.Text) - 1)
            Else
                intIconid = 0
            End If
            If Mid(StrIcon, StrIcon.Length - 3) = ".ico" Then

                Dim icon1 As Icon = New Icon(StrIcon, 48, 48)
                PctIcon7.Image = icon1.ToBitmap
            Else

                rn = ExtractIcon(Me.Handle.ToInt32, StrIcon, intIconid)
                If rn > 0 = True Then
                    PctIcon7.Image = System.Drawing.Icon.FromHandle(rn).ToBitmap
                    DestroyIcon(New IntPtr(rn))
                End If
                rn = 0
            End If


        End If
        'Icono 9
        StrIcon = OpenINIFileIcon(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\Videos\Desktop.ini")
        If StrIcon <> "" Then

            If InStr(StrIcon, ",", CompareMethod.Text) > 0 = True Then
                intIconid = Mid(StrIcon, Val(InStr(StrIcon, ",", CompareMethod.Text) + 1))
                StrIcon = Mid(StrIcon, 1, InStr(StrIcon, ",", CompareMethod.Text) - 1)
            Else
                intIconid = 0
            End If
            If Mid(StrIcon, StrIcon.Length - 3) = ".ico" Then

                Dim icon1 As Icon = New Icon(StrIcon, 48, 48)
                PctIcon16.Image = icon1.ToBitmap
            Else

                rn = ExtractIcon(Me.Handle.ToInt32, StrIcon, intIconid)
                If rn > 0 = True Then
                    Me.PctIcon16.Image = System.Drawing.Icon.FromHandle(rn).ToBitmap
                    DestroyIcon(New IntPtr(rn))
                End If
                rn = 0
            End If


        End If
        'Icono 10
        StrIcon = OpenINIFileIcon(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\Contacts\Desktop.ini")
        If StrIcon <> "" Then

            If InStr(StrIcon, ",", CompareMethod.Text) > 0 = True Then
                intIconid = Mid(StrIcon, Val(InStr(StrIcon, ",", CompareMethod.Text) + 1))
                StrIcon = Mid(StrIcon, 1, InStr(StrIcon, ",", CompareMethod.Text) - 1)
            Else
                intIconid = 0
            End If
            If Mid(StrIcon, StrIcon.Length - 3) = ".ico" Then

                Dim icon1 As Icon = New Icon(StrIcon, 48, 48)
                PctIcon17.Image = icon1.ToBitmap
            Else

                rn = ExtractIcon(Me.Handle.ToInt32, StrIcon, intIconid)
                If rn > 0 = True Then
                    Me.PctIcon17.Image = System.Drawing.Icon.FromHandle(rn).ToBitmap
                    DestroyIcon(New IntPtr(rn))
                End If
                rn = 0
            End If


        End If
        'Icono 11
        StrIcon = OpenINIFileIcon(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\Downloads\Desktop.ini")
        If StrIcon <> "" Then

            If InStr(StrIcon, ",", CompareMethod.Text) > 0 = True Then
                intIconid = Mid(StrIcon, Val(InStr(StrIcon, ",", CompareMethod.Text) + 1))
                StrIcon = Mid(StrIcon, 1, InStr(StrIcon, ",", CompareMethod.Text) - 1)
            Else
                intIconid = 0
            End If
            If Mid(StrIcon, StrIcon.Length - 3) = ".ico" Then

                Dim icon1 As Icon = New Icon(StrIcon, 48, 48)
                PctIcon14.Image = icon1.ToBitmap
            Else

                rn = ExtractIcon(Me.Handle.ToInt32, StrIcon, intIconid)
                If rn > 0 = True Then
                    Me.PctIcon14.Image = System.Drawing.Icon.FromHandle(rn).ToBitmap
                    DestroyIcon(New IntPtr(rn))
                End If
                rn = 0
            End If


        End If
        'Icono 12
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\DefaultIcon", vbNullString, vbNullString) Is Nothing = False Then
            StrIcon = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\DefaultIcon", vbNullString, vbNullString)

            If InStr(StrIcon, ",", CompareMethod.Text) > 0 = True Then
                intIconid = Mid(StrIcon, Val(InStr(StrIcon, ",", CompareMethod.Text) + 1))
                StrIcon = Mid(StrIcon, 1, InStr(StrIcon, ",", CompareMethod.Text) - 1)
            Else
                intIconid = 0
            End If

            rn = ExtractIcon(Me.Handle.ToInt32, StrIcon, intIconid)
            If rn > 0 = True Then
                PctIcon8.Image = System.Drawing.Icon.FromHandle(rn).ToBitmap
                DestroyIcon(New IntPtr(rn))
            End If
        Else
            ' The fallback read is not checked for Nothing. If this key is also missing, InStr on
            ' Nothing returns 0, the index becomes 0 and ExtractIcon receives an empty path.
            StrIcon = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\DefaultIcon", vbNullString, vbNullString)
            If InStr(StrIcon, ",", CompareMethod.Text) > 0 = True Then
                intIconid = Mid(StrIcon, Val(InStr(StrIcon, ",", CompareMethod.Text) + 1))
                StrIcon = Mid(StrIcon, 1, InStr(StrIcon, ",", CompareMethod.Text) - 1)
            Else
                intIconid = 0
            End If

            rn = ExtractIcon(Me.Handle.ToInt32, StrIcon, intIconid)
            If rn > 0 = True Then
                PctIcon8.Image = System.Drawing.Icon.FromHandle(rn).ToBitmap
                DestroyIcon(New IntPtr(rn))
            End If
        End If
        ' Reset before the next shell item so the earlier handle value is not reused.
        rn = 0
        'Icono 13

        If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{21EC2020-3AEA-1069-A2DD-08002B30309D}\DefaultIcon", vbNullString, vbNullString) Is Nothing = False Then
            StrIcon = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{21EC2020-3AEA-1069-A2DD-08002B30309D}\DefaultIcon", vbNullString, vbNullString)

            If InStr(StrIcon, ",", CompareMethod.Text) > 0 = True Then
                intIconid = Mid(StrIcon, Val(InStr(StrIcon, ",", CompareMethod.Text) + 1))
                StrIcon = Mid(StrIcon, 1, InStr(StrIcon, ",", CompareMethod.Text) - 1)
            Else
                intIconid = 0
            End If

            rn = ExtractIcon(Me.Handle.ToInt32, StrIcon, intIconid)
            If rn > 0 = True Then
                PctIcon9.Image = System.Drawing.Icon.FromHandle(rn).ToBitmap
                DestroyIcon(New IntPtr(rn))
            End If
        Else
            ' With no registry entry, a fixed "shell32.dll,57" location in the system folder is
            ' built and run through the same split, giving the path and index 57.
            StrIcon = Environment.GetFolderPath(Environment.SpecialFolder.System) & "\shell32.dll,57"

            If InStr(StrIcon, ",", CompareMethod.Text) > 0 = True Then
                intIconid = Mid(StrIcon, Val(InStr(StrIcon, ",", CompareMethod.Text) + 1))
                StrIcon = Mid(StrIcon, 1, InStr(StrIcon, ",", CompareMethod.Text) - 1)
            Else
                intIconid = 0
            End If

            rn = ExtractIcon(Me.Handle.ToInt32, StrIcon, intIconid)
            If rn > 0 = True Then
                PctIcon9.Image = System.Drawing.Icon.FromHandle(rn).ToBitmap
                DestroyIcon(New IntPtr(rn))
            End If
        End If
        'Icono 14
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{F02C1A0D-BE21-4350-88B0-7367FC96EF3C}\DefaultIcon", vbNullString, vbNullString) Is Nothing = False Then
            StrIcon = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{F02C1A0D-BE21-4350-88B0-7367FC96EF3C}\DefaultIcon", vbNullString, vbNullString)

            If InStr(StrIcon, ",", CompareMethod.Text) > 0 = True Then
                intIconid = Mid(StrIcon, Val(InStr(StrIcon, ",", CompareMethod.Text) + 1))
                StrIcon = Mid(StrIcon, 1, InStr(StrIcon, ",", CompareMethod.Text) - 1)
            Else
                intIconid = 0
            End If

            rn = ExtractIcon(Me.Handle.ToInt32, StrIcon, intIconid)
            If rn > 0 = True Then
                PctIcon10.Image = System.Drawing.Icon.FromHandle(rn).ToBitmap
                DestroyIcon(New IntPtr(rn))
            End If
        Else
            StrIcon = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{F02C1A0D-BE21-4350-88B0-7367FC96EF3C}\DefaultIcon", vbNullString, vbNullString)

            If InStr(StrIcon, ",", CompareMethod.Text) > 0 = True Then
                intIconid = Mid(StrIcon, Val(InStr(StrIcon, ",", CompareMethod.Text) + 1))
                StrIcon = Mid(StrIcon, 1, InStr(StrIcon, ",", CompareMethod.Text) - 1)
            Else
                intIconid = 0
            End If

            rn = ExtractIcon(Me.Handle.ToInt32, StrIcon, intIconid)
            If rn > 0 = True Then
                PctIcon10.Image = System.Drawing.Icon.FromHandle(rn).ToBitmap
                DestroyIcon(New IntPtr(rn))
            End If
        End If
        'Icono 15
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{645FF040-5081-101B-9F08-00AA002F954E}\DefaultIcon", "Empty", vbNullString) Is Nothing = False Then
            StrIcon = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{645FF040-5081-101B-9F08-00AA002F954E}\DefaultIcon", "Empty", vbNullString)

            If InStr(StrIcon, ",", CompareMethod.Text) > 0 = True Then
                intIconid = Mid(StrIcon, Val(InStr(StrIcon, ",", CompareMethod.Text) + 1))
                StrIcon = Mid(StrIcon, 1, InStr(StrIcon, ",", CompareMethod.Text) - 1)
            Else
                intIconid = 0
            End If

            rn = ExtractIcon(Me.Handle.ToInt32, StrIcon, intIconid)
            If rn > 0 = True Then
                PctIcon11.Image = System.Drawing.Icon.FromHandle(rn).ToBitmap
                DestroyIcon(New IntPtr(rn))
            End If
        Else
            StrIcon = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{645FF040-5081-101B-9F08-00AA002F954E}\DefaultIcon", "Empty", vbNullString)

            If InStr(StrIcon, ",", CompareMethod.Text) > 0 = True Then
                intIconid = Mid(StrIcon, Val(InStr(StrIcon, ",", CompareMethod.Text) + 1))
                StrIcon = Mid(StrIcon, 1, InStr(StrIcon, ",", CompareMethod.Text) - 1)
            Else
                intIconid = 0
            End If

            rn = ExtractIcon(Me.Handle.ToInt32, StrIcon, intIconid)
            If rn > 0 = True Then
                PctIcon11.Image = System.Drawing.Icon.FromHandle(rn).ToBitmap
                DestroyIcon(New IntPtr(rn))
            End If
        End If
        'Icono 16
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{645FF040-5081-101B-9F08-00AA002F954E}\DefaultIcon", "Full", vbNullString) Is Nothing = False Then
            StrIcon = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{645FF040-5081-101B-9F08-00AA002F954E}\DefaultIcon", "Full", vbNullString)

            If InStr(StrIcon, ",", CompareMethod.Text) > 0 = True Then
                intIconid = Mid(StrIcon, Val(InStr(StrIcon, ",", CompareMethod.Text) + 1))
                StrIcon = Mid(StrIcon, 1, InStr(StrIcon, ",", CompareMethod.Text) - 1)
            Else
                intIconid = 0
            End If

            rn = ExtractIcon(Me.Handle.ToInt32, StrIcon, intIconid)
            If rn > 0 = True Then
                PctIcon12.Image = System.Drawing.Icon.FromHandle(rn).ToBitmap
                DestroyIcon(New IntPtr(rn))
            End If
        Else
            StrIcon = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{645FF040-5081-101B-9F08-00AA002F954E}\DefaultIcon", "Full", vbNullString)

            If InStr(StrIcon, ",", CompareMethod.Text) > 0 = True Then
                intIconid = Mid(StrIcon, Val(InStr(StrIcon, ",", CompareMethod.Text) + 1))
                StrIcon = Mid(StrIcon, 1, InStr(StrIcon, ",", CompareMethod.Text) - 1)
            Else
                intIconid = 0
            End If

            rn = ExtractIcon(Me.Handle.ToInt32, StrIcon, intIconid)
            If rn > 0 = True Then
                PctIcon12.Image = System.Drawing.Icon.FromHandle(rn).ToBitmap
                DestroyIcon(New IntPtr(rn))
            End If
        End If

        'Icono 17
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\explorer\Shell Icons", "4", vbNullString) Is Nothing = False Then
            StrIcon = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\explorer\Shell Icons", "4", vbNullString)

            If InStr(StrIcon, ",", CompareMethod.Text) > 0 = True Then
                intIconid = Mid(StrIcon, Val(InStr(StrIcon, ",", CompareMethod.Text) + 1))
                StrIcon = Mid(StrIcon, 1, InStr(StrIcon, ",", CompareMethod.Text) - 1)
            Else
                intIconid = 0
            End If

            rn = ExtractIcon(Me.Handle.ToInt32, StrIcon, intIconid)
            If rn > 0 = True Then
                PctIcon13.Image = System.Drawing.Icon.FromHandle(rn).ToBitmap
                DestroyIcon(New IntPtr(rn))
            End If
        Else
            ' Fallback text is split like a registry value, giving the path
            ' "%SystemRoot%\system32\SHELL32.dll" and index 4, and is passed on without expanding
            ' the variable.
            StrIcon = "%SystemRoot%\system32\SHELL32.dll,4"

            If InStr(StrIcon, ",", CompareMethod.Text) > 0 = True Then
                intIconid = Mid(StrIcon, Val(InStr(StrIcon, ",", CompareMethod.Text) + 1))
                StrIcon = Mid(StrIcon, 1, InStr(StrIcon, ",", CompareMethod.Text) - 1)
            Else
                intIconid = 0
            End If

            rn = ExtractIcon(Me.Handle.ToInt32, StrIcon, intIconid)
            If rn > 0 = True Then
                PctIcon13.Image = System.Drawing.Icon.FromHandle(rn).ToBitmap
                DestroyIcon(New IntPtr(rn))
            End If
        End If

        'Icono 18
        StrIcon = OpenINIFileIcon(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\Desktop\Desktop.ini")
        If StrIcon <> "" Then

            If InStr(StrIcon, ",", CompareMethod.Text) > 0 = True Then
                intIconid = Mid(StrIcon, Val(InStr(StrIcon, ",", CompareMethod.Text) + 1))
                StrIcon = Mid(StrIcon, 1, InStr(StrIcon, ",", CompareMethod.Text) - 1)
            Else
                intIconid = 0
            End If
            If Mid(StrIcon, StrIcon.Length - 3) = ".ico" Then

                Dim icon1 As Icon = New Icon(StrIcon, 48, 48)
                PctIcon18.Image = icon1.ToBitmap
            Else

                rn = ExtractIcon(Me.Handle.ToInt32, StrIcon, intIconid)
                If rn > 0 = True Then
                    PctIcon18.Image = System.Drawing.Icon.FromHandle(rn).ToBitmap
                    DestroyIcon(New IntPtr(rn))
                End If
            End If


        End If

        'Icono 19
        If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{59031a47-3f72-44a7-89c5-5595fe6b30ee}\DefaultIcon", vbNullString, vbNullString) Is Nothing = False Then
            StrIcon = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{59031a47-3f72-44a7-89c5-5595fe6b30ee}\DefaultIcon", vbNullString, vbNullString)

            If InStr(StrIcon, ",", CompareMethod.Text) > 0 = True Then
                intIconid = Mid(StrIcon, Val(InStr(StrIcon, ",", CompareMethod.Text) + 1))
                StrIcon = Mid(StrIcon, 1, InStr(StrIcon, ",", CompareMethod.Text) - 1)
            Else
                intIconid = 0
            End If

            rn = ExtractIcon(Me.Handle.ToInt32, StrIcon, intIconid)
            If rn > 0 = True Then
                PctIcon2.Image = System.Drawing.Icon.FromHandle(rn).ToBitmap
                DestroyIcon(New IntPtr(rn))
            End If
        Else
            StrIcon = "%SystemRoot%\system32\imageres,116"

            If InStr(StrIcon, ",", CompareMethod.Text) > 0 = True Then
                intIconid = Mid(StrIcon, Val(InStr(StrIcon, ",", CompareMethod.Text) + 1))
                StrIcon = Mid(StrIcon, 1, InStr(StrIcon, ",", CompareMethod.Text) - 1)
            Else
                intIconid = 0
            End If

            rn = ExtractIcon(Me.Handle.ToInt32, StrIcon, intIconid)
            If rn > 0 = True Then
                PctIcon2.Image = System.Drawing.Icon.FromHandle(rn).ToBitmap
                DestroyIcon(New IntPtr(rn))
            End If
        End If
        ' Leaves no handle value behind once every picture has been filled.
        rn = 0
    End Sub

End Class
