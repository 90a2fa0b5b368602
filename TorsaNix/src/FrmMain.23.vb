' Wires preset buttons on the main form to registry files shipped beside the executable, and adds
' or removes three desktop background context menus. Each accent-color and menu-install handler
' builds a path from the application base directory and passes it to Process.Start. The shell's
' .reg association then performs the merge outside this process, and the handler returns without
' waiting. Removal instead deletes the menu key directly through the registry API, choosing the
' key from which button raised the event. The three enums at the end declare shell
' change-notification and connection-state constants.
Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports Microsoft.Win32

Partial Public Class FrmMain
    Inherits Form

    ''' <summary>
    ''' Accent presets 39 to 48 are handled here. Button numbers do not track file numbers (Button43
    ''' opens 39.reg, Button37 opens 45.reg), so this handler list is the only place the
    ''' swatch-to-file mapping is recorded.
    ''' </summary>
    Private Sub Button43_Click(sender As Object, e As EventArgs) Handles Button43.Click
        ' BaseDirectory normally ends with a path separator, which is why "Accent Color\..." is
        ' appended without one. The space in the folder name is accepted because Process.Start
        ' treats the whole string as a file name, not a command line.
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\39.reg")
    End Sub

    ''' <summary>
    ''' These accent handlers have no Try block, so a missing or unassociated file raises the
    ''' exception from Process.Start out of the click handler. The menu handlers further down catch
    ''' and report it instead.
    ''' </summary>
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
        ' Presets 40 and 48 carry descriptive suffixes in their file names. Renaming a file in the
        ' Accent Color folder therefore means editing the matching string here as well.
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\48_camouflage.reg")
    End Sub

    ' Presets 1-38 follow the swatches left to right, row by row from the top.
    Private Sub Button65_Click(sender As Object, e As EventArgs) Handles Button65.Click
        ' Button65, the first swatch, opens 1.reg. From there the file numbers count upward while
        ' the button numbers mostly count down.
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\1.reg")
    End Sub

    Private Sub Button64_Click(sender As Object, e As EventArgs) Handles Button64.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\2.reg")
    End Sub

    Private Sub Button63_Click(sender As Object, e As EventArgs) Handles Button63.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\3.reg")
    End Sub

    Private Sub Button62_Click(sender As Object, e As EventArgs) Handles Button62.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\4.reg")
    End Sub

    Private Sub Button61_Click(sender As Object, e As EventArgs) Handles Button61.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\5.reg")
    End Sub

    Private Sub Button60_Click(sender As Object, e As EventArgs) Handles Button60.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\6.reg")
    End Sub

    Private Sub Button59_Click(sender As Object, e As EventArgs) Handles Button59.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\7.reg")
    End Sub

    Private Sub Button58_Click(sender As Object, e As EventArgs) Handles Button58.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\8.reg")
    End Sub

    Private Sub Button57_Click(sender As Object, e As EventArgs) Handles Button57.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\9.reg")
    End Sub

    Private Sub Button56_Click(sender As Object, e As EventArgs) Handles Button56.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\10.reg")
    End Sub

    Private Sub Button55_Click(sender As Object, e As EventArgs) Handles Button55.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\11.reg")
    End Sub

    Private Sub Button54_Click(sender As Object, e As EventArgs) Handles Button54.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\12.reg")
    End Sub

    Private Sub Button53_Click(sender As Object, e As EventArgs) Handles Button53.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\13.reg")
    End Sub

    Private Sub Button52_Click(sender As Object, e As EventArgs) Handles Button52.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\14.reg")
    End Sub

    Private Sub Button51_Click(sender As Object, e As EventArgs) Handles Button51.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\15.reg")
    End Sub

    Private Sub Button49_Click(sender As Object, e As EventArgs) Handles Button49.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\16.reg")
    End Sub

    Private Sub Button50_Click(sender As Object, e As EventArgs) Handles Button50.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\17.reg")
    End Sub

    ''' <summary>
    ''' The sequence jumps between button ranges here: Button50 gives 17, Button16 gives 18 and
    ''' Button27 gives 19. A button's name gives no hint of its preset number, so check the Handles
    ''' clause before changing a file name.
    ''' </summary>
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\18.reg")
    End Sub

    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\19.reg")
    End Sub

    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\20.reg")
    End Sub

    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\21.reg")
    End Sub

    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\22.reg")
    End Sub

    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\23.reg")
    End Sub

    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\24.reg")
    End Sub

    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\25.reg")
    End Sub

    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\26.reg")
    End Sub

    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\27.reg")
    End Sub

    Private Sub Button36_Click(sender As Object, e As EventArgs) Handles Button36.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\28.reg")
    End Sub

    Private Sub Button35_Click(sender As Object, e As EventArgs) Handles Button35.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\29.reg")
    End Sub

    Private Sub Button34_Click(sender As Object, e As EventArgs) Handles Button34.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\30.reg")
    End Sub

    Private Sub Button33_Click(sender As Object, e As EventArgs) Handles Button33.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\31.reg")
    End Sub

    Private Sub Button32_Click(sender As Object, e As EventArgs) Handles Button32.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\32.reg")
    End Sub

    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\33.reg")
    End Sub

    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles Button30.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\34.reg")
    End Sub

    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\35.reg")
    End Sub

    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\36.reg")
    End Sub

    ''' <summary>
    ''' Presets 37 and 38 come from Button45 and Button44, closing the run of 1 to 38 before the 39
    ''' to 48 handlers at the top.
    ''' </summary>
    Private Sub Button45_Click(sender As Object, e As EventArgs) Handles Button45.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\37.reg")
    End Sub

    Private Sub Button44_Click(sender As Object, e As EventArgs) Handles Button44.Click
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Accent Color\38.reg")
    End Sub

    ''' <summary>
    ''' Each install handler listens to two buttons through its Handles list, so both controls
    ''' install the same menu file. The matching removal is keyed "ControlPanel" in
    ''' ButtonRemoveMenu_Click.
    ''' </summary>
    Private Sub Button71_Click(sender As Object, e As EventArgs) Handles Button71.Click, ButtonCPmenus.Click
        ' Failures from Process.Start, such as a missing tools file, are caught and shown in a
        ' message box instead of escaping the event handler.
        Try
            Process.Start(AppDomain.CurrentDomain.BaseDirectory & "tools\control_panel.reg")
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Button70 and ButtonSoftwaresMenu both install this file. It is paired with the "MSSoftware"
    ''' key in ButtonRemoveMenu_Click.
    ''' </summary>
    Private Sub Button70_Click(sender As Object, e As EventArgs) Handles Button70.Click, ButtonSoftwaresMenu.Click
        Try
            Process.Start(AppDomain.CurrentDomain.BaseDirectory & "tools\Desktop_tools.reg")
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Button69 and ButtonSystemToolsMenu both install this file. It is paired with the
    ''' "SystemTools" key in ButtonRemoveMenu_Click.
    ''' </summary>
    Private Sub Button69_Click(sender As Object, e As EventArgs) Handles Button69.Click, ButtonSystemToolsMenu.Click
        Try
            Process.Start(AppDomain.CurrentDomain.BaseDirectory & "tools\Desktop_system.reg")
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves six buttons, and the sender decides which key to delete. Adding another
    ''' remove button means adding it both to the Handles list and to the matching If below.
    ''' </summary>
    Private Sub ButtonRemoveMenu_Click(sender As Object, e As EventArgs) Handles Button68.Click, Button67.Click, Button66.Click, ButtonRestoreDesktop1.Click, ButtonRestoreDesktop2.Click, ButtonRestoreDesktop3.Click
        ' Each "X" removes the menu of the button beside it (the key its tools\*.reg file adds).
        Dim key As String = "ControlPanel"
        ' A click from Button68 or ButtonRestoreDesktop1 matches neither test and keeps the
        ' default "ControlPanel". A click on ButtonRestoreDesktop2 matches here and yields
        ' "MSSoftware", and the next test leaves it unchanged because no sender appears in both.
        If sender Is Button67 OrElse sender Is ButtonRestoreDesktop2 Then key = "MSSoftware"
        If sender Is Button66 OrElse sender Is ButtonRestoreDesktop3 Then key = "SystemTools"
        Try
            ' DeleteSubKeyTree removes the named key and everything beneath it under
            ' HKEY_CLASSES_ROOT. If the key is already gone it throws ArgumentException, so a
            ' second click on the same remove button shows the error box rather than doing
            ' nothing. A write denied by registry permissions also lands in the Catch.
            My.Computer.Registry.ClassesRoot.DeleteSubKeyTree("Directory\Background\shell\" & key)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' The values mirror the Windows shell SHChangeNotify flag constants. Here 0, 1, 2, 3 and 5 are
    ''' alternative item types, one of which is picked, while 4096 and 8192 are bits that can be
    ''' Or'ed onto a type.
    ''' </summary>
    <Flags> _
    Public Enum HChangeNotifyFlags
        SHCNF_DWORD = 3
        SHCNF_IDLIST = 0
        SHCNF_PATHA = 1
        SHCNF_PATHW = 5
        SHCNF_PRINTERA = 2
        SHCNF_FLUSH = 4096
        SHCNF_FLUSHNOWAIT = 8192
    End Enum

    ''' <summary>
    ''' These mirror the SHCNE event identifiers used with SHChangeNotify. Apart from
    ''' SHCNE_ALLEVENTS, each member is a single bit, so events combine with Or.
    ''' </summary>
    <Flags> _
    Public Enum HChangeNotifyEventID
        ''' <summary>
        ''' 2147483647 is Int32.MaxValue, the value with every bit below the sign bit set, so it
        ''' includes each of the other members.
        ''' </summary>
        SHCNE_ALLEVENTS = 2147483647
        SHCNE_ASSOCCHANGED = 134217728
        SHCNE_ATTRIBUTES = 2048
        SHCNE_CREATE = 2
        SHCNE_DELETE = 4
        SHCNE_DRIVEADD = 256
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
    ''' Each member is a distinct bit (1, 2, 4, 16, 32, 64), so a combined connection state is
    ''' tested by And-ing it with a member. Without the Flags attribute, ToString on a combined
    ''' value such as 3 prints the number rather than member names.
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
