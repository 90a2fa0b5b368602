''' <summary>
''' The plainest progress window: a marquee bar FrmMain can show while it works.
''' </summary>
Public Class frmProgressbar
    Inherits System.Windows.Forms.Form

    Friend WithEvents ProgressBar1 As New ProgressBar With {.Dock = DockStyle.Fill, .Style = ProgressBarStyle.Marquee}

    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(300, 24)
        Me.Controls.Add(ProgressBar1)
    End Sub
End Class
