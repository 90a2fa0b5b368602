<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmStartMenuShutdown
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.CbPowerButton = New System.Windows.Forms.ComboBox
        Me.BtnSet = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(137, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Start menu power button:"
        '
        'CbPowerButton
        '
        Me.CbPowerButton.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbPowerButton.FormattingEnabled = True
        Me.CbPowerButton.Items.AddRange(New Object() {"Shut down", "Restart", "Log off", "Switch user", "Lock", "Sleep", "Hibernate"})
        Me.CbPowerButton.Location = New System.Drawing.Point(15, 35)
        Me.CbPowerButton.Name = "CbPowerButton"
        Me.CbPowerButton.Size = New System.Drawing.Size(180, 21)
        Me.CbPowerButton.TabIndex = 1
        '
        'BtnSet
        '
        Me.BtnSet.Location = New System.Drawing.Point(201, 33)
        Me.BtnSet.Name = "BtnSet"
        Me.BtnSet.Size = New System.Drawing.Size(65, 24)
        Me.BtnSet.TabIndex = 2
        Me.BtnSet.Text = "Set"
        Me.BtnSet.UseVisualStyleBackColor = True
        '
        'FrmStartMenuShutdown
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(280, 72)
        Me.Controls.Add(Me.BtnSet)
        Me.Controls.Add(Me.CbPowerButton)
        Me.Controls.Add(Me.Label1)
        Me.Name = "FrmStartMenuShutdown"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Shutdown Button Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CbPowerButton As System.Windows.Forms.ComboBox
    Friend WithEvents BtnSet As System.Windows.Forms.Button
End Class
