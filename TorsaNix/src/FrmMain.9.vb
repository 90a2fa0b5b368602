Imports TorsaNix.CyDHCP
Imports Microsoft.Win32
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO
Imports System.Net.NetworkInformation
Imports Microsoft.VisualBasic.CallType

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts the tool for the selected entry by comparing its caption, lowercased, with fixed
    ''' lowercase names. A matching test starts one process and returns at once, so at most one tool
    ''' starts per call. A caption that matches none reaches the end with no effect. The method does
    ''' not read ListViewUtil.Tag, so a matching caption works whichever category is listed. It
    ''' needs at least one selected item, because SelectedItems(0) raises
    ''' ArgumentOutOfRangeException on an empty selection.
    ''' </summary>
    Private Sub NetworkAndOtherTools()
        ' Lowercasing makes the match independent of how the caption was cased when it was added:
        ' "Windows ON Screen KeyBoard" becomes "windows on screen keyboard" and matches the test
        ' further down. This caption returns without starting anything, and it also never reaches
        ' any later test.
        If ListViewUtil.SelectedItems(0).Text.ToLower = "network connections" Then
            Exit Sub
        End If
        If ListViewUtil.SelectedItems(0).Text.ToLower = "windows remote assistance" Then
            ' No folder is given, so the name is found through the shell's search rules. If the
            ' file is absent, Process.Start raises a Win32Exception.
            Process.Start("msra.exe")
            Exit Sub
        End If
        If ListViewUtil.SelectedItems(0).Text.ToLower = "create shared folder" Then
            ' The Share a Folder wizard entry. Its caption "Create Shared Folder" lowercases to
            ' this literal.
            Process.Start("shrpubw.exe")
            Exit Sub
        End If
        If ListViewUtil.SelectedItems(0).Text.ToLower = "shared folders" Then
            ' A console file rather than a program. On .NET Framework, Process.Start goes through
            ' the shell by default, so the file opens through the .msc file association.
            Process.Start("fsmgmt.msc")
            Exit Sub
        End If
        If ListViewUtil.SelectedItems(0).Text.ToLower = "remote desktop connection" Then
            Process.Start("mstsc.exe")
            Exit Sub
        End If
        If ListViewUtil.SelectedItems(0).Text.ToLower = "windows update" Then
            Process.Start("wuapp.exe")
            Exit Sub
        End If
        If ListViewUtil.SelectedItems(0).Text.ToLower = "people near me" Then
            Process.Start("p2phost.exe")
            Exit Sub
        End If
        If ListViewUtil.SelectedItems(0).Text.ToLower = "sync center" Then
            Process.Start("mobsync.exe")
            Exit Sub
        End If
        If ListViewUtil.SelectedItems(0).Text.ToLower = "remote assistance and remote desktop" Then
            ' Caption added as "Remote Assistance and Remote Desktop". It is compared as a whole
            ' string, so the shorter "remote desktop connection" test above cannot catch it.
            Process.Start("SystemPropertiesRemote.exe")
            Exit Sub
        End If
        If ListViewUtil.SelectedItems(0).Text.ToLower = "remote access command line dial ui" Then
            ' rasdial is started directly, without the cmd.exe /k wrapper used for msg below.
            Process.Start("rasdial.exe")
            Exit Sub
        End If
        If ListViewUtil.SelectedItems(0).Text.ToLower = "msg" Then
            ' Runs msg inside a console. /k keeps that window open after msg prints its usage
            ' text, so the help stays on screen.
            Process.Start("cmd.exe", "/k msg /?")
            Exit Sub
        End If
        If ListViewUtil.SelectedItems(0).Text.ToLower = "phone dialer" Then
            Process.Start("dialer.exe")
            Exit Sub
        End If
        If ListViewUtil.SelectedItems(0).Text.ToLower = "presentation settings" Then
            Process.Start("PresentationSettings.exe")
            Exit Sub
        End If
        If ListViewUtil.SelectedItems(0).Text.ToLower = "windows on screen keyboard" Then
            ' The entry was added as "Windows ON Screen KeyBoard", and only its lowercase form is
            ' compared here.
            Process.Start("osk.exe")
            Exit Sub
        End If
        If ListViewUtil.SelectedItems(0).Text.ToLower = "magnifier" Then
            Process.Start("magnify.exe")
            Exit Sub
        End If
        If ListViewUtil.SelectedItems(0).Text.ToLower = "windows version" Then
            Process.Start("winver.exe")
            Exit Sub
        End If
        If ListViewUtil.SelectedItems(0).Text.ToLower = "narrator" Then
            Process.Start("narrator.exe")
            Exit Sub
        End If
        If ListViewUtil.SelectedItems(0).Text.ToLower = "windows mobility center" Then
            Process.Start("mblctr.exe")
            Exit Sub
        End If
        If ListViewUtil.SelectedItems(0).Text.ToLower = "windows scripting" Then
            ' Starts wscript with no script argument.
            Process.Start("wscript.exe")
            Exit Sub
        End If
        If ListViewUtil.SelectedItems(0).Text.ToLower = "windows fax and scan" Then
            Process.Start("WFS.exe")
            Exit Sub
        End If
        If ListViewUtil.SelectedItems(0).Text.ToLower = "ease of access center" Then
            Process.Start("utilman.exe")
            Exit Sub
        End If
        If ListViewUtil.SelectedItems(0).Text.ToLower = "personalize hand writing recognition" Then
            Process.Start("ShapeCollector.exe")
            Exit Sub
        End If
        If ListViewUtil.SelectedItems(0).Text.ToLower = "odbc data source manager" Then
            Process.Start("odbcad32.exe")
            Exit Sub
        End If
        If ListViewUtil.SelectedItems(0).Text.ToLower = "language pack installer" Then
            Process.Start("lpksetup.exe")
            Exit Sub
        End If
        If ListViewUtil.SelectedItems(0).Text.ToLower = "fax cover page editor" Then
            ' Added as "FAX Cover Page Editor", which lowercasing folds to this literal.
            Process.Start("FXSCOVER.exe")
            Exit Sub
        End If
        If ListViewUtil.SelectedItems(0).Text.ToLower = "getting started on windows 7" Then
            ' The caption carries the Windows 7 name exactly as added to the list, so this literal
            ' and that entry must change together.
            Process.Start("GettingStarted.exe")
            Exit Sub
        End If
        If ListViewUtil.SelectedItems(0).Text.ToLower = "display control panel" Then
            Process.Start("DpiScaling.exe")
            Exit Sub
        End If
        If ListViewUtil.SelectedItems(0).Text.ToLower = "private character editor" Then
            Process.Start("eudcedit.exe")
            Exit Sub
        End If
        If ListViewUtil.SelectedItems(0).Text.ToLower = "display color configuration" Then
            ' dccw.exe is also listed in the maintenance category as "Calibrate Color". Only this
            ' caption is matched here, so that entry starts nothing through this method.
            Process.Start("dccw.exe")
            Exit Sub
        End If
        If ListViewUtil.SelectedItems(0).Text.ToLower = "local users and groups" Then
            ' This branch opens the snap-in by name, like the others. The entry was added as
            ' "Local Users And Groups".
            Process.Start("lusrmgr.msc")
            Exit Sub
        End If
        If ListViewUtil.SelectedItems(0).Text.ToLower = "calculator" Then
            Process.Start("calc.exe")
            Exit Sub
        End If
        If ListViewUtil.SelectedItems(0).Text.ToLower = "sound recorder" Then
            ' Last test. Any caption not matched by this point leaves the method without starting
            ' a process.
            Process.Start("SoundRecorder.exe")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Runs six routines in a fixed order on every double-click, whatever category is listed. None
    ''' of them takes arguments, so any routine that acts on the entry reads the selection from
    ''' ListViewUtil itself. An Exit Sub inside one of them leaves only that routine, and the
    ''' remaining calls still run.
    ''' </summary>
    Private Sub ListViewUtil_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewUtil.DoubleClick

        LogonClick()
        Utilities()
        MaintenanceTools()
        ' Matches the captions that BtnNetworkAndOtherTools_Click adds. Its comparisons show how a
        ' caption becomes a process.
        NetworkAndOtherTools()
        DOStools()
        custom()
    End Sub

    ''''' BUTTONS and MENUS '''''''''


    Private Sub BtnMaintenanceAndAdvance_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnMaintenanceAndAdvance.Click
        ' Each category button follows the same order: hide LinkLabel13, clear the list, set Tag,
        ' then add entries. Clearing first makes the new category replace the old one instead of
        ' adding to it.
        LinkLabel13.Visible = False
        ' ListView.Clear removes columns as well as items.
        ListViewUtil.Clear()
        ' Each category button stores its own string in Tag: "2" here, "3" for network tools and
        ' "4" for command-line tools.
        ListViewUtil.Tag = "2"
        'windows Advance tool
        If InStr(LCase(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\MICROSOFT\Windows NT\CurrentVersion", "ProductName", Nothing)), "vista", CompareMethod.Text) = 0 Then
            ' Added only when the registry ProductName does not contain "vista", because InStr
            ' returns 0 when the substring is missing. For "Windows Vista Ultimate", the
            ' lowercased name has "vista" starting at position 9, so the test fails and the entry
            ' is left out. The entries after this are added without any check. Each call gives an
            ' icon source path, an icon index in that file and the caption. The index is 0 for
            ' most entries and 62 in imageres.dll for Services. Console tools such as Diskpart,
            ' Robocopy and WMIC all use the cmd.exe icon, and Disk Management and Local Security
            ' Settings use the mmc.exe icon.
            GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\recdisc.exe", 0, "Create System Repair Disk")
        End If
        'Data Execution Prevention
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\SystemPropertiesDataExecutionPrevention.exe", 0, "Data and Execution Prevention")
        'PowerShell ISE
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\WindowsPowerShell\v1.0\powershell_ise.exe", 0, "Windows PowerShell")
        'PowerShell
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\WindowsPowerShell\v1.0\powershell.exe", 0, "Windows PowerShell Command Line")
        'User Accounts
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\Netplwiz.exe", 0, "User Accounts")
        'Disk Defragmenter
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\Defrag.exe", 0, "Disk Defragmenter")
        'Computer Management
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\CompMgmtLauncher.exe", 0, "Computer Management")
        'Disk Cleanup
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\cleanmgr.exe", 0, "Disk Clean-up")
        'Windows Error Checking
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\cmd.exe", 0, "Check Disk Utility")
        'Task Manager
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\taskmgr.exe", 0, "Task Manager")
        'Disk Management
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\mmc.exe", 0, "Disk Management")
        'NTFS
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\cmd.exe", 0, "NTFS Volume Maintenance Utility")
        'DiskPart
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\cmd.exe", 0, "Diskpart")
        'TPM initialization
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\tpminit.exe", 0, "TPM Initialization Wizard")
        'File Signature Verification Tool
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\sigverif.exe", 0, "File Signature Verification")
        'System File Checker (/scannow)
        'Verification/Repair tools
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\cmd.exe", 0, "Windows Resource Checker")
        'IExpress Software Wizard
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\iexpress.exe", 0, "IExpress Tool")
        'Backup Utility
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\credwiz.exe", 0, "Backup and Store Username and Passwords")
        'Calibrate Display Color
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\dccw.exe", 0, "Calibrate Color")
        'Color Management
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\colorcpl.exe", 0, "Color Management")
        'WMIC
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\cmd.exe", 0, "WMI Command Line")
        'WBEMTEST
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\wbem\wbemtest.exe", 0, "Windows Management Instrumentation Tester")
        ' EFS REKEY Wizard
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\rekeywiz.exe", 0, "EFS REKEY Wizard")
        'Robocopy
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\cmd.exe", 0, "Robocopy")
        'Query Process Utility
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\qprocess.exe", 0, "Query Process Utility")
        'Microsoft Support Diagnostic Tool (TroubleShooting)
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\msdt.exe", 0, "Microsoft Support Diagnostic Tool")
        'Windows Disc Image Burner
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\isoburn.exe", 0, "Windows Image Burner")
        'Add Hardware Wizard
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\hdwwiz.exe", 0, "Add Hardware Wizard")
        'Component Services
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\DCOMCNFG.exe", 0, "Component Services")
        'Local Security Policy
        'local Group Policy Object Editor
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\mmc.exe", 0, "Local Security Settings")
        'Debugger'
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\cmd.exe", 0, "Debug")
        'Services
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\imageres.dll", 62, "Services")

    End Sub

    ''' <summary>
    ''' Lists network, accessibility and other tools. Two entries have the caption "Network
    ''' Connections". One uses the rasphone.exe icon. The other takes its icon from imageres.dll at
    ''' index 113 when ProductName contains "vista" and at index 114 otherwise. NetworkAndOtherTools
    ''' returns for that caption without starting anything, so neither entry launches through that
    ''' routine. The other captions here are the ones it compares after lowercasing, so renaming an
    ''' entry means changing the matching literal there too.
    ''' </summary>
    Private Sub BtnNetworkAndOtherTools_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnNetworkAndOtherTools.Click
        LinkLabel13.Visible = False
        ListViewUtil.Clear()
        ' The Shared Folders entry below takes its icon from netcenter.dll through %SystemRoot%
        ' rather than %windir%.
        ListViewUtil.Tag = "3"
        'Network Connections
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\rasphone.exe", 0, "Network Connections")
        'Remote Assistance
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\msra.exe", 0, "Windows Remote Assistance")
        'Share a Folder wizard
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\shrpubw.exe", 0, "Create Shared Folder")
        'Shared Folder Properties Window
        GetIconFromFile(ImageIcon, ListViewUtil, "%SystemRoot%\System32\netcenter.dll", 0, "Shared Folders")
        'Network Connections
        If InStr(LCase(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\MICROSOFT\Windows NT\CurrentVersion", "ProductName", Nothing)), "vista", CompareMethod.Text) > 0 Then
            'Network Connections
            GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\imageres.dll", 113, "Network Connections")
        Else
            'Network Connections
            GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\imageres.dll", 114, "Network Connections")
        End If
        'Remote Desktop Connection
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\mstsc.exe", 0, "Remote Desktop Connection")
        'Windows Update
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\wuapp.exe", 0, "Windows Update")
        'People Near Me
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\p2phost.exe", 0, "People Near Me")
        'Sync Center
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\mobsync.exe", 0, "Sync Center")
        'Remote Assistance And Remote Desktop
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\SystemPropertiesRemote.exe", 0, "Remote Assistance and Remote Desktop")
        'Remote Access Command Line DialUI
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\rasdial.exe", 0, "Remote Access Command Line Dial UI")
        'MSG
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\cmd.exe", 0, "Msg")
        'Phone Dialer
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\dialer.exe", 0, "Phone Dialer")
        'Presentation Settings
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\PresentationSettings.exe", 0, "Presentation Settings")
        'Windows ON Screen KeyBoard
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\osk.exe", 0, "Windows ON Screen KeyBoard")
        'Windows magnifier
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\magnify.exe", 0, "Magnifier")
        'Windows version
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\winver.exe", 0, "Windows Version")
        'Windows narrator
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\narrator.exe", 0, "Narrator")
        'Windows Mobility Center
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\mblctr.exe", 0, "Windows Mobility Center")
        'Windows Script Host
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\wscript.exe", 0, "Windows Scripting")
        'Windows Fax and Scan
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\WFS.exe", 0, "Windows Fax and Scan")
        'Ease of Access Center
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\Utilman.exe", 0, "Ease of Access Center")
        'Personalize Hand Writing Recognition
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\ShapeCollector.exe", 0, "Personalize Hand Writing Recognition")
        'ODBC Data Source Manager
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\odbcad32.exe", 0, "ODBC Data Source Manager")
        'Language Pack Installer
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\lpksetup.exe", 0, "Language Pack Installer")
        'FAX Cover Page Editor
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\FXSCOVER.exe", 0, "FAX Cover Page Editor")
        'Getting Started on Windows 7
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\GettingStarted.exe", 0, "Getting Started on Windows 7")
        'Display Control Panel
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\DpiScaling.exe", 0, "Display Control Panel")
        'Private Character Editor
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\eudcedit.exe", 0, "Private Character Editor")
        'Display Color Configuration
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\dccw.exe", 0, "Display Color Configuration")
        'Local Users And Groups
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\mmc.exe", 0, "Local Users And Groups")
        'Calculator
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\calc.exe", 0, "Calculator")
        'Sound Recorder
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\SoundRecorder.exe", 0, "Sound Recorder")
    End Sub

    ''' <summary>
    ''' Lists command-line utilities, nearly all shown with the cmd.exe icon, so the caption is the
    ''' only thing that tells one entry from another. Most captions are added unconditionally. A few
    ''' are added only when their program file is found: tzutil, sdclt, nltest, hwrcomp, hwrreg,
    ''' djoin, dism and bcdboot. The length and content of this list therefore depend on the
    ''' installed Windows.
    ''' </summary>
    Private Sub BtnDOSUtil_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnDOSUtil.Click
        LinkLabel13.Visible = False
        ListViewUtil.Clear()
        ListViewUtil.Tag = "4"
        ' Query User
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Query User Utility")
        ' Net
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Net command")
        'Power
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Power settings command line")
        ' Subst
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "subst")
        ' Whoami
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "whoami")
        ' NTP
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Windows Time Service Settings")
        'Waitfor
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Waitfor")
        'Compact
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Lossless Data Compression")
        'Wecutil
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Windows Event Collector")
        'Wevutil
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Windows Events Command Line")
        'Where
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "where")
        'Takeown
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "TakeOwn")
        'Runas
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "RunAs")
        'Apphostname
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Host name APP")
        'Icacls
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "icacls")
        'Makecab
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "makecab")
        'Route
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "route")
        'Nslookup
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "nslookup")
        'Ping
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "ping")
        'Fc
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "File Compare")
        'Finger
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "finger")
        'netstat
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "netstat")
        'at
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "at")
        'Net
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "net")
        'Netsh
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "netsh")
        'Nbtstat
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "nbtstat")
        'Multicast info
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Multicast info")
        'Pathping
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Pathping")
        'Wmic
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Windows Management Instrumentation")
        'Timeout
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "timeout")
        'Tracerpt
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "tracerpt")
        'Tscon
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "tscon")
        'Tsdiscon
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "tsdiscon")
        'Tskill
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "tskill")
        'Typeperf
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "typeperf")
        'tzutil
        If System.IO.File.Exists(Environment.ExpandEnvironmentVariables("%windir%\System32\tzutil.exe")) = True Then
            ' The existence test looks in %windir%\System32, like the icon path. The entry is
            ' added only when the file is there, and it uses the cmd.exe icon.
            GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "tzutil")
        End If
        'Tzsync
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Microsoft Time Zone Refresh")
        'Set
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Sets Environment Variables")
        'Sc
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "sc")
        'schtasks
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "schtasks")
        'sdclt
        If System.IO.File.Exists(Environment.ExpandEnvironmentVariables("%windir%\System32\sdclt.exe")) = True Then
            ' Same pattern: sdclt is listed only when its program exists in %windir%\System32.
            GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "sdclt")
        End If
        'nltest
        If System.IO.File.Exists(Environment.ExpandEnvironmentVariables("%windir%\System32\nltest.exe")) = True Then
            ' nltest is checked the same way, so on a system without it the list has one entry
            ' fewer and the later entries move up.
            GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "nltest")
        End If
        'relog
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "relog")
        'rpcping
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "RpcPing")
        ' Qwinsta
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "qwinsta")
        ' Mountvol
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "mountvol")
        ' Label
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "label")
        ' Logoff
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "logoff")
        ' Find
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "find")
        ' Findstr
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "findstr")
        ' Forfiles
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "forfiles")
        ' Ftp
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "ftp")
        ' Gpresult
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "gpresult")
        ' Hwrcomp
        If System.IO.File.Exists(Environment.ExpandEnvironmentVariables("%windir%\System32\hwrcomp.exe")) = True Then
            ' hwrcomp is checked on its own, so it can appear with or without hwrreg.
            GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "hwrcomp")
        End If
        ' Hwrreg
        If System.IO.File.Exists(Environment.ExpandEnvironmentVariables("%windir%\System32\hwrreg.exe")) = True Then
            ' hwrreg has a separate existence test from hwrcomp above.
            GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "hwrreg")
        End If
        ' Djoin
        If System.IO.File.Exists(Environment.ExpandEnvironmentVariables("%windir%\System32\djoin.exe")) = True Then
            ' djoin is listed only when djoin.exe is found. The next entries are added whether or
            ' not it was.
            GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "djoin")
        End If
        ' Doskey
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "doskey")
        'Esentutl
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "esentutl")
        'Eventcreate
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "eventcreate")
        'Expand
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "expand")
        'Cscript
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "cscript")
        'dism
        If System.IO.File.Exists(Environment.ExpandEnvironmentVariables("%windir%\System32\dism.exe")) = True Then
            ' Each existence check affects only its own entry, so the entries after dism keep
            ' their order either way.
            GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "dism")
        End If
        'certutil
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "certutil")
        'Choice
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "choice")
        'Cipher
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "cipher")
        'Cmdkey
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "cmdkey")
        'Convert
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "convert")
        'Arp
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "arp")
        'Bcdboot
        If System.IO.File.Exists(Environment.ExpandEnvironmentVariables("%windir%\System32\bcdboot.exe")) = True Then
            ' bcdboot is checked for existence, but bcdedit, added right after it, is always
            ' listed.
            GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "bcdboot")
        End If
        'bcdedit
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "bcdedit")
        'certreq
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "certreq")
        'Mem
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "mem")

    End Sub

End Class
