' Turns the text of the first selected item in ListViewUtil into a launch of a built-in Windows
' tool, through two routing methods that share that list view as their only input. Utilities and
' MaintenanceTools each lowercase the item's text, compare it with a chain of fixed labels and
' call Process.Start for the first match, then return at once. Some tools start by bare executable
' or console name, some by absolute path, and command-line tools run inside cmd.exe so their
' output stays on screen. Both methods need an item to be selected before they are called, and a
' label that neither method knows launches nothing.
#Region "Imports"
Imports System.IO
Imports System.Net.Dns
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports System.Threading
Imports Microsoft.Win32
Imports System.Text.RegularExpressions
Imports System.Diagnostics.Process
Imports TorsaNix.ThemeManager
Imports System.Drawing.Drawing2D.GraphicsPath
Imports TorsaNix.KeyboardHookAlt
Imports System.Drawing.Imaging.Encoder
Imports System.Drawing.Imaging.EncoderParameter
Imports System.Drawing.Imaging.EncoderParameters
Imports System.Drawing.Imaging.ImageCodecInfo
Imports System.Windows.Forms.VisualStyles
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Management
Imports System.Security.Principal.WindowsIdentity
Imports System.Security.Principal.WindowsPrincipal
Imports System.Security.Principal.WindowsBuiltInRole
#End Region


Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lowercasing only the item text and comparing it with lowercase literals makes the match
    ''' ignore case but nothing else, so extra spaces or different wording fall through every test.
    ''' Each test re-reads SelectedItems(0), and with an empty selection the first read throws
    ''' ArgumentOutOfRangeException before anything is launched. Each matching branch ends with Exit
    ''' Sub. Because the comparison is full equality and not a prefix test, 'windows easy transfer'
    ''' and 'windows easy transfer reports' cannot collide.
    ''' </summary>
    Private Sub Utilities()

        If ListViewUtil.SelectedItems(0).Text.ToLower = "sticky notes" Then
            ' A bare executable name is resolved through the system search path, so tools that
            ' live in the Windows system directory need no folder.
            Process.Start("stikynot.exe") : Exit Sub
        End If

        If ListViewUtil.SelectedItems(0).Text.ToLower = "command prompt" Then
            Exit Sub
        End If

        'Windows Firewall
        If ListViewUtil.SelectedItems(0).Text.ToLower = "windows firewall" Then
            ' WF.msc is a console document rather than a program, so it opens through its file
            ' association; gpedit.msc, diskmgmt.msc, secpol.msc and services.msc further down are
            ' launched the same way.
            Process.Start("WF.msc") : Exit Sub
        End If
        'Windows Media Player
        If ListViewUtil.SelectedItems(0).Text.ToLower = "media player" Then
            ' Unlike the bare names around it, this launch uses a full path, so it only works
            ' where the player is installed in that exact folder; Process.Start raises an
            ' exception when the file is absent.
            Process.Start("C:\Program Files\Windows Media Player\wmplayer.exe") : Exit Sub
        End If
        'Windows Media Player
        If ListViewUtil.SelectedItems(0).Text.ToLower = "media player" Then
            Process.Start("C:\Program Files\Windows Media Player\wmplayer.exe") : Exit Sub
        End If
        'User Account Control
        If ListViewUtil.SelectedItems(0).Text.ToLower = "user account control" Then
            Process.Start("UserAccountControlSettings.exe") : Exit Sub
        End If
        'Snipping Tools
        If ListViewUtil.SelectedItems(0).Text.ToLower = "snipping tools" Then
            Process.Start("SnippingTool.exe") : Exit Sub
        End If
        'System Restore
        If ListViewUtil.SelectedItems(0).Text.ToLower = "system restore" Then
            Process.Start("rstrui.exe") : Exit Sub
        End If
        'Windows Easy Transfer
        If ListViewUtil.SelectedItems(0).Text.ToLower = "windows easy transfer" Then
            Process.Start("MigAutoPlay.exe") : Exit Sub
        End If
        'Windows Easy Transfer Reports
        If ListViewUtil.SelectedItems(0).Text.ToLower = "windows easy transfer reports" Then
            ' The reports tool is reached by a full path into its own subfolder of System32 rather
            ' than by name alone.
            Process.Start("C:\windows\System32\migwiz\PostMig.exe") : Exit Sub
        End If
        'Problem Steps Recorder
        If ListViewUtil.SelectedItems(0).Text.ToLower = "problem steps recorder" Then
            Process.Start("psr.exe") : Exit Sub
        End If
        'Program Compatibility Troubleshooter
        If ListViewUtil.SelectedItems(0).Text.ToLower = "program compatibility troubleshooter" Then
            Process.Start("pcwrun.exe") : Exit Sub
        End If
        'Volume Mixer
        If ListViewUtil.SelectedItems(0).Text.ToLower = "volume mixer" Then
            Process.Start("SndVol.exe") : Exit Sub
        End If

        'IP Configuration Utility
        If ListViewUtil.SelectedItems(0).Text.ToLower = "ip configuration utility" Then
            ' /k tells cmd.exe to run ipconfig and then keep the window open, so the printed
            ' output stays readable instead of closing as soon as the command ends.
            Process.Start("cmd.exe", "/k ipconfig") : Exit Sub
        End If

        'Get Mac Address
        If ListViewUtil.SelectedItems(0).Text.ToLower = "get mac address" Then
            Process.Start("cmd.exe", "/k getmac") : Exit Sub
        End If
        'Windows Optional Features Manager
        If ListViewUtil.SelectedItems(0).Text.ToLower = "windows optional features" Then
            Process.Start("OptionalFeatures.exe") : Exit Sub
        End If
        'Directx Diagnostic Tool
        If ListViewUtil.SelectedItems(0).Text.ToLower = "directx diagnostic tool" Then
            Process.Start("dxdiag.exe") : Exit Sub
        End If
        'System Configuration Utility
        If ListViewUtil.SelectedItems(0).Text.ToLower = "system configuration utility" Then
            Process.Start("msconfig.exe") : Exit Sub
        End If
        'System Information
        If ListViewUtil.SelectedItems(0).Text.ToLower = "system information" Then
            Process.Start("msinfo32.exe") : Exit Sub
        End If
        'Registry Editor
        If ListViewUtil.SelectedItems(0).Text.ToLower = "registry editor" Then
            Process.Start("regedit.exe") : Exit Sub
        End If
        'Group Policy Update Utility
        If ListViewUtil.SelectedItems(0).Text.ToLower = "group policy update utility" Then
            ' Here the program name is 'cmd' without an extension and is still resolved through
            ' the search path. gpupdate /force reapplies every policy setting, not only changed
            ' ones, and the window stays open to show the result.
            Process.Start("cmd", "/k gpupdate /force") : Exit Sub
        End If
        'Transfer Files Using Bluetooth
        If ListViewUtil.SelectedItems(0).Text.ToLower = "transfer files using bluetooth" Then
            ' The path points to one fixed folder under the driver store, so this launch succeeds
            ' only on systems where that exact folder exists.
            Process.Start("c:\windows\System32\DriverStore\FileRepository\bth.inf_x86_neutral_e9873718d5894498\fsquirt.exe") : Exit Sub
        End If
        'Group Policy Editor
        If ListViewUtil.SelectedItems(0).Text.ToLower = "group policy editor" Then
            Process.Start("gpedit.msc") : Exit Sub
        End If
        'Ms Paint
        If ListViewUtil.SelectedItems(0).Text.ToLower = "ms paint" Then
            Process.Start("mspaint.exe") : Exit Sub
        End If
        'Windows Memory Diagnostic Tool
        If ListViewUtil.SelectedItems(0).Text.ToLower = "memory diagnostic tool" Then
            Process.Start("mdsched.exe") : Exit Sub
        End If
        'Event Viewer
        If ListViewUtil.SelectedItems(0).Text.ToLower = "event viewer" Then
            Process.Start("eventvwr.exe") : Exit Sub
        End If
        'Reliability And Performance
        If ListViewUtil.SelectedItems(0).Text.ToLower = "reliability and performance" Then
            Process.Start("perfmon.exe") : Exit Sub
        End If
        'Resource And Performance Monitor
        If ListViewUtil.SelectedItems(0).Text.ToLower = "resource and performance monitor" Then
            Process.Start("resmon.exe") : Exit Sub
        End If
        'Task Manager
        If ListViewUtil.SelectedItems(0).Text.ToLower = "task manager" Then
            Exit Sub
        End If
        'Character Map
        If ListViewUtil.SelectedItems(0).Text.ToLower = "character map" Then
            Process.Start("charmap.exe") : Exit Sub
        End If
        'Clear Type Text Tuner
        If ListViewUtil.SelectedItems(0).Text.ToLower = "clear type text tuner" Then
            Process.Start("cttune.exe") : Exit Sub
        End If

        'Connect To Projector
        If ListViewUtil.SelectedItems(0).Text.ToLower = "connect to projector" Then
            ' Both projector entries start their tools with no arguments, which leaves the choice
            ' of connection or display mode to the tool's own window.
            Process.Start("NetProj.exe") : Exit Sub
        End If
        'Projector Display Switch
        If ListViewUtil.SelectedItems(0).Text.ToLower = "projector display switch" Then
            Process.Start("DisplaySwitch.exe") : Exit Sub
        End If

        'wordpad
        If ListViewUtil.SelectedItems(0).Text.ToLower = "wordpad" Then
            ' This is the last entry in the chain: item text that matches no label reaches End Sub
            ' without launching anything or showing a message.
            Process.Start("C:\Program Files\Windows NT\Accessories\wordpad.exe") : Exit Sub
        End If

    End Sub

