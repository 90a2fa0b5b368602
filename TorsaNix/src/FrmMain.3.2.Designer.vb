Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'REQUIRED BY THE WINDOWS FORM DESIGNER
    'IT MAY BE MODIFIED BY THE WINDOWS FORM DESIGNER.  DO NOT EDIT IT WITH THE CODE EDITOR.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.Panel14.Controls.Add(Me.ChkDisableE)
        Me.Panel14.Controls.Add(Me.Label18)
        Me.Panel14.Controls.Add(Me.ChkDisableH)
        Me.Panel14.Controls.Add(Me.ChkDisableD)
        Me.Panel14.Location = New System.Drawing.Point(17, 320)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(550, 110)
        Me.Panel14.TabIndex = 30
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(8, 4)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(45, 15)
        Me.Label99.TabIndex = 12
        Me.Label99.Text = "Hide it!"
        '
        'CbSpecific
        '
        Me.CbSpecific.FormattingEnabled = True
        Me.CbSpecific.Items.AddRange(New Object() {"I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"})
        Me.CbSpecific.Location = New System.Drawing.Point(368, 59)
        Me.CbSpecific.Name = "CbSpecific"
        Me.CbSpecific.Size = New System.Drawing.Size(55, 21)
        Me.CbSpecific.TabIndex = 9
        '
        'ChkNoDrives
        '
        Me.ChkNoDrives.AutoSize = True
        Me.ChkNoDrives.ForeColor = System.Drawing.Color.Black
        Me.ChkNoDrives.Location = New System.Drawing.Point(15, 22)
        Me.ChkNoDrives.Name = "ChkNoDrives"
        Me.ChkNoDrives.Size = New System.Drawing.Size(113, 17)
        Me.ChkNoDrives.TabIndex = 0
        Me.ChkNoDrives.Text = "Hide all FIX Drives"
        Me.ChkNoDrives.UseVisualStyleBackColor = True
        '
        'ChkNoClose
        '
        Me.ChkNoClose.AutoSize = True
        Me.ChkNoClose.ForeColor = System.Drawing.Color.Black
        Me.ChkNoClose.Location = New System.Drawing.Point(15, 84)
        Me.ChkNoClose.Name = "ChkNoClose"
        Me.ChkNoClose.Size = New System.Drawing.Size(437, 17)
        Me.ChkNoClose.TabIndex = 10
        Me.ChkNoClose.Text = "Hide the Shutdown button and options in the Start menu (Sleep, Hibernate and Resta" & _
            "rt)"
        Me.ChkNoClose.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(286, 62)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(76, 13)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "Specific Drive:"
        '
        'ChkDisableF
        '
        Me.ChkDisableF.AutoSize = True
        Me.ChkDisableF.ForeColor = System.Drawing.Color.Black
        Me.ChkDisableF.Location = New System.Drawing.Point(169, 61)
        Me.ChkDisableF.Name = "ChkDisableF"
        Me.ChkDisableF.Size = New System.Drawing.Size(32, 17)
        Me.ChkDisableF.TabIndex = 5
        Me.ChkDisableF.Text = "F"
        Me.ChkDisableF.UseVisualStyleBackColor = True
        '
        'ChkDisableC
        '
        Me.ChkDisableC.AutoSize = True
        Me.ChkDisableC.ForeColor = System.Drawing.Color.Black
        Me.ChkDisableC.Location = New System.Drawing.Point(56, 61)
        Me.ChkDisableC.Name = "ChkDisableC"
        Me.ChkDisableC.Size = New System.Drawing.Size(33, 17)
        Me.ChkDisableC.TabIndex = 2
        Me.ChkDisableC.Text = "C"
        Me.ChkDisableC.UseVisualStyleBackColor = True
        '
        'ChkDisableG
        '
        Me.ChkDisableG.AutoSize = True
        Me.ChkDisableG.ForeColor = System.Drawing.Color.Black
        Me.ChkDisableG.Location = New System.Drawing.Point(207, 61)
        Me.ChkDisableG.Name = "ChkDisableG"
        Me.ChkDisableG.Size = New System.Drawing.Size(34, 17)
        Me.ChkDisableG.TabIndex = 6
        Me.ChkDisableG.Text = "G"
        Me.ChkDisableG.UseVisualStyleBackColor = True
        '
        'ChkDisableA
        '
        Me.ChkDisableA.AutoSize = True
        Me.ChkDisableA.ForeColor = System.Drawing.Color.Black
        Me.ChkDisableA.Location = New System.Drawing.Point(15, 61)
        Me.ChkDisableA.Name = "ChkDisableA"
        Me.ChkDisableA.Size = New System.Drawing.Size(33, 17)
        Me.ChkDisableA.TabIndex = 1
        Me.ChkDisableA.Text = "A"
        Me.ChkDisableA.UseVisualStyleBackColor = True
        '
        'ChkDisableE
        '
        Me.ChkDisableE.AutoSize = True
        Me.ChkDisableE.ForeColor = System.Drawing.Color.Black
        Me.ChkDisableE.Location = New System.Drawing.Point(130, 61)
        Me.ChkDisableE.Name = "ChkDisableE"
        Me.ChkDisableE.Size = New System.Drawing.Size(33, 17)
        Me.ChkDisableE.TabIndex = 4
        Me.ChkDisableE.Text = "E"
        Me.ChkDisableE.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(8, 42)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 13)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Drive:"
        '
        'ChkDisableH
        '
        Me.ChkDisableH.AutoSize = True
        Me.ChkDisableH.ForeColor = System.Drawing.Color.Black
        Me.ChkDisableH.Location = New System.Drawing.Point(246, 61)
        Me.ChkDisableH.Name = "ChkDisableH"
        Me.ChkDisableH.Size = New System.Drawing.Size(34, 17)
        Me.ChkDisableH.TabIndex = 7
        Me.ChkDisableH.Text = "H"
        Me.ChkDisableH.UseVisualStyleBackColor = True
        '
        'ChkDisableD
        '
        Me.ChkDisableD.AutoSize = True
        Me.ChkDisableD.ForeColor = System.Drawing.Color.Black
        Me.ChkDisableD.Location = New System.Drawing.Point(90, 61)
        Me.ChkDisableD.Name = "ChkDisableD"
        Me.ChkDisableD.Size = New System.Drawing.Size(34, 17)
        Me.ChkDisableD.TabIndex = 3
        Me.ChkDisableD.Text = "D"
        Me.ChkDisableD.UseVisualStyleBackColor = True
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.White
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.chkPromptforcredentials)
        Me.Panel13.Controls.Add(Me.BtnUAClauncher)
        Me.Panel13.Controls.Add(Me.Label98)
        Me.Panel13.Controls.Add(Me.RbConsent)
        Me.Panel13.Controls.Add(Me.LinkLabel11)
        Me.Panel13.Controls.Add(Me.Label48)
        Me.Panel13.Controls.Add(Me.ChkStandardusers)
        Me.Panel13.Controls.Add(Me.Label50)
        Me.Panel13.Controls.Add(Me.RbCredentials)
        Me.Panel13.Controls.Add(Me.RbNoprompt)
        Me.Panel13.Controls.Add(Me.Label49)
        Me.Panel13.Location = New System.Drawing.Point(17, 230)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(551, 83)
        Me.Panel13.TabIndex = 29
        '
        'chkPromptforcredentials
        '
        Me.chkPromptforcredentials.AutoSize = True
        Me.chkPromptforcredentials.Location = New System.Drawing.Point(267, 32)
        Me.chkPromptforcredentials.Name = "chkPromptforcredentials"
        Me.chkPromptforcredentials.Size = New System.Drawing.Size(254, 17)
        Me.chkPromptforcredentials.TabIndex = 30
        Me.chkPromptforcredentials.Text = "Prompt for credentials (Username and password)"
        Me.chkPromptforcredentials.UseVisualStyleBackColor = True
        '
        'BtnUAClauncher
        '
        Me.BtnUAClauncher.Location = New System.Drawing.Point(106, 25)
        Me.BtnUAClauncher.Name = "BtnUAClauncher"
        Me.BtnUAClauncher.Size = New System.Drawing.Size(144, 28)
        Me.BtnUAClauncher.TabIndex = 29
        Me.BtnUAClauncher.Text = "Change UAC levels"
        Me.BtnUAClauncher.UseVisualStyleBackColor = True
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(8, 2)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(106, 15)
        Me.Label98.TabIndex = 12
        Me.Label98.Text = "More UAC options"
        '
        'RbConsent
        '
        Me.RbConsent.AutoSize = True
        Me.RbConsent.ForeColor = System.Drawing.Color.Black
        Me.RbConsent.Location = New System.Drawing.Point(86, 22)
        Me.RbConsent.Name = "RbConsent"
        Me.RbConsent.Size = New System.Drawing.Size(234, 17)
        Me.RbConsent.TabIndex = 0
        Me.RbConsent.TabStop = True
        Me.RbConsent.Text = "Prompt for consent (Default/Recommended)"
        Me.RbConsent.UseVisualStyleBackColor = True
        '
        'LinkLabel11
        '
        Me.LinkLabel11.AutoSize = True
        Me.LinkLabel11.Location = New System.Drawing.Point(348, 3)
        Me.LinkLabel11.Name = "LinkLabel11"
        Me.LinkLabel11.Size = New System.Drawing.Size(188, 13)
        Me.LinkLabel11.TabIndex = 28
        Me.LinkLabel11.TabStop = True
        Me.LinkLabel11.Text = "Click here to understand these options"
        Me.LinkLabel11.Visible = False
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(8, 23)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(72, 13)
        Me.Label48.TabIndex = 1
        Me.Label48.Text = "Administrators"
        '
        'ChkStandardusers
        '
        Me.ChkStandardusers.AutoSize = True
        Me.ChkStandardusers.ForeColor = System.Drawing.Color.Black
        Me.ChkStandardusers.Location = New System.Drawing.Point(428, 23)
        Me.ChkStandardusers.Name = "ChkStandardusers"
        Me.ChkStandardusers.Size = New System.Drawing.Size(114, 30)
        Me.ChkStandardusers.TabIndex = 3
        Me.ChkStandardusers.Text = "Automatically deny" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "elevation request"
        Me.ChkStandardusers.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(372, 56)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(163, 13)
        Me.Label50.TabIndex = 1
        Me.Label50.Text = "*Uncheck: Prompt for credentials"
        '
        'RbCredentials
        '
        Me.RbCredentials.AutoSize = True
        Me.RbCredentials.ForeColor = System.Drawing.Color.Black
        Me.RbCredentials.Location = New System.Drawing.Point(86, 42)
        Me.RbCredentials.Name = "RbCredentials"
        Me.RbCredentials.Size = New System.Drawing.Size(254, 17)
        Me.RbCredentials.TabIndex = 1
        Me.RbCredentials.TabStop = True
        Me.RbCredentials.Text = "Prompt for credentials (Username and Password)"
        Me.RbCredentials.UseVisualStyleBackColor = True
        '
        'RbNoprompt
        '
        Me.RbNoprompt.AutoSize = True
        Me.RbNoprompt.ForeColor = System.Drawing.Color.Black
        Me.RbNoprompt.Location = New System.Drawing.Point(86, 61)
        Me.RbNoprompt.Name = "RbNoprompt"
        Me.RbNoprompt.Size = New System.Drawing.Size(147, 17)
        Me.RbNoprompt.TabIndex = 2
        Me.RbNoprompt.TabStop = True
        Me.RbNoprompt.Text = "Elevate without prompting"
        Me.RbNoprompt.UseVisualStyleBackColor = True
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(372, 24)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(50, 26)
        Me.Label49.TabIndex = 1
        Me.Label49.Text = "Standard" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Users"
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.White
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Label97)
        Me.Panel12.Controls.Add(Me.help7)
        Me.Panel12.Controls.Add(Me.ChkDontDisplayLastUsername)
        Me.Panel12.Controls.Add(Me.ChkRemoveNew)
        Me.Panel12.Controls.Add(Me.ChkDisableUAC)
        Me.Panel12.Controls.Add(Me.ChkNoDisplayProperties)
        Me.Panel12.Controls.Add(Me.ChkNoRun)
        Me.Panel12.Controls.Add(Me.ChkCtrlAltDel)
        Me.Panel12.Controls.Add(Me.DisableChkSendTo)
        Me.Panel12.Controls.Add(Me.ChkDisableTaskManager)
        Me.Panel12.Controls.Add(Me.ChkNoChangingWallPaper)
        Me.Panel12.Controls.Add(Me.ChkDisableAutoplay)
        Me.Panel12.Controls.Add(Me.ChkDisableUSBWrite)
        Me.Panel12.Controls.Add(Me.ChkDisableUSB)
        Me.Panel12.Controls.Add(Me.ChkDisableLanSettings)
        Me.Panel12.Controls.Add(Me.ChkDisableControlPanel)
        Me.Panel12.Controls.Add(Me.ChkFolderOptions)
        Me.Panel12.Location = New System.Drawing.Point(17, 10)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(552, 214)
        Me.Panel12.TabIndex = 12
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(8, 5)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(131, 15)
        Me.Label97.TabIndex = 12
        Me.Label97.Text = "Securing your Desktop"
        '
        'help7
        '
        Me.help7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.help7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.help7.Image = CType(resources.GetObject("help7.Image"), System.Drawing.Image)
        Me.help7.Location = New System.Drawing.Point(523, 5)
        Me.help7.Name = "help7"
        Me.help7.Size = New System.Drawing.Size(19, 19)
        Me.help7.TabIndex = 19
        Me.help7.TabStop = False
        Me.help7.Visible = False
        '
        'ChkDontDisplayLastUsername
        '
        Me.ChkDontDisplayLastUsername.AutoSize = True
        Me.ChkDontDisplayLastUsername.ForeColor = System.Drawing.Color.Black
        Me.ChkDontDisplayLastUsername.Location = New System.Drawing.Point(11, 164)
        Me.ChkDontDisplayLastUsername.Name = "ChkDontDisplayLastUsername"
        Me.ChkDontDisplayLastUsername.Size = New System.Drawing.Size(315, 17)
        Me.ChkDontDisplayLastUsername.TabIndex = 8
        Me.ChkDontDisplayLastUsername.Text = "Force the user to input the Username in the Welcome Screen"
        Me.ChkDontDisplayLastUsername.UseVisualStyleBackColor = True
        '
        'ChkRemoveNew
        '
        Me.ChkRemoveNew.AutoSize = True
        Me.ChkRemoveNew.ForeColor = System.Drawing.Color.Black
        Me.ChkRemoveNew.Location = New System.Drawing.Point(11, 27)
        Me.ChkRemoveNew.Name = "ChkRemoveNew"
        Me.ChkRemoveNew.Size = New System.Drawing.Size(229, 17)
        Me.ChkRemoveNew.TabIndex = 0
        Me.ChkRemoveNew.Text = "Remove ""New"" in Explorer's Context Menu"
        Me.ChkRemoveNew.UseVisualStyleBackColor = True
        '
        'ChkDisableUAC
        '
        Me.ChkDisableUAC.AutoSize = True
        Me.ChkDisableUAC.ForeColor = System.Drawing.Color.Black
        Me.ChkDisableUAC.Location = New System.Drawing.Point(11, 187)
        Me.ChkDisableUAC.Name = "ChkDisableUAC"
        Me.ChkDisableUAC.Size = New System.Drawing.Size(194, 17)
        Me.ChkDisableUAC.TabIndex = 9
        Me.ChkDisableUAC.Text = "Enable UAC (User Account Control)"
        Me.ChkDisableUAC.UseVisualStyleBackColor = True
        '
        'ChkNoDisplayProperties
        '
        Me.ChkNoDisplayProperties.AutoSize = True
        Me.ChkNoDisplayProperties.ForeColor = System.Drawing.Color.Black
        Me.ChkNoDisplayProperties.Location = New System.Drawing.Point(11, 119)
        Me.ChkNoDisplayProperties.Name = "ChkNoDisplayProperties"
        Me.ChkNoDisplayProperties.Size = New System.Drawing.Size(189, 17)
        Me.ChkNoDisplayProperties.TabIndex = 4
        Me.ChkNoDisplayProperties.Text = "Disable Access to Display Settings"
        Me.ChkNoDisplayProperties.UseVisualStyleBackColor = True
        '
        'ChkNoRun
        '
        Me.ChkNoRun.AutoSize = True
        Me.ChkNoRun.ForeColor = System.Drawing.Color.Black
        Me.ChkNoRun.Location = New System.Drawing.Point(11, 96)
        Me.ChkNoRun.Name = "ChkNoRun"
        Me.ChkNoRun.Size = New System.Drawing.Size(309, 17)
        Me.ChkNoRun.TabIndex = 6
        Me.ChkNoRun.Text = "Disable Run command in the Start menu and Task Manager"
        Me.ChkNoRun.UseVisualStyleBackColor = True
        '
        'ChkCtrlAltDel
        '
        Me.ChkCtrlAltDel.AutoSize = True
        Me.ChkCtrlAltDel.Location = New System.Drawing.Point(329, 164)
        Me.ChkCtrlAltDel.Name = "ChkCtrlAltDel"
        Me.ChkCtrlAltDel.Size = New System.Drawing.Size(185, 17)
        Me.ChkCtrlAltDel.TabIndex = 8
        Me.ChkCtrlAltDel.Text = "Require users to press ctrl+alt+del"
        Me.ChkCtrlAltDel.UseVisualStyleBackColor = True
        '
        'DisableChkSendTo
        '
        Me.DisableChkSendTo.AutoSize = True
        Me.DisableChkSendTo.Location = New System.Drawing.Point(329, 141)
        Me.DisableChkSendTo.Name = "DisableChkSendTo"
        Me.DisableChkSendTo.Size = New System.Drawing.Size(132, 17)
        Me.DisableChkSendTo.TabIndex = 8
        Me.DisableChkSendTo.Text = "Send to Context Menu"
        Me.DisableChkSendTo.UseVisualStyleBackColor = True
        '
        'ChkDisableTaskManager
        '
        Me.ChkDisableTaskManager.AutoSize = True
        Me.ChkDisableTaskManager.ForeColor = System.Drawing.Color.Black
        Me.ChkDisableTaskManager.Location = New System.Drawing.Point(329, 73)
        Me.ChkDisableTaskManager.Name = "ChkDisableTaskManager"
        Me.ChkDisableTaskManager.Size = New System.Drawing.Size(129, 17)
        Me.ChkDisableTaskManager.TabIndex = 3
        Me.ChkDisableTaskManager.Text = "Disable Taskmanager"
        Me.ChkDisableTaskManager.UseVisualStyleBackColor = True
        '
        'ChkNoChangingWallPaper
        '
        Me.ChkNoChangingWallPaper.AutoSize = True
        Me.ChkNoChangingWallPaper.Location = New System.Drawing.Point(329, 119)
        Me.ChkNoChangingWallPaper.Name = "ChkNoChangingWallPaper"
        Me.ChkNoChangingWallPaper.Size = New System.Drawing.Size(178, 17)
        Me.ChkNoChangingWallPaper.TabIndex = 8
        Me.ChkNoChangingWallPaper.Text = "Disable Changing of WallPapers"
        Me.ChkNoChangingWallPaper.UseVisualStyleBackColor = True
        '
        'ChkDisableAutoplay
        '
        Me.ChkDisableAutoplay.AutoSize = True
        Me.ChkDisableAutoplay.ForeColor = System.Drawing.Color.Black
        Me.ChkDisableAutoplay.Location = New System.Drawing.Point(11, 73)
        Me.ChkDisableAutoplay.Name = "ChkDisableAutoplay"
        Me.ChkDisableAutoplay.Size = New System.Drawing.Size(201, 17)
        Me.ChkDisableAutoplay.TabIndex = 2
        Me.ChkDisableAutoplay.Text = "Disable AutoPlay in all types of media"
        Me.ChkDisableAutoplay.UseVisualStyleBackColor = True
        '
        'ChkDisableUSBWrite
        '
        Me.ChkDisableUSBWrite.AutoSize = True
        Me.ChkDisableUSBWrite.ForeColor = System.Drawing.Color.Black
        Me.ChkDisableUSBWrite.Location = New System.Drawing.Point(329, 27)
        Me.ChkDisableUSBWrite.Name = "ChkDisableUSBWrite"
        Me.ChkDisableUSBWrite.Size = New System.Drawing.Size(216, 17)
        Me.ChkDisableUSBWrite.TabIndex = 10
        Me.ChkDisableUSBWrite.Text = "Disable Writing to USB Drive/Flash Disk"
        Me.ChkDisableUSBWrite.UseVisualStyleBackColor = True
        '
        'ChkDisableUSB
        '
        Me.ChkDisableUSB.AutoSize = True
        Me.ChkDisableUSB.ForeColor = System.Drawing.Color.Black
        Me.ChkDisableUSB.Location = New System.Drawing.Point(329, 50)
        Me.ChkDisableUSB.Name = "ChkDisableUSB"
        Me.ChkDisableUSB.Size = New System.Drawing.Size(168, 17)
        Me.ChkDisableUSB.TabIndex = 11
        Me.ChkDisableUSB.Text = "Disable USB Drive/Flash Disk"
        Me.ChkDisableUSB.UseVisualStyleBackColor = True
        '
        'ChkDisableLanSettings
        '
        Me.ChkDisableLanSettings.AutoSize = True
        Me.ChkDisableLanSettings.ForeColor = System.Drawing.Color.Black
        Me.ChkDisableLanSettings.Location = New System.Drawing.Point(329, 96)
        Me.ChkDisableLanSettings.Name = "ChkDisableLanSettings"
        Me.ChkDisableLanSettings.Size = New System.Drawing.Size(172, 17)
        Me.ChkDisableLanSettings.TabIndex = 5
        Me.ChkDisableLanSettings.Text = "Disable IE Connection Settings"
        Me.ChkDisableLanSettings.UseVisualStyleBackColor = True
        '
        'ChkDisableControlPanel
        '
        Me.ChkDisableControlPanel.AutoSize = True
        Me.ChkDisableControlPanel.ForeColor = System.Drawing.Color.Black
        Me.ChkDisableControlPanel.Location = New System.Drawing.Point(11, 141)
        Me.ChkDisableControlPanel.Name = "ChkDisableControlPanel"
        Me.ChkDisableControlPanel.Size = New System.Drawing.Size(177, 17)
        Me.ChkDisableControlPanel.TabIndex = 5
        Me.ChkDisableControlPanel.Text = "Restrict access to Control Panel"
        Me.ChkDisableControlPanel.UseVisualStyleBackColor = True
        '
        'ChkFolderOptions
        '
        Me.ChkFolderOptions.AutoSize = True
        Me.ChkFolderOptions.ForeColor = System.Drawing.Color.Black
        Me.ChkFolderOptions.Location = New System.Drawing.Point(11, 50)
        Me.ChkFolderOptions.Name = "ChkFolderOptions"
        Me.ChkFolderOptions.Size = New System.Drawing.Size(305, 17)
        Me.ChkFolderOptions.TabIndex = 1
        Me.ChkFolderOptions.Text = "Remove ""Folder Options"" in Windows Explorer Tools Menu"
        Me.ChkFolderOptions.UseVisualStyleBackColor = True
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.White
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Label100)
        Me.Panel15.Controls.Add(Me.ChkNoAdvancedTab)
        Me.Panel15.Controls.Add(Me.ChkNoFileNew)
        Me.Panel15.Controls.Add(Me.ChkNoGeneralTab)
        Me.Panel15.Controls.Add(Me.ChkNoProgramsTab)
        Me.Panel15.Controls.Add(Me.ChkNoViewSource)
        Me.Panel15.Controls.Add(Me.ChkNoRightClick)
        Me.Panel15.Controls.Add(Me.ChkNoFav)
        Me.Panel15.Controls.Add(Me.ChkNoConnectionsTab)
        Me.Panel15.Controls.Add(Me.ChkNoOptions)
        Me.Panel15.Controls.Add(Me.ChkNoFileOpen)
        Me.Panel15.Controls.Add(Me.ChkNoSecurityTab)
        Me.Panel15.Controls.Add(Me.ChkNoContentTab)
        Me.Panel15.Controls.Add(Me.ChkNoFileSaveAs)
        Me.Panel15.Controls.Add(Me.ChkNoDownload)
        Me.Panel15.Controls.Add(Me.ChkNoPrivacyTab)
        Me.Panel15.Location = New System.Drawing.Point(17, 438)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(550, 143)
        Me.Panel15.TabIndex = 31
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(8, 4)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(96, 15)
        Me.Label100.TabIndex = 12
        Me.Label100.Text = "Internet Explorer"
        '
        'ChkNoAdvancedTab
        '
        Me.ChkNoAdvancedTab.AutoSize = True
        Me.ChkNoAdvancedTab.ForeColor = System.Drawing.Color.Black
        Me.ChkNoAdvancedTab.Location = New System.Drawing.Point(402, 117)
        Me.ChkNoAdvancedTab.Name = "ChkNoAdvancedTab"
        Me.ChkNoAdvancedTab.Size = New System.Drawing.Size(122, 17)
        Me.ChkNoAdvancedTab.TabIndex = 14
        Me.ChkNoAdvancedTab.Text = "Hide Advanced Tab"
        Me.ChkNoAdvancedTab.UseVisualStyleBackColor = True
        '
        'ChkNoFileNew
        '
        Me.ChkNoFileNew.AutoSize = True
        Me.ChkNoFileNew.ForeColor = System.Drawing.Color.Black
        Me.ChkNoFileNew.Location = New System.Drawing.Point(12, 25)
        Me.ChkNoFileNew.Name = "ChkNoFileNew"
        Me.ChkNoFileNew.Size = New System.Drawing.Size(153, 17)
        Me.ChkNoFileNew.TabIndex = 0
        Me.ChkNoFileNew.Text = "Disable File->New Window"
        Me.ChkNoFileNew.UseVisualStyleBackColor = True
        '
        'ChkNoGeneralTab
        '
        Me.ChkNoGeneralTab.AutoSize = True
        Me.ChkNoGeneralTab.ForeColor = System.Drawing.Color.Black
        Me.ChkNoGeneralTab.Location = New System.Drawing.Point(188, 94)
        Me.ChkNoGeneralTab.Name = "ChkNoGeneralTab"
        Me.ChkNoGeneralTab.Size = New System.Drawing.Size(110, 17)
        Me.ChkNoGeneralTab.TabIndex = 8
        Me.ChkNoGeneralTab.Text = "Hide General Tab"
        Me.ChkNoGeneralTab.UseVisualStyleBackColor = True
        '
        'ChkNoProgramsTab
        '
        Me.ChkNoProgramsTab.AutoSize = True
        Me.ChkNoProgramsTab.ForeColor = System.Drawing.Color.Black
        Me.ChkNoProgramsTab.Location = New System.Drawing.Point(402, 94)
        Me.ChkNoProgramsTab.Name = "ChkNoProgramsTab"
        Me.ChkNoProgramsTab.Size = New System.Drawing.Size(117, 17)
        Me.ChkNoProgramsTab.TabIndex = 13
        Me.ChkNoProgramsTab.Text = "Hide Programs Tab"
        Me.ChkNoProgramsTab.UseVisualStyleBackColor = True
        '
        'ChkNoViewSource
        '
        Me.ChkNoViewSource.AutoSize = True
        Me.ChkNoViewSource.ForeColor = System.Drawing.Color.Black
        Me.ChkNoViewSource.Location = New System.Drawing.Point(12, 94)
        Me.ChkNoViewSource.Name = "ChkNoViewSource"
        Me.ChkNoViewSource.Size = New System.Drawing.Size(128, 17)
        Me.ChkNoViewSource.TabIndex = 3
        Me.ChkNoViewSource.Text = "Disable 'View Source'"
        Me.ChkNoViewSource.UseVisualStyleBackColor = True
        '
        'ChkNoRightClick
        '
        Me.ChkNoRightClick.AutoSize = True
        Me.ChkNoRightClick.ForeColor = System.Drawing.Color.Black
        Me.ChkNoRightClick.Location = New System.Drawing.Point(188, 25)
        Me.ChkNoRightClick.Name = "ChkNoRightClick"
        Me.ChkNoRightClick.Size = New System.Drawing.Size(115, 17)
        Me.ChkNoRightClick.TabIndex = 5
        Me.ChkNoRightClick.Text = "Disable Right-Click"
        Me.ChkNoRightClick.UseVisualStyleBackColor = True
        '
        'ChkNoFav
        '
        Me.ChkNoFav.AutoSize = True
        Me.ChkNoFav.ForeColor = System.Drawing.Color.Black
        Me.ChkNoFav.Location = New System.Drawing.Point(12, 117)
        Me.ChkNoFav.Name = "ChkNoFav"
        Me.ChkNoFav.Size = New System.Drawing.Size(111, 17)
        Me.ChkNoFav.TabIndex = 4
        Me.ChkNoFav.Text = "Disable 'Favorites'"
        Me.ChkNoFav.UseVisualStyleBackColor = True
        '
        'ChkNoConnectionsTab
        '
        Me.ChkNoConnectionsTab.AutoSize = True
        Me.ChkNoConnectionsTab.ForeColor = System.Drawing.Color.Black
        Me.ChkNoConnectionsTab.Location = New System.Drawing.Point(402, 71)
        Me.ChkNoConnectionsTab.Name = "ChkNoConnectionsTab"
        Me.ChkNoConnectionsTab.Size = New System.Drawing.Size(132, 17)
        Me.ChkNoConnectionsTab.TabIndex = 12
        Me.ChkNoConnectionsTab.Text = "Hide Connections Tab"
        Me.ChkNoConnectionsTab.UseVisualStyleBackColor = True
        '
        'ChkNoOptions
        '
        Me.ChkNoOptions.AutoSize = True
        Me.ChkNoOptions.ForeColor = System.Drawing.Color.Black
        Me.ChkNoOptions.Location = New System.Drawing.Point(188, 71)
        Me.ChkNoOptions.Name = "ChkNoOptions"
        Me.ChkNoOptions.Size = New System.Drawing.Size(174, 17)
        Me.ChkNoOptions.TabIndex = 7
        Me.ChkNoOptions.Text = "Disable Tools->Internet Options"
        Me.ChkNoOptions.UseVisualStyleBackColor = True
        '
        'ChkNoFileOpen
        '
        Me.ChkNoFileOpen.AutoSize = True
        Me.ChkNoFileOpen.ForeColor = System.Drawing.Color.Black
        Me.ChkNoFileOpen.Location = New System.Drawing.Point(12, 48)
        Me.ChkNoFileOpen.Name = "ChkNoFileOpen"
        Me.ChkNoFileOpen.Size = New System.Drawing.Size(115, 17)
        Me.ChkNoFileOpen.TabIndex = 1
        Me.ChkNoFileOpen.Text = "Disable File->Open"
        Me.ChkNoFileOpen.UseVisualStyleBackColor = True
        '
        'ChkNoSecurityTab
        '
        Me.ChkNoSecurityTab.AutoSize = True
        Me.ChkNoSecurityTab.ForeColor = System.Drawing.Color.Black
        Me.ChkNoSecurityTab.Location = New System.Drawing.Point(188, 117)
        Me.ChkNoSecurityTab.Name = "ChkNoSecurityTab"
        Me.ChkNoSecurityTab.Size = New System.Drawing.Size(111, 17)
        Me.ChkNoSecurityTab.TabIndex = 9
        Me.ChkNoSecurityTab.Text = "Hide Security Tab"
        Me.ChkNoSecurityTab.UseVisualStyleBackColor = True
        '
        'ChkNoContentTab
        '
        Me.ChkNoContentTab.AutoSize = True
        Me.ChkNoContentTab.ForeColor = System.Drawing.Color.Black
        Me.ChkNoContentTab.Location = New System.Drawing.Point(402, 48)
        Me.ChkNoContentTab.Name = "ChkNoContentTab"
        Me.ChkNoContentTab.Size = New System.Drawing.Size(110, 17)
        Me.ChkNoContentTab.TabIndex = 11
        Me.ChkNoContentTab.Text = "Hide Content Tab"
        Me.ChkNoContentTab.UseVisualStyleBackColor = True
        '
        'ChkNoFileSaveAs
        '
        Me.ChkNoFileSaveAs.AutoSize = True
        Me.ChkNoFileSaveAs.ForeColor = System.Drawing.Color.Black
        Me.ChkNoFileSaveAs.Location = New System.Drawing.Point(12, 71)
        Me.ChkNoFileSaveAs.Name = "ChkNoFileSaveAs"
        Me.ChkNoFileSaveAs.Size = New System.Drawing.Size(108, 17)
        Me.ChkNoFileSaveAs.TabIndex = 2
        Me.ChkNoFileSaveAs.Text = "Disable 'Save As'"
        Me.ChkNoFileSaveAs.UseVisualStyleBackColor = True
        '
        'ChkNoDownload
        '
        Me.ChkNoDownload.AutoSize = True
        Me.ChkNoDownload.ForeColor = System.Drawing.Color.Black
        Me.ChkNoDownload.Location = New System.Drawing.Point(188, 48)
        Me.ChkNoDownload.Name = "ChkNoDownload"
        Me.ChkNoDownload.Size = New System.Drawing.Size(112, 17)
        Me.ChkNoDownload.TabIndex = 6
        Me.ChkNoDownload.Text = "Disable Download"
        Me.ChkNoDownload.UseVisualStyleBackColor = True
        '
        'ChkNoPrivacyTab
        '
        Me.ChkNoPrivacyTab.AutoSize = True
        Me.ChkNoPrivacyTab.ForeColor = System.Drawing.Color.Black
        Me.ChkNoPrivacyTab.Location = New System.Drawing.Point(402, 25)
        Me.ChkNoPrivacyTab.Name = "ChkNoPrivacyTab"
        Me.ChkNoPrivacyTab.Size = New System.Drawing.Size(108, 17)
        Me.ChkNoPrivacyTab.TabIndex = 10
        Me.ChkNoPrivacyTab.Text = "Hide Privacy Tab"
        Me.ChkNoPrivacyTab.UseVisualStyleBackColor = True
        '
        'TabPgOptimize
        '
        Me.TabPgOptimize.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPgOptimize.Controls.Add(Me.Panel16)
        Me.TabPgOptimize.Controls.Add(Me.Panel17)
        Me.TabPgOptimize.Controls.Add(Me.Panel18)
        Me.TabPgOptimize.Location = New System.Drawing.Point(4, 22)
        Me.TabPgOptimize.Name = "TabPgOptimize"
        Me.TabPgOptimize.Size = New System.Drawing.Size(583, 595)
        Me.TabPgOptimize.TabIndex = 2
        Me.TabPgOptimize.Text = "Optimize"
        Me.TabPgOptimize.UseVisualStyleBackColor = True
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.White
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Label110)
        Me.Panel16.Controls.Add(Me.Label109)
        Me.Panel16.Controls.Add(Me.Label108)
        Me.Panel16.Controls.Add(Me.Label107)
        Me.Panel16.Controls.Add(Me.ButtonDefaultPrograms)
        Me.Panel16.Controls.Add(Me.ButtonProgramsAndFeatures)
        Me.Panel16.Controls.Add(Me.BtnFeatures)
        Me.Panel16.Controls.Add(Me.btnPerformanceOptions)
        Me.Panel16.Controls.Add(Me.ChkDisableDesktopComp)
        Me.Panel16.Controls.Add(Me.LinkLabel10)
        Me.Panel16.Controls.Add(Me.BtnAeroOff)
        Me.Panel16.Controls.Add(Me.ChkNoWindowAnimations)
        Me.Panel16.Controls.Add(Me.BtnAeroOffPermanent)
        Me.Panel16.Controls.Add(Me.Label2)
        Me.Panel16.Controls.Add(Me.BtnRestore2)
        Me.Panel16.Controls.Add(Me.BtnRestore1)
        Me.Panel16.Controls.Add(Me.Label8)
        Me.Panel16.Controls.Add(Me.Label6)
        Me.Panel16.Controls.Add(Me.BtnAeroOff2)
        Me.Panel16.Location = New System.Drawing.Point(21, 19)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(538, 177)
        Me.Panel16.TabIndex = 29
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(271, 121)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(146, 13)
        Me.Label110.TabIndex = 36
        Me.Label110.Text = "Add or remove Microsoft Files"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(272, 90)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(156, 13)
        Me.Label109.TabIndex = 35
        Me.Label109.Text = "Advanced Performance options"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(271, 60)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(186, 13)
        Me.Label108.TabIndex = 34
        Me.Label108.Text = "Speed up by choosing the fastest app"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(271, 32)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(256, 13)
        Me.Label107.TabIndex = 33
        Me.Label107.Text = "Speed up Windows by removing unwanted programs"
        '
        'ButtonDefaultPrograms
        '
        Me.ButtonDefaultPrograms.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonDefaultPrograms.Location = New System.Drawing.Point(24, 55)
        Me.ButtonDefaultPrograms.Name = "ButtonDefaultPrograms"
        Me.ButtonDefaultPrograms.Size = New System.Drawing.Size(236, 25)
        Me.ButtonDefaultPrograms.TabIndex = 32
        Me.ButtonDefaultPrograms.Text = "Change the Default File Associations"
        Me.ButtonDefaultPrograms.UseVisualStyleBackColor = False
        '
        'ButtonProgramsAndFeatures
        '
        Me.ButtonProgramsAndFeatures.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonProgramsAndFeatures.Location = New System.Drawing.Point(24, 26)
        Me.ButtonProgramsAndFeatures.Name = "ButtonProgramsAndFeatures"
        Me.ButtonProgramsAndFeatures.Size = New System.Drawing.Size(236, 25)
        Me.ButtonProgramsAndFeatures.TabIndex = 31
        Me.ButtonProgramsAndFeatures.Text = "Uninstall Excess Programs and Features"
        Me.ButtonProgramsAndFeatures.UseVisualStyleBackColor = False
        '
        'BtnFeatures
        '
        Me.BtnFeatures.BackColor = System.Drawing.SystemColors.Control
        Me.BtnFeatures.Location = New System.Drawing.Point(23, 113)
        Me.BtnFeatures.Name = "BtnFeatures"
        Me.BtnFeatures.Size = New System.Drawing.Size(237, 26)
        Me.BtnFeatures.TabIndex = 29
        Me.BtnFeatures.Text = "Turn Off or On  some Windows Features"
        Me.BtnFeatures.UseVisualStyleBackColor = False
        '
        'btnPerformanceOptions
        '
        Me.btnPerformanceOptions.BackColor = System.Drawing.SystemColors.Control
        Me.btnPerformanceOptions.Location = New System.Drawing.Point(23, 84)
        Me.btnPerformanceOptions.Name = "btnPerformanceOptions"
        Me.btnPerformanceOptions.Size = New System.Drawing.Size(237, 26)
        Me.btnPerformanceOptions.TabIndex = 29
        Me.btnPerformanceOptions.Text = "Detailed Performance Options"
        Me.btnPerformanceOptions.UseVisualStyleBackColor = False
        '
        'ChkDisableDesktopComp
        '
        Me.ChkDisableDesktopComp.AutoSize = True
        Me.ChkDisableDesktopComp.Location = New System.Drawing.Point(18, 120)
        Me.ChkDisableDesktopComp.Name = "ChkDisableDesktopComp"
        Me.ChkDisableDesktopComp.Size = New System.Drawing.Size(164, 17)
        Me.ChkDisableDesktopComp.TabIndex = 6
        Me.ChkDisableDesktopComp.Text = "Disable Desktop Composition"
        Me.ChkDisableDesktopComp.UseVisualStyleBackColor = True
        '
        'LinkLabel10
        '
        Me.LinkLabel10.AutoSize = True
        Me.LinkLabel10.Location = New System.Drawing.Point(255, 6)
        Me.LinkLabel10.Name = "LinkLabel10"
        Me.LinkLabel10.Size = New System.Drawing.Size(268, 13)
        Me.LinkLabel10.TabIndex = 28
        Me.LinkLabel10.TabStop = True
        Me.LinkLabel10.Text = "Click here to read about the best and moderate settings"
        Me.LinkLabel10.Visible = False
        '
        'BtnAeroOff
        '
        Me.BtnAeroOff.BackColor = System.Drawing.SystemColors.Control
        Me.BtnAeroOff.ForeColor = System.Drawing.Color.Black
        Me.BtnAeroOff.Location = New System.Drawing.Point(16, 27)
        Me.BtnAeroOff.Name = "BtnAeroOff"
        Me.BtnAeroOff.Size = New System.Drawing.Size(107, 23)
        Me.BtnAeroOff.TabIndex = 0
        Me.BtnAeroOff.Text = "Aero Off"
        Me.BtnAeroOff.UseVisualStyleBackColor = False
        '
        'ChkNoWindowAnimations
        '
        Me.ChkNoWindowAnimations.AutoSize = True
        Me.ChkNoWindowAnimations.Location = New System.Drawing.Point(22, 149)
        Me.ChkNoWindowAnimations.Name = "ChkNoWindowAnimations"
        Me.ChkNoWindowAnimations.Size = New System.Drawing.Size(181, 17)
        Me.ChkNoWindowAnimations.TabIndex = 5
        Me.ChkNoWindowAnimations.Text = "Do not allow Window Animations"
        Me.ChkNoWindowAnimations.UseVisualStyleBackColor = True
        '
        'BtnAeroOffPermanent
        '
        Me.BtnAeroOffPermanent.BackColor = System.Drawing.SystemColors.Control
        Me.BtnAeroOffPermanent.ForeColor = System.Drawing.Color.Black
        Me.BtnAeroOffPermanent.Location = New System.Drawing.Point(16, 85)
        Me.BtnAeroOffPermanent.Name = "BtnAeroOffPermanent"
        Me.BtnAeroOffPermanent.Size = New System.Drawing.Size(107, 23)
        Me.BtnAeroOffPermanent.TabIndex = 2
        Me.BtnAeroOffPermanent.Text = "Aero Off/On"
        Me.BtnAeroOffPermanent.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(189, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(310, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Permanently Set the Window Interface (Basic/Standard/Classic)"
        '
        'BtnRestore2
        '
        Me.BtnRestore2.BackColor = System.Drawing.SystemColors.Control
        Me.BtnRestore2.ForeColor = System.Drawing.Color.Black
        Me.BtnRestore2.Location = New System.Drawing.Point(129, 56)
        Me.BtnRestore2.Name = "BtnRestore2"
        Me.BtnRestore2.Size = New System.Drawing.Size(54, 23)
        Me.BtnRestore2.TabIndex = 4
        Me.BtnRestore2.Text = "ON"
        Me.BtnRestore2.UseVisualStyleBackColor = False
        '
        'BtnRestore1
        '
        Me.BtnRestore1.BackColor = System.Drawing.SystemColors.Control
        Me.BtnRestore1.ForeColor = System.Drawing.Color.Black
        Me.BtnRestore1.Location = New System.Drawing.Point(129, 27)
        Me.BtnRestore1.Name = "BtnRestore1"
        Me.BtnRestore1.Size = New System.Drawing.Size(54, 23)
        Me.BtnRestore1.TabIndex = 3
        Me.BtnRestore1.Text = "ON"
        Me.BtnRestore1.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(189, 61)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(201, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Turn-Off Aero by stopping DWM services"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(189, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(300, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Turn-Off Glass effect using Desktop Window Manager (DWM)"
        '
        'BtnAeroOff2
        '
        Me.BtnAeroOff2.BackColor = System.Drawing.SystemColors.Control
        Me.BtnAeroOff2.ForeColor = System.Drawing.Color.Black
        Me.BtnAeroOff2.Location = New System.Drawing.Point(16, 56)
        Me.BtnAeroOff2.Name = "BtnAeroOff2"
        Me.BtnAeroOff2.Size = New System.Drawing.Size(107, 23)
        Me.BtnAeroOff2.TabIndex = 1
        Me.BtnAeroOff2.Text = "Aero Off"
        Me.BtnAeroOff2.UseVisualStyleBackColor = False
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.White
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.ButtonSeeIndexing)
        Me.Panel17.Controls.Add(Me.Label101)
        Me.Panel17.Controls.Add(Me.ChkSpeedupSearch3)
        Me.Panel17.Controls.Add(Me.ChkSpeedStartMenu)
        Me.Panel17.Controls.Add(Me.ChkSpeedupSearch2)
        Me.Panel17.Location = New System.Drawing.Point(21, 203)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(538, 99)
        Me.Panel17.TabIndex = 30
        '
        'ButtonSeeIndexing
        '
        Me.ButtonSeeIndexing.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonSeeIndexing.Location = New System.Drawing.Point(258, 16)
        Me.ButtonSeeIndexing.Name = "ButtonSeeIndexing"
        Me.ButtonSeeIndexing.Size = New System.Drawing.Size(236, 25)
        Me.ButtonSeeIndexing.TabIndex = 30
        Me.ButtonSeeIndexing.Text = "See Indexing Options"
        Me.ButtonSeeIndexing.UseVisualStyleBackColor = False
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(18, 5)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(107, 15)
        Me.Label101.TabIndex = 29
        Me.Label101.Text = "Start Menu Search"
        '
        'ChkSpeedupSearch3
        '
        Me.ChkSpeedupSearch3.AutoSize = True
        Me.ChkSpeedupSearch3.ForeColor = System.Drawing.Color.Black
        Me.ChkSpeedupSearch3.Location = New System.Drawing.Point(21, 71)
        Me.ChkSpeedupSearch3.Name = "ChkSpeedupSearch3"
        Me.ChkSpeedupSearch3.Size = New System.Drawing.Size(348, 17)
        Me.ChkSpeedupSearch3.TabIndex = 2
        Me.ChkSpeedupSearch3.Text = "Stop searching the Communication files such as Windows Live Mails"
        Me.ChkSpeedupSearch3.UseVisualStyleBackColor = True
        '
        'ChkSpeedStartMenu
        '
        Me.ChkSpeedStartMenu.AutoSize = True
        Me.ChkSpeedStartMenu.ForeColor = System.Drawing.Color.Black
        Me.ChkSpeedStartMenu.Location = New System.Drawing.Point(21, 25)
        Me.ChkSpeedStartMenu.Name = "ChkSpeedStartMenu"
        Me.ChkSpeedStartMenu.Size = New System.Drawing.Size(162, 17)
        Me.ChkSpeedStartMenu.TabIndex = 0
        Me.ChkSpeedStartMenu.Text = "Stop searching the File index"
        Me.ChkSpeedStartMenu.UseVisualStyleBackColor = True
        '
        'ChkSpeedupSearch2
        '
        Me.ChkSpeedupSearch2.AutoSize = True
        Me.ChkSpeedupSearch2.ForeColor = System.Drawing.Color.Black
        Me.ChkSpeedupSearch2.Location = New System.Drawing.Point(21, 48)
        Me.ChkSpeedupSearch2.Name = "ChkSpeedupSearch2"
        Me.ChkSpeedupSearch2.Size = New System.Drawing.Size(263, 17)
        Me.ChkSpeedupSearch2.TabIndex = 1
        Me.ChkSpeedupSearch2.Text = "Stop searching Favorites and History (Web pages)"
        Me.ChkSpeedupSearch2.UseVisualStyleBackColor = True
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.White
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.Btnmsconfig)
        Me.Panel18.Controls.Add(Me.TxtMenuShowDelay)
        Me.Panel18.Controls.Add(Me.Label102)
        Me.Panel18.Controls.Add(Me.ChkNTFS1)
        Me.Panel18.Controls.Add(Me.Label20)
        Me.Panel18.Controls.Add(Me.ChkDisableFailedDNSCaching)
        Me.Panel18.Controls.Add(Me.Label55)
        Me.Panel18.Controls.Add(Me.BtnMMC)
        Me.Panel18.Controls.Add(Me.ChkClearPageFile)
        Me.Panel18.Controls.Add(Me.ChkNTFS2)
        Me.Panel18.Controls.Add(Me.ChkIncreaseIEConn)
        Me.Panel18.Controls.Add(Me.ChkDisableSidebar)
        Me.Panel18.Controls.Add(Me.ChkTimeServices)
        Me.Panel18.Location = New System.Drawing.Point(21, 310)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(538, 271)
        Me.Panel18.TabIndex = 31
        '
        'Btnmsconfig
        '
        Me.Btnmsconfig.BackColor = System.Drawing.SystemColors.Control
        Me.Btnmsconfig.Location = New System.Drawing.Point(258, 222)
        Me.Btnmsconfig.Name = "Btnmsconfig"
        Me.Btnmsconfig.Size = New System.Drawing.Size(237, 26)
        Me.Btnmsconfig.TabIndex = 29
        Me.Btnmsconfig.Text = "Startup Programs"
        Me.Btnmsconfig.UseVisualStyleBackColor = False
        '
        'TxtMenuShowDelay
        '
        Me.TxtMenuShowDelay.FormattingEnabled = True
        Me.TxtMenuShowDelay.Items.AddRange(New Object() {"400", "350", "300", "250", "200", "150", "100", "75", "50", "25", "0"})
        Me.TxtMenuShowDelay.Location = New System.Drawing.Point(118, 46)
        Me.TxtMenuShowDelay.Name = "TxtMenuShowDelay"
        Me.TxtMenuShowDelay.Size = New System.Drawing.Size(100, 21)
        Me.TxtMenuShowDelay.TabIndex = 30
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(13, 5)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(462, 30)
        Me.Label102.TabIndex = 29
        Me.Label102.Text = "More on Speeding-up: Start Menu, Boot, Windows Shutdown, Network Connections " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and Disk Access"
        '
        'ChkNTFS1
        '
        Me.ChkNTFS1.AutoSize = True
        Me.ChkNTFS1.ForeColor = System.Drawing.Color.Black
        Me.ChkNTFS1.Location = New System.Drawing.Point(17, 162)
        Me.ChkNTFS1.Name = "ChkNTFS1"
        Me.ChkNTFS1.Size = New System.Drawing.Size(479, 17)
        Me.ChkNTFS1.TabIndex = 4
        Me.ChkNTFS1.Text = "Increase NTFS Performance 1: Disable updating the last-accessed timestamp of files" & _
            " and folders"
        Me.ChkNTFS1.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(14, 50)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(97, 13)
        Me.Label20.TabIndex = 12
        Me.Label20.Text = "Menu Show Delay:"
        '
        'ChkDisableFailedDNSCaching
        '
        Me.ChkDisableFailedDNSCaching.AutoSize = True
        Me.ChkDisableFailedDNSCaching.ForeColor = System.Drawing.Color.Black
        Me.ChkDisableFailedDNSCaching.Location = New System.Drawing.Point(17, 231)
        Me.ChkDisableFailedDNSCaching.Name = "ChkDisableFailedDNSCaching"
        Me.ChkDisableFailedDNSCaching.Size = New System.Drawing.Size(160, 17)
        Me.ChkDisableFailedDNSCaching.TabIndex = 5
        Me.ChkDisableFailedDNSCaching.Text = "Disable Failed DNS Caching"
        Me.ChkDisableFailedDNSCaching.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(37, 100)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(74, 13)
        Me.Label55.TabIndex = 13
        Me.Label55.Text = "Current Value:"
        '
        'BtnMMC
        '
        Me.BtnMMC.BackColor = System.Drawing.SystemColors.Control
        Me.BtnMMC.ForeColor = System.Drawing.Color.Black
        Me.BtnMMC.Location = New System.Drawing.Point(258, 43)
        Me.BtnMMC.Name = "BtnMMC"
        Me.BtnMMC.Size = New System.Drawing.Size(242, 26)
        Me.BtnMMC.TabIndex = 1
        Me.BtnMMC.Text = "Enable / Disable Multiple Monitor Configuration"
        Me.BtnMMC.UseVisualStyleBackColor = False
        '
        'ChkClearPageFile
        '
        Me.ChkClearPageFile.AutoSize = True
        Me.ChkClearPageFile.ForeColor = System.Drawing.Color.Black
        Me.ChkClearPageFile.Location = New System.Drawing.Point(17, 116)
        Me.ChkClearPageFile.Name = "ChkClearPageFile"
        Me.ChkClearPageFile.Size = New System.Drawing.Size(491, 17)
    End Sub
End Class
