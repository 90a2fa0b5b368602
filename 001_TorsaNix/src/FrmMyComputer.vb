Imports System.Security.Permissions

Imports System.Runtime.InteropServices
Imports System.Management
Imports Microsoft.Win32


Public Class FrmMyComputer
    Private Sub FrmMyComputer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RbComputer.Checked = True
        RbFile.Checked = True
        ChkAllUsers.Checked = True
        ' Setting Checked in code does not raise Click, so Tag is set here to match the initial
        ' checked state. Tag must hold a root hive name because it starts every registry path.
        ChkAllUsers.Tag = "HKEY_LOCAL_MACHINE"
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
            My.Computer.Registry.SetValue(ChkAllUsers.Tag & "\Software\Microsoft\Windows\CurrentVersion\Explorer\MyComputer\NameSpace\" & MyGuid, Nothing, Nothing, RegistryValueKind.String)
            ' The CLSID keys always go under HKEY_CLASSES_ROOT, whatever ChkAllUsers says.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\" & MyGuid & "\Shell\Open\command", TxtIcon.Text, Nothing, RegistryValueKind.String)
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\" & MyGuid & "\DefaultIcon", TxtIcon.Text, Nothing, RegistryValueKind.String)
        Catch ex As System.Exception
            ' Writes made before a failure stay in place.
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub


    Private Sub ChkAllUsers_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAllUsers.CheckedChanged

    End Sub

    Private Sub BtnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

  
    Private Sub RbComputer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbComputer.CheckedChanged

    End Sub

    Private Sub BtnBrowse1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse1.Click

    End Sub

   
End Class
