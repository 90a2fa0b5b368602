<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MyTweaker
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
        Me.TxtKey1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.CbSetRegHive1 = New System.Windows.Forms.ComboBox
        Me.TxtData1 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TxtValueData1 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.CbType1 = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TxtKey2 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.CbSetRegHive2 = New System.Windows.Forms.ComboBox
        Me.TxtData2 = New System.Windows.Forms.TextBox
        Me.TxtValueData2 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.CbType2 = New System.Windows.Forms.ComboBox
        Me.ChkUnchecked = New System.Windows.Forms.CheckBox
        Me.CBOption = New System.Windows.Forms.ComboBox
        Me.BtnSet = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtKey1
        '
        Me.TxtKey1.ForeColor = System.Drawing.Color.Navy
        Me.TxtKey1.Location = New System.Drawing.Point(14, 67)
        Me.TxtKey1.Multiline = True
        Me.TxtKey1.Name = "TxtKey1"
        Me.TxtKey1.Size = New System.Drawing.Size(273, 58)
        Me.TxtKey1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(11, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Checked Value"
        '
        'CbSetRegHive1
        '
        Me.CbSetRegHive1.FormattingEnabled = True
        Me.CbSetRegHive1.Items.AddRange(New Object() {"HKEY_CLASSES_ROOT", "HKEY_CURRENT_USER", "HKEY_LOCAL_MACHINE"})
        Me.CbSetRegHive1.Location = New System.Drawing.Point(13, 339)
        Me.CbSetRegHive1.Name = "CbSetRegHive1"
        Me.CbSetRegHive1.Size = New System.Drawing.Size(150, 21)
        Me.CbSetRegHive1.TabIndex = 2
        Me.CbSetRegHive1.Text = "HKEY_LOCAL_MACHINE"
        Me.CbSetRegHive1.Visible = False
        '
        'TxtData1
        '
        Me.TxtData1.Location = New System.Drawing.Point(293, 67)
        Me.TxtData1.Name = "TxtData1"
        Me.TxtData1.Size = New System.Drawing.Size(178, 20)
        Me.TxtData1.TabIndex = 2
        Me.TxtData1.Text = "(Default)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Registry Key Path"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(290, 53)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Value Name"
        '
        'TxtValueData1
        '
        Me.TxtValueData1.Location = New System.Drawing.Point(293, 105)
        Me.TxtValueData1.Name = "TxtValueData1"
        Me.TxtValueData1.Size = New System.Drawing.Size(178, 20)
        Me.TxtValueData1.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(290, 91)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Value Data"
        '
        'CbType1
        '
        Me.CbType1.FormattingEnabled = True
        Me.CbType1.Items.AddRange(New Object() {"DWORD", "STRING"})
        Me.CbType1.Location = New System.Drawing.Point(293, 25)
        Me.CbType1.Name = "CbType1"
        Me.CbType1.Size = New System.Drawing.Size(89, 21)
        Me.CbType1.TabIndex = 4
        Me.CbType1.Text = "DWORD"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(290, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Type"
        '
        'TxtKey2
        '
        Me.TxtKey2.Enabled = False
        Me.TxtKey2.ForeColor = System.Drawing.Color.Navy
        Me.TxtKey2.Location = New System.Drawing.Point(15, 63)
        Me.TxtKey2.Multiline = True
        Me.TxtKey2.Name = "TxtKey2"
        Me.TxtKey2.Size = New System.Drawing.Size(276, 58)
        Me.TxtKey2.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(10, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "UnChecked Value"
        '
        'CbSetRegHive2
        '
        Me.CbSetRegHive2.Enabled = False
        Me.CbSetRegHive2.FormattingEnabled = True
        Me.CbSetRegHive2.Items.AddRange(New Object() {"HKEY_CLASSES_ROOT", "HKEY_CURRENT_USER", "HKEY_LOCAL_MACHINE"})
        Me.CbSetRegHive2.Location = New System.Drawing.Point(165, 339)
        Me.CbSetRegHive2.Name = "CbSetRegHive2"
        Me.CbSetRegHive2.Size = New System.Drawing.Size(150, 21)
        Me.CbSetRegHive2.TabIndex = 2
        Me.CbSetRegHive2.Text = "HKEY_LOCAL_MACHINE"
        Me.CbSetRegHive2.Visible = False
        '
        'TxtData2
        '
        Me.TxtData2.Enabled = False
        Me.TxtData2.Location = New System.Drawing.Point(297, 63)
        Me.TxtData2.Name = "TxtData2"
        Me.TxtData2.Size = New System.Drawing.Size(175, 20)
        Me.TxtData2.TabIndex = 7
        Me.TxtData2.Text = "(Default)"
        '
        'TxtValueData2
        '
        Me.TxtValueData2.Enabled = False
        Me.TxtValueData2.Location = New System.Drawing.Point(297, 101)
        Me.TxtValueData2.Name = "TxtValueData2"
        Me.TxtValueData2.Size = New System.Drawing.Size(175, 20)
        Me.TxtValueData2.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(91, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Registry Key Path"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(294, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 13)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Value Name"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(297, 86)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 13)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Value Data"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(294, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(31, 13)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Type"
        '
        'CbType2
        '
        Me.CbType2.Enabled = False
        Me.CbType2.FormattingEnabled = True
        Me.CbType2.Items.AddRange(New Object() {"DWORD", "STRING"})
        Me.CbType2.Location = New System.Drawing.Point(297, 22)
        Me.CbType2.Name = "CbType2"
        Me.CbType2.Size = New System.Drawing.Size(86, 21)
        Me.CbType2.TabIndex = 9
        Me.CbType2.Text = "DWORD"
        '
        'ChkUnchecked
        '
        Me.ChkUnchecked.AutoSize = True
        Me.ChkUnchecked.Checked = True
        Me.ChkUnchecked.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkUnchecked.Location = New System.Drawing.Point(110, 8)
        Me.ChkUnchecked.Name = "ChkUnchecked"
        Me.ChkUnchecked.Size = New System.Drawing.Size(124, 17)
        Me.ChkUnchecked.TabIndex = 5
        Me.ChkUnchecked.Text = "Delete the Set Value"
        Me.ChkUnchecked.UseVisualStyleBackColor = True
        '
        'CBOption
        '
        Me.CBOption.FormattingEnabled = True
        Me.CBOption.Location = New System.Drawing.Point(231, 16)
        Me.CBOption.Name = "CBOption"
        Me.CBOption.Size = New System.Drawing.Size(269, 21)
        Me.CBOption.TabIndex = 0
        '
        'BtnSet
        '
        Me.BtnSet.Location = New System.Drawing.Point(412, 340)
        Me.BtnSet.Name = "BtnSet"
        Me.BtnSet.Size = New System.Drawing.Size(86, 23)
        Me.BtnSet.TabIndex = 10
        Me.BtnSet.Text = "Set"
        Me.BtnSet.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(91, 19)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(134, 13)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Customization and Tweaks"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.BtnSet)
        Me.Panel1.Controls.Add(Me.CBOption)
        Me.Panel1.Controls.Add(Me.CbSetRegHive2)
        Me.Panel1.Controls.Add(Me.CbSetRegHive1)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Location = New System.Drawing.Point(9, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(517, 376)
        Me.Panel1.TabIndex = 9
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.ChkUnchecked)
        Me.Panel3.Controls.Add(Me.CbType2)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.TxtValueData2)
        Me.Panel3.Controls.Add(Me.TxtData2)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.TxtKey2)
        Me.Panel3.Location = New System.Drawing.Point(12, 198)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(488, 136)
        Me.Panel3.TabIndex = 12
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.CbType1)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.TxtValueData1)
        Me.Panel2.Controls.Add(Me.TxtData1)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.TxtKey1)
        Me.Panel2.Location = New System.Drawing.Point(13, 46)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(487, 137)
        Me.Panel2.TabIndex = 11
        '
        'MyTweaker
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(533, 398)
        Me.Controls.Add(Me.Panel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MyTweaker"
        Me.ShowIcon = False
        Me.Text = "MyTweaker"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TxtKey1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CbSetRegHive1 As System.Windows.Forms.ComboBox
    Friend WithEvents TxtData1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtValueData1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CbType1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtKey2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CbSetRegHive2 As System.Windows.Forms.ComboBox
    Friend WithEvents TxtData2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtValueData2 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CbType2 As System.Windows.Forms.ComboBox
    Friend WithEvents ChkUnchecked As System.Windows.Forms.CheckBox
    Friend WithEvents CBOption As System.Windows.Forms.ComboBox
    Friend WithEvents BtnSet As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
End Class
