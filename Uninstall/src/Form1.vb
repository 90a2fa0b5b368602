' Removes an installed program's traces on request: the uninstall button works through four check
' boxes in a fixed order, deleting the desktop shortcut, the Start Menu folders, the install
' folder recorded in the registry, and then the program's registry keys. The install folder is
' found through a registry value, so it must be read before the registry step deletes the key that
' holds it. Only the registry step has error handling; a failure there shows the error and skips
' the closing thanks. The link labels open fixed web addresses.
Imports System.IO
Public Class Form1

    ''' <summary>
    ''' Each step runs only if its box is checked, and unchecked steps leave their targets
    ''' untouched; with nothing checked, the handler just shows the thank-you message.
    ''' </summary>
    Private Sub ButtonUninstall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUninstall.Click
        If chkdesktopshortcut.Checked = True Then
            ' File.Delete raises no error when the shortcut is absent, so no existence check is
            ' needed here; other failures, such as a denied delete, are not caught by the Try
            ' further down.
            System.IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "\WinBubbles.lnk")
        End If
        ' The same cleanup is repeated for the per-user roaming data folder, the all-users data
        ' folder and the Start Menu special folder, so whichever of these holds the shortcuts is
        ' cleared.
        If chkstartmenulist.Checked = True Then
            ' Only the main shortcut's presence is tested; the Uninstall shortcut is deleted
            ' alongside it, and File.Delete tolerates it being absent.
            If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Microsoft\Windows\Start Menu\Programs\WinBubble\WinBubbles.lnk") Then
                System.IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Microsoft\Windows\Start Menu\Programs\WinBubble\WinBubbles.lnk")
                System.IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Microsoft\Windows\Start Menu\Programs\WinBubble\Uninstall.lnk")
            End If
            If System.IO.Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Microsoft\Windows\Start Menu\Programs\WinBubble") Then
                ' True makes the delete recursive, so any other files left in the folder go with
                ' it; without it, a non-empty folder would throw.
                System.IO.Directory.Delete(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Microsoft\Windows\Start Menu\Programs\WinBubble", True)
            End If

            If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Microsoft\Windows\Start Menu\Programs\WinBubble\WinBubbles.lnk") Then
                System.IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Microsoft\Windows\Start Menu\Programs\WinBubble\WinBubbles.lnk")
                System.IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Microsoft\Windows\Start Menu\Programs\WinBubble\Uninstall.lnk")
            End If
            If System.IO.Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Microsoft\Windows\Start Menu\Programs\WinBubble") Then
                System.IO.Directory.Delete(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Microsoft\Windows\Start Menu\Programs\WinBubble", True)
            End If


            If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.StartMenu) & "\Programs\WinBubble\WinBubbles.lnk") Then
                System.IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.StartMenu) & "\Programs\WinBubble\WinBubbles.lnk")
                System.IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.StartMenu) & "\Programs\WinBubble\Uninstall.lnk")
            End If

            If System.IO.Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.StartMenu) & "\Programs\WinBubble") Then
                System.IO.Directory.Delete(Environment.GetFolderPath(Environment.SpecialFolder.StartMenu) & "\Programs\WinBubble", True)
            End If

            If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.StartMenu) & "\Programs\WinBubble\WinBubbles.lnk") Then
                System.IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.StartMenu) & "\Programs\WinBubble\WinBubbles.lnk")
                System.IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.StartMenu) & "\Programs\WinBubble\Uninstall.lnk")
            End If
            If System.IO.Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.StartMenu) & "\Programs\WinBubble") Then
                System.IO.Directory.Delete(Environment.GetFolderPath(Environment.SpecialFolder.StartMenu) & "\Programs\WinBubble", True)
            End If

        End If
        If chkfiles.Checked = True Then
            ' GetValue yields Nothing whether the key or just the value is missing, since the
            ' default passed is Nothing, so a missing install record skips this step. The path is
            ' read here, before the registry step below deletes the key that stores it.
            If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles", "path", Nothing) IsNot Nothing Then
                If System.IO.Directory.Exists(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles", "path", Nothing)) Then
                    ' The recursive delete removes the whole install folder, including its
                    ' subfolders.
                    System.IO.Directory.Delete(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles", "path", Nothing), True)
                End If
            End If
        End If
        ' Only the registry step is guarded; an exception from the shortcut or folder steps above
        ' is not handled by this Catch.
        Try
        If chkaddremove.Checked = True Then
                ' If this throws, the HKCU entry below is still removed.
                ' False: a key that is already gone is no error.
                Try
                    My.Computer.Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\TorsaNix\WinBubbles", False)
                Finally
                    ' After this runs, an exception from the HKLM delete still continues to the
                    ' outer Catch.
                    My.Computer.Registry.CurrentUser.DeleteSubKeyTree("Software\Microsoft\Windows\CurrentVersion\Uninstall\WinBubble", False)
                End Try
        End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Returning skips the thank-you message, so that message appears only when the
            ' registry step succeeded or was unchecked.
            Return
        End Try

        MessageBox.Show("Thank you for using the application.", "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub Form1_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate

    End Sub

    Private Sub Form1_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Each link label passes its fixed address to Process.Start.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://norralio.example")
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        System.Diagnostics.Process.Start("http://blog.torsanix.example")
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        System.Diagnostics.Process.Start("http://torsanix.blogs.example")
    End Sub
End Class
