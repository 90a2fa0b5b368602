<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGuid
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
        Me.TxtGUID = New System.Windows.Forms.TextBox
        Me.BtnGUID = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'TxtGUID
        '
        Me.TxtGUID.Location = New System.Drawing.Point(30, 24)
        Me.TxtGUID.Name = "TxtGUID"
        Me.TxtGUID.Size = New System.Drawing.Size(228, 20)
        Me.TxtGUID.TabIndex = 6
        '
        'BtnGUID
        '
        Me.BtnGUID.Location = New System.Drawing.Point(272, 21)
        Me.BtnGUID.Name = "BtnGUID"
        Me.BtnGUID.Size = New System.Drawing.Size(65, 24)
        Me.BtnGUID.TabIndex = 5
        Me.BtnGUID.Text = "Generate"
        Me.BtnGUID.UseVisualStyleBackColor = True
        '
        'FrmGuid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 69)
        Me.Controls.Add(Me.TxtGUID)
        Me.Controls.Add(Me.BtnGUID)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmGuid"
        Me.Opacity = 0.95
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GUID Generator"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtGUID As System.Windows.Forms.TextBox
    Friend WithEvents BtnGUID As System.Windows.Forms.Button
End Class
