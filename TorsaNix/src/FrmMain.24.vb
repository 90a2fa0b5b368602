Imports Microsoft.Win32
Imports System.IO
Imports System.Management
Imports System.Drawing.Imaging

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Last connection state found by IsConnectionAvailable ("LAN.", "Modem.", "Not Connected." …).
    ''' </summary>
    Private ConnectionStateString As String = ""

    ''' <summary>
    ''' Opens a key from a full path such as "HKEY_CLASSES_ROOT\Directory\Background\shell";
    ''' Nothing when it does not exist.
    ''' </summary>
    Private Function OpenFullKey(ByVal keyPath As String, ByVal writable As Boolean) As RegistryKey
        Dim hive As String = keyPath.Split("\"c)(0)
        Dim subKey As String = Mid(keyPath, hive.Length + 2)
        Select Case hive.ToUpper
            Case "HKEY_CLASSES_ROOT" : Return Registry.ClassesRoot.OpenSubKey(subKey, writable)
            Case "HKEY_CURRENT_USER" : Return Registry.CurrentUser.OpenSubKey(subKey, writable)
            Case "HKEY_LOCAL_MACHINE" : Return Registry.LocalMachine.OpenSubKey(subKey, writable)
            Case "HKEY_USERS" : Return Registry.Users.OpenSubKey(subKey, writable)
        End Select
        Throw New ArgumentException("Registry key name must start with a valid base key name.")
    End Function

    ''' <summary>
    ''' Writes the key keyPath and every key below it to fileName as a registry export that regedit
    ''' merges back on double-click: one [key] section per key, strings quoted, DWORDs as dword:,
    ''' other kinds as hex.
    ''' </summary>
    Public Sub ExportSettings(ByVal fileName As String, ByVal keyPath As String)
        Dim RegFile As New System.Text.StringBuilder("Windows Registry Editor Version 5.00" & vbCrLf)
        ExportKey(RegFile, keyPath, OpenFullKey(keyPath, False))
        File.WriteAllText(fileName, RegFile.ToString, System.Text.Encoding.Unicode)
    End Sub

    Private Sub ExportKey(ByVal RegFile As System.Text.StringBuilder, ByVal keyPath As String, ByVal RegKey As RegistryKey)
        If RegKey Is Nothing Then Exit Sub
        RegFile.Append(vbCrLf & "[" & keyPath & "]" & vbCrLf)
        For Each ValName As String In RegKey.GetValueNames
            Dim Data As Object = RegKey.GetValue(ValName, Nothing, RegistryValueOptions.DoNotExpandEnvironmentNames)
            Dim Bytes As Byte() = Nothing
            RegFile.Append(If(ValName = "", "@", """" & ValName.Replace("\", "\\").Replace("""", "\""") & """") & "=")
            Select Case RegKey.GetValueKind(ValName)
                Case RegistryValueKind.String
                    RegFile.Append("""" & CStr(Data).Replace("\", "\\").Replace("""", "\""") & """")
                Case RegistryValueKind.DWord
                    RegFile.Append("dword:" & CInt(Data).ToString("x8"))
                Case RegistryValueKind.ExpandString
                    RegFile.Append("hex(2):")
                    Bytes = System.Text.Encoding.Unicode.GetBytes(CStr(Data) & vbNullChar)
                Case RegistryValueKind.MultiString
                    RegFile.Append("hex(7):")
                    Bytes = System.Text.Encoding.Unicode.GetBytes(String.Join(vbNullChar, CType(Data, String())) & vbNullChar & vbNullChar)
                Case RegistryValueKind.QWord
                    RegFile.Append("hex(b):")
                    Bytes = BitConverter.GetBytes(CLng(Data))
                Case Else
                    RegFile.Append("hex:")
                    Bytes = CType(Data, Byte())
            End Select
            If Bytes IsNot Nothing Then RegFile.Append(BitConverter.ToString(Bytes).Replace("-", ",").ToLower)
            RegFile.Append(vbCrLf)
        Next
        For Each SubKeyName As String In RegKey.GetSubKeyNames
            ExportKey(RegFile, keyPath & "\" & SubKeyName, RegKey.OpenSubKey(SubKeyName))
        Next
        RegKey.Close()
    End Sub

    ''' <summary>
    ''' Refills CbTypeURL from the typed URLs url1, url2, … so that item i is url(i+1); the list
    ''' stops at the first missing number.
    ''' </summary>
    Private Sub LoadTypeurls()
        CbTypeURL.Items.Clear()
        CbTypeURL.Text = ""
        Dim k As Integer = 1
        Do While My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\TypedURLs", "url" & k, Nothing) IsNot Nothing
            CbTypeURL.Items.Add(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\TypedURLs", "url" & k, Nothing))
            k += 1
        Loop
    End Sub

    ''' <summary>
    ''' Puts the OEM boxes that ReadOEMInfo just filled into their unchanged state, so that only
    ''' later edits mark them as pending.
    ''' </summary>
    Private Sub InitialTxtState()
        For Each Txt As TextBox In New TextBox() {TxtManufacturer, TxtLogo, TxtModel, TxtWebsite, TxtTime, TxtPhone}
            Txt.BackColor = SystemColors.Window
            Txt.Tag = ""
        Next
    End Sub

    ''' <summary>
    ''' The eight location buttons of the right-click menu editor. The list's Tag names the
    ''' location that the remove, backup and selection handlers read, and the list shows the
    ''' entries of that location's shell key.
    ''' </summary>
    Private Sub BtnContextComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnContextComp.Click, BtnContextInternet.Click, BtnContextCP.Click, BtnContextDesktop.Click, BtnContextNetwork.Click, BtnContextStartMenu.Click, BtnContextExplorerAllfiles.Click, BtnContextDisk.Click
        Try
            Dim Location As String = "", StrKey As String = ""
            If sender Is BtnContextComp Then
                Location = "comp"
                StrKey = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell"
            ElseIf sender Is BtnContextInternet Then
                Location = "ie"
                StrKey = "HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\MenuExt"
            ElseIf sender Is BtnContextCP Then
                Location = "cp"
                StrKey = "HKEY_CLASSES_ROOT\CLSID\{5399E694-6CE5-4D6C-8FCE-1D8870FDCBA0}\shell"
            ElseIf sender Is BtnContextDesktop Then
                Location = "desktop"
                StrKey = "HKEY_CLASSES_ROOT\Directory\Background\shell"
            ElseIf sender Is BtnContextNetwork Then
                Location = "network"
                StrKey = "HKEY_CLASSES_ROOT\CLSID\{F02C1A0D-BE21-4350-88B0-7367FC96EF3C}\shell"
            ElseIf sender Is BtnContextStartMenu Then
                Location = "startmenu"
                StrKey = "HKEY_CLASSES_ROOT\Directory\shell"
            ElseIf sender Is BtnContextExplorerAllfiles Then
                Location = "explorerallfiles"
                StrKey = "HKEY_CLASSES_ROOT\*\shell"
            ElseIf sender Is BtnContextDisk Then
                Location = "drive"
                StrKey = "HKEY_CLASSES_ROOT\Drive\shell"
            End If
            ' Enables the entry fields as the file-type list does and marks the pressed button.
            BtnAddContext.Visible = True
            For Each Ctl As Control In New Control() {TxtAddEntry, TxtCommand, TxtContextMenuIcon, BtnBrowseContext, BtnCMIconBrowse}
                Ctl.Enabled = True
            Next
            For Each Btn As Button In New Button() {BtnContextComp, BtnContextInternet, BtnContextCP, BtnContextDesktop, BtnContextNetwork, BtnContextStartMenu, BtnContextExplorerAllfiles, BtnContextDisk}
                Btn.ForeColor = If(Btn Is sender, Color.Red, Color.Black)
            Next
            BtnOpenWith.Visible = False
            lblButton.Text = CType(sender, Button).Text
            lblSettings.Text = StrKey
            LstContextMenu.Tag = Location
            LstContextMenu.Items.Clear()
            Dim RegKey As RegistryKey = OpenFullKey(StrKey, False)
            If RegKey Is Nothing Then Exit Sub
            For Each strSubkey As String In RegKey.GetSubKeyNames
                LstContextMenu.Items.Add(strSubkey)
            Next
            RegKey.Close()
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' With no saved tweak list this opens My Tweaker to define the slots named in
    ''' TxtMyTweaker1-6. Otherwise it applies every slot whose box was clicked (Tag "1"): a ticked
    ''' box writes the slot's checked value, an unticked one deletes it or writes its unchecked
    ''' value, as saved by MyTweaker. The list is then reloaded.
    ''' </summary>
    Private Sub BtnMyTweaker_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMyTweaker.Click
        Const MyTweakerKey As String = "HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinBubbles\MyTweaker"
        Dim Boxes() As CheckBox = {ChkMyTweaker1, ChkMyTweaker2, ChkMyTweaker3, ChkMyTweaker4, ChkMyTweaker5, ChkMyTweaker6}
        Try
            If My.Computer.Registry.GetValue(MyTweakerKey, "Opt1", Nothing) Is Nothing Then
                Dim Names() As TextBox = {TxtMyTweaker1, TxtMyTweaker2, TxtMyTweaker3, TxtMyTweaker4, TxtMyTweaker5, TxtMyTweaker6}
                MyTweaker.CBOption.Items.Clear()
                For Each Txt As TextBox In Names
                    If Trim(Txt.Text) <> "" Then MyTweaker.CBOption.Items.Add(Trim(Txt.Text))
                Next
                If MyTweaker.CBOption.Items.Count = 0 Then Exit Sub
                MyTweaker.CBOption.SelectedIndex = 0
                MyTweaker.Visible = False
                MyTweaker.Show(Me)
                Exit Sub
            End If
            For i As Integer = 1 To 6
                If Boxes(i - 1).Tag = "1" AndAlso My.Computer.Registry.GetValue(MyTweakerKey, "RegKey" & i, Nothing) IsNot Nothing Then
                    Dim Suffix As String = If(Boxes(i - 1).Checked, "", "b")
                    Dim MySubKey As String = My.Computer.Registry.GetValue(MyTweakerKey, "RegKey" & Suffix & i, Nothing)
                    Dim MyValueName As String = My.Computer.Registry.GetValue(MyTweakerKey, "Data" & Suffix & i, Nothing)
                    Dim MyValueData As String = My.Computer.Registry.GetValue(MyTweakerKey, "DataValue" & Suffix & i, Nothing)
                    If MyValueName = "(Default)" Then MyValueName = Nothing
                    If Not Boxes(i - 1).Checked And My.Computer.Registry.GetValue(MyTweakerKey, "Unchecked" & i, Nothing) = "delete" Then
                        MyValueName = My.Computer.Registry.GetValue(MyTweakerKey, "Data" & i, Nothing)
                        SetOrDelete(My.Computer.Registry.GetValue(MyTweakerKey, "RegKey" & i, Nothing), If(MyValueName = "(Default)", Nothing, MyValueName), Nothing)
                    ElseIf My.Computer.Registry.GetValue(MyTweakerKey, "ValueType" & Suffix & i, Nothing) = "DWORD" Then
                        My.Computer.Registry.SetValue(MySubKey, MyValueName, CInt(Val(MyValueData)), RegistryValueKind.DWord)
                    Else
                        My.Computer.Registry.SetValue(MySubKey, MyValueName, MyValueData, RegistryValueKind.String)
                    End If
                End If
            Next
            LoadMyTweaker()
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Re-encodes the JPEG source at a lower quality, scaled by its length in bytes, into
    ''' …\Globalization\MCT\logonbackgrounds\outName.jpg under the Windows folder. CheckAndResizeAgain
    ''' calls it until the file is small enough. Every caller passes mode 0, a plain JPEG.
    ''' </summary>
    Private Sub ConvertImages(ByVal outName As String, ByVal source As String, ByVal length As Long, ByVal mode As Integer)
        Try
            Dim Target As String = Mid(Environment.GetFolderPath(Environment.SpecialFolder.System), 1, InStr(Environment.GetFolderPath(Environment.SpecialFolder.System), "\system", CompareMethod.Text)) & "Globalization\MCT\logonbackgrounds\" & outName & ".jpg"
            Dim Quality As New EncoderParameters(1)
            Quality.Param(0) = New EncoderParameter(Encoder.Quality, CLng(Math.Max(5, Math.Min(75, 249000L * 75 \ Math.Max(length, 1)))))
            Dim Jpeg As ImageCodecInfo = Array.Find(ImageCodecInfo.GetImageEncoders, Function(c) c.FormatID = ImageFormat.Jpeg.Guid)
            Using Input As New FileStream(source, FileMode.Open, FileAccess.Read), Picture As Image = Image.FromStream(Input), Output As New FileStream(Target, FileMode.Create)
                Picture.Save(Output, Jpeg, Quality)
            End Using
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Numbers the folder's .jpg files with imgcc. Mode 0 only counts them; mode 1 gives each the
    ''' next number as a logon background, converted small enough as BtnChangeBackground_Click does.
    ''' </summary>
    Private Sub JpegFiles(ByVal folder As String, ByVal mode As Integer)
        If Not Directory.Exists(folder) Then Exit Sub
        For Each JpegFile As String In Directory.GetFiles(folder, "*.jpg")
            imgcc += 1
            If mode = 1 Then
                ConvertImages(imgcc, JpegFile, New FileInfo(JpegFile).Length, 0)
                CheckAndResizeAgain(imgcc.ToString)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Asks Windows System Restore (WMI root\default SystemRestore) for a restore point with this
    ''' description. Failures are reported in a message box.
    ''' </summary>
    Private Function CreateRestorePoint(ByVal description As String) As Boolean
        Try
            Dim SystemRestore As New ManagementClass("\\.\root\default", "SystemRestore", New ObjectGetOptions())
            Dim InParams As ManagementBaseObject = SystemRestore.GetMethodParameters("CreateRestorePoint")
            InParams("Description") = description
            ' 0 is APPLICATION_INSTALL, 100 BEGIN_SYSTEM_CHANGE.
            InParams("RestorePointType") = 0
            InParams("EventType") = 100
            Dim OutParams As ManagementBaseObject = SystemRestore.InvokeMethod("CreateRestorePoint", InParams, Nothing)
            Return CInt(OutParams("ReturnValue")) = 0
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinBubble", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
End Class
