' Finds a set of helper executables for the form and keeps a machine-wide registry value pointing
' at them. FindWinFlog first checks the program's own Addons folder. If that set is incomplete, it
' falls back to the folder named in the registry and copies files from there into Addons. After a
' complete local set or a copy, the registry value names the local WinFlogTurnOff.exe.
Imports System
Imports mshtml
Imports System.Management
Imports System.Net.Mail
Imports System.IO
Imports System.Security.Cryptography
Imports System.DirectoryServices
Imports System.Media
Imports System.Security.AccessControl
Imports Microsoft.Win32

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Windows form check and load"



    Public Function FindWinFlog() As Boolean


        ' RegPath is the stored full path of WinFlogTurnOff.exe, read before this call writes
        ' anything.
        Dim RegPath As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinFlog", "sPath", Nothing)

        ' The result is True only when all four executables exist under Addons; the registry value
        ' is then refreshed and the fallback is skipped.
        If File.Exists(AppDomain.CurrentDomain.BaseDirectory & "Addons\WinFlog.exe") = True Then
            If File.Exists(AppDomain.CurrentDomain.BaseDirectory & "Addons\ControlCD.exe") = True Then
                If File.Exists(AppDomain.CurrentDomain.BaseDirectory & "Addons\WinFlogmiddlemouse.exe") = True Then
                    If File.Exists(AppDomain.CurrentDomain.BaseDirectory & "Addons\WinFlogTurnOff.exe") = True Then
                        FindWinFlog = True
                        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinFlog", "sPath", AppDomain.CurrentDomain.BaseDirectory & "Addons\WinFlogTurnOff.exe", RegistryValueKind.String)

                        GoTo line2
                    End If
                End If
            End If
        End If

        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinFlog", "sPath", Nothing) Is Nothing Then
            Return False
        Else
            ' Dir returns an empty string when the stored file no longer exists, so a stale
            ' registry entry yields False.
            If Dir(RegPath) = "" Then Return False

            If Not My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinFlog", "sPath", Nothing) Is Nothing Then

                If Not File.Exists(AppDomain.CurrentDomain.BaseDirectory & "Addons\WinFlog.exe") Then
                    ' Removing the last 18 characters drops the name WinFlogTurnOff.exe and leaves
                    ' its folder: D:\X\WinFlogTurnOff.exe (23 characters) becomes D:\X\ (5).
                    If Not File.Exists(Mid(RegPath, 1, Len(RegPath) - 18) & "WinFlog.exe") Then Return False
                    Directory.CreateDirectory(AppDomain.CurrentDomain.BaseDirectory & "Addons")
                    FileCopy(Mid(RegPath, 1, Len(RegPath) - 18) & "WinFlog.exe", AppDomain.CurrentDomain.BaseDirectory & "Addons\WinFlog.exe")
                    FileCopy(Mid(RegPath, 1, Len(RegPath) - 18) & "WinFlogTurnOff.exe", AppDomain.CurrentDomain.BaseDirectory & "Addons\WinFlogTurnOff.exe")
                    FindWinFlog = True
                    If File.Exists(Mid(RegPath, 1, Len(RegPath) - 18) & "ControlCD.exe") = True Then
                        FileCopy(Mid(RegPath, 1, Len(RegPath) - 18) & "ControlCD.exe", AppDomain.CurrentDomain.BaseDirectory & "Addons\ControlCD.exe")
                        ' The result is already True once the two required programs are copied;
                        ' copying ControlCD.exe or WinFlogmiddlemouse.exe keeps it True.
                        FindWinFlog = True
                    End If
                    If File.Exists(Mid(RegPath, 1, Len(RegPath) - 18) & "WinFlogmiddlemouse.exe") = True Then
                        FileCopy(Mid(RegPath, 1, Len(RegPath) - 18) & "WinFlogmiddlemouse.exe", AppDomain.CurrentDomain.BaseDirectory & "Addons\WinFlogmiddlemouse.exe")
                        FindWinFlog = True
                    End If
                    ' Points the registry at the local copy so the next call can succeed from
                    ' Addons alone.
                    My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinFlog", "sPath", AppDomain.CurrentDomain.BaseDirectory & "Addons\WinFlogTurnOff.exe", RegistryValueKind.String)
                Else
                    ' When WinFlog.exe exists locally but the full set does not, the result is
                    ' True without copying or writing the registry.
                    FindWinFlog = True
                End If
            Else
                Return False
            End If


        End If
' Jump target for the complete local set, whose result was already set to True.
line2:

    End Function
#End Region

End Class
