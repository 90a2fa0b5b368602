Imports System.Management
Imports Microsoft.Win32
Imports System.Threading.Thread
Imports System.Management.ManagementObjectSearcher
Imports System.Management.ManagementBaseObject
Partial Public Class FrmMain

#Region "                --------------Variables & Imports--------------       "
#End Region

    Inherits System.Windows.Forms.Form

End Class
