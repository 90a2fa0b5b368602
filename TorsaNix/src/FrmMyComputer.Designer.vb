<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMyComputer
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
        Me.TabControl18 = New System.Windows.Forms.TabControl
        Me.TabPage18 = New System.Windows.Forms.TabPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.RbFolder = New System.Windows.Forms.RadioButton
        Me.ChkAllUsers = New System.Windows.Forms.CheckBox
        Me.RbFile = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RbControlPanel = New System.Windows.Forms.RadioButton
        Me.RbComputer = New System.Windows.Forms.RadioButton
        Me.RbDesktop = New System.Windows.Forms.RadioButton
        Me.TxtIcon = New System.Windows.Forms.TextBox
        Me.BtnNew = New System.Windows.Forms.Button
        Me.BtnSet = New System.Windows.Forms.Button
        Me.BtnBrowse2 = New System.Windows.Forms.Button
        Me.BtnBrowse1 = New System.Windows.Forms.Button
        Me.TxtToolTip = New System.Windows.Forms.TextBox
        Me.TxtName = New System.Windows.Forms.TextBox
        Me.TxtFileFolder = New System.Windows.Forms.TextBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Button14 = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ChkAdminTools = New System.Windows.Forms.CheckBox
        Me.ChkNetworkIcon = New System.Windows.Forms.CheckBox
        Me.ChkWinbubble = New System.Windows.Forms.CheckBox
        Me.ChkMySharingFolder = New System.Windows.Forms.CheckBox
        Me.ChkIE = New System.Windows.Forms.CheckBox
        Me.ChkAddCPMyComp = New System.Windows.Forms.CheckBox
        Me.LstList = New System.Windows.Forms.ListBox
        Me.BtnRemove = New System.Windows.Forms.Button
        Me.TabControl18.SuspendLayout()
        Me.TabPage18.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl18
        '
        Me.TabControl18.Controls.Add(Me.TabPage18)
        Me.TabControl18.Location = New System.Drawing.Point(12, 12)
        Me.TabControl18.Name = "TabControl18"
        Me.TabControl18.SelectedIndex = 0
        Me.TabControl18.Size = New System.Drawing.Size(589, 280)
        Me.TabControl18.TabIndex = 1
        '
        'TabPage18
        '
        Me.TabPage18.Controls.Add(Me.Panel2)
        Me.TabPage18.Controls.Add(Me.Button14)
        Me.TabPage18.Controls.Add(Me.Panel1)
        Me.TabPage18.Location = New System.Drawing.Point(4, 22)
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage18.Size = New System.Drawing.Size(581, 254)
        Me.TabPage18.TabIndex = 0
        Me.TabPage18.Text = "Add Shortcuts of File and Folders to My Computer and Control Panel"
        Me.TabPage18.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.RbFolder)
        Me.Panel2.Controls.Add(Me.ChkAllUsers)
        Me.Panel2.Controls.Add(Me.RbFile)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.TxtIcon)
        Me.Panel2.Controls.Add(Me.BtnNew)
        Me.Panel2.Controls.Add(Me.BtnSet)
        Me.Panel2.Controls.Add(Me.BtnBrowse2)
        Me.Panel2.Controls.Add(Me.BtnBrowse1)
        Me.Panel2.Controls.Add(Me.TxtToolTip)
        Me.Panel2.Controls.Add(Me.TxtName)
        Me.Panel2.Controls.Add(Me.TxtFileFolder)
        Me.Panel2.Controls.Add(Me.Label74)
        Me.Panel2.Controls.Add(Me.Label73)
        Me.Panel2.Controls.Add(Me.Label72)
        Me.Panel2.Controls.Add(Me.Label71)
        Me.Panel2.Location = New System.Drawing.Point(18, 52)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(400, 190)
        Me.Panel2.TabIndex = 2
        '
        'RbFolder
        '
        Me.RbFolder.AutoSize = True
        Me.RbFolder.Location = New System.Drawing.Point(116, 120)
        Me.RbFolder.Name = "RbFolder"
        Me.RbFolder.Size = New System.Drawing.Size(54, 17)
        Me.RbFolder.TabIndex = 11
        Me.RbFolder.TabStop = True
        Me.RbFolder.Text = "Folder"
        Me.RbFolder.UseVisualStyleBackColor = True
        '
        'ChkAllUsers
        '
        Me.ChkAllUsers.AutoSize = True
        Me.ChkAllUsers.Location = New System.Drawing.Point(318, 125)
        Me.ChkAllUsers.Name = "ChkAllUsers"
        Me.ChkAllUsers.Size = New System.Drawing.Size(160, 30)
        Me.ChkAllUsers.TabIndex = 1
        Me.ChkAllUsers.Text = "All Users (Checked)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Current User (Unchecked)"
        Me.ChkAllUsers.UseVisualStyleBackColor = True
        '
        'RbFile
        '
        Me.RbFile.AutoSize = True
        Me.RbFile.Location = New System.Drawing.Point(69, 120)
        Me.RbFile.Name = "RbFile"
        Me.RbFile.Size = New System.Drawing.Size(41, 17)
        Me.RbFile.TabIndex = 10
        Me.RbFile.TabStop = True
        Me.RbFile.Text = "File"
        Me.RbFile.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RbControlPanel)
        Me.GroupBox1.Controls.Add(Me.RbComputer)
        Me.GroupBox1.Controls.Add(Me.RbDesktop)
        Me.GroupBox1.Location = New System.Drawing.Point(209, 120)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(103, 66)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'RbControlPanel
        '
        Me.RbControlPanel.AutoSize = True
        Me.RbControlPanel.Location = New System.Drawing.Point(6, 29)
        Me.RbControlPanel.Name = "RbControlPanel"
        Me.RbControlPanel.Size = New System.Drawing.Size(88, 17)
        Me.RbControlPanel.TabIndex = 1
        Me.RbControlPanel.TabStop = True
        Me.RbControlPanel.Text = "Control Panel"
        Me.RbControlPanel.UseVisualStyleBackColor = True
        '
        'RbComputer
        '
        Me.RbComputer.AutoSize = True
        Me.RbComputer.Location = New System.Drawing.Point(6, 11)
        Me.RbComputer.Name = "RbComputer"
        Me.RbComputer.Size = New System.Drawing.Size(70, 17)
        Me.RbComputer.TabIndex = 0
        Me.RbComputer.TabStop = True
        Me.RbComputer.Text = "Computer"
        Me.RbComputer.UseVisualStyleBackColor = True
        '
        'RbDesktop
        '
        Me.RbDesktop.AutoSize = True
        Me.RbDesktop.Location = New System.Drawing.Point(6, 46)
        Me.RbDesktop.Name = "RbDesktop"
        Me.RbDesktop.Size = New System.Drawing.Size(65, 17)
        Me.RbDesktop.TabIndex = 2
        Me.RbDesktop.TabStop = True
        Me.RbDesktop.Text = "Desktop"
        Me.RbDesktop.UseVisualStyleBackColor = True
        '
        'TxtIcon
        '
        Me.TxtIcon.Location = New System.Drawing.Point(68, 68)
        Me.TxtIcon.Name = "TxtIcon"
        Me.TxtIcon.Size = New System.Drawing.Size(244, 20)
        Me.TxtIcon.TabIndex = 7
        '
        'BtnNew
        '
        Me.BtnNew.Location = New System.Drawing.Point(138, 143)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(65, 24)
        Me.BtnNew.TabIndex = 14
        Me.BtnNew.Text = "New"
        Me.BtnNew.UseVisualStyleBackColor = True
        '
        'BtnSet
        '
        Me.BtnSet.Location = New System.Drawing.Point(67, 143)
        Me.BtnSet.Name = "BtnSet"
        Me.BtnSet.Size = New System.Drawing.Size(65, 24)
        Me.BtnSet.TabIndex = 12
        Me.BtnSet.Text = "Set"
        Me.BtnSet.UseVisualStyleBackColor = True
        '
        'BtnBrowse2
        '
        Me.BtnBrowse2.Location = New System.Drawing.Point(318, 66)
        Me.BtnBrowse2.Name = "BtnBrowse2"
        Me.BtnBrowse2.Size = New System.Drawing.Size(63, 22)
        Me.BtnBrowse2.TabIndex = 8
        Me.BtnBrowse2.Text = "Browse"
        Me.BtnBrowse2.UseVisualStyleBackColor = True
        '
        'BtnBrowse1
        '
        Me.BtnBrowse1.Location = New System.Drawing.Point(318, 41)
        Me.BtnBrowse1.Name = "BtnBrowse1"
        Me.BtnBrowse1.Size = New System.Drawing.Size(63, 22)
        Me.BtnBrowse1.TabIndex = 6
        Me.BtnBrowse1.Text = "Browse"
        Me.BtnBrowse1.UseVisualStyleBackColor = True
        '
        'TxtToolTip
        '
        Me.TxtToolTip.Location = New System.Drawing.Point(68, 94)
        Me.TxtToolTip.Name = "TxtToolTip"
        Me.TxtToolTip.Size = New System.Drawing.Size(244, 20)
        Me.TxtToolTip.TabIndex = 9
        '
        'TxtName
        '
        Me.TxtName.Location = New System.Drawing.Point(67, 17)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(245, 20)
        Me.TxtName.TabIndex = 4
        '
        'TxtFileFolder
        '
        Me.TxtFileFolder.Location = New System.Drawing.Point(68, 43)
        Me.TxtFileFolder.Name = "TxtFileFolder"
        Me.TxtFileFolder.Size = New System.Drawing.Size(244, 20)
        Me.TxtFileFolder.TabIndex = 5
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(38, 73)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(28, 13)
        Me.Label74.TabIndex = 0
        Me.Label74.Text = "Icon"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(20, 97)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(46, 13)
        Me.Label73.TabIndex = 0
        Me.Label73.Text = "Tool Tip"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(31, 20)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(35, 13)
        Me.Label72.TabIndex = 0
        Me.Label72.Text = "Name"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(9, 46)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(57, 13)
        Me.Label71.TabIndex = 0
        Me.Label71.Text = "File/Folder"
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(462, 215)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(65, 24)
        Me.Button14.TabIndex = 4
        Me.Button14.Text = "Add"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.ChkAdminTools)
        Me.Panel1.Controls.Add(Me.ChkNetworkIcon)
        Me.Panel1.Controls.Add(Me.ChkWinbubble)
        Me.Panel1.Controls.Add(Me.ChkMySharingFolder)
        Me.Panel1.Controls.Add(Me.ChkIE)
        Me.Panel1.Controls.Add(Me.ChkAddCPMyComp)
        Me.Panel1.Location = New System.Drawing.Point(424, 52)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(138, 157)
        Me.Panel1.TabIndex = 3
        '
        'ChkAdminTools
        '
        Me.ChkAdminTools.AutoSize = True
        Me.ChkAdminTools.Location = New System.Drawing.Point(7, 10)
        Me.ChkAdminTools.Name = "ChkAdminTools"
        Me.ChkAdminTools.Size = New System.Drawing.Size(120, 17)
        Me.ChkAdminTools.TabIndex = 0
        Me.ChkAdminTools.Text = "Administrative Tools"
        Me.ChkAdminTools.UseVisualStyleBackColor = True
        '
        'ChkNetworkIcon
        '
        Me.ChkNetworkIcon.AutoSize = True
        Me.ChkNetworkIcon.Location = New System.Drawing.Point(7, 33)
        Me.ChkNetworkIcon.Name = "ChkNetworkIcon"
        Me.ChkNetworkIcon.Size = New System.Drawing.Size(94, 17)
        Me.ChkNetworkIcon.TabIndex = 1
        Me.ChkNetworkIcon.Text = "Folder Options"
        Me.ChkNetworkIcon.UseVisualStyleBackColor = True
        '
        'ChkWinbubble
        '
        Me.ChkWinbubble.AutoSize = True
        Me.ChkWinbubble.Location = New System.Drawing.Point(7, 125)
        Me.ChkWinbubble.Name = "ChkWinbubble"
        Me.ChkWinbubble.Size = New System.Drawing.Size(78, 17)
        Me.ChkWinbubble.TabIndex = 5
        Me.ChkWinbubble.Text = "WinBubble"
        Me.ChkWinbubble.UseVisualStyleBackColor = True
        '
        'ChkMySharingFolder
        '
        Me.ChkMySharingFolder.AutoSize = True
        Me.ChkMySharingFolder.Location = New System.Drawing.Point(7, 102)
        Me.ChkMySharingFolder.Name = "ChkMySharingFolder"
        Me.ChkMySharingFolder.Size = New System.Drawing.Size(111, 17)
        Me.ChkMySharingFolder.TabIndex = 4
        Me.ChkMySharingFolder.Text = "My Sharing Folder"
        Me.ChkMySharingFolder.UseVisualStyleBackColor = True
        '
        'ChkIE
        '
        Me.ChkIE.AutoSize = True
        Me.ChkIE.Location = New System.Drawing.Point(7, 79)
        Me.ChkIE.Name = "ChkIE"
        Me.ChkIE.Size = New System.Drawing.Size(103, 17)
        Me.ChkIE.TabIndex = 3
        Me.ChkIE.Text = "Internet Explorer"
        Me.ChkIE.UseVisualStyleBackColor = True
        '
        'ChkAddCPMyComp
        '
        Me.ChkAddCPMyComp.AutoSize = True
        Me.ChkAddCPMyComp.Location = New System.Drawing.Point(7, 56)
        Me.ChkAddCPMyComp.Name = "ChkAddCPMyComp"
        Me.ChkAddCPMyComp.Size = New System.Drawing.Size(89, 17)
        Me.ChkAddCPMyComp.TabIndex = 2
        Me.ChkAddCPMyComp.Text = "Control Panel"
        Me.ChkAddCPMyComp.UseVisualStyleBackColor = True
        '
        'LstList
        '
        Me.LstList.FormattingEnabled = True
        Me.LstList.Location = New System.Drawing.Point(13, 302)
        Me.LstList.MultiColumn = True
        Me.LstList.Name = "LstList"
        Me.LstList.Size = New System.Drawing.Size(485, 199)
        Me.LstList.TabIndex = 2
        '
        'BtnRemove
        '
        Me.BtnRemove.Location = New System.Drawing.Point(504, 302)
        Me.BtnRemove.Name = "BtnRemove"
        Me.BtnRemove.Size = New System.Drawing.Size(93, 26)
        Me.BtnRemove.TabIndex = 0
        Me.BtnRemove.Text = "Remove"
        Me.BtnRemove.UseVisualStyleBackColor = True
        '
        'FrmMyComputer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(613, 512)
        Me.Controls.Add(Me.BtnRemove)
        Me.Controls.Add(Me.LstList)
        Me.Controls.Add(Me.TabControl18)
        Me.Name = "FrmMyComputer"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Add My Shortcut"
        Me.TabControl18.ResumeLayout(False)
        Me.TabPage18.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl18 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage18 As System.Windows.Forms.TabPage
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents RbFolder As System.Windows.Forms.RadioButton
    Friend WithEvents RbFile As System.Windows.Forms.RadioButton
    Friend WithEvents TxtIcon As System.Windows.Forms.TextBox
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnSet As System.Windows.Forms.Button
    Friend WithEvents BtnBrowse2 As System.Windows.Forms.Button
    Friend WithEvents BtnBrowse1 As System.Windows.Forms.Button
    Friend WithEvents TxtToolTip As System.Windows.Forms.TextBox
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents TxtFileFolder As System.Windows.Forms.TextBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents ChkAllUsers As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RbControlPanel As System.Windows.Forms.RadioButton
    Friend WithEvents RbComputer As System.Windows.Forms.RadioButton
    Friend WithEvents RbDesktop As System.Windows.Forms.RadioButton
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ChkAdminTools As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNetworkIcon As System.Windows.Forms.CheckBox
    Friend WithEvents ChkWinbubble As System.Windows.Forms.CheckBox
    Friend WithEvents ChkMySharingFolder As System.Windows.Forms.CheckBox
    Friend WithEvents ChkIE As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAddCPMyComp As System.Windows.Forms.CheckBox
    Friend WithEvents LstList As System.Windows.Forms.ListBox
    Friend WithEvents BtnRemove As System.Windows.Forms.Button
End Class
