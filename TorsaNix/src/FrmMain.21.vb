' Fills the utilities list view with one category of Windows tools at a time, and launches the
' tool that matches a double-clicked entry. Each category button clears ListViewUtil, sets its Tag
' to a category number, and adds entries through GetIconFromFile. Each call passes an image list,
' the list view, an icon source path, an icon index and a display label. A double-click then runs
' every category dispatcher in turn. NetworkAndOtherTools starts a process when the selected
' item's lowercased text equals one of its literals, and the icon path plays no part in what it
' launches. So the labels added by BtnNetworkAndOtherTools_Click and the literals in
' NetworkAndOtherTools must be kept in step.
#Region "Imports"
Imports TorsaNix.My.Resources
Imports System.IO
Imports System.Security.Cryptography
Imports System.Management
Imports Microsoft.Win32
Imports System.Diagnostics
#End Region

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dispatches on the text of the first selected item, lowercased so that mixed-case labels
    ''' match the lowercase literals below. Every test reads SelectedItems(0), so at least one item
    ''' must be selected; with none, the very first comparison throws on the index. When no literal
    ''' matches, nothing happens, so items from other categories fall through without effect. Tools
    ''' are started by bare file name, and a program that cannot be found makes Process.Start throw,
    ''' with no handler in this method.
    ''' </summary>
    Private Sub NetworkAndOtherTools()
        'Network and other tools
        If ListViewUtil.SelectedItems(0).Text.ToLower = "network connections" Then
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows remote assistance" Then
            ' A bare name such as msra.exe is resolved by Windows through its usual search
            ' locations, which include System32; the same holds for every bare name below.
            Process.Start("msra.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "create shared folder" Then
            Process.Start("shrpubw.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "shared folders" Then
            ' This starts a console document rather than a program, so it depends on the shell
            ' opening .msc files with their associated management console.
            Process.Start("fsmgmt.msc")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "remote desktop connection" Then
            Process.Start("mstsc.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows update" Then
            Process.Start("wuapp.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "people near me" Then
            Process.Start("p2phost.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "sync center" Then
            Process.Start("mobsync.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "remote assistance and remote desktop" Then
            Process.Start("SystemPropertiesRemote.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "remote access command line dial ui" Then
            Process.Start("rasdial.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "msg" Then
            ' The /k switch keeps the console window open after msg prints its usage text for /?,
            ' so the user can read it before closing the window.
            Process.Start("cmd.exe", "/k msg /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "phone dialer" Then
            Process.Start("dialer.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "presentation settings" Then
            Process.Start("PresentationSettings.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows on screen keyboard" Then
            ' The label is added as "Windows ON Screen KeyBoard"; it reaches this branch only
            ' because the item text is lowercased before the comparison.
            Process.Start("osk.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "magnifier" Then
            Process.Start("magnify.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows version" Then
            Process.Start("winver.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "narrator" Then
            Process.Start("narrator.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows mobility center" Then
            Process.Start("mblctr.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows scripting" Then
            Process.Start("wscript.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows fax and scan" Then
            Process.Start("WFS.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "ease of access center" Then
            Process.Start("utilman.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "personalize hand writing recognition" Then
            ' The label "Personalize Hand Writing Recognition" lowercases to exactly this literal,
            ' so the spacing in "Hand Writing" must match on both sides.
            Process.Start("ShapeCollector.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "odbc data source manager" Then
            Process.Start("odbcad32.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "language pack installer" Then
            Process.Start("lpksetup.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "fax cover page editor" Then
            Process.Start("FXSCOVER.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "getting started on windows 7" Then
            ' The literal includes "windows 7" because the label added by the network button is
            ' "Getting Started on Windows 7"; renaming that label would silently stop this launch.
            Process.Start("GettingStarted.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "display control panel" Then
            Process.Start("DpiScaling.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "private character editor" Then
            Process.Start("eudcedit.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "display color configuration" Then
            ' dccw.exe is also the icon source for "Calibrate Color" in the maintenance list, but
            ' this dispatcher reacts only to the "display color configuration" label.
            Process.Start("dccw.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "local users and groups" Then
            ' This branch opens the console file by name, like the others.
            Process.Start("lusrmgr.msc")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "calculator" Then
            ' Calculator and Sound Recorder close the chain; any label not matched above,
            ' including every DOS and maintenance label, ends here with nothing started.
            Process.Start("calc.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "sound recorder" Then
            Process.Start("SoundRecorder.exe")
        End If
    End Sub

    ''' <summary>
    ''' Each double-click runs all six category dispatchers in this fixed order, whatever category
    ''' is on display. NetworkAndOtherTools tests only the item text and never the Tag set by the
    ''' category buttons. A label that matched a literal in more than one dispatcher would therefore
    ''' start more than one program.
    ''' </summary>
    Private Sub ListViewUtil_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewUtil.DoubleClick
        LogonClick() 'Logon Category
        Utilities() 'Utilities Category
        MaintenanceTools() 'Maintenance and advanced utilitie
        NetworkAndOtherTools() 'Network and other tools
        DOStools() 'DOS Utilities
        custom() 'Custom
    End Sub

    ''' <summary>
    ''' Rebuilds the list with the maintenance category. It hides LinkLabel13 and clears
    ''' ListViewUtil, so that entries from a previously shown category are not kept, then sets Tag
    ''' to "2". The entries appear in the order of the calls below.
    ''' </summary>
    Private Sub BtnMaintenanceAndAdvance_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnMaintenanceAndAdvance.Click
        LinkLabel13.Visible = False
        ListViewUtil.Clear()
        ListViewUtil.Tag = "2"

        ' The product name is read from the registry on each click and searched
        ' case-insensitively. InStr returns 0 when "vista" is absent, so the repair-disk entry is
        ' added on every other version. For "Windows Vista Business" InStr returns 9 and the entry
        ' is skipped; for "Windows 7 Ultimate" it returns 0 and the entry is added.
        If InStr(LCase(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\MICROSOFT\Windows NT\CurrentVersion", "ProductName", Nothing)), "vista", CompareMethod.Text) = 0 Then GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\recdisc.exe", 0, "Create System Repair Disk")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\SystemPropertiesDataExecutionPrevention.exe", 0, "Data and Execution Prevention")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\WindowsPowerShell\v1.0\powershell_ise.exe", 0, "Windows PowerShell")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\WindowsPowerShell\v1.0\powershell.exe", 0, "Windows PowerShell Command Line")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\Netplwiz.exe", 0, "User Accounts")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\Defrag.exe", 0, "Disk Defragmenter")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\CompMgmtLauncher.exe", 0, "Computer Management")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\cleanmgr.exe", 0, "Disk Clean-up")
        ' Several entries here, such as Check Disk, Diskpart, Robocopy and Debug, pass cmd.exe
        ' only as their icon source. mmc.exe plays the same part for Disk Management and Local
        ' Security Settings, so such entries share a picture and differ only by label.
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\cmd.exe", 0, "Check Disk Utility")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\taskmgr.exe", 0, "Task Manager")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\mmc.exe", 0, "Disk Management")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\cmd.exe", 0, "NTFS Volume Maintenance Utility")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\cmd.exe", 0, "Diskpart")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\tpminit.exe", 0, "TPM Initialization Wizard")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\sigverif.exe", 0, "File Signature Verification")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\cmd.exe", 0, "Windows Resource Checker")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\iexpress.exe", 0, "IExpress Tool")
        ' The label text is what a double-click dispatcher compares, so it should not be reworded
        ' without changing the matching comparison.
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\credwiz.exe", 0, "Backup and Store Username and Passwords")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\dccw.exe", 0, "Calibrate Color")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\colorcpl.exe", 0, "Color Management")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\cmd.exe", 0, "WMI Command Line")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\wbem\wbemtest.exe", 0, "Windows Management Instrumentation Tester")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\rekeywiz.exe", 0, "EFS REKEY Wizard")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\cmd.exe", 0, "Robocopy")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\qprocess.exe", 0, "Query Process Utility")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\msdt.exe", 0, "Microsoft Support Diagnostic Tool")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\isoburn.exe", 0, "Windows Image Burner")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\hdwwiz.exe", 0, "Add Hardware Wizard")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\DCOMCNFG.exe", 0, "Component Services")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\mmc.exe", 0, "Local Security Settings")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\cmd.exe", 0, "Debug")
        ' Unlike the rest of this list, this entry takes a nonzero icon index from imageres.dll;
        ' changing the index changes only the picture shown for Services.
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\imageres.dll", 62, "Services")
    End Sub

    ''' <summary>
    ''' Rebuilds the list with the network and other tools category and sets Tag to "3". Each label
    ''' here must lowercase to a literal tested in NetworkAndOtherTools, because that method matches
    ''' on item text alone. For example, "FAX Cover Page Editor" becomes "fax cover page editor" and
    ''' starts FXSCOVER.exe.
    ''' </summary>
    Private Sub BtnNetworkAndOtherTools_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNetworkAndOtherTools.Click
        LinkLabel13.Visible = False
        ListViewUtil.Clear()
        ListViewUtil.Tag = "3"
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\rasphone.exe", 0, "Network Connections")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\msra.exe", 0, "Windows Remote Assistance")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\shrpubw.exe", 0, "Create Shared Folder")
        ' The icon comes from netcenter.dll, while a double-click on this label opens fsmgmt.msc;
        ' the icon file and the launched program are chosen independently.
        GetIconFromFile(ImageIcon, ListViewUtil, "%SystemRoot%\System32\netcenter.dll", 0, "Shared Folders")
        ' This is the same registry test as in the maintenance list, with the branch inverted.
        ' When "vista" is found (InStr > 0), icon index 113 is used; otherwise 114 is used. In
        ' both cases the label is "Network Connections", which the dispatcher matches in its first
        ' branch.
        If InStr(LCase(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\MICROSOFT\Windows NT\CurrentVersion", "ProductName", Nothing)), "vista", CompareMethod.Text) > 0 Then GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\imageres.dll", 113, "Network Connections") Else GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\imageres.dll", 114, "Network Connections")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\mstsc.exe", 0, "Remote Desktop Connection")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\wuapp.exe", 0, "Windows Update")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\p2phost.exe", 0, "People Near Me")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\mobsync.exe", 0, "Sync Center")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\SystemPropertiesRemote.exe", 0, "Remote Assistance and Remote Desktop")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\rasdial.exe", 0, "Remote Access Command Line Dial UI")
        ' Msg is shown with the cmd.exe icon, and the dispatcher launches it as cmd.exe /k msg /?
        ' rather than by this path.
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\cmd.exe", 0, "Msg")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\dialer.exe", 0, "Phone Dialer")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\PresentationSettings.exe", 0, "Presentation Settings")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\System32\osk.exe", 0, "Windows ON Screen KeyBoard")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\magnify.exe", 0, "Magnifier")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\winver.exe", 0, "Windows Version")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\narrator.exe", 0, "Narrator")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\mblctr.exe", 0, "Windows Mobility Center")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\wscript.exe", 0, "Windows Scripting")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\WFS.exe", 0, "Windows Fax and Scan")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\Utilman.exe", 0, "Ease of Access Center")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\ShapeCollector.exe", 0, "Personalize Hand Writing Recognition")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\odbcad32.exe", 0, "ODBC Data Source Manager")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\lpksetup.exe", 0, "Language Pack Installer")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\FXSCOVER.exe", 0, "FAX Cover Page Editor")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\GettingStarted.exe", 0, "Getting Started on Windows 7")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\DpiScaling.exe", 0, "Display Control Panel")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\eudcedit.exe", 0, "Private Character Editor")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\dccw.exe", 0, "Display Color Configuration")
        ' The icon comes from mmc.exe, but the dispatcher opens lusrmgr.msc for this label, so the
        ' two paths differ on purpose.
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\mmc.exe", 0, "Local Users And Groups")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\calc.exe", 0, "Calculator")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\SoundRecorder.exe", 0, "Sound Recorder")
    End Sub

    ''' <summary>
    ''' Rebuilds the list with command-line tools and sets Tag to "4". Every entry borrows the
    ''' cmd.exe icon, so the entries differ only by label, and double-clicks on them are handled
    ''' outside NetworkAndOtherTools.
    ''' </summary>
    Private Sub BtnDOSUtil_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDOSUtil.Click
        LinkLabel13.Visible = False
        ListViewUtil.Clear()
        ListViewUtil.Tag = "4"
        ' Labels in this category mix capitalised descriptions such as "Query User Utility" with
        ' raw command names such as "subst" or "whoami". Whatever case is used here reaches the
        ' double-click handling as the item text.
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Query User Utility")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Net command")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Power settings command line")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "subst")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "whoami")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Windows Time Service Settings")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Waitfor")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Lossless Data Compression")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Windows Event Collector")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Windows Events Command Line")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "where")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "TakeOwn")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "RunAs")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Host name APP")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "icacls")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "makecab")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "route")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "nslookup")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "ping")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "File Compare")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "finger")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "netstat")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "at")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "net")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "netsh")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "nbtstat")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Multicast info")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Pathping")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Windows Management Instrumentation")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "timeout")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "tracerpt")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "tscon")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "tsdiscon")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "tskill")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "typeperf")
        ' tzutil is listed only when %windir%\System32\tzutil.exe exists after environment
        ' expansion, so a tool absent on this machine is not offered. The existence test checks
        ' the tool itself, while the icon still comes from cmd.exe.
        If File.Exists(Environment.ExpandEnvironmentVariables("%windir%\System32\tzutil.exe")) = True Then GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "tzutil")
        ' This entry and the others without an If are added unconditionally, whether or not their
        ' program exists on the machine.
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Microsoft Time Zone Refresh")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "Sets Environment Variables")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "sc")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "schtasks")
        ' The same existence guard applies to sdclt, nltest, hwrcomp, hwrreg, djoin, dism and
        ' bcdboot. Each one checks its own exe under System32 before its label is added.
        If (File.Exists(Environment.ExpandEnvironmentVariables("%windir%\System32\sdclt.exe"))) = True Then GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "sdclt")
        If (File.Exists(Environment.ExpandEnvironmentVariables("%windir%\System32\nltest.exe"))) = True Then GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "nltest")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "relog")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "RpcPing")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "qwinsta")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "mountvol")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "label")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "logoff")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "find")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "findstr")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "forfiles")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "ftp")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "gpresult")
        If (File.Exists(Environment.ExpandEnvironmentVariables("%windir%\System32\hwrcomp.exe"))) = True Then GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "hwrcomp")
        If (File.Exists(Environment.ExpandEnvironmentVariables("%windir%\System32\hwrreg.exe"))) = True Then GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "hwrreg")
        If (File.Exists(Environment.ExpandEnvironmentVariables("%windir%\System32\djoin.exe"))) = True Then GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "djoin")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "doskey")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "esentutl")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "eventcreate")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "expand")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "cscript")
        ' The extra parentheses around File.Exists do not change the test; the entry is added
        ' exactly when the expanded path names an existing file.
        If (File.Exists(Environment.ExpandEnvironmentVariables("%windir%\System32\dism.exe"))) = True Then GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "dism")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "certutil")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "choice")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "cipher")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "cmdkey")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "convert")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "arp")
        If (File.Exists(Environment.ExpandEnvironmentVariables("%windir%\System32\bcdboot.exe"))) = True Then GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "bcdboot")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "bcdedit")
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "certreq")
        ' mem is the last entry, so it appears at the end of the DOS list in insertion order.
        GetIconFromFile(ImageIcon, ListViewUtil, "%windir%\system32\cmd.exe", 0, "mem")
    End Sub

    ' End of DOS Utilities Category.

End Class
