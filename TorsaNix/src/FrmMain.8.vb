Imports System.Drawing.Drawing2D
Imports System.Security.Cryptography
Imports System.IO
Imports System.IO.Compression
Imports System.Math
Imports System.Net.Sockets
Imports System.Management

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Maps the selected caption to one console command and starts it. Each branch lower-cases the
    ''' caption and compares it with a lower-case literal, so "Ping" and "PING" both match "ping".
    ''' The first matching branch wins and the rest are skipped. An item must be selected:
    ''' SelectedItems(0) on an empty selection throws ArgumentOutOfRangeException before any branch
    ''' runs. The method returns as soon as the process starts and never waits for it or keeps the
    ''' returned Process.
    ''' </summary>
    Private Sub DOStools()
        If ListViewUtil.SelectedItems(0).Text.ToLower = "query user utility" Then
            ' /k makes cmd.exe run the command and then stay open at a prompt, so the tool's
            ' output stays on screen and the user can type more. /c would close the window as soon
            ' as the tool ends. quser gets no arguments here, so it lists sessions rather than
            ' printing its help.
            Process.Start("cmd.exe", "/k quser.exe")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "net command" Then
            ' The "net command" caption runs net with no arguments, which prints net's list of
            ' subcommands. The separate "net" caption further down adds /? instead, so both
            ' captions open the same tool.
            Process.Start("cmd.exe", "/k net")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "power settings command line" Then
            Process.Start("cmd.exe", "/k powercfg /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "subst" Then
            Process.Start("cmd.exe", "/k subst /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "whoami" Then
            Process.Start("cmd.exe", "/k whoami /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows time service settings" Then
            ' w32tm, makecab, wecutil and wevtutil are started without /?, so each gets no
            ' arguments at all and the window shows whatever that tool prints when run bare.
            Process.Start("cmd.exe", "/k w32tm.exe")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "waitfor" Then
            Process.Start("cmd.exe", "/k waitfor.exe /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "lossless data compression" Then
            ' This is the same program as the "makecab" caption below. One command carries the
            ' .exe extension and the other does not, and cmd resolves both to the same file.
            Process.Start("cmd.exe", "/k makecab.exe")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows event collector" Then
            Process.Start("cmd.exe", "/k wecutil.exe")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows events command line" Then
            Process.Start("cmd.exe", "/k wevtutil.exe")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "where" Then
            Process.Start("cmd.exe", "/k where /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "takeown" Then
            Process.Start("cmd.exe", "/k takeown /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "runas" Then
            Process.Start("cmd.exe", "/k runas")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "host name app" Then
            ' hostname is given no help switch, so this window just shows the computer's name.
            Process.Start("cmd.exe", "/k hostname")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "icacls" Then
            Process.Start("cmd.exe", "/k icacls")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "makecab" Then
            Process.Start("cmd.exe", "/k makecab")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "route" Then
            Process.Start("cmd.exe", "/k route")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "nslookup" Then
            ' nslookup with no arguments enters its own interactive prompt inside the kept-open
            ' console, and the user leaves it with exit.
            Process.Start("cmd.exe", "/k nslookup")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "ping" Then
            Process.Start("cmd.exe", "/k ping")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "file compare" Then
            Process.Start("cmd.exe", "/k fc /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "finger" Then
            Process.Start("cmd.exe", "/k finger /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "netstat" Then
            Process.Start("cmd.exe", "/k netstat /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "at" Then
            ' Matching is on the whole caption, not a prefix, so the two-letter caption "at" fires
            ' only for an item whose text is exactly "at".
            Process.Start("cmd.exe", "/k at /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "net" Then
            Process.Start("cmd.exe", "/k net /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "netsh" Then
            Process.Start("cmd.exe", "/k netsh /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "nbtstat" Then
            Process.Start("cmd.exe", "/k nbtstat /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "multicast info" Then
            ' Windows resolves program names case-insensitively, so the upper-case MRINFO.EXE
            ' finds the same file as mrinfo.
            Process.Start("cmd.exe", "/k MRINFO.EXE /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "pathping" Then
            Process.Start("cmd.exe", "/k pathping /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "windows management instrumentation" Then
            Process.Start("cmd.exe", "/k winmgmt /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "timeout" Then
            Process.Start("cmd.exe", "/k timeout /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "tracert" Then
            Process.Start("cmd.exe", "/k tracert /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "tracerpt" Then
            Process.Start("cmd.exe", "/k tracerpt /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "tscon" Then
            Process.Start("cmd.exe", "/k tscon /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "tsdiscon" Then
            Process.Start("cmd.exe", "/k tsdiscon /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "tskill" Then
            Process.Start("cmd.exe", "/k tskill /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "typeperf" Then
            Process.Start("cmd.exe", "/k typeperf /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "tzutil" Then
            Process.Start("cmd.exe", "/k tzutil /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "microsoft time zone refresh" Then
            ' tzupd.exe is given by full path instead of by name, so cmd starts it from that
            ' folder without searching PATH. If the file is absent there, the window shows cmd's
            ' not-recognized message instead of help.
            Process.Start("cmd.exe", "/k C:\Windows\servicing\GC32\tzupd.exe /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "microsoft time zone refresh" Then
            Process.Start("cmd.exe", "/k C:\Windows\servicing\GC32\tzupd.exe /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "shutdown" Then
            Process.Start("cmd.exe", "/k shutdown /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "sets environment variables" Then
            ' This caption describes the tool rather than naming it. The lookup keys on "sets
            ' environment variables", while setx.exe is what actually runs.
            Process.Start("cmd.exe", "/k setx.exe /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "sets environment variables" Then
            Process.Start("cmd.exe", "/k setx.exe /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "sc" Then
            Process.Start("cmd.exe", "/k sc /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "schtasks" Then
            Process.Start("cmd.exe", "/k schtasks /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "nltest" Then
            Process.Start("cmd.exe", "/k nltest /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "relog" Then
            Process.Start("cmd.exe", "/k relog /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "rpcping" Then
            Process.Start("cmd.exe", "/k RpcPing /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "qwinsta" Then
            Process.Start("cmd.exe", "/k qwinsta /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "mountvol" Then
            Process.Start("cmd.exe", "/k mountvol /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "label" Then
            Process.Start("cmd.exe", "/k label /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "logoff" Then
            Process.Start("cmd.exe", "/k logoff /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "find" Then
            Process.Start("cmd.exe", "/k find /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "findstr" Then
            Process.Start("cmd.exe", "/k findstr /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "forfiles" Then
            Process.Start("cmd.exe", "/k forfiles /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "ftp" Then
            ' ftp with no arguments opens its own ftp> prompt in the console rather than printing
            ' usage, much like nslookup above.
            Process.Start("cmd.exe", "/k ftp")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "gpresult" Then
            Process.Start("cmd.exe", "/k gpresult /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "hwrcomp" Then
            Process.Start("cmd.exe", "/k hwrcomp /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "hwrreg" Then
            Process.Start("cmd.exe", "/k hwrreg /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "djoin" Then
            Process.Start("cmd.exe", "/k djoin /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "doskey" Then
            Process.Start("cmd.exe", "/k doskey /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "esentutl" Then
            Process.Start("cmd.exe", "/k esentutl /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "eventcreate" Then
            Process.Start("cmd.exe", "/k eventcreate /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "expand" Then
            Process.Start("cmd.exe", "/k expand /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "cscript" Then
            Process.Start("cmd.exe", "/k cscript /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "dism" Then
            Process.Start("cmd.exe", "/k dism /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "certutil" Then
            Process.Start("cmd.exe", "/k certutil /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "choice" Then
            Process.Start("cmd.exe", "/k choice /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "cipher" Then
            Process.Start("cmd.exe", "/k cipher /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "cmdkey" Then
            Process.Start("cmd.exe", "/k cmdkey /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "convert" Then
            Process.Start("cmd.exe", "/k convert /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "arp" Then
            Process.Start("cmd.exe", "/k arp /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "bcdboot" Then
            ' Process.Start is called without a runas verb, so the console gets the same rights as
            ' this program. Tools such as bcdboot and bcdedit print their help either way, but may
            ' refuse real operations typed into that window if the program itself is not elevated.
            Process.Start("cmd.exe", "/k bcdboot /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "bcdedit" Then
            Process.Start("cmd.exe", "/k bcdedit /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "certreq" Then
            Process.Start("cmd.exe", "/k certreq /?")

        ElseIf ListViewUtil.SelectedItems(0).Text.ToLower = "mem" Then
            ' This is the final branch, and there is no Else. A caption that matches none of the
            ' literals therefore does nothing: no window opens and no message is shown.
            Process.Start("cmd.exe", "/k mem /?")

        End If
    End Sub

End Class
