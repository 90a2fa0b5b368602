' Opens a Windows console tool in a new command prompt window, chosen by the text of the first
' selected row in ListViewUtil. Each branch starts cmd.exe with the /k switch and a tool name,
' usually followed by /?, so the window shows that tool's usage text and stays open for the user
' to keep typing. The label is lowercased and compared for exact equality in one If/ElseIf chain,
' so the first equal label wins. A label with no match does nothing. The routine does not wait for
' the started process or read its output.
Imports System.Threading
Imports System.IO
Imports System.Resources
Imports System.DirectoryServices
Imports System.Drawing.Drawing2D
Imports Microsoft.Win32
Imports System.Management

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Variables"

#Region "Components"

    Private k As Integer
#End Region

#End Region

#Region "Sub Routines"

    ''' <summary>
    ''' Precondition: at least one item must be selected, because SelectedItems(0) throws
    ''' ArgumentOutOfRangeException when the selection is empty. Only the first selected item
    ''' counts, even when several are selected. The label is read and lowercased again for each
    ''' test, so a label near the end, such as "mem", goes through every earlier comparison before
    ''' it matches.
    ''' </summary>
    Private Sub DOStools()
        ' Lowercasing makes the match case-insensitive: "Query User Utility" becomes "query user
        ' utility" and matches here. Leading or trailing spaces are not trimmed, so "ping " with a
        ' trailing space matches no branch and nothing is launched.
        If ListViewUtil.SelectedItems(0).Text.ToLower() = "query user utility" Then
            ' With /k, cmd runs the command and then keeps the window open, so the output stays
            ' readable. With /c the window would close as soon as the tool exits. Process.Start
            ' returns once cmd has started.
            System.Diagnostics.Process.Start("cmd.exe", "/k quser.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "net command" Then
            ' The label "net command" runs bare net, which prints its short syntax list. The
            ' separate label "net" further down adds /?. Example: "Net" lowercases to "net", fails
            ' this test because it is not equal to "net command", and matches the later branch.
            System.Diagnostics.Process.Start("cmd.exe", "/k net")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "power settings command line" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k powercfg /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "subst" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k subst /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "whoami" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k whoami /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "windows time service settings" Then
            ' Run without arguments, w32tm prints its usage, so no time settings change from this
            ' launch alone.
            System.Diagnostics.Process.Start("cmd.exe", "/k w32tm.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "waitfor" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k waitfor.exe /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "lossless data compression" Then
            ' This label and the later "makecab" label both start makecab, one with the .exe
            ' extension and one without. cmd resolves either form through PATH and PATHEXT, so
            ' both open the same tool.
            System.Diagnostics.Process.Start("cmd.exe", "/k makecab.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "windows event collector" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k wecutil.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "windows events command line" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k wevtutil.exe")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "where" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k where /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "takeown" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k takeown /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "runas" Then
            ' runas is given no program to start, so it only prints its usage and nothing runs
            ' under another account.
            System.Diagnostics.Process.Start("cmd.exe", "/k runas")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "host name app" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k hostname")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "icacls" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k icacls")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "makecab" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k makecab")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "route" Then
            ' Without a destination, route prints its usage instead of the routing table.
            System.Diagnostics.Process.Start("cmd.exe", "/k route")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "nslookup" Then
            ' With no arguments, nslookup enters its interactive prompt inside the kept-open
            ' window rather than printing help. The user leaves it by typing exit.
            System.Diagnostics.Process.Start("cmd.exe", "/k nslookup")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "ping" Then
            ' Without a target host, ping prints its usage and sends no packets.
            System.Diagnostics.Process.Start("cmd.exe", "/k ping")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "file compare" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k fc /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "finger" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k finger /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "netstat" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k netstat /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "at" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k at /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "net" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k net /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "netsh" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k netsh /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "nbtstat" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k nbtstat /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "multicast info" Then
            ' Windows file names are case-insensitive, so the uppercase MRINFO.EXE resolves the
            ' same as mrinfo.exe.
            System.Diagnostics.Process.Start("cmd.exe", "/k MRINFO.EXE /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "pathping" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k pathping /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "windows management instrumentation" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k winmgmt /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "timeout" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k timeout /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "tracert" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k tracert /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "tracerpt" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k tracerpt /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "tscon" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k tscon /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "tsdiscon" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k tsdiscon /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "tskill" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k tskill /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "typeperf" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k typeperf /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "tzutil" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k tzutil /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "microsoft time zone refresh" Then
            ' This command uses an absolute path instead of a PATH lookup. It depends on Windows
            ' being installed on C: and on that file being present. If the file is missing, cmd
            ' reports that the command is not recognized, and the window stays open showing that
            ' message.
            System.Diagnostics.Process.Start("cmd.exe", "/k C:\Windows\servicing\GC32\tzupd.exe /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "microsoft time zone refresh" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k C:\Windows\servicing\GC32\tzupd.exe /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "shutdown" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k shutdown /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "sets environment variables" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k setx.exe /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "sets environment variables" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k setx.exe /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "sc" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k sc /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "schtasks" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k schtasks /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "nltest" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k nltest /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "relog" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k relog /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "rpcping" Then
            ' RpcPing has mixed case here, but cmd resolves names case-insensitively. The label
            ' itself must still be "rpcping" in any casing.
            System.Diagnostics.Process.Start("cmd.exe", "/k RpcPing /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "qwinsta" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k qwinsta /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "mountvol" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k mountvol /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "label" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k label /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "logoff" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k logoff /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "find" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k find /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "findstr" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k findstr /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "forfiles" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k forfiles /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "ftp" Then
            ' ftp is started with no host and no /?, so it opens its interactive ftp> prompt in
            ' the window. The user must type quit to get back to cmd.
            System.Diagnostics.Process.Start("cmd.exe", "/k ftp")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "gpresult" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k gpresult /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "hwrcomp" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k hwrcomp /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "hwrreg" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k hwrreg /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "djoin" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k djoin /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "doskey" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k doskey /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "esentutl" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k esentutl /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "eventcreate" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k eventcreate /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "expand" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k expand /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "cscript" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k cscript /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "dism" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k dism /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "certutil" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k certutil /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "choice" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k choice /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "cipher" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k cipher /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "cmdkey" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k cmdkey /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "convert" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k convert /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "arp" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k arp /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "bcdboot" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k bcdboot /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "bcdedit" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k bcdedit /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "certreq" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k certreq /?")
        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower() = "mem" Then
            System.Diagnostics.Process.Start("cmd.exe", "/k mem /?")
        End If
    End Sub

#End Region

End Class
