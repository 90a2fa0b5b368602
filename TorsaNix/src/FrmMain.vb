Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Form References
    Dim ppbar As New frmProgressbar

    'Backup, LogOff, and Reboot Triggers
    Dim Reboot As Boolean = False
    ''' <summary>
    ''' Starts False, so no log-off is pending until code in the class sets it.
    ''' </summary>
    Dim LogOff As Boolean = False
    Dim BackupTrigger As Boolean = False

    'Backup/Restore stuff
    Dim OpenWith(16) As String

    'Auto
    Dim x As Integer = 0

    'A little color just to make things appear better :-)
    Private clr As New ColorDialog

    ''' <summary>
    ''' VB runs the field initializers above before this body, so ppbar and clr already exist when
    ''' the designer controls are built.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose, not during finalization, and
            ' only if the designer created the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form is still disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
