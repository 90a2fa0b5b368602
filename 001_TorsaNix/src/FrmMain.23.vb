Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports Microsoft.Win32

Partial Public Class FrmMain
    Inherits Form

    ''' <summary>
    ''' Button numbers run opposite to the preset numbers (Button43 opens 39, Button37 opens 45), so
    ''' match handlers by file name when editing.
    ''' </summary>
    Private Sub Button43_Click(sender As Object, e As EventArgs) Handles Button43.Click
        ' The file opens through its shell association, so the import and any confirmation are
        ' handled outside this program. The path starts from the application folder, so it does
        ' not depend on the working directory.
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\39.reg")
    End Sub

    Private Sub Button42_Click(sender As Object, e As EventArgs) Handles Button42.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\40_green.reg")
    End Sub

    Private Sub Button41_Click(sender As Object, e As EventArgs) Handles Button41.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\41.reg")
    End Sub

    Private Sub Button40_Click(sender As Object, e As EventArgs) Handles Button40.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\42.reg")
    End Sub

    Private Sub Button39_Click(sender As Object, e As EventArgs) Handles Button39.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\43.reg")
    End Sub

    Private Sub Button38_Click(sender As Object, e As EventArgs) Handles Button38.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\44.reg")
    End Sub

    Private Sub Button37_Click(sender As Object, e As EventArgs) Handles Button37.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\45.reg")
    End Sub

    Private Sub Button48_Click(sender As Object, e As EventArgs) Handles Button48.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\46.reg")
    End Sub

    Private Sub Button47_Click(sender As Object, e As EventArgs) Handles Button47.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\47.reg")
    End Sub

    Private Sub Button46_Click(sender As Object, e As EventArgs) Handles Button46.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\48_camouflage.reg")
    End Sub

    Private Sub Button71_Click(sender As Object, e As EventArgs) Handles Button71.Click
        ' A missing file or missing association makes Process.Start throw, so the error is shown
        ' instead of ending the program.
        Try
            Process.Start(AppDomain.CurrentDomain.BaseDirectory & "tools\control_panel.reg")
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub Button70_Click(sender As Object, e As EventArgs) Handles Button70.Click
        Try
            Process.Start(AppDomain.CurrentDomain.BaseDirectory & "tools\Desktop_tools.reg")
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub Button69_Click(sender As Object, e As EventArgs) Handles Button69.Click
        Try
            Process.Start(AppDomain.CurrentDomain.BaseDirectory & "tools\Desktop_system.reg")
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    <Flags> _
    Public Enum HChangeNotifyFlags
        ''' <summary>
        ''' The values below FLUSH are types, not bits (3 equals 1 Or 2), so pick exactly one and
        ''' add only FLUSH or FLUSHNOWAIT with Or.
        ''' </summary>
        SHCNF_DWORD = 3
        SHCNF_IDLIST = 0
        SHCNF_PATHA = 1
        SHCNF_PATHW = 5
        SHCNF_PRINTERA = 2
        SHCNF_FLUSH = 4096
        SHCNF_FLUSHNOWAIT = 8192
    End Enum

    <Flags> _
    Public Enum HChangeNotifyEventID
        ''' <summary>
        ''' SHCNE_ALLEVENTS is Int32.MaxValue, which sets every bit except the sign bit, so it
        ''' includes each event listed here.
        ''' </summary>
        SHCNE_ALLEVENTS = 2147483647
        SHCNE_ASSOCCHANGED = 134217728
        SHCNE_ATTRIBUTES = 2048
        SHCNE_CREATE = 2
        SHCNE_DELETE = 4
        SHCNE_DRIVEADD = 16
        SHCNE_DRIVEADDGUI = 65536
        SHCNE_DRIVEREMOVED = 128
        SHCNE_EXTENDED_EVENT = 67108864
        SHCNE_FREESPACE = 262144
        SHCNE_MEDIAINSERTED = 32
        SHCNE_MEDIAREMOVED = 64
        SHCNE_MKDIR = 8
        SHCNE_NETSHARE = 512
        SHCNE_NETUNSHARE = 1024
        SHCNE_RENAMEFOLDER = 131072
        SHCNE_RENAMEITEM = 1
        SHCNE_RMDIR = 16
        SHCNE_SERVERDISCONNECT = 16384
        SHCNE_UPDATEDIR = 4096
        SHCNE_UPDATEIMAGE = 32768
    End Enum

    ''' <summary>
    ''' Each value is a single bit, so one state can hold several at once; test each with And, not
    ''' equality.
    ''' </summary>
    Public Enum InetConnState As Integer
        modem = 1
        lan = 2
        proxy = 4
        ras = 16
        offline = 32
        configured = 64
    End Enum
End Class
