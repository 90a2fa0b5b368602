<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserAccounts
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LstUsers = New System.Windows.Forms.ListBox
        Me.BtnManage = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LstUsers
        '
        Me.LstUsers.FormattingEnabled = True
        Me.LstUsers.Location = New System.Drawing.Point(12, 12)
        Me.LstUsers.Name = "LstUsers"
        Me.LstUsers.Size = New System.Drawing.Size(260, 147)
        Me.LstUsers.TabIndex = 0
        '
        'BtnManage
        '
        Me.BtnManage.Location = New System.Drawing.Point(12, 168)
        Me.BtnManage.Name = "BtnManage"
        Me.BtnManage.Size = New System.Drawing.Size(260, 26)
        Me.BtnManage.TabIndex = 1
        Me.BtnManage.Text = "Manage User Accounts"
        Me.BtnManage.UseVisualStyleBackColor = True
        '
        'frmUserAccounts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(284, 206)
        Me.Controls.Add(Me.BtnManage)
        Me.Controls.Add(Me.LstUsers)
        Me.Name = "frmUserAccounts"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Windows User Account"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LstUsers As System.Windows.Forms.ListBox
    Friend WithEvents BtnManage As System.Windows.Forms.Button
End Class