#Region "maintenance Tools"

    ''' <summary>
    ''' Works the same way as Utilities, reading the same selected list item and stopping after the
    ''' first match, but covers disk, security and administration tools. The 'task manager' label is
    ''' tested in both methods, so what that label does depends on which of the two methods is
    ''' invoked; here it starts taskmgr.exe.
    ''' </summary>
    Private Sub MaintenanceTools()
        'Create a system repair disk
        If ListViewUtil.SelectedItems(0).Text.ToLower = "create system repair disk" Then
            Process.Start("recdisc.exe") : Exit Sub
        End If
        'data and execution prevention
        If ListViewUtil.SelectedItems(0).Text.ToLower = "data and execution prevention" Then
            Process.Start("SystemPropertiesDataExecutionPrevention.exe") : Exit Sub
        End If
        'Windows Powershell ise
        If ListViewUtil.SelectedItems(0).Text.ToLower = "windows powershell" Then
            ' The 'windows powershell' label opens the scripting environment, while the longer
            ' 'windows powershell command line' label below opens the console. Exact equality
            ' keeps the two apart even though one label starts with the other.
            Process.Start("c:\windows\System32\WindowsPowerShell\v1.0\powershell_ise.exe") : Exit Sub
        End If
        'Windows Powershell
        If ListViewUtil.SelectedItems(0).Text.ToLower = "windows powershell command line" Then
            Process.Start("c:\windows\System32\WindowsPowerShell\v1.0\powershell.exe") : Exit Sub
        End If

        'User Accounts
        If ListViewUtil.SelectedItems(0).Text.ToLower = "user accounts" Then
            Process.Start("Netplwiz.exe") : Exit Sub
        End If
        'Disk Defragmenter
        If ListViewUtil.SelectedItems(0).Text.ToLower = "disk defragmenter" Then
            Process.Start("dfrgui.exe") : Exit Sub
        End If
        'Computer Management
        If ListViewUtil.SelectedItems(0).Text.ToLower = "computer management" Then
            Process.Start("CompMgmtLauncher.exe") : Exit Sub
        End If
        'Disk Clean-up
        If ListViewUtil.SelectedItems(0).Text.ToLower = "disk clean-up" Then
            Process.Start("cleanmgr.exe") : Exit Sub
        End If
        'Check Disk Utility
        If ListViewUtil.SelectedItems(0).Text.ToLower = "check disk utility" Then
            ' Passing /? makes chkdsk print its usage and exit without checking any disk, and /k
            ' keeps that help text on screen. The chkntfs, diskpart and sfc entries below follow
            ' the same pattern.
            Process.Start("cmd.exe", "/k chkdsk.exe /?") : Exit Sub
        End If
        'Task Manager 
        If ListViewUtil.SelectedItems(0).Text.ToLower = "task manager" Then
            Process.Start("taskmgr.exe") : Exit Sub
        End If
        'Disk Manager
        If ListViewUtil.SelectedItems(0).Text.ToLower = "disk management" Then
            Process.Start("diskmgmt.msc") : Exit Sub
        End If
        'NTFS Volume Maintenance Utility
        If ListViewUtil.SelectedItems(0).Text.ToLower = "ntfs volume maintenance utility" Then
            Process.Start("cmd.exe", "/k chkntfs /?") : Exit Sub
        End If
        'Diskpart
        If ListViewUtil.SelectedItems(0).Text.ToLower = "diskpart" Then
            Process.Start("cmd.exe", "/k diskpart /?") : Exit Sub
        End If
        'Trusted Platform module(TPM) Initialization Wizard
        If ListViewUtil.SelectedItems(0).Text.ToLower = "tpm initialization wizard" Then
            Process.Start("tpminit.exe") : Exit Sub
        End If
        'File Signature Verification
        If ListViewUtil.SelectedItems(0).Text.ToLower = "file signature verification" Then
            Process.Start("sigverif.exe") : Exit Sub
        End If
        'Windows Resource Checker
        If ListViewUtil.SelectedItems(0).Text.ToLower = "windows resource checker" Then
            Process.Start("cmd.exe", "/k sfc /?") : Exit Sub
        End If
        'Iexpress tool
        If ListViewUtil.SelectedItems(0).Text.ToLower = "iexpress tool" Then
            Process.Start("iexpress.exe") : Exit Sub
        End If
        'Back up and store username and passwords
        If ListViewUtil.SelectedItems(0).Text.ToLower = "backup and store username and passwords" Then
            Process.Start("credwiz.exe") : Exit Sub
        End If
        'Calibrate color
        If ListViewUtil.SelectedItems(0).Text.ToLower = "calibrate color" Then
            Process.Start("dccw.exe") : Exit Sub
        End If
        'Color management
        If ListViewUtil.SelectedItems(0).Text.ToLower = "color management" Then
            Process.Start("colorcpl.exe") : Exit Sub
        End If
        'Wmi Command line
        If ListViewUtil.SelectedItems(0).Text.ToLower = "wmi command line" Then
            ' wmic.exe is started directly rather than through cmd.exe, because with no arguments
            ' it opens its own interactive console.
            Process.Start("wmic.exe") : Exit Sub
        End If
        'Windows Management Instrumentation Tester
        If ListViewUtil.SelectedItems(0).Text.ToLower = "windows management instrumentation tester" Then
            Process.Start("c:\windows\System32\wbem\wbemtest.exe") : Exit Sub
        End If
        'Efs Rekey Wizard
        If ListViewUtil.SelectedItems(0).Text.ToLower = "efs rekey wizard" Then
            Process.Start("rekeywiz.exe") : Exit Sub
        End If
        'Robocopy
        If ListViewUtil.SelectedItems(0).Text.ToLower = "robocopy" Then
            ' Robocopy given no source or destination prints its usage, so this entry shows help
            ' inside a window that stays open.
            Process.Start("cmd.exe", "/k robocopy") : Exit Sub
        End If
        'Query Process Utility
        If ListViewUtil.SelectedItems(0).Text.ToLower = "query process utility" Then
            Process.Start("qprocess.exe") : Exit Sub
        End If
        'Microsoft Support Diagnostic Tool
        If ListViewUtil.SelectedItems(0).Text.ToLower = "microsoft support diagnostic tool" Then
            Process.Start("msdt.exe") : Exit Sub
        End If
        'Windows Image Burner
        If ListViewUtil.SelectedItems(0).Text.ToLower = "windows image burner" Then
            Process.Start("isoburn.exe") : Exit Sub
        End If
        'Add Hardware Wizard
        If ListViewUtil.SelectedItems(0).Text.ToLower = "add hardware wizard" Then
            Process.Start("hdwwiz.exe") : Exit Sub
        End If
        'Component Services
        If ListViewUtil.SelectedItems(0).Text.ToLower = "component services" Then
            Process.Start("DCOMCNFG.exe") : Exit Sub
        End If
        'Local Security Settings 
        If ListViewUtil.SelectedItems(0).Text.ToLower = "local security settings" Then
            ' Unlike the other console documents, this one is started with the extra argument /s,
            ' which is passed through to the console.
            Process.Start("secpol.msc", "/s") : Exit Sub
        End If
        'Debug
        If ListViewUtil.SelectedItems(0).Text.ToLower = "debug" Then
            Process.Start("debug.exe") : Exit Sub
        End If
        'Services
        If ListViewUtil.SelectedItems(0).Text.ToLower = "services" Then
            ' This is the final label of this chain; unmatched text returns without any action,
            ' just as in Utilities.
            Process.Start("services.msc") : Exit Sub
        End If

    End Sub

#End Region


End Class
