' STAND-IN, not the program's own code: shell32, kernel32, gdi32, user32 and wininet don't exist off
' Windows, so the build takes this module instead of src/NativeMethods.vb there. Same names and
' signatures; the work is done in managed code where it can be (icons, drive types, network
' state); the screen-copy calls are a plain stand-in that yields a blank picture of screen size,
' and the Recycle Bin icon refresh does nothing.
Imports System.IO
Imports System.Runtime.InteropServices

Module NativeMethods
    ' The callers keep handles in Integers, as on Windows. Mono's icon and bitmap handles are
    ' pointers above 2 GB, so each is copied into a page mapped below 2 GB (MAP_32BIT).
    <DllImport("libc")> Private Function mmap(ByVal addr As IntPtr, ByVal length As UIntPtr, ByVal prot As Integer, ByVal flags As Integer, ByVal fd As Integer, ByVal offset As IntPtr) As IntPtr
    End Function
    <DllImport("libc")> Private Function munmap(ByVal addr As IntPtr, ByVal length As UIntPtr) As Integer
    End Function
    Private ReadOnly KeepAlive As New Dictionary(Of IntPtr, Object)

    Private Function LowHandle(ByVal handle As IntPtr, ByVal owner As Object) As IntPtr
        Dim low As IntPtr = mmap(IntPtr.Zero, New UIntPtr(4096UI), 3, &H22 Or &H40, -1, IntPtr.Zero)
        Dim buffer(511) As Byte
        Marshal.Copy(handle, buffer, 0, buffer.Length)
        Marshal.Copy(buffer, 0, low, buffer.Length)
        KeepAlive.Add(low, owner)
        Return low
    End Function

    ''' <summary>The icon of an .ico file, or of any other file that exists; 0 as the real call returns when there is none.</summary>
    Public Function ExtractIcon(ByVal hInstance As IntPtr, ByVal lpszExeFileName As String, ByVal nIconIndex As Integer) As IntPtr
        If String.IsNullOrEmpty(lpszExeFileName) Then Return IntPtr.Zero
        Dim path As String = Environment.ExpandEnvironmentVariables(lpszExeFileName)
        If Not File.Exists(path) Then path = path.Replace("\", "/")
        If Not File.Exists(path) Then Return IntPtr.Zero
        Try
            Dim icon As Icon = If(path.ToLower.EndsWith(".ico"), New Icon(path), Icon.ExtractAssociatedIcon(path))
            Return LowHandle(icon.Handle, icon)
        Catch ex As Exception
            Return IntPtr.Zero
        End Try
    End Function

    ''' <summary>Frees an icon that ExtractIcon gave; False, as the real call returns, for any other handle.</summary>
    Public Function DestroyIcon(ByVal hIcon As IntPtr) As Boolean
        Dim owner As Object = Nothing
        If Not KeepAlive.TryGetValue(hIcon, owner) OrElse Not TypeOf owner Is Icon Then Return False
        KeepAlive.Remove(hIcon)
        DirectCast(owner, Icon).Dispose()
        munmap(hIcon, New UIntPtr(4096UI))
        Return True
    End Function

    ''' <summary>Win32 numbering: 1 no such root, 2 removable, 3 fixed, 4 network, 5 CD-ROM, 6 RAM disk.</summary>
    Public Function GetDriveType(ByVal nDrive As String) As Integer
        Try
            Dim drive As New DriveInfo(nDrive)
            If Not drive.RootDirectory.Exists Then Return 1
            Select Case drive.DriveType
                Case DriveType.Removable : Return 2
                Case DriveType.Fixed : Return 3
                Case DriveType.Network : Return 4
                Case DriveType.CDRom : Return 5
                Case DriveType.Ram : Return 6
            End Select
            Return 0
        Catch ex As Exception
            Return 1
        End Try
    End Function

    Public Function CreateDC(ByVal lpDriverName As String, ByVal lpDeviceName As String, ByVal lpOutput As String, ByVal lpInitData As String) As Integer
        Return 0
    End Function

    Public Function CreateCompatibleDC(ByVal hdc As Integer) As Integer
        Return 0
    End Function

    ''' <summary>8 and 10 (HORZRES, VERTRES): the primary screen's size.</summary>
    Public Function GetDeviceCaps(ByVal hdc As Integer, ByVal nIndex As Integer) As Integer
        If nIndex = 8 Then Return Screen.PrimaryScreen.Bounds.Width
        If nIndex = 10 Then Return Screen.PrimaryScreen.Bounds.Height
        Return 0
    End Function

    ''' <summary>A blank bitmap of that size.</summary>
    Public Function CreateCompatibleBitmap(ByVal hdc As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer) As Integer
        Dim picture As New Bitmap(Math.Max(nWidth, 1), Math.Max(nHeight, 1))
        Return LowHandle(picture.GetHbitmap(), picture).ToInt32
    End Function

    Public Function SelectObject(ByVal hdc As Integer, ByVal hObject As Integer) As Integer
        Return hObject
    End Function

    Public Function BitBlt(ByVal hDestDC As Integer, ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hSrcDC As Integer, ByVal xSrc As Integer, ByVal ySrc As Integer, ByVal dwRop As Integer) As Integer
        Return 0
    End Function

    Public Function DeleteDC(ByVal hdc As Integer) As Integer
        Return 1
    End Function

    Public Function DeleteObject(ByVal hObject As Integer) As Integer
        Return 1
    End Function

    ''' <summary>There is no shell Recycle Bin icon to refresh off Windows: nothing to do; 0 (S_OK) as the real call returns.</summary>
    Public Function SHUpdateRecycleBinIcon() As Long
        Return 0
    End Function

    ''' <summary>Connected through the LAN (flag 2) when a network interface other than loopback is up.</summary>
    Public Function InternetGetConnectedState(ByRef lpdwFlags As Integer, ByVal dwReserved As Integer) As Boolean
        For Each nic As System.Net.NetworkInformation.NetworkInterface In System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
            If nic.OperationalStatus = System.Net.NetworkInformation.OperationalStatus.Up AndAlso nic.NetworkInterfaceType <> System.Net.NetworkInformation.NetworkInterfaceType.Loopback Then
                lpdwFlags = 2
                Return True
            End If
        Next
        lpdwFlags = 32
        Return False
    End Function
End Module
