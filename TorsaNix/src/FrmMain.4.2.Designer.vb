Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.ChkClearPageFile.TabIndex = 3
        Me.ChkClearPageFile.Text = "Do not Clear Pagefile at Shutdown: Speeds up Windows shutdown but unsecured data " & _
            "is retained "
        Me.ChkClearPageFile.UseVisualStyleBackColor = True
        '
        'ChkNTFS2
        '
        Me.ChkNTFS2.AutoSize = True
        Me.ChkNTFS2.ForeColor = System.Drawing.Color.Black
        Me.ChkNTFS2.Location = New System.Drawing.Point(17, 185)
        Me.ChkNTFS2.Name = "ChkNTFS2"
        Me.ChkNTFS2.Size = New System.Drawing.Size(431, 17)
        Me.ChkNTFS2.TabIndex = 4
        Me.ChkNTFS2.Text = "Increase NTFS Performance 2: Disable support for old MSDOS 8-Character Filenames"
        Me.ChkNTFS2.UseVisualStyleBackColor = True
        '
        'ChkIncreaseIEConn
        '
        Me.ChkIncreaseIEConn.AutoSize = True
        Me.ChkIncreaseIEConn.ForeColor = System.Drawing.Color.Black
        Me.ChkIncreaseIEConn.Location = New System.Drawing.Point(17, 139)
        Me.ChkIncreaseIEConn.Name = "ChkIncreaseIEConn"
        Me.ChkIncreaseIEConn.Size = New System.Drawing.Size(316, 17)
        Me.ChkIncreaseIEConn.TabIndex = 4
        Me.ChkIncreaseIEConn.Text = "Increase the bandwidth for network and internet connections "
        Me.ChkIncreaseIEConn.UseVisualStyleBackColor = True
        '
        'ChkDisableSidebar
        '
        Me.ChkDisableSidebar.AutoSize = True
        Me.ChkDisableSidebar.ForeColor = System.Drawing.Color.Black
        Me.ChkDisableSidebar.Location = New System.Drawing.Point(17, 208)
        Me.ChkDisableSidebar.Name = "ChkDisableSidebar"
        Me.ChkDisableSidebar.Size = New System.Drawing.Size(148, 17)
        Me.ChkDisableSidebar.TabIndex = 5
        Me.ChkDisableSidebar.Text = "Disable Windows SideBar"
        Me.ChkDisableSidebar.UseVisualStyleBackColor = True
        '
        'ChkTimeServices
        '
        Me.ChkTimeServices.AutoSize = True
        Me.ChkTimeServices.ForeColor = System.Drawing.Color.Black
        Me.ChkTimeServices.Location = New System.Drawing.Point(17, 80)
        Me.ChkTimeServices.Name = "ChkTimeServices"
        Me.ChkTimeServices.Size = New System.Drawing.Size(361, 17)
        Me.ChkTimeServices.TabIndex = 2
        Me.ChkTimeServices.Text = "Decrease Shutdown Time for Services: Speeds up Windows shutdown"
        Me.ChkTimeServices.UseVisualStyleBackColor = True
        '
        'TabMiscellaneous
        '
        Me.TabMiscellaneous.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabMiscellaneous.Controls.Add(Me.Panel4)
        Me.TabMiscellaneous.Controls.Add(Me.Panel3)
        Me.TabMiscellaneous.Controls.Add(Me.TxtLogonPrompt)
        Me.TabMiscellaneous.Controls.Add(Me.Label25)
        Me.TabMiscellaneous.Controls.Add(Me.Panel19)
        Me.TabMiscellaneous.Location = New System.Drawing.Point(4, 22)
        Me.TabMiscellaneous.Name = "TabMiscellaneous"
        Me.TabMiscellaneous.Size = New System.Drawing.Size(583, 595)
        Me.TabMiscellaneous.TabIndex = 7
        Me.TabMiscellaneous.Text = "Tools"
        Me.TabMiscellaneous.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.TxtCopyGuid)
        Me.Panel4.Controls.Add(Me.BtnRbDesktop)
        Me.Panel4.Controls.Add(Me.help8)
        Me.Panel4.Controls.Add(Me.lblGuid)
        Me.Panel4.Controls.Add(Me.BtnGUIDGen)
        Me.Panel4.Controls.Add(Me.Button15)
        Me.Panel4.Controls.Add(Me.Label81)
        Me.Panel4.Controls.Add(Me.RbFolder)
        Me.Panel4.Controls.Add(Me.RbFile)
        Me.Panel4.Controls.Add(Me.TxtIcon)
        Me.Panel4.Controls.Add(Me.BtnNew)
        Me.Panel4.Controls.Add(Me.BtnSet)
        Me.Panel4.Controls.Add(Me.BtnBrowse2)
        Me.Panel4.Controls.Add(Me.BtnBrowse1)
        Me.Panel4.Controls.Add(Me.TxtToolTip)
        Me.Panel4.Controls.Add(Me.TxtName)
        Me.Panel4.Controls.Add(Me.TxtFileFolder)
        Me.Panel4.Controls.Add(Me.Label77)
        Me.Panel4.Controls.Add(Me.Label78)
        Me.Panel4.Controls.Add(Me.Label79)
        Me.Panel4.Controls.Add(Me.Label80)
        Me.Panel4.Controls.Add(Me.GroupBox4)
        Me.Panel4.Location = New System.Drawing.Point(35, 288)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(518, 155)
        Me.Panel4.TabIndex = 38
        '
        'TxtCopyGuid
        '
        Me.TxtCopyGuid.Location = New System.Drawing.Point(76, 129)
        Me.TxtCopyGuid.Name = "TxtCopyGuid"
        Me.TxtCopyGuid.Size = New System.Drawing.Size(72, 20)
        Me.TxtCopyGuid.TabIndex = 36
        Me.TxtCopyGuid.Visible = False
        '
        'BtnRbDesktop
        '
        Me.BtnRbDesktop.Location = New System.Drawing.Point(485, 154)
        Me.BtnRbDesktop.Name = "BtnRbDesktop"
        Me.BtnRbDesktop.Size = New System.Drawing.Size(29, 23)
        Me.BtnRbDesktop.TabIndex = 19
        Me.BtnRbDesktop.Text = "&Desktop"
        Me.BtnRbDesktop.UseVisualStyleBackColor = True
        '
        'help8
        '
        Me.help8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.help8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.help8.Image = CType(resources.GetObject("help8.Image"), System.Drawing.Image)
        Me.help8.Location = New System.Drawing.Point(486, 3)
        Me.help8.Name = "help8"
        Me.help8.Size = New System.Drawing.Size(19, 19)
        Me.help8.TabIndex = 19
        Me.help8.TabStop = False
        Me.help8.Visible = False
        '
        'lblGuid
        '
        Me.lblGuid.AutoSize = True
        Me.lblGuid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGuid.Location = New System.Drawing.Point(66, 132)
        Me.lblGuid.Name = "lblGuid"
        Me.lblGuid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGuid.Size = New System.Drawing.Size(31, 15)
        Me.lblGuid.TabIndex = 18
        Me.lblGuid.Text = "Guid"
        Me.lblGuid.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnGUIDGen
        '
        Me.BtnGUIDGen.Location = New System.Drawing.Point(36, 135)
        Me.BtnGUIDGen.Name = "BtnGUIDGen"
        Me.BtnGUIDGen.Size = New System.Drawing.Size(17, 10)
        Me.BtnGUIDGen.TabIndex = 17
        Me.BtnGUIDGen.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.SystemColors.Control
        Me.Button15.Location = New System.Drawing.Point(338, 103)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(167, 26)
        Me.Button15.TabIndex = 16
        Me.Button15.Text = "Hide/Show Items"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label81.Location = New System.Drawing.Point(10, 6)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(184, 13)
        Me.Label81.TabIndex = 15
        Me.Label81.Text = "My Computer and Control Panel Items"
        '
        'RbFolder
        '
        Me.RbFolder.AutoSize = True
        Me.RbFolder.ForeColor = System.Drawing.Color.Blue
        Me.RbFolder.Location = New System.Drawing.Point(246, 109)
        Me.RbFolder.Name = "RbFolder"
        Me.RbFolder.Size = New System.Drawing.Size(54, 17)
        Me.RbFolder.TabIndex = 11
        Me.RbFolder.Text = "Folder"
        Me.RbFolder.UseVisualStyleBackColor = True
        '
        'RbFile
        '
        Me.RbFile.AutoSize = True
        Me.RbFile.Checked = True
        Me.RbFile.ForeColor = System.Drawing.Color.Blue
        Me.RbFile.Location = New System.Drawing.Point(204, 109)
        Me.RbFile.Name = "RbFile"
        Me.RbFile.Size = New System.Drawing.Size(41, 17)
        Me.RbFile.TabIndex = 10
        Me.RbFile.TabStop = True
        Me.RbFile.Text = "File"
        Me.RbFile.UseVisualStyleBackColor = True
        '
        'TxtIcon
        '
        Me.TxtIcon.Location = New System.Drawing.Point(204, 79)
        Me.TxtIcon.Name = "TxtIcon"
        Me.TxtIcon.Size = New System.Drawing.Size(91, 20)
        Me.TxtIcon.TabIndex = 7
        '
        'BtnNew
        '
        Me.BtnNew.BackColor = System.Drawing.SystemColors.Control
        Me.BtnNew.Location = New System.Drawing.Point(118, 105)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(47, 24)
        Me.BtnNew.TabIndex = 14
        Me.BtnNew.Text = "New"
        Me.BtnNew.UseVisualStyleBackColor = False
        '
        'BtnSet
        '
        Me.BtnSet.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSet.Location = New System.Drawing.Point(65, 105)
        Me.BtnSet.Name = "BtnSet"
        Me.BtnSet.Size = New System.Drawing.Size(47, 24)
        Me.BtnSet.TabIndex = 12
        Me.BtnSet.Text = "Set"
        Me.BtnSet.UseVisualStyleBackColor = False
        '
        'BtnBrowse2
        '
        Me.BtnBrowse2.BackColor = System.Drawing.SystemColors.Control
        Me.BtnBrowse2.Location = New System.Drawing.Point(301, 77)
        Me.BtnBrowse2.Name = "BtnBrowse2"
        Me.BtnBrowse2.Size = New System.Drawing.Size(25, 22)
        Me.BtnBrowse2.TabIndex = 8
        Me.BtnBrowse2.Text = "..."
        Me.BtnBrowse2.UseVisualStyleBackColor = False
        '
        'BtnBrowse1
        '
        Me.BtnBrowse1.BackColor = System.Drawing.SystemColors.Control
        Me.BtnBrowse1.Location = New System.Drawing.Point(301, 52)
        Me.BtnBrowse1.Name = "BtnBrowse1"
        Me.BtnBrowse1.Size = New System.Drawing.Size(25, 22)
        Me.BtnBrowse1.TabIndex = 6
        Me.BtnBrowse1.Text = "..."
        Me.BtnBrowse1.UseVisualStyleBackColor = False
        '
        'TxtToolTip
        '
        Me.TxtToolTip.Location = New System.Drawing.Point(65, 80)
        Me.TxtToolTip.Name = "TxtToolTip"
        Me.TxtToolTip.Size = New System.Drawing.Size(98, 20)
        Me.TxtToolTip.TabIndex = 9
        '
        'TxtName
        '
        Me.TxtName.Location = New System.Drawing.Point(65, 28)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(230, 20)
        Me.TxtName.TabIndex = 4
        '
        'TxtFileFolder
        '
        Me.TxtFileFolder.Location = New System.Drawing.Point(66, 54)
        Me.TxtFileFolder.Name = "TxtFileFolder"
        Me.TxtFileFolder.Size = New System.Drawing.Size(229, 20)
        Me.TxtFileFolder.TabIndex = 5
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(169, 82)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(28, 13)
        Me.Label77.TabIndex = 0
        Me.Label77.Text = "Icon"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(13, 83)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(46, 13)
        Me.Label78.TabIndex = 0
        Me.Label78.Text = "Tool Tip"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(29, 31)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(35, 13)
        Me.Label79.TabIndex = 0
        Me.Label79.Text = "Name"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(7, 57)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(57, 13)
        Me.Label80.TabIndex = 0
        Me.Label80.Text = "File/Folder"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RbDesktop)
        Me.GroupBox4.Controls.Add(Me.RbControlPanel)
        Me.GroupBox4.Controls.Add(Me.RbComputer)
        Me.GroupBox4.Controls.Add(Me.ChkUser)
        Me.GroupBox4.Location = New System.Drawing.Point(338, 18)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(167, 81)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Options"
        '
        'RbDesktop
        '
        Me.RbDesktop.AutoSize = True
        Me.RbDesktop.Location = New System.Drawing.Point(6, 58)
        Me.RbDesktop.Name = "RbDesktop"
        Me.RbDesktop.Size = New System.Drawing.Size(65, 17)
        Me.RbDesktop.TabIndex = 2
        Me.RbDesktop.TabStop = True
        Me.RbDesktop.Text = "Desktop"
        Me.RbDesktop.UseVisualStyleBackColor = True
        '
        'RbControlPanel
        '
        Me.RbControlPanel.AutoSize = True
        Me.RbControlPanel.Location = New System.Drawing.Point(6, 37)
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
        Me.RbComputer.Checked = True
        Me.RbComputer.Location = New System.Drawing.Point(6, 16)
        Me.RbComputer.Name = "RbComputer"
        Me.RbComputer.Size = New System.Drawing.Size(70, 17)
        Me.RbComputer.TabIndex = 0
        Me.RbComputer.TabStop = True
        Me.RbComputer.Text = "Computer"
        Me.RbComputer.UseVisualStyleBackColor = True
        '
        'ChkUser
        '
        Me.ChkUser.AutoSize = True
        Me.ChkUser.Checked = True
        Me.ChkUser.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkUser.Location = New System.Drawing.Point(6, 38)
        Me.ChkUser.Name = "ChkUser"
        Me.ChkUser.Size = New System.Drawing.Size(143, 30)
        Me.ChkUser.TabIndex = 1
        Me.ChkUser.Tag = "HKEY_CURRENT_USER"
        Me.ChkUser.Text = "Current User (checked)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "/ All Users " & _
            " (Unchecked)"
        Me.ChkUser.UseVisualStyleBackColor = True
        Me.ChkUser.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label76)
        Me.Panel3.Controls.Add(Me.LinkLabel12)
        Me.Panel3.Controls.Add(Me.Label70)
        Me.Panel3.Controls.Add(Me.LinkLabel3)
        Me.Panel3.Controls.Add(Me.BtnTweakReset)
        Me.Panel3.Controls.Add(Me.BtnMyTweaker)
        Me.Panel3.Controls.Add(Me.TxtMyTweaker6)
        Me.Panel3.Controls.Add(Me.TxtMyTweaker3)
        Me.Panel3.Controls.Add(Me.TxtMyTweaker5)
        Me.Panel3.Controls.Add(Me.TxtMyTweaker2)
        Me.Panel3.Controls.Add(Me.TxtMyTweaker4)
        Me.Panel3.Controls.Add(Me.TxtMyTweaker1)
        Me.Panel3.Controls.Add(Me.ChkMyTweaker6)
        Me.Panel3.Controls.Add(Me.ChkMyTweaker5)
        Me.Panel3.Controls.Add(Me.ChkMyTweaker3)
        Me.Panel3.Controls.Add(Me.ChkMyTweaker4)
        Me.Panel3.Controls.Add(Me.ChkMyTweaker1)
        Me.Panel3.Controls.Add(Me.ChkMyTweaker2)
        Me.Panel3.Location = New System.Drawing.Point(35, 450)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(518, 133)
        Me.Panel3.TabIndex = 0
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label76.Location = New System.Drawing.Point(16, 107)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(59, 13)
        Me.Label76.TabIndex = 67
        Me.Label76.Text = "Click Here:"
        '
        'LinkLabel12
        '
        Me.LinkLabel12.AutoSize = True
        Me.LinkLabel12.Location = New System.Drawing.Point(73, 107)
        Me.LinkLabel12.Name = "LinkLabel12"
        Me.LinkLabel12.Size = New System.Drawing.Size(149, 13)
        Me.LinkLabel12.TabIndex = 66
        Me.LinkLabel12.TabStop = True
        Me.LinkLabel12.Text = "Create your Own WinBubbles!"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label70.Location = New System.Drawing.Point(17, 8)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(90, 13)
        Me.Label70.TabIndex = 65
        Me.Label70.Text = "MyTweaker Tool:"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.ForeColor = System.Drawing.Color.Navy
        Me.LinkLabel3.LinkColor = System.Drawing.Color.MidnightBlue
        Me.LinkLabel3.Location = New System.Drawing.Point(160, 6)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(234, 13)
        Me.LinkLabel3.TabIndex = 2
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "How to Create my Own Tweaker using this tool?"
        '
        'BtnTweakReset
        '
        Me.BtnTweakReset.BackColor = System.Drawing.SystemColors.Control
        Me.BtnTweakReset.Location = New System.Drawing.Point(405, 101)
        Me.BtnTweakReset.Name = "BtnTweakReset"
        Me.BtnTweakReset.Size = New System.Drawing.Size(74, 26)
        Me.BtnTweakReset.TabIndex = 7
        Me.BtnTweakReset.Text = "Reset"
        Me.BtnTweakReset.UseVisualStyleBackColor = False
        '
        'BtnMyTweaker
        '
        Me.BtnMyTweaker.BackColor = System.Drawing.SystemColors.Control
        Me.BtnMyTweaker.Location = New System.Drawing.Point(264, 101)
        Me.BtnMyTweaker.Name = "BtnMyTweaker"
        Me.BtnMyTweaker.Size = New System.Drawing.Size(130, 26)
        Me.BtnMyTweaker.TabIndex = 6
        Me.BtnMyTweaker.Text = "Create my Tweaker"
        Me.BtnMyTweaker.UseVisualStyleBackColor = False
        '
        'TxtMyTweaker6
        '
        Me.TxtMyTweaker6.Enabled = False
        Me.TxtMyTweaker6.Location = New System.Drawing.Point(283, 74)
        Me.TxtMyTweaker6.Name = "TxtMyTweaker6"
        Me.TxtMyTweaker6.Size = New System.Drawing.Size(215, 20)
        Me.TxtMyTweaker6.TabIndex = 5
        '
        'TxtMyTweaker3
        '
        Me.TxtMyTweaker3.Enabled = False
        Me.TxtMyTweaker3.Location = New System.Drawing.Point(39, 74)
        Me.TxtMyTweaker3.Name = "TxtMyTweaker3"
        Me.TxtMyTweaker3.Size = New System.Drawing.Size(212, 20)
        Me.TxtMyTweaker3.TabIndex = 2
        '
        'TxtMyTweaker5
        '
        Me.TxtMyTweaker5.Enabled = False
        Me.TxtMyTweaker5.Location = New System.Drawing.Point(283, 52)
        Me.TxtMyTweaker5.Name = "TxtMyTweaker5"
        Me.TxtMyTweaker5.Size = New System.Drawing.Size(215, 20)
        Me.TxtMyTweaker5.TabIndex = 4
        '
        'TxtMyTweaker2
        '
        Me.TxtMyTweaker2.Enabled = False
        Me.TxtMyTweaker2.Location = New System.Drawing.Point(39, 52)
        Me.TxtMyTweaker2.Name = "TxtMyTweaker2"
        Me.TxtMyTweaker2.Size = New System.Drawing.Size(212, 20)
        Me.TxtMyTweaker2.TabIndex = 1
        '
        'TxtMyTweaker4
        '
        Me.TxtMyTweaker4.Enabled = False
        Me.TxtMyTweaker4.Location = New System.Drawing.Point(283, 30)
        Me.TxtMyTweaker4.Name = "TxtMyTweaker4"
        Me.TxtMyTweaker4.Size = New System.Drawing.Size(215, 20)
        Me.TxtMyTweaker4.TabIndex = 3
        '
        'TxtMyTweaker1
        '
        Me.TxtMyTweaker1.Location = New System.Drawing.Point(39, 30)
        Me.TxtMyTweaker1.Name = "TxtMyTweaker1"
        Me.TxtMyTweaker1.Size = New System.Drawing.Size(212, 20)
        Me.TxtMyTweaker1.TabIndex = 0
        '
        'ChkMyTweaker6
        '
        Me.ChkMyTweaker6.AutoSize = True
        Me.ChkMyTweaker6.Enabled = False
        Me.ChkMyTweaker6.Location = New System.Drawing.Point(264, 77)
        Me.ChkMyTweaker6.Name = "ChkMyTweaker6"
        Me.ChkMyTweaker6.Size = New System.Drawing.Size(15, 14)
        Me.ChkMyTweaker6.TabIndex = 53
        Me.ChkMyTweaker6.Tag = ""
        Me.ChkMyTweaker6.UseVisualStyleBackColor = True
        '
        'ChkMyTweaker5
        '
        Me.ChkMyTweaker5.AutoSize = True
        Me.ChkMyTweaker5.Enabled = False
        Me.ChkMyTweaker5.Location = New System.Drawing.Point(264, 55)
        Me.ChkMyTweaker5.Name = "ChkMyTweaker5"
        Me.ChkMyTweaker5.Size = New System.Drawing.Size(15, 14)
        Me.ChkMyTweaker5.TabIndex = 52
        Me.ChkMyTweaker5.Tag = ""
        Me.ChkMyTweaker5.UseVisualStyleBackColor = True
        '
        'ChkMyTweaker3
        '
        Me.ChkMyTweaker3.AutoSize = True
        Me.ChkMyTweaker3.Enabled = False
        Me.ChkMyTweaker3.Location = New System.Drawing.Point(20, 77)
        Me.ChkMyTweaker3.Name = "ChkMyTweaker3"
        Me.ChkMyTweaker3.Size = New System.Drawing.Size(15, 14)
        Me.ChkMyTweaker3.TabIndex = 51
        Me.ChkMyTweaker3.Tag = ""
        Me.ChkMyTweaker3.UseVisualStyleBackColor = True
        '
        'ChkMyTweaker4
        '
        Me.ChkMyTweaker4.AutoSize = True
        Me.ChkMyTweaker4.Enabled = False
        Me.ChkMyTweaker4.Location = New System.Drawing.Point(264, 33)
        Me.ChkMyTweaker4.Name = "ChkMyTweaker4"
        Me.ChkMyTweaker4.Size = New System.Drawing.Size(15, 14)
        Me.ChkMyTweaker4.TabIndex = 56
        Me.ChkMyTweaker4.Tag = ""
        Me.ChkMyTweaker4.UseVisualStyleBackColor = True
        '
        'ChkMyTweaker1
        '
        Me.ChkMyTweaker1.AutoSize = True
        Me.ChkMyTweaker1.Location = New System.Drawing.Point(20, 33)
        Me.ChkMyTweaker1.Name = "ChkMyTweaker1"
        Me.ChkMyTweaker1.Size = New System.Drawing.Size(15, 14)
        Me.ChkMyTweaker1.TabIndex = 54
        Me.ChkMyTweaker1.Tag = ""
        Me.ChkMyTweaker1.UseVisualStyleBackColor = True
        '
        'ChkMyTweaker2
        '
        Me.ChkMyTweaker2.AutoSize = True
        Me.ChkMyTweaker2.Enabled = False
        Me.ChkMyTweaker2.Location = New System.Drawing.Point(20, 55)
        Me.ChkMyTweaker2.Name = "ChkMyTweaker2"
        Me.ChkMyTweaker2.Size = New System.Drawing.Size(15, 14)
        Me.ChkMyTweaker2.TabIndex = 55
        Me.ChkMyTweaker2.Tag = ""
        Me.ChkMyTweaker2.UseVisualStyleBackColor = True
        '
        'TxtLogonPrompt
        '
        Me.TxtLogonPrompt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLogonPrompt.Location = New System.Drawing.Point(82, 575)
        Me.TxtLogonPrompt.Name = "TxtLogonPrompt"
        Me.TxtLogonPrompt.Size = New System.Drawing.Size(129, 21)
        Me.TxtLogonPrompt.TabIndex = 0
        Me.TxtLogonPrompt.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(-15, 578)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(91, 13)
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "Logon Prompt:"
        Me.Label25.Visible = False
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.White
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.Label103)
        Me.Panel19.Controls.Add(Me.BtnOpenWith)
        Me.Panel19.Controls.Add(Me.BtnContextComp)
        Me.Panel19.Controls.Add(Me.Label85)
        Me.Panel19.Controls.Add(Me.TxtSetCopy)
        Me.Panel19.Controls.Add(Me.Label83)
        Me.Panel19.Controls.Add(Me.LstContextMenu)
        Me.Panel19.Controls.Add(Me.CbFileType2)
        Me.Panel19.Controls.Add(Me.BtnContextDisk)
        Me.Panel19.Controls.Add(Me.lblSettings)
        Me.Panel19.Controls.Add(Me.BtnContextExplorerAllfiles)
        Me.Panel19.Controls.Add(Me.lblButton)
        Me.Panel19.Controls.Add(Me.BtnContextStartMenu)
        Me.Panel19.Controls.Add(Me.BtnIndividual)
        Me.Panel19.Controls.Add(Me.LinkLabel5)
        Me.Panel19.Controls.Add(Me.BtnContextInternet)
        Me.Panel19.Controls.Add(Me.BtnBackupContextMenu)
        Me.Panel19.Controls.Add(Me.BtnContextDesktop)
        Me.Panel19.Controls.Add(Me.BtnKey)
        Me.Panel19.Controls.Add(Me.BtnContextCP)
        Me.Panel19.Controls.Add(Me.GroupBox3)
        Me.Panel19.Controls.Add(Me.BtnContextNetwork)
        Me.Panel19.Controls.Add(Me.BtnRemoveContext)
        Me.Panel19.Location = New System.Drawing.Point(35, 13)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(518, 269)
        Me.Panel19.TabIndex = 39
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.Black
        Me.Label103.Location = New System.Drawing.Point(6, 2)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(189, 15)
        Me.Label103.TabIndex = 43
        Me.Label103.Text = "Context Menu Customization Tool"
        '
        'BtnOpenWith
        '
        Me.BtnOpenWith.BackColor = System.Drawing.SystemColors.Control
        Me.BtnOpenWith.ForeColor = System.Drawing.Color.Blue
        Me.BtnOpenWith.Location = New System.Drawing.Point(94, 49)
        Me.BtnOpenWith.Name = "BtnOpenWith"
        Me.BtnOpenWith.Size = New System.Drawing.Size(66, 26)
        Me.BtnOpenWith.TabIndex = 7
        Me.BtnOpenWith.Text = "Open with"
        Me.BtnOpenWith.UseVisualStyleBackColor = False
        Me.BtnOpenWith.Visible = False
        '
        'BtnContextComp
        '
        Me.BtnContextComp.BackColor = System.Drawing.SystemColors.Control
        Me.BtnContextComp.ForeColor = System.Drawing.Color.Blue
        Me.BtnContextComp.Location = New System.Drawing.Point(36, 20)
        Me.BtnContextComp.Name = "BtnContextComp"
        Me.BtnContextComp.Size = New System.Drawing.Size(87, 26)
        Me.BtnContextComp.TabIndex = 0
        Me.BtnContextComp.Text = "Computer Icon"
        Me.BtnContextComp.UseVisualStyleBackColor = False
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(-40, 65)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(45, 13)
        Me.Label85.TabIndex = 8
        Me.Label85.Text = "Label85"
        Me.Label85.Visible = False
        '
        'TxtSetCopy
        '
        Me.TxtSetCopy.ForeColor = System.Drawing.Color.Black
        Me.TxtSetCopy.Location = New System.Drawing.Point(33, 245)
        Me.TxtSetCopy.Name = "TxtSetCopy"
        Me.TxtSetCopy.Size = New System.Drawing.Size(100, 20)
        Me.TxtSetCopy.TabIndex = 42
        Me.TxtSetCopy.Visible = False
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.ForeColor = System.Drawing.Color.Black
        Me.Label83.Location = New System.Drawing.Point(29, 88)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(50, 13)
        Me.Label83.TabIndex = 41
        Me.Label83.Text = "File Type"
        '
        'LstContextMenu
        '
        Me.LstContextMenu.FormattingEnabled = True
        Me.LstContextMenu.Location = New System.Drawing.Point(29, 125)
        Me.LstContextMenu.Name = "LstContextMenu"
        Me.LstContextMenu.Size = New System.Drawing.Size(156, 95)
        Me.LstContextMenu.TabIndex = 0
        '
        'CbFileType2
        '
        Me.CbFileType2.FormattingEnabled = True
        Me.CbFileType2.Location = New System.Drawing.Point(85, 84)
        Me.CbFileType2.Name = "CbFileType2"
        Me.CbFileType2.Size = New System.Drawing.Size(96, 21)
        Me.CbFileType2.TabIndex = 40
        '
        'BtnContextDisk
        '
        Me.BtnContextDisk.BackColor = System.Drawing.SystemColors.Control
        Me.BtnContextDisk.ForeColor = System.Drawing.Color.Blue
        Me.BtnContextDisk.Location = New System.Drawing.Point(166, 49)
        Me.BtnContextDisk.Name = "BtnContextDisk"
        Me.BtnContextDisk.Size = New System.Drawing.Size(73, 26)
        Me.BtnContextDisk.TabIndex = 4
        Me.BtnContextDisk.Text = "Disk Icon"
        Me.BtnContextDisk.UseVisualStyleBackColor = False
        '
        'lblSettings
        '
        Me.lblSettings.AutoSize = True
        Me.lblSettings.ForeColor = System.Drawing.Color.Black
        Me.lblSettings.Location = New System.Drawing.Point(29, 249)
        Me.lblSettings.Name = "lblSettings"
        Me.lblSettings.Size = New System.Drawing.Size(45, 13)
        Me.lblSettings.TabIndex = 39
        Me.lblSettings.Text = "Settings"
        '
        'BtnContextExplorerAllfiles
        '
        Me.BtnContextExplorerAllfiles.BackColor = System.Drawing.SystemColors.Control
        Me.BtnContextExplorerAllfiles.ForeColor = System.Drawing.Color.Blue
        Me.BtnContextExplorerAllfiles.Location = New System.Drawing.Point(246, 20)
        Me.BtnContextExplorerAllfiles.Name = "BtnContextExplorerAllfiles"
        Me.BtnContextExplorerAllfiles.Size = New System.Drawing.Size(169, 26)
        Me.BtnContextExplorerAllfiles.TabIndex = 2
        Me.BtnContextExplorerAllfiles.Text = "Windows Explorer (All Files)"
        Me.BtnContextExplorerAllfiles.UseVisualStyleBackColor = False
        '
        'lblButton
        '
        Me.lblButton.AutoSize = True
        Me.lblButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblButton.ForeColor = System.Drawing.Color.Navy
        Me.lblButton.Location = New System.Drawing.Point(26, 108)
        Me.lblButton.Name = "lblButton"
        Me.lblButton.Size = New System.Drawing.Size(135, 13)
        Me.lblButton.TabIndex = 9
        Me.lblButton.Text = "Context Menu Settings"
        Me.lblButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnContextStartMenu
        '
        Me.BtnContextStartMenu.BackColor = System.Drawing.SystemColors.Control
        Me.BtnContextStartMenu.ForeColor = System.Drawing.Color.Blue
        Me.BtnContextStartMenu.Location = New System.Drawing.Point(343, 49)
        Me.BtnContextStartMenu.Name = "BtnContextStartMenu"
        Me.BtnContextStartMenu.Size = New System.Drawing.Size(109, 26)
        Me.BtnContextStartMenu.TabIndex = 6
        Me.BtnContextStartMenu.Text = "Folder/Start Menu"
        Me.BtnContextStartMenu.UseVisualStyleBackColor = False
        '
        'BtnIndividual
        '
        Me.BtnIndividual.Location = New System.Drawing.Point(10, 205)
        Me.BtnIndividual.Name = "BtnIndividual"
        Me.BtnIndividual.Size = New System.Drawing.Size(109, 23)
        Me.BtnIndividual.TabIndex = 6
        Me.BtnIndividual.Text = "Individual Files"
        Me.BtnIndividual.UseVisualStyleBackColor = True
        Me.BtnIndividual.Visible = False
        '
        'LinkLabel5
        '
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.ForeColor = System.Drawing.Color.Black
        Me.LinkLabel5.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkLabel5.Location = New System.Drawing.Point(198, 229)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(247, 13)
        Me.LinkLabel5.TabIndex = 2
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "How to use this Context Menu Customization Tool?"
        '
        'BtnContextInternet
        '
        Me.BtnContextInternet.BackColor = System.Drawing.SystemColors.Control
        Me.BtnContextInternet.ForeColor = System.Drawing.Color.Blue
        Me.BtnContextInternet.Location = New System.Drawing.Point(421, 20)
        Me.BtnContextInternet.Name = "BtnContextInternet"
        Me.BtnContextInternet.Size = New System.Drawing.Size(65, 26)
        Me.BtnContextInternet.TabIndex = 3
        Me.BtnContextInternet.Text = "IE"
        Me.BtnContextInternet.UseVisualStyleBackColor = False
        '
        'BtnBackupContextMenu
        '
        Me.BtnBackupContextMenu.BackColor = System.Drawing.SystemColors.Control
        Me.BtnBackupContextMenu.ForeColor = System.Drawing.Color.Black
        Me.BtnBackupContextMenu.Location = New System.Drawing.Point(112, 224)
        Me.BtnBackupContextMenu.Name = "BtnBackupContextMenu"
        Me.BtnBackupContextMenu.Size = New System.Drawing.Size(69, 23)
        Me.BtnBackupContextMenu.TabIndex = 8
        Me.BtnBackupContextMenu.Text = "Backup"
        Me.BtnBackupContextMenu.UseVisualStyleBackColor = False
        '
        'BtnContextDesktop
        '
        Me.BtnContextDesktop.BackColor = System.Drawing.SystemColors.Control
        Me.BtnContextDesktop.ForeColor = System.Drawing.Color.Blue
        Me.BtnContextDesktop.Location = New System.Drawing.Point(129, 20)
        Me.BtnContextDesktop.Name = "BtnContextDesktop"
        Me.BtnContextDesktop.Size = New System.Drawing.Size(111, 26)
        Me.BtnContextDesktop.TabIndex = 1
        Me.BtnContextDesktop.Text = "Explorer/Desktop"
        Me.BtnContextDesktop.UseVisualStyleBackColor = False
        '
        'BtnKey
        '
        Me.BtnKey.Location = New System.Drawing.Point(488, 199)
        Me.BtnKey.Name = "BtnKey"
        Me.BtnKey.Size = New System.Drawing.Size(19, 22)
        Me.BtnKey.TabIndex = 7
        Me.BtnKey.Text = "."
        Me.BtnKey.UseVisualStyleBackColor = True
        '
        'BtnContextCP
        '
        Me.BtnContextCP.Location = New System.Drawing.Point(390, 205)
        Me.BtnContextCP.Name = "BtnContextCP"
        Me.BtnContextCP.Size = New System.Drawing.Size(87, 23)
        Me.BtnContextCP.TabIndex = 1
        Me.BtnContextCP.Text = "Control Panel"
        Me.BtnContextCP.UseVisualStyleBackColor = True
        Me.BtnContextCP.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TxtContextMenuIcon)
        Me.GroupBox3.Controls.Add(Me.BtnContextNew)
        Me.GroupBox3.Controls.Add(Me.Label84)
        Me.GroupBox3.Controls.Add(Me.Label64)
        Me.GroupBox3.Controls.Add(Me.Label63)
        Me.GroupBox3.Controls.Add(Me.BtnAddContext)
        Me.GroupBox3.Controls.Add(Me.BtnCMIconBrowse)
        Me.GroupBox3.Controls.Add(Me.BtnBrowseContext)
        Me.GroupBox3.Controls.Add(Me.TxtCommand)
        Me.GroupBox3.Controls.Add(Me.TxtAddEntry)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox3.Location = New System.Drawing.Point(198, 78)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(288, 142)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Context Menu Entry"
        '
        'TxtContextMenuIcon
        '
        Me.TxtContextMenuIcon.Location = New System.Drawing.Point(63, 79)
        Me.TxtContextMenuIcon.Name = "TxtContextMenuIcon"
        Me.TxtContextMenuIcon.Size = New System.Drawing.Size(182, 20)
        Me.TxtContextMenuIcon.TabIndex = 6
        '
        'BtnContextNew
        '
        Me.BtnContextNew.BackColor = System.Drawing.SystemColors.Control
        Me.BtnContextNew.ForeColor = System.Drawing.Color.Black
        Me.BtnContextNew.Location = New System.Drawing.Point(166, 106)
        Me.BtnContextNew.Name = "BtnContextNew"
        Me.BtnContextNew.Size = New System.Drawing.Size(74, 26)
        Me.BtnContextNew.TabIndex = 1
        Me.BtnContextNew.Text = "New"
        Me.BtnContextNew.UseVisualStyleBackColor = False
        Me.BtnContextNew.Visible = False
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.ForeColor = System.Drawing.Color.Black
        Me.Label84.Location = New System.Drawing.Point(32, 82)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(28, 13)
        Me.Label84.TabIndex = 5
        Me.Label84.Text = "Icon"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(6, 55)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(54, 13)
        Me.Label64.TabIndex = 5
        Me.Label64.Text = "Command"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Location = New System.Drawing.Point(24, 29)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(35, 13)
        Me.Label63.TabIndex = 5
        Me.Label63.Text = "Name"
        '
        'BtnAddContext
        '
        Me.BtnAddContext.BackColor = System.Drawing.SystemColors.Control
        Me.BtnAddContext.ForeColor = System.Drawing.Color.Black
        Me.BtnAddContext.Location = New System.Drawing.Point(79, 107)
        Me.BtnAddContext.Name = "BtnAddContext"
        Me.BtnAddContext.Size = New System.Drawing.Size(81, 26)
        Me.BtnAddContext.TabIndex = 0
        Me.BtnAddContext.Text = "Add"
        Me.BtnAddContext.UseVisualStyleBackColor = False
        '
        'BtnCMIconBrowse
        '
        Me.BtnCMIconBrowse.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCMIconBrowse.ForeColor = System.Drawing.Color.Black
        Me.BtnCMIconBrowse.Location = New System.Drawing.Point(251, 78)
        Me.BtnCMIconBrowse.Name = "BtnCMIconBrowse"
        Me.BtnCMIconBrowse.Size = New System.Drawing.Size(27, 20)
        Me.BtnCMIconBrowse.TabIndex = 2
        Me.BtnCMIconBrowse.Text = "..."
        Me.BtnCMIconBrowse.UseVisualStyleBackColor = False
        '
        'BtnBrowseContext
        '
        Me.BtnBrowseContext.BackColor = System.Drawing.SystemColors.Control
        Me.BtnBrowseContext.ForeColor = System.Drawing.Color.Black
        Me.BtnBrowseContext.Location = New System.Drawing.Point(251, 52)
        Me.BtnBrowseContext.Name = "BtnBrowseContext"
        Me.BtnBrowseContext.Size = New System.Drawing.Size(27, 20)
        Me.BtnBrowseContext.TabIndex = 2
        Me.BtnBrowseContext.Text = "..."
        Me.BtnBrowseContext.UseVisualStyleBackColor = False
        '
        'TxtCommand
        '
        Me.TxtCommand.Location = New System.Drawing.Point(63, 52)
        Me.TxtCommand.Name = "TxtCommand"
        Me.TxtCommand.Size = New System.Drawing.Size(182, 20)
        Me.TxtCommand.TabIndex = 1
        '
        'TxtAddEntry
        '
        Me.TxtAddEntry.Location = New System.Drawing.Point(63, 26)
        Me.TxtAddEntry.MaxLength = 35
        Me.TxtAddEntry.Name = "TxtAddEntry"
        Me.TxtAddEntry.Size = New System.Drawing.Size(215, 20)
        Me.TxtAddEntry.TabIndex = 0
        '
        'BtnContextNetwork
        '
        Me.BtnContextNetwork.BackColor = System.Drawing.SystemColors.Control
        Me.BtnContextNetwork.ForeColor = System.Drawing.Color.Blue
        Me.BtnContextNetwork.Location = New System.Drawing.Point(246, 49)
        Me.BtnContextNetwork.Name = "BtnContextNetwork"
        Me.BtnContextNetwork.Size = New System.Drawing.Size(91, 26)
        Me.BtnContextNetwork.TabIndex = 5
        Me.BtnContextNetwork.Text = "Network Icon"
        Me.BtnContextNetwork.UseVisualStyleBackColor = False
        '
        'BtnRemoveContext
        '
        Me.BtnRemoveContext.BackColor = System.Drawing.SystemColors.Control
        Me.BtnRemoveContext.ForeColor = System.Drawing.Color.Black
        Me.BtnRemoveContext.Location = New System.Drawing.Point(37, 224)
        Me.BtnRemoveContext.Name = "BtnRemoveContext"
        Me.BtnRemoveContext.Size = New System.Drawing.Size(69, 23)
        Me.BtnRemoveContext.TabIndex = 7
        Me.BtnRemoveContext.Text = "Remove"
        Me.BtnRemoveContext.UseVisualStyleBackColor = False
        '
        'TabMore
        '
        Me.TabMore.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabMore.Controls.Add(Me.help9)
        Me.TabMore.Controls.Add(Me.TabControl19)
        Me.TabMore.Controls.Add(Me.TabControl2)
        Me.TabMore.Location = New System.Drawing.Point(4, 22)
        Me.TabMore.Name = "TabMore"
        Me.TabMore.Padding = New System.Windows.Forms.Padding(3)
        Me.TabMore.Size = New System.Drawing.Size(583, 595)
        Me.TabMore.TabIndex = 8
        Me.TabMore.Text = "More Policies"
        Me.TabMore.UseVisualStyleBackColor = True
        '
        'help9
        '
        Me.help9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.help9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.help9.Image = CType(resources.GetObject("help9.Image"), System.Drawing.Image)
        Me.help9.Location = New System.Drawing.Point(530, 8)
        Me.help9.Name = "help9"
        Me.help9.Size = New System.Drawing.Size(19, 19)
        Me.help9.TabIndex = 19
        Me.help9.TabStop = False
        Me.help9.Visible = False
        '
        'TabControl19
        '
        Me.TabControl19.Controls.Add(Me.TabPage20)
        Me.TabControl19.Controls.Add(Me.TabPage21)
        Me.TabControl19.Controls.Add(Me.TabPage19)
        Me.TabControl19.Controls.Add(Me.TabPage22)
        Me.TabControl19.Controls.Add(Me.TabPage23)
        Me.TabControl19.Location = New System.Drawing.Point(35, 10)
        Me.TabControl19.Name = "TabControl19"
        Me.TabControl19.SelectedIndex = 0
        Me.TabControl19.Size = New System.Drawing.Size(520, 335)
        Me.TabControl19.TabIndex = 0
        '
        'TabPage20
        '
        Me.TabPage20.Controls.Add(Me.GroupBox17)
        Me.TabPage20.Controls.Add(Me.GroupBox16)
        Me.TabPage20.Location = New System.Drawing.Point(4, 22)
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.Size = New System.Drawing.Size(512, 309)
        Me.TabPage20.TabIndex = 5
        Me.TabPage20.Text = "Desktop, Taskbar and Start Menu"
        Me.TabPage20.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.ChkProhibitAdjustingDesktopToolbar)
        Me.GroupBox17.Controls.Add(Me.ChkPreventAddDragDropCloseTaskbarToolbar)
        Me.GroupBox17.Controls.Add(Me.ChkHideandDisableDesktopItem)
        Me.GroupBox17.Location = New System.Drawing.Point(13, 187)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(483, 101)
        Me.GroupBox17.TabIndex = 9
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Desktop"
        '
        'ChkProhibitAdjustingDesktopToolbar
        '
        Me.ChkProhibitAdjustingDesktopToolbar.AutoSize = True
        Me.ChkProhibitAdjustingDesktopToolbar.Location = New System.Drawing.Point(17, 69)
        Me.ChkProhibitAdjustingDesktopToolbar.Name = "ChkProhibitAdjustingDesktopToolbar"
        Me.ChkProhibitAdjustingDesktopToolbar.Size = New System.Drawing.Size(187, 17)
        Me.ChkProhibitAdjustingDesktopToolbar.TabIndex = 0
        Me.ChkProhibitAdjustingDesktopToolbar.Text = "Prohibit adjusting desktop toolbars"
        Me.ChkProhibitAdjustingDesktopToolbar.UseVisualStyleBackColor = True
        '
        'ChkPreventAddDragDropCloseTaskbarToolbar
        '
        Me.ChkPreventAddDragDropCloseTaskbarToolbar.AutoSize = True
        Me.ChkPreventAddDragDropCloseTaskbarToolbar.Location = New System.Drawing.Point(17, 46)
        Me.ChkPreventAddDragDropCloseTaskbarToolbar.Name = "ChkPreventAddDragDropCloseTaskbarToolbar"
        Me.ChkPreventAddDragDropCloseTaskbarToolbar.Size = New System.Drawing.Size(356, 17)
        Me.ChkPreventAddDragDropCloseTaskbarToolbar.TabIndex = 0
        Me.ChkPreventAddDragDropCloseTaskbarToolbar.Text = "Prevent adding, dragging, dropping and closing the Taskbar's toolbars"
        Me.ChkPreventAddDragDropCloseTaskbarToolbar.UseVisualStyleBackColor = True
        '
        'ChkHideandDisableDesktopItem
        '
        Me.ChkHideandDisableDesktopItem.AutoSize = True
        Me.ChkHideandDisableDesktopItem.Location = New System.Drawing.Point(17, 22)
        Me.ChkHideandDisableDesktopItem.Name = "ChkHideandDisableDesktopItem"
        Me.ChkHideandDisableDesktopItem.Size = New System.Drawing.Size(206, 17)
        Me.ChkHideandDisableDesktopItem.TabIndex = 0
        Me.ChkHideandDisableDesktopItem.Text = "Hide and Disable All items on Desktop"
        Me.ChkHideandDisableDesktopItem.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.PreventResizeTaskBar)
        Me.GroupBox16.Controls.Add(Me.PreventToolbarArrange)
        Me.GroupBox16.Controls.Add(Me.ChkPreventUserAddRemoveToolbar)
        Me.GroupBox16.Controls.Add(Me.ChkAddRun)
        Me.GroupBox16.Controls.Add(Me.ChkRemoveAccessCMtaskbar)
        Me.GroupBox16.Controls.Add(Me.ChkLockTaskbar)
        Me.GroupBox16.Controls.Add(Me.ChkClearRecentForNewUser)
        Me.GroupBox16.Controls.Add(Me.ChkClearRecentExit)
        Me.GroupBox16.Location = New System.Drawing.Point(13, 22)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(483, 149)
        Me.GroupBox16.TabIndex = 8
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Taskbar and Start Menu"
        '
        'PreventResizeTaskBar
        '
        Me.PreventResizeTaskBar.AutoSize = True
        Me.PreventResizeTaskBar.Location = New System.Drawing.Point(256, 26)
        Me.PreventResizeTaskBar.Name = "PreventResizeTaskBar"
        Me.PreventResizeTaskBar.Size = New System.Drawing.Size(212, 17)
        Me.PreventResizeTaskBar.TabIndex = 7
        Me.PreventResizeTaskBar.Text = "Prevent users from resizing the Taskbar"
        Me.PreventResizeTaskBar.UseVisualStyleBackColor = True
        '
        'PreventToolbarArrange
        '
        Me.PreventToolbarArrange.AutoSize = True
        Me.PreventToolbarArrange.Location = New System.Drawing.Point(256, 49)
        Me.PreventToolbarArrange.Name = "PreventToolbarArrange"
        Me.PreventToolbarArrange.Size = New System.Drawing.Size(223, 17)
        Me.PreventToolbarArrange.TabIndex = 6
        Me.PreventToolbarArrange.Text = "Prevent the user from rearranging toolbars"
        Me.PreventToolbarArrange.UseVisualStyleBackColor = True
        '
        'ChkPreventUserAddRemoveToolbar
        '
        Me.ChkPreventUserAddRemoveToolbar.AutoSize = True
        Me.ChkPreventUserAddRemoveToolbar.Location = New System.Drawing.Point(17, 119)
        Me.ChkPreventUserAddRemoveToolbar.Name = "ChkPreventUserAddRemoveToolbar"
        Me.ChkPreventUserAddRemoveToolbar.Size = New System.Drawing.Size(266, 17)
        Me.ChkPreventUserAddRemoveToolbar.TabIndex = 5
        Me.ChkPreventUserAddRemoveToolbar.Text = "Prevent the User from adding or removing Toolbars"
        Me.ChkPreventUserAddRemoveToolbar.UseVisualStyleBackColor = True
        '
        'ChkAddRun
        '
        Me.ChkAddRun.AutoSize = True
        Me.ChkAddRun.Location = New System.Drawing.Point(17, 26)
        Me.ChkAddRun.Name = "ChkAddRun"
        Me.ChkAddRun.Size = New System.Drawing.Size(185, 17)
        Me.ChkAddRun.TabIndex = 4
        Me.ChkAddRun.Text = "Add Run Command to Start Menu"
        Me.ChkAddRun.UseVisualStyleBackColor = True
        '
        'ChkRemoveAccessCMtaskbar
        '
        Me.ChkRemoveAccessCMtaskbar.AutoSize = True
        Me.ChkRemoveAccessCMtaskbar.Location = New System.Drawing.Point(17, 96)
        Me.ChkRemoveAccessCMtaskbar.Name = "ChkRemoveAccessCMtaskbar"
        Me.ChkRemoveAccessCMtaskbar.Size = New System.Drawing.Size(280, 17)
        Me.ChkRemoveAccessCMtaskbar.TabIndex = 3
        Me.ChkRemoveAccessCMtaskbar.Text = "Remove Access to Right-Click Menus for the Taskbar"
        Me.ChkRemoveAccessCMtaskbar.UseVisualStyleBackColor = True
        '
        'ChkLockTaskbar
        '
        Me.ChkLockTaskbar.AutoSize = True
        Me.ChkLockTaskbar.Location = New System.Drawing.Point(256, 73)
        Me.ChkLockTaskbar.Name = "ChkLockTaskbar"
        Me.ChkLockTaskbar.Size = New System.Drawing.Size(110, 17)
        Me.ChkLockTaskbar.TabIndex = 2
        Me.ChkLockTaskbar.Text = "Lock the Taskbar"
        Me.ChkLockTaskbar.UseVisualStyleBackColor = True
        '
        'ChkClearRecentForNewUser
        '
        Me.ChkClearRecentForNewUser.AutoSize = True
        Me.ChkClearRecentForNewUser.Location = New System.Drawing.Point(17, 73)
        Me.ChkClearRecentForNewUser.Name = "ChkClearRecentForNewUser"
        Me.ChkClearRecentForNewUser.Size = New System.Drawing.Size(216, 17)
        Me.ChkClearRecentForNewUser.TabIndex = 1
        Me.ChkClearRecentForNewUser.Text = "Clear Recent Programs list for new users"
    End Sub
End Class
