Imports TorsaNix.MonitorRotation
Imports System.Security.Cryptography
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Management
Imports Microsoft.Win32
Imports System.Text.RegularExpressions

Partial Public Class FrmMain


    ''' <summary>
    ''' Launches the system tool whose name matches the first selected item in ListViewUtil. It
    ''' lowercases that item's text and compares it with each literal in turn; the first equal
    ''' branch starts one process and skips the rest. Text that matches no branch does nothing.
    ''' Every test reads SelectedItems(0), so an item must be selected before the call, or the
    ''' collection indexer throws.
    ''' </summary>
    Private Sub Utilities()

        'Sticky Notes
        If ListViewUtil.SelectedItems(0).Text.ToLower = "sticky notes" Then
            ' Bare file names like this one go to the shell, which finds them through the system
            ' search path. If the file can't be found, Process.Start throws a Win32Exception, and
            ' this method does not catch it.
            Process.Start("stikynot.exe")

        'Command Prompt
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "command prompt" Then
            Return

        'Windows Firewall
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows firewall" Then
            ' Process.Start goes through the shell here, so a .msc console file opens through its
            ' registered handler rather than being run as a program.
            Process.Start("WF.msc")

        'Media Player
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "media player" Then
            ' This is a fixed absolute path, so the launch only works when the player is installed
            ' in that folder on drive C.
            Process.Start("C:\Program Files\Windows Media Player\wmplayer.exe")

        'Media Player
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "media player" Then
            Process.Start("C:\Program Files\Windows Media Player\wmplayer.exe")

        'User Account Control
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "user account control" Then
            Return

        'Snipping Tools
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "snipping tools" Then
            Process.Start("SnippingTool.exe")

        'System Restore
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "system restore" Then
            Process.Start("rstrui.exe")

        'Windows Easy Transfer
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows easy transfer" Then
            Process.Start("MigAutoPlay.exe")

        'Windows Easy Transfer Reports
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows easy transfer reports" Then
            ' This is also a fixed path under C:\windows, so it depends on Windows being installed
            ' on drive C.
            Process.Start("C:\windows\System32\migwiz\PostMig.exe")

        'Problem Steps Recorder
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "problem steps recorder" Then
            Process.Start("psr.exe")

        'Program Compatibility Troubleshooter
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "program compatibility troubleshooter" Then
            Process.Start("pcwrun.exe")

        'Volume Mixer
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "volume mixer" Then
            Return

        'IP Configuration Utility
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "ip configuration utility" Then
            ' The /k switch makes cmd run ipconfig and then keep the window open, so the printed
            ' output stays on screen until the user closes it.
            Process.Start("cmd.exe", "/k ipconfig")

        'GET MAC Address
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "get mac address" Then
            ' getmac uses the same kept-open command window as ipconfig above, so the address list
            ' can be read after the command ends.
            Process.Start("cmd.exe", "/k getmac")

        'Windows Optional Features
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows optional features" Then
            Process.Start("OptionalFeatures.exe")

        'DirectX Diagnostic Tool
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "directx diagnostic tool" Then
            Process.Start("dxdiag.exe")

        'System Configuration Utility
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "system configuration utility" Then
            Process.Start("msconfig.exe")

        'System Information
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "system information" Then
            Process.Start("msinfo32.exe")

        'Registry Editor
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "registry editor" Then
            Process.Start("regedit.exe")

        'Group Policy Update Utility
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "group policy update utility" Then
            ' The file name is "cmd" without an extension, and the shell resolves it to cmd.exe
            ' through the search path. gpupdate /force reapplies all policy settings, not only the
            ' ones that changed.
            Process.Start("cmd", "/k gpupdate /force")

        'Transfer files Using Bluetooth
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "transfer files using bluetooth" Then
            ' This absolute path points into the driver store, and the folder name is used exactly
            ' as written. The launch succeeds only when that exact folder exists on the machine.
            Process.Start("c:\windows\System32\DriverStore\FileRepository\bth.inf_x86_neutral_e9873718d5894498\fsquirt.exe")

        'Group Policy Editor
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "group policy editor" Then
            Process.Start("gpedit.msc")

        'MS Paint
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "ms paint" Then
            Process.Start("mspaint.exe")

        'Memory Diagnostic Tool
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "memory diagnostic tool" Then
            Process.Start("mdsched.exe")

        'Event Viewer
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "event viewer" Then
            Process.Start("eventvwr.exe")

        'Reliability and Performance
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "reliability and performance" Then
            Process.Start("perfmon.exe")

        'Resource and Performance Monitor
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "resource and performance monitor" Then
            Process.Start("resmon.exe")

        'Task Manager
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "task manager" Then
            Return

        'Character Map
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "character map" Then
            Process.Start("charmap.exe")

        'ClearType Text Tuner
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "clear type text tuner" Then
            ' This branch matches only when the list text contains a space, as in "Clear Type Text
            ' Tuner". "ClearType Text Tuner" would lowercase to "cleartype text tuner" and fall
            ' through every test.
            Process.Start("cttune.exe")

        'Connect to Projector
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "connect to projector" Then
            Process.Start("NetProj.exe")

        'Projector Display Switch
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "projector display switch" Then
            Process.Start("DisplaySwitch.exe")

        'WordPad
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "wordpad" Then
            ' WordPad is started from a fixed path on drive C. "WordPad" lowercases to "wordpad",
            ' which is the text this branch tests.
            Process.Start("C:\Program Files\Windows NT\Accessories\wordpad.exe")
        End If

    End Sub

    ''' <summary>
    ''' Handles the maintenance list the same way Utilities handles its list. It lowercases the
    ''' first selected item's text and tests it against each literal, and the first match starts one
    ''' process. It also needs a selection and does not catch launch failures. Several console tools
    ''' here run inside a kept-open command window with "/?", so they only print their usage and
    ''' never act on a volume.
    ''' </summary>
    Private Sub MaintenanceTools()

        'Create System Repair Disk
        If ListViewUtil.SelectedItems(0).Text.ToLower = "create system repair disk" Then
            Process.Start("recdisc.exe")

        'Data Execution and Prevention
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "data and execution prevention" Then
            ' The list text must read "Data and Execution Prevention", in that word order, for
            ' this branch to run.
            Process.Start("SystemPropertiesDataExecutionPrevention.exe")

        'Windows PowerShell
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows powershell" Then
            ' Both PowerShell entries use fixed paths under c:\windows\System32. This one opens
            ' the ISE editor, and the next one opens the plain console.
            Process.Start("c:\windows\System32\WindowsPowerShell\v1.0\powershell_ise.exe")

        'Windows PowerShell Command Line
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows powershell command line" Then
            Process.Start("c:\windows\System32\WindowsPowerShell\v1.0\powershell.exe")

        'User Accounts
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "user accounts" Then
            Process.Start("Netplwiz.exe")

        'Disk Defragmenter
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "disk defragmenter" Then
            Process.Start("dfrgui.exe")

        'Computer Management
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "computer management" Then
            Process.Start("CompMgmtLauncher.exe")

        'Disk Clean-up
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "disk clean-up" Then
            Process.Start("cleanmgr.exe")

        'Check Disk Utility
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "check disk utility" Then
            ' With "/?", chkdsk prints its help text and checks no volume. /k keeps the window
            ' open so the text stays readable.
            Process.Start("cmd.exe", "/k chkdsk.exe /?")

        'Task Manager
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "task manager" Then
            ' LogonClick, which the double-click runs first, already starts taskmgr.exe for
            ' this label, as Utilities leaves it to it too.
            Return

        'Disk Management
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "disk management" Then
            Process.Start("diskmgmt.msc")

        'NTFS Volume Maintenance Utility
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "ntfs volume maintenance utility" Then
            ' As with chkdsk above, "/?" limits chkntfs to printing its help, so no volume
            ' settings are read or changed.
            Process.Start("cmd.exe", "/k chkntfs /?")

        'Diskpart
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "diskpart" Then
            ' diskpart with "/?" prints usage in the kept-open window instead of starting its
            ' interactive partition prompt.
            Process.Start("cmd.exe", "/k diskpart /?")

        'TPM Initialization Wizard
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "tpm initialization wizard" Then
            Process.Start("tpminit.exe")

        'File Signature Verification
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "file signature verification" Then
            Process.Start("sigverif.exe")

        'Windows Resource Checker
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows resource checker" Then
            ' sfc with "/?" shows its options only, so no system files are scanned.
            Process.Start("cmd.exe", "/k sfc /?")

        'iExpress Tool
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "iexpress tool" Then
            Process.Start("iexpress.exe")

        'Backup and Store Username and Passwords
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "backup and store username and passwords" Then
            Process.Start("credwiz.exe")

        'Calibrate Color
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "calibrate color" Then
            Process.Start("dccw.exe")

        'Color Management
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "color management" Then
            Process.Start("colorcpl.exe")

        'WMI Command Line
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "wmi command line" Then
            ' wmic is started with no arguments, so it opens its own interactive console window.
            Process.Start("wmic.exe")

        'Windows Management Instrumentation Tester
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows management instrumentation tester" Then
            ' The WMI tester is started from a fixed path under c:\windows\System32\wbem, which is
            ' also the directory that holds wmic.exe.
            Process.Start("c:\windows\System32\wbem\wbemtest.exe")

        'EFS Rekey Wizard
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "efs rekey wizard" Then
            Process.Start("rekeywiz.exe")

        'Robocopy
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "robocopy" Then
            ' robocopy run without source or destination prints its usage summary and exits, and
            ' /k leaves that text on screen.
            Process.Start("cmd.exe", "/k robocopy")

        'Query Process Utility
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "query process utility" Then
            Process.Start("qprocess.exe")

        'Microsoft Support Diagnostic Tool
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "microsoft support diagnostic tool" Then
            Process.Start("msdt.exe")

        'Windows Image Burner
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows image burner" Then
            Process.Start("isoburn.exe")

        'Add Hardware Wizard
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "add hardware wizard" Then
            Process.Start("hdwwiz.exe")

        'Component Services
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "component services" Then
            Process.Start("DCOMCNFG.exe")

        'Local Security Settings
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "local security settings" Then
            ' Unlike the other .msc entries, this one passes an argument to the console, "/s",
            ' exactly as written.
            Process.Start("secpol.msc", "/s")

        'Debug
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "debug" Then
            Process.Start("debug.exe")

        'Services
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "services" Then
            ' services.msc opens through the shell like the other console files. After this
            ' branch, End If is reached and the method returns.
            Process.Start("services.msc")
        End If

    End Sub


End Class
