Imports Microsoft.Win32
Imports System.IO
Imports System.Math
Imports System.Security.Principal
Imports WinBubbles.WinStructures
Imports System.Windows.Forms
Imports System.Collections.Generic
Imports WinBubbles.NativeMethods
Imports System.Management
Imports System.Net

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region " Component Part 3 Designer"
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        '
        'Label92
        '
        Me.Label92.TabIndex = 18
        Me.Label92.Text = "Desktop Customizations"
        '
        'LinkLabel7
        '
        Me.LinkLabel7.AutoSize = True
        Me.LinkLabel7.Location = New System.Drawing.Point(304, 4)
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.Size = New System.Drawing.Size(188, 13)
        Me.LinkLabel7.TabIndex = 28
        Me.LinkLabel7.TabStop = True
        Me.LinkLabel7.Text = "Click here to understand these options"
        '
        'ChkHideEmptyDrives
        '
        Me.ChkHideEmptyDrives.AutoSize = True
        Me.ChkHideEmptyDrives.Location = New System.Drawing.Point(13, 44)
        Me.ChkHideEmptyDrives.Name = "ChkHideEmptyDrives"
        Me.ChkHideEmptyDrives.Size = New System.Drawing.Size(113, 17)
        Me.ChkHideEmptyDrives.TabIndex = 10
        Me.ChkHideEmptyDrives.Text = "Hide Empty Drives"
        Me.ChkHideEmptyDrives.UseVisualStyleBackColor = True
        '
        'ChkCompIcon
        '
        Me.ChkCompIcon.AutoSize = True
        Me.ChkCompIcon.ForeColor = System.Drawing.Color.Black
        Me.ChkCompIcon.Location = New System.Drawing.Point(13, 23)
        Me.ChkCompIcon.Name = "ChkCompIcon"
        Me.ChkCompIcon.Size = New System.Drawing.Size(180, 17)
        Me.ChkCompIcon.TabIndex = 0
        Me.ChkCompIcon.Text = "Show Computer Icon to Desktop"
        Me.ChkCompIcon.UseVisualStyleBackColor = True
        '
        'ChkNetworkIcon
        '
        Me.ChkNetworkIcon.AutoSize = True
        Me.ChkNetworkIcon.ForeColor = System.Drawing.Color.Black
        Me.ChkNetworkIcon.Location = New System.Drawing.Point(307, 86)
        Me.ChkNetworkIcon.Name = "ChkNetworkIcon"
        Me.ChkNetworkIcon.Size = New System.Drawing.Size(175, 17)
        Me.ChkNetworkIcon.TabIndex = 5
        Me.ChkNetworkIcon.Text = "Show Network Icon to Desktop"
        Me.ChkNetworkIcon.UseVisualStyleBackColor = True
        '
        'ChkRemoveArrow
        '
        Me.ChkRemoveArrow.AutoSize = True
        Me.ChkRemoveArrow.ForeColor = System.Drawing.Color.Black
        Me.ChkRemoveArrow.Location = New System.Drawing.Point(13, 86)
        Me.ChkRemoveArrow.Name = "ChkRemoveArrow"
        Me.ChkRemoveArrow.Size = New System.Drawing.Size(157, 17)
        Me.ChkRemoveArrow.TabIndex = 4
        Me.ChkRemoveArrow.Text = "Remove the Shortcut Arrow"
        Me.ChkRemoveArrow.UseVisualStyleBackColor = True
        '
        'ChkVistaBuild
        '
        Me.ChkVistaBuild.AutoSize = True
        Me.ChkVistaBuild.ForeColor = System.Drawing.Color.Black
        Me.ChkVistaBuild.Location = New System.Drawing.Point(159, 80)
        Me.ChkVistaBuild.Name = "ChkVistaBuild"
        Me.ChkVistaBuild.Size = New System.Drawing.Size(128, 30)
        Me.ChkVistaBuild.TabIndex = 2
        Me.ChkVistaBuild.Text = "Display the Windows" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Vista (TM) Build 600X"
        Me.ChkVistaBuild.UseVisualStyleBackColor = True
        '
        'ChkPublicFolder
        '
        Me.ChkPublicFolder.AutoSize = True
        Me.ChkPublicFolder.ForeColor = System.Drawing.Color.Black
        Me.ChkPublicFolder.Location = New System.Drawing.Point(307, 44)
        Me.ChkPublicFolder.Name = "ChkPublicFolder"
        Me.ChkPublicFolder.Size = New System.Drawing.Size(169, 17)
        Me.ChkPublicFolder.TabIndex = 7
        Me.ChkPublicFolder.Text = "Show Public folder to Desktop"
        Me.ChkPublicFolder.UseVisualStyleBackColor = True
        '
        'ChkEnableWelcome
        '
        Me.ChkEnableWelcome.AutoSize = True
        Me.ChkEnableWelcome.ForeColor = System.Drawing.Color.Black
        Me.ChkEnableWelcome.Location = New System.Drawing.Point(307, 23)
        Me.ChkEnableWelcome.Name = "ChkEnableWelcome"
        Me.ChkEnableWelcome.Size = New System.Drawing.Size(211, 17)
        Me.ChkEnableWelcome.TabIndex = 9
        Me.ChkEnableWelcome.Text = "Enable Welcome Center during start-up"
        Me.ChkEnableWelcome.UseVisualStyleBackColor = True
        '
        'ChkIEDesktop
        '
        Me.ChkIEDesktop.AutoSize = True
        Me.ChkIEDesktop.ForeColor = System.Drawing.Color.Black
        Me.ChkIEDesktop.Location = New System.Drawing.Point(13, 45)
        Me.ChkIEDesktop.Name = "ChkIEDesktop"
        Me.ChkIEDesktop.Size = New System.Drawing.Size(212, 17)
        Me.ChkIEDesktop.TabIndex = 1
        Me.ChkIEDesktop.Text = "Show Internet Explorer Icon to Desktop"
        Me.ChkIEDesktop.UseVisualStyleBackColor = True
        '
        'ChkUsernameFolder
        '
        Me.ChkUsernameFolder.AutoSize = True
        Me.ChkUsernameFolder.ForeColor = System.Drawing.Color.Black
        Me.ChkUsernameFolder.Location = New System.Drawing.Point(307, 65)
        Me.ChkUsernameFolder.Name = "ChkUsernameFolder"
        Me.ChkUsernameFolder.Size = New System.Drawing.Size(188, 17)
        Me.ChkUsernameFolder.TabIndex = 8
        Me.ChkUsernameFolder.Text = "Show Username folder to Desktop"
        Me.ChkUsernameFolder.UseVisualStyleBackColor = True
        '
        'ChkControlPanel
        '
        Me.ChkControlPanel.AutoSize = True
        Me.ChkControlPanel.ForeColor = System.Drawing.Color.Black
        Me.ChkControlPanel.Location = New System.Drawing.Point(307, 23)
        Me.ChkControlPanel.Name = "ChkControlPanel"
        Me.ChkControlPanel.Size = New System.Drawing.Size(198, 17)
        Me.ChkControlPanel.TabIndex = 6
        Me.ChkControlPanel.Text = "Show Control Panel Icon to Desktop"
        Me.ChkControlPanel.UseVisualStyleBackColor = True
        '
        'ChkSlowAnim
        '
        Me.ChkSlowAnim.AutoSize = True
        Me.ChkSlowAnim.ForeColor = System.Drawing.Color.Black
        Me.ChkSlowAnim.Location = New System.Drawing.Point(13, 65)
        Me.ChkSlowAnim.Name = "ChkSlowAnim"
        Me.ChkSlowAnim.Size = New System.Drawing.Size(134, 17)
        Me.ChkSlowAnim.TabIndex = 3
        Me.ChkSlowAnim.Text = "Slow-Down Animations"
        Me.ChkSlowAnim.UseVisualStyleBackColor = True
        '
        'Chk
        '
        Me.Chk.AutoSize = True
        Me.Chk.Location = New System.Drawing.Point(13, 66)
        Me.Chk.Name = "Chk"
        Me.Chk.Size = New System.Drawing.Size(262, 17)
        Me.Chk.TabIndex = 11
        Me.Chk.Text = "Display recent programs in Start menu (Enhanced)"
        Me.Chk.UseVisualStyleBackColor = True
        '
        'TabPgCustomize2
        '
        Me.TabPgCustomize2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPgCustomize2.Controls.Add(Me.Paneltools)
        Me.TabPgCustomize2.Controls.Add(Me.Panel10)
        Me.TabPgCustomize2.Location = New System.Drawing.Point(4, 22)
        Me.TabPgCustomize2.Name = "TabPgCustomize2"
        Me.TabPgCustomize2.Size = New System.Drawing.Size(583, 595)
        Me.TabPgCustomize2.TabIndex = 3
        Me.TabPgCustomize2.Text = "Specific"
        Me.TabPgCustomize2.UseVisualStyleBackColor = True
        '
        'Paneltools
        '
        Me.Paneltools.BackColor = System.Drawing.Color.White
        Me.Paneltools.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Paneltools.Controls.Add(Me.Label94)
        Me.Paneltools.Controls.Add(Me.help4)
        Me.Paneltools.Controls.Add(Me.BtnResetTools)
        Me.Paneltools.Controls.Add(Me.BtnHackWEI)
        Me.Paneltools.Controls.Add(Me.BtnResetView)
        Me.Paneltools.Controls.Add(Me.Button7)
        Me.Paneltools.Controls.Add(Me.Button3)
        Me.Paneltools.Controls.Add(Me.btnAuroraBoot)
        Me.Paneltools.Controls.Add(Me.BtnUserAccounts)
        Me.Paneltools.Controls.Add(Me.Button17)
        Me.Paneltools.Controls.Add(Me.BtnHideComp)
        Me.Paneltools.Controls.Add(Me.BtnWinFlog)
        Me.Paneltools.Controls.Add(Me.Button9)
        Me.Paneltools.Controls.Add(Me.BtnAuroraWinSat)
        Me.Paneltools.Controls.Add(Me.BtnSFC)
        Me.Paneltools.Controls.Add(Me.btncmdColor)
        Me.Paneltools.Controls.Add(Me.Button10)
        Me.Paneltools.Controls.Add(Me.BtnShowComp)
        Me.Paneltools.Controls.Add(Me.BtnEnableHibernation)
        Me.Paneltools.Controls.Add(Me.BtnSysInfo)
        Me.Paneltools.Controls.Add(Me.Button6)
        Me.Paneltools.Controls.Add(Me.BtnClearDNSCache)
        Me.Paneltools.Controls.Add(Me.CmdDisHibernation)
        Me.Paneltools.Location = New System.Drawing.Point(26, 356)
        Me.Paneltools.Name = "Paneltools"
        Me.Paneltools.Size = New System.Drawing.Size(534, 229)
        Me.Paneltools.TabIndex = 29
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(22, 4)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(104, 15)
        Me.Label94.TabIndex = 16
        Me.Label94.Text = "Tweaking Toolbox"
        '
        'help4
        '
        Me.help4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.help4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.help4.Image = CType(resources.GetObject("help4.Image"), System.Drawing.Image)
        Me.help4.Location = New System.Drawing.Point(508, 4)
        Me.help4.Name = "help4"
        Me.help4.Size = New System.Drawing.Size(19, 19)
        Me.help4.TabIndex = 19
        Me.help4.TabStop = False
        '
        'BtnResetTools
        '
        Me.BtnResetTools.BackColor = System.Drawing.SystemColors.Control
        Me.BtnResetTools.Location = New System.Drawing.Point(360, 196)
        Me.BtnResetTools.Name = "BtnResetTools"
        Me.BtnResetTools.Size = New System.Drawing.Size(147, 24)
        Me.BtnResetTools.TabIndex = 7
        Me.BtnResetTools.Text = "Reset"
        Me.BtnResetTools.UseVisualStyleBackColor = False
        '
        'BtnHackWEI
        '
        Me.BtnHackWEI.BackColor = System.Drawing.SystemColors.Control
        Me.BtnHackWEI.ForeColor = System.Drawing.Color.Black
        Me.BtnHackWEI.Location = New System.Drawing.Point(26, 22)
        Me.BtnHackWEI.Name = "BtnHackWEI"
        Me.BtnHackWEI.Size = New System.Drawing.Size(147, 24)
        Me.BtnHackWEI.TabIndex = 0
        Me.BtnHackWEI.Text = "Hacking WEI Score"
        Me.BtnHackWEI.UseVisualStyleBackColor = False
        '
        'BtnResetView
        '
        Me.BtnResetView.BackColor = System.Drawing.SystemColors.Control
        Me.BtnResetView.ForeColor = System.Drawing.Color.Black
        Me.BtnResetView.Location = New System.Drawing.Point(194, 137)
        Me.BtnResetView.Name = "BtnResetView"
        Me.BtnResetView.Size = New System.Drawing.Size(147, 24)
        Me.BtnResetView.TabIndex = 6
        Me.BtnResetView.Text = "Reset Folder Views"
        Me.BtnResetView.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.SystemColors.Control
        Me.Button7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button7.Location = New System.Drawing.Point(360, 167)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(147, 24)
        Me.Button7.TabIndex = 6
        Me.Button7.Text = "Add your Tools here"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button3.Location = New System.Drawing.Point(26, 167)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(147, 24)
        Me.Button3.TabIndex = 6
        Me.Button3.Text = "Add your Tools here"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'btnAuroraBoot
        '
        Me.btnAuroraBoot.BackColor = System.Drawing.SystemColors.Control
        Me.btnAuroraBoot.ForeColor = System.Drawing.Color.Black
        Me.btnAuroraBoot.Location = New System.Drawing.Point(194, 22)
        Me.btnAuroraBoot.Name = "btnAuroraBoot"
        Me.btnAuroraBoot.Size = New System.Drawing.Size(147, 24)
        Me.btnAuroraBoot.TabIndex = 2
        Me.btnAuroraBoot.Text = "Enable Aurora Bootscreen"
        Me.btnAuroraBoot.UseVisualStyleBackColor = False
        '
        'BtnUserAccounts
        '
        Me.BtnUserAccounts.BackColor = System.Drawing.SystemColors.Control
        Me.BtnUserAccounts.ForeColor = System.Drawing.Color.Black
        Me.BtnUserAccounts.Location = New System.Drawing.Point(26, 78)
        Me.BtnUserAccounts.Name = "BtnUserAccounts"
        Me.BtnUserAccounts.Size = New System.Drawing.Size(147, 24)
        Me.BtnUserAccounts.TabIndex = 6
        Me.BtnUserAccounts.Text = "User Accounts CP"
        Me.BtnUserAccounts.UseVisualStyleBackColor = False
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.SystemColors.Control
        Me.Button17.ForeColor = System.Drawing.Color.Black
        Me.Button17.Location = New System.Drawing.Point(360, 78)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(147, 24)
        Me.Button17.TabIndex = 6
        Me.Button17.Text = "Shutdown Button Settings"
        Me.Button17.UseVisualStyleBackColor = False
        '
        'BtnHideComp
        '
        Me.BtnHideComp.BackColor = System.Drawing.SystemColors.Control
        Me.BtnHideComp.ForeColor = System.Drawing.Color.Black
        Me.BtnHideComp.Location = New System.Drawing.Point(26, 107)
        Me.BtnHideComp.Name = "BtnHideComp"
        Me.BtnHideComp.Size = New System.Drawing.Size(147, 24)
        Me.BtnHideComp.TabIndex = 6
        Me.BtnHideComp.Text = "Hide your Computer "
        Me.BtnHideComp.UseVisualStyleBackColor = False
        '
        'BtnWinFlog
        '
        Me.BtnWinFlog.BackColor = System.Drawing.SystemColors.Control
        Me.BtnWinFlog.ForeColor = System.Drawing.Color.Black
        Me.BtnWinFlog.Location = New System.Drawing.Point(360, 107)
        Me.BtnWinFlog.Name = "BtnWinFlog"
        Me.BtnWinFlog.Size = New System.Drawing.Size(147, 24)
        Me.BtnWinFlog.TabIndex = 6
        Me.BtnWinFlog.Text = "Windows Services"
        Me.BtnWinFlog.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.SystemColors.Control
        Me.Button9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button9.Location = New System.Drawing.Point(26, 196)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(147, 24)
        Me.Button9.TabIndex = 6
        Me.Button9.Text = "Add your Tools here"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'BtnAuroraWinSat
        '
        Me.BtnAuroraWinSat.BackColor = System.Drawing.SystemColors.Control
        Me.BtnAuroraWinSat.ForeColor = System.Drawing.Color.Black
        Me.BtnAuroraWinSat.Location = New System.Drawing.Point(360, 22)
        Me.BtnAuroraWinSat.Name = "BtnAuroraWinSat"
        Me.BtnAuroraWinSat.Size = New System.Drawing.Size(147, 24)
        Me.BtnAuroraWinSat.TabIndex = 4
        Me.BtnAuroraWinSat.Text = "Launch WinSAT Aurora"
        Me.BtnAuroraWinSat.UseVisualStyleBackColor = False
        '
        'BtnSFC
        '
        Me.BtnSFC.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSFC.ForeColor = System.Drawing.Color.Black
        Me.BtnSFC.Location = New System.Drawing.Point(26, 137)
        Me.BtnSFC.Name = "BtnSFC"
        Me.BtnSFC.Size = New System.Drawing.Size(147, 24)
        Me.BtnSFC.TabIndex = 6
        Me.BtnSFC.Text = "System File Check"
        Me.BtnSFC.UseVisualStyleBackColor = False
        '
        'btncmdColor
        '
        Me.btncmdColor.BackColor = System.Drawing.SystemColors.Control
        Me.btncmdColor.ForeColor = System.Drawing.Color.Black
        Me.btncmdColor.Location = New System.Drawing.Point(194, 78)
        Me.btncmdColor.Name = "btncmdColor"
        Me.btncmdColor.Size = New System.Drawing.Size(147, 24)
        Me.btncmdColor.TabIndex = 6
        Me.btncmdColor.Text = "Command Prompt Color"
        Me.btncmdColor.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.SystemColors.Control
        Me.Button10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button10.Location = New System.Drawing.Point(194, 196)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(147, 24)
        Me.Button10.TabIndex = 6
        Me.Button10.Text = "Add your Tools here"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'BtnShowComp
        '
        Me.BtnShowComp.BackColor = System.Drawing.SystemColors.Control
        Me.BtnShowComp.ForeColor = System.Drawing.Color.Black
        Me.BtnShowComp.Location = New System.Drawing.Point(194, 107)
        Me.BtnShowComp.Name = "BtnShowComp"
        Me.BtnShowComp.Size = New System.Drawing.Size(147, 24)
        Me.BtnShowComp.TabIndex = 6
        Me.BtnShowComp.Text = "Show your Computer"
        Me.BtnShowComp.UseVisualStyleBackColor = False
        '
        'BtnEnableHibernation
        '
        Me.BtnEnableHibernation.BackColor = System.Drawing.SystemColors.Control
        Me.BtnEnableHibernation.ForeColor = System.Drawing.Color.Black
        Me.BtnEnableHibernation.Location = New System.Drawing.Point(26, 50)
        Me.BtnEnableHibernation.Name = "BtnEnableHibernation"
        Me.BtnEnableHibernation.Size = New System.Drawing.Size(147, 24)
        Me.BtnEnableHibernation.TabIndex = 1
        Me.BtnEnableHibernation.Text = "Re-enable Hibernation"
        Me.BtnEnableHibernation.UseVisualStyleBackColor = False
        '
        'BtnSysInfo
        '
        Me.BtnSysInfo.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSysInfo.ForeColor = System.Drawing.Color.Black
        Me.BtnSysInfo.Location = New System.Drawing.Point(360, 50)
        Me.BtnSysInfo.Name = "BtnSysInfo"
        Me.BtnSysInfo.Size = New System.Drawing.Size(147, 24)
        Me.BtnSysInfo.TabIndex = 5
        Me.BtnSysInfo.Text = "All Task CP Tweaks"
        Me.BtnSysInfo.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.SystemColors.Control
        Me.Button6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button6.Location = New System.Drawing.Point(194, 167)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(147, 24)
        Me.Button6.TabIndex = 6
        Me.Button6.Text = "Add your Tools here"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'BtnClearDNSCache
        '
        Me.BtnClearDNSCache.BackColor = System.Drawing.SystemColors.Control
        Me.BtnClearDNSCache.ForeColor = System.Drawing.Color.Black
        Me.BtnClearDNSCache.Location = New System.Drawing.Point(360, 137)
        Me.BtnClearDNSCache.Name = "BtnClearDNSCache"
        Me.BtnClearDNSCache.Size = New System.Drawing.Size(147, 24)
        Me.BtnClearDNSCache.TabIndex = 6
        Me.BtnClearDNSCache.Text = "Clear DNS Cache"
        Me.BtnClearDNSCache.UseVisualStyleBackColor = False
        '
        'CmdDisHibernation
        '
        Me.CmdDisHibernation.BackColor = System.Drawing.SystemColors.Control
        Me.CmdDisHibernation.ForeColor = System.Drawing.Color.Black
        Me.CmdDisHibernation.Location = New System.Drawing.Point(194, 50)
        Me.CmdDisHibernation.Name = "CmdDisHibernation"
        Me.CmdDisHibernation.Size = New System.Drawing.Size(147, 24)
        Me.CmdDisHibernation.TabIndex = 3
        Me.CmdDisHibernation.Text = "Disable Hibernation"
        Me.CmdDisHibernation.UseVisualStyleBackColor = False
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.White
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.PictureBoxControlPanel)
        Me.Panel10.Controls.Add(Me.Label93)
        Me.Panel10.Controls.Add(Me.help3)
        Me.Panel10.Controls.Add(Me.BtnView4)
        Me.Panel10.Controls.Add(Me.Label22)
        Me.Panel10.Controls.Add(Me.ChkShadowBubbles)
        Me.Panel10.Controls.Add(Me.BtnView3)
        Me.Panel10.Controls.Add(Me.ChkBlackBack)
        Me.Panel10.Controls.Add(Me.Label21)
        Me.Panel10.Controls.Add(Me.CbShortCut)
        Me.Panel10.Controls.Add(Me.BtnView2)
        Me.Panel10.Controls.Add(Me.TxtNumRibbons)
        Me.Panel10.Controls.Add(Me.Label24)
        Me.Panel10.Controls.Add(Me.CbAurora)
        Me.Panel10.Controls.Add(Me.BtnSet5)
        Me.Panel10.Controls.Add(Me.TxtMystify)
        Me.Panel10.Controls.Add(Me.Label23)
        Me.Panel10.Controls.Add(Me.CbMystify)
        Me.Panel10.Controls.Add(Me.BtnSet3)
        Me.Panel10.Controls.Add(Me.TxtRibbonWidth)
        Me.Panel10.Controls.Add(Me.Label60)
        Me.Panel10.Controls.Add(Me.CbRibbon)
        Me.Panel10.Controls.Add(Me.BtnView1)
        Me.Panel10.Controls.Add(Me.Label26)
        Me.Panel10.Controls.Add(Me.Label17)
        Me.Panel10.Controls.Add(Me.CbBubbles)
        Me.Panel10.Controls.Add(Me.BtnSet4)
        Me.Panel10.Controls.Add(Me.Label28)
        Me.Panel10.Controls.Add(Me.lblAuroraPreset)
        Me.Panel10.Controls.Add(Me.PicShortcutIcon)
        Me.Panel10.Controls.Add(Me.BtnSet2)
        Me.Panel10.Controls.Add(Me.Label27)
        Me.Panel10.Controls.Add(Me.Label29)
        Me.Panel10.Controls.Add(Me.Label30)
        Me.Panel10.Controls.Add(Me.BtnSet1)
        Me.Panel10.Location = New System.Drawing.Point(26, 10)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(534, 339)
        Me.Panel10.TabIndex = 28
        '
        'PictureBoxControlPanel
        '
        Me.PictureBoxControlPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxControlPanel.Image = CType(resources.GetObject("PictureBoxControlPanel.Image"), System.Drawing.Image)
        Me.PictureBoxControlPanel.Location = New System.Drawing.Point(302, 7)
        Me.PictureBoxControlPanel.Name = "PictureBoxControlPanel"
        Me.PictureBoxControlPanel.Size = New System.Drawing.Size(23, 15)
        Me.PictureBoxControlPanel.TabIndex = 20
        Me.PictureBoxControlPanel.TabStop = False
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(26, 7)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(269, 15)
        Me.Label93.TabIndex = 16
        Me.Label93.Text = "Customize Screensaver and Shortcut Arrow Icon"
        '
        'help3
        '
        Me.help3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.help3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.help3.Image = CType(resources.GetObject("help3.Image"), System.Drawing.Image)
        Me.help3.Location = New System.Drawing.Point(508, 4)
        Me.help3.Name = "help3"
        Me.help3.Size = New System.Drawing.Size(19, 19)
        Me.help3.TabIndex = 19
        Me.help3.TabStop = False
        '
        'BtnView4
        '
        Me.BtnView4.BackColor = System.Drawing.SystemColors.Control
        Me.BtnView4.Enabled = False
        Me.BtnView4.Location = New System.Drawing.Point(444, 299)
        Me.BtnView4.Name = "BtnView4"
        Me.BtnView4.Size = New System.Drawing.Size(49, 21)
        Me.BtnView4.TabIndex = 13
        Me.BtnView4.Text = "View"
        Me.BtnView4.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label22.Location = New System.Drawing.Point(27, 36)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(52, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Bubbles"
        '
        'ChkShadowBubbles
        '
        Me.ChkShadowBubbles.AutoSize = True
        Me.ChkShadowBubbles.ForeColor = System.Drawing.Color.Black
        Me.ChkShadowBubbles.Location = New System.Drawing.Point(186, 60)
        Me.ChkShadowBubbles.Name = "ChkShadowBubbles"
        Me.ChkShadowBubbles.Size = New System.Drawing.Size(95, 17)
        Me.ChkShadowBubbles.TabIndex = 1
        Me.ChkShadowBubbles.Text = "With Shadows"
        Me.ChkShadowBubbles.UseVisualStyleBackColor = True
        '
        'BtnView3
        '
        Me.BtnView3.BackColor = System.Drawing.SystemColors.Control
        Me.BtnView3.Enabled = False
        Me.BtnView3.Location = New System.Drawing.Point(241, 299)
        Me.BtnView3.Name = "BtnView3"
        Me.BtnView3.Size = New System.Drawing.Size(49, 21)
        Me.BtnView3.TabIndex = 13
        Me.BtnView3.Text = "View"
        Me.BtnView3.UseVisualStyleBackColor = False
        '
        'ChkBlackBack
        '
        Me.ChkBlackBack.AutoSize = True
        Me.ChkBlackBack.ForeColor = System.Drawing.Color.Black
        Me.ChkBlackBack.Location = New System.Drawing.Point(186, 83)
        Me.ChkBlackBack.Name = "ChkBlackBack"
        Me.ChkBlackBack.Size = New System.Drawing.Size(114, 17)
        Me.ChkBlackBack.TabIndex = 2
        Me.ChkBlackBack.Text = "Black Background"
        Me.ChkBlackBack.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label21.Location = New System.Drawing.Point(28, 139)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(47, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Ribbon"
        '
        'CbShortCut
        '
        Me.CbShortCut.FormattingEnabled = True
        Me.CbShortCut.Items.AddRange(New Object() {"Default", "No Arrow", "Star", "Heart", "Win", "Browse..."})
        Me.CbShortCut.Location = New System.Drawing.Point(350, 54)
        Me.CbShortCut.Name = "CbShortCut"
        Me.CbShortCut.Size = New System.Drawing.Size(133, 21)
        Me.CbShortCut.TabIndex = 14
        Me.CbShortCut.Text = "Default"
        '
        'BtnView2
        '
        Me.BtnView2.BackColor = System.Drawing.SystemColors.Control
        Me.BtnView2.Enabled = False
        Me.BtnView2.Location = New System.Drawing.Point(242, 216)
        Me.BtnView2.Name = "BtnView2"
        Me.BtnView2.Size = New System.Drawing.Size(49, 21)
        Me.BtnView2.TabIndex = 9
        Me.BtnView2.Text = "View"
        Me.BtnView2.UseVisualStyleBackColor = False
        '
        'TxtNumRibbons
        '
        Me.TxtNumRibbons.Location = New System.Drawing.Point(187, 136)
        Me.TxtNumRibbons.Name = "TxtNumRibbons"
        Me.TxtNumRibbons.Size = New System.Drawing.Size(104, 20)
        Me.TxtNumRibbons.TabIndex = 5
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label24.Location = New System.Drawing.Point(347, 36)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(145, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Customize Shortcut Icon"
        '
        'CbAurora
        '
        Me.CbAurora.FormattingEnabled = True
        Me.CbAurora.Items.AddRange(New Object() {"Default", "Set 1", "Set 2"})
        Me.CbAurora.Location = New System.Drawing.Point(389, 272)
        Me.CbAurora.Name = "CbAurora"
        Me.CbAurora.Size = New System.Drawing.Size(104, 21)
        Me.CbAurora.TabIndex = 11
        Me.CbAurora.Text = "Default"
        '
        'BtnSet5
        '
        Me.BtnSet5.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSet5.Location = New System.Drawing.Point(389, 299)
        Me.BtnSet5.Name = "BtnSet5"
        Me.BtnSet5.Size = New System.Drawing.Size(49, 21)
        Me.BtnSet5.TabIndex = 12
        Me.BtnSet5.Text = "Set"
        Me.BtnSet5.UseVisualStyleBackColor = False
        '
        'TxtMystify
        '
        Me.TxtMystify.Location = New System.Drawing.Point(187, 246)
        Me.TxtMystify.Name = "TxtMystify"
        Me.TxtMystify.Size = New System.Drawing.Size(103, 20)
        Me.TxtMystify.TabIndex = 10
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label23.Location = New System.Drawing.Point(27, 249)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(46, 13)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Mystify"
        '
        'CbMystify
        '
        Me.CbMystify.FormattingEnabled = True
        Me.CbMystify.Items.AddRange(New Object() {"User Defined", "Default", "Party", "Sense"})
        Me.CbMystify.Location = New System.Drawing.Point(186, 272)
        Me.CbMystify.Name = "CbMystify"
        Me.CbMystify.Size = New System.Drawing.Size(104, 21)
        Me.CbMystify.TabIndex = 11
        Me.CbMystify.Text = "User Defined"
        '
        'BtnSet3
        '
        Me.BtnSet3.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSet3.Location = New System.Drawing.Point(186, 299)
        Me.BtnSet3.Name = "BtnSet3"
        Me.BtnSet3.Size = New System.Drawing.Size(49, 21)
        Me.BtnSet3.TabIndex = 12
        Me.BtnSet3.Text = "Set"
        Me.BtnSet3.UseVisualStyleBackColor = False
        '
        'TxtRibbonWidth
        '
        Me.TxtRibbonWidth.Location = New System.Drawing.Point(187, 162)
        Me.TxtRibbonWidth.Name = "TxtRibbonWidth"
        Me.TxtRibbonWidth.Size = New System.Drawing.Size(104, 20)
        Me.TxtRibbonWidth.TabIndex = 6
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label60.Location = New System.Drawing.Point(347, 249)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(44, 13)
        Me.Label60.TabIndex = 0
        Me.Label60.Text = "Aurora"
        '
        'CbRibbon
        '
        Me.CbRibbon.FormattingEnabled = True
        Me.CbRibbon.Items.AddRange(New Object() {"User Defined", "Default", "Party", "Comet"})
        Me.CbRibbon.Location = New System.Drawing.Point(187, 188)
        Me.CbRibbon.Name = "CbRibbon"
        Me.CbRibbon.Size = New System.Drawing.Size(104, 21)
        Me.CbRibbon.TabIndex = 7
        Me.CbRibbon.Text = "User Defined"
        '
        'BtnView1
        '
        Me.BtnView1.BackColor = System.Drawing.SystemColors.Control
        Me.BtnView1.Enabled = False
        Me.BtnView1.Location = New System.Drawing.Point(241, 106)
        Me.BtnView1.Name = "BtnView1"
        Me.BtnView1.Size = New System.Drawing.Size(49, 21)
        Me.BtnView1.TabIndex = 4
        Me.BtnView1.Text = "&View"
        Me.BtnView1.UseVisualStyleBackColor = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(86, 139)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(101, 13)
        Me.Label26.TabIndex = 6
        Me.Label26.Text = "Number of Ribbons:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(144, 275)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Preset:"
        '
        'CbBubbles
        '
        Me.CbBubbles.FormattingEnabled = True
        Me.CbBubbles.Items.AddRange(New Object() {"Default", "Glassy Bubbles", "Glassy Bubbles (medium)", "Glassy Bubbles (small)", "Metallic Bubbles", "Metallic Bubbles (medium)", "Metallic Bubbles (small)"})
        Me.CbBubbles.Location = New System.Drawing.Point(148, 33)
        Me.CbBubbles.Name = "CbBubbles"
        Me.CbBubbles.Size = New System.Drawing.Size(142, 21)
        Me.CbBubbles.TabIndex = 0
        Me.CbBubbles.Text = "Default"
        '
        'BtnSet4
        '
        Me.BtnSet4.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSet4.Location = New System.Drawing.Point(389, 204)
        Me.BtnSet4.Name = "BtnSet4"
        Me.BtnSet4.Size = New System.Drawing.Size(49, 21)
        Me.BtnSet4.TabIndex = 15
        Me.BtnSet4.Text = "Set"
        Me.BtnSet4.UseVisualStyleBackColor = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(97, 249)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(87, 13)
        Me.Label28.TabIndex = 6
        Me.Label28.Text = "Number of Lines:"
        '
        'lblAuroraPreset
        '
        Me.lblAuroraPreset.AutoSize = True
        Me.lblAuroraPreset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAuroraPreset.ForeColor = System.Drawing.Color.Black
        Me.lblAuroraPreset.Location = New System.Drawing.Point(347, 275)
        Me.lblAuroraPreset.Name = "lblAuroraPreset"
        Me.lblAuroraPreset.Size = New System.Drawing.Size(40, 13)
        Me.lblAuroraPreset.TabIndex = 0
        Me.lblAuroraPreset.Text = "Preset:"
        '
        'PicShortcutIcon
        '
        Me.PicShortcutIcon.Location = New System.Drawing.Point(350, 81)
        Me.PicShortcutIcon.Name = "PicShortcutIcon"
        Me.PicShortcutIcon.Size = New System.Drawing.Size(133, 114)
        Me.PicShortcutIcon.TabIndex = 2
        Me.PicShortcutIcon.TabStop = False
        '
        'BtnSet2
        '
        Me.BtnSet2.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSet2.Location = New System.Drawing.Point(187, 216)
        Me.BtnSet2.Name = "BtnSet2"
        Me.BtnSet2.Size = New System.Drawing.Size(49, 21)
        Me.BtnSet2.TabIndex = 8
        Me.BtnSet2.Text = "Set"
        Me.BtnSet2.UseVisualStyleBackColor = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(113, 165)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(72, 13)
        Me.Label27.TabIndex = 6
        Me.Label27.Text = "Ribbon width:"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(145, 191)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(40, 13)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "Preset:"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(102, 36)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(40, 13)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Preset:"
        '
        'BtnSet1
        '
        Me.BtnSet1.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSet1.Location = New System.Drawing.Point(186, 106)
        Me.BtnSet1.Name = "BtnSet1"
        Me.BtnSet1.Size = New System.Drawing.Size(49, 21)
        Me.BtnSet1.TabIndex = 3
        Me.BtnSet1.Text = "&Set"
        Me.BtnSet1.UseVisualStyleBackColor = False
        '
        'TbDesktopIcons
        '
        Me.TbDesktopIcons.BackColor = System.Drawing.Color.White
        Me.TbDesktopIcons.Controls.Add(Me.Button5)
        Me.TbDesktopIcons.Controls.Add(Me.Button4)
        Me.TbDesktopIcons.Controls.Add(Me.CmdRestore)
        Me.TbDesktopIcons.Controls.Add(Me.LinkLabel6)
        Me.TbDesktopIcons.Controls.Add(Me.Label46)
        Me.TbDesktopIcons.Controls.Add(Me.BtnIcondefault3)
        Me.TbDesktopIcons.Controls.Add(Me.CmdBrowseIcon3)
        Me.TbDesktopIcons.Controls.Add(Me.Panel11)
        Me.TbDesktopIcons.Controls.Add(Me.PctIcon3)
        Me.TbDesktopIcons.Location = New System.Drawing.Point(4, 22)
        Me.TbDesktopIcons.Name = "TbDesktopIcons"
        Me.TbDesktopIcons.Size = New System.Drawing.Size(583, 595)
        Me.TbDesktopIcons.TabIndex = 6
        Me.TbDesktopIcons.Text = "Icons"
        Me.TbDesktopIcons.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(21, 539)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(101, 25)
        Me.Button5.TabIndex = 15
        Me.Button5.Text = "Load .BUB"
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Visible = False
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(467, 536)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(101, 25)
        Me.Button4.TabIndex = 14
        Me.Button4.Text = "Export as .BUB"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Visible = False
        '
        'CmdRestore
        '
        Me.CmdRestore.Location = New System.Drawing.Point(218, 553)
        Me.CmdRestore.Name = "CmdRestore"
        Me.CmdRestore.Size = New System.Drawing.Size(119, 25)
        Me.CmdRestore.TabIndex = 13
        Me.CmdRestore.Text = "Restore all to default"
        Me.CmdRestore.UseVisualStyleBackColor = True
        '
        'LinkLabel6
        '
        Me.LinkLabel6.AutoSize = True
        Me.LinkLabel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkLabel6.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkLabel6.Location = New System.Drawing.Point(369, 559)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Size = New System.Drawing.Size(205, 13)
        Me.LinkLabel6.TabIndex = 28
        Me.LinkLabel6.TabStop = True
        Me.LinkLabel6.Text = "How and Where can you get more Icons?"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label46.Location = New System.Drawing.Point(72, 586)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(50, 13)
        Me.Label46.TabIndex = 8
        Me.Label46.Text = "Drive D"
        Me.Label46.Visible = False
        '
        'BtnIcondefault3
        '
        Me.BtnIcondefault3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnIcondefault3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIcondefault3.ForeColor = System.Drawing.Color.Orange
        Me.BtnIcondefault3.Location = New System.Drawing.Point(232, 580)
        Me.BtnIcondefault3.Name = "BtnIcondefault3"
        Me.BtnIcondefault3.Size = New System.Drawing.Size(28, 25)
        Me.BtnIcondefault3.TabIndex = 17
        Me.BtnIcondefault3.Text = "X"
        Me.BtnIcondefault3.UseVisualStyleBackColor = True
        Me.BtnIcondefault3.Visible = False
        '
        'CmdBrowseIcon3
        '
        Me.CmdBrowseIcon3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBrowseIcon3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdBrowseIcon3.Location = New System.Drawing.Point(203, 580)
        Me.CmdBrowseIcon3.Name = "CmdBrowseIcon3"
        Me.CmdBrowseIcon3.Size = New System.Drawing.Size(28, 25)
        Me.CmdBrowseIcon3.TabIndex = 1
        Me.CmdBrowseIcon3.Text = "..."
        Me.CmdBrowseIcon3.UseVisualStyleBackColor = True
        Me.CmdBrowseIcon3.Visible = False
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.White
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.cbFiletype)
        Me.Panel11.Controls.Add(Me.Label96)
        Me.Panel11.Controls.Add(Me.help5)
        Me.Panel11.Controls.Add(Me.TxtSetCopy2)
        Me.Panel11.Controls.Add(Me.Label56)
        Me.Panel11.Controls.Add(Me.lblFtypeicon)
        Me.Panel11.Controls.Add(Me.lblVolLabel)
        Me.Panel11.Controls.Add(Me.Label43)
        Me.Panel11.Controls.Add(Me.CbDriveIcon)
        Me.Panel11.Controls.Add(Me.Label57)
        Me.Panel11.Controls.Add(Me.PictureBox1)
        Me.Panel11.Controls.Add(Me.Label58)
        Me.Panel11.Controls.Add(Me.PctIcon4)
        Me.Panel11.Controls.Add(Me.Label59)
        Me.Panel11.Controls.Add(Me.PctIcon12)
        Me.Panel11.Controls.Add(Me.Label37)
        Me.Panel11.Controls.Add(Me.PctIcon2)
        Me.Panel11.Controls.Add(Me.Label40)
        Me.Panel11.Controls.Add(Me.Label34)
        Me.Panel11.Controls.Add(Me.Label35)
        Me.Panel11.Controls.Add(Me.Label52)
        Me.Panel11.Controls.Add(Me.Label51)
        Me.Panel11.Controls.Add(Me.CmdBrowseIcon2)
        Me.Panel11.Controls.Add(Me.Label38)
        Me.Panel11.Controls.Add(Me.PctIcon18)
        Me.Panel11.Controls.Add(Me.Label53)
        Me.Panel11.Controls.Add(Me.BtnIcondefault2)
        Me.Panel11.Controls.Add(Me.Label41)
        Me.Panel11.Controls.Add(Me.PctIcon11)
        Me.Panel11.Controls.Add(Me.Label54)
        Me.Panel11.Controls.Add(Me.BtnIcondefault18)
        Me.Panel11.Controls.Add(Me.Label47)
        Me.Panel11.Controls.Add(Me.PctIcon9)
        Me.Panel11.Controls.Add(Me.Label42)
        Me.Panel11.Controls.Add(Me.CmdBrowseIcon18)
        Me.Panel11.Controls.Add(Me.Label82)
        Me.Panel11.Controls.Add(Me.PctIcon8)
        Me.Panel11.Controls.Add(Me.Label36)
        Me.Panel11.Controls.Add(Me.PctIcon10)
        Me.Panel11.Controls.Add(Me.Label39)
        Me.Panel11.Controls.Add(Me.PctIcon14)
        Me.Panel11.Controls.Add(Me.Label44)
        Me.Panel11.Controls.Add(Me.PctIcon13)
        Me.Panel11.Controls.Add(Me.Label45)
        Me.Panel11.Controls.Add(Me.PctIcon17)
        Me.Panel11.Controls.Add(Me.CmdBrowseIcon1)
        Me.Panel11.Controls.Add(Me.PctIcon16)
        Me.Panel11.Controls.Add(Me.BtnIcondefault1)
        Me.Panel11.Controls.Add(Me.PctIcon15)
        Me.Panel11.Controls.Add(Me.BtnIcondefault8)
        Me.Panel11.Controls.Add(Me.PctIcon7)
        Me.Panel11.Controls.Add(Me.BtnIcondefault9)
        Me.Panel11.Controls.Add(Me.PctIcon6)
        Me.Panel11.Controls.Add(Me.BtnIcondefault10)
        Me.Panel11.Controls.Add(Me.PctIcon5)
        Me.Panel11.Controls.Add(Me.BtnIcondefault11)
        Me.Panel11.Controls.Add(Me.Button14)
        Me.Panel11.Controls.Add(Me.BtnIcondefault12)
        Me.Panel11.Controls.Add(Me.PctIcon1)
        Me.Panel11.Controls.Add(Me.BtnIcondefault13)
        Me.Panel11.Controls.Add(Me.CmdBrowseIcon4)
        Me.Panel11.Controls.Add(Me.BtnIcondefault14)
        Me.Panel11.Controls.Add(Me.CmdBrowseIcon12)
        Me.Panel11.Controls.Add(Me.BtnIcondefault4)
        Me.Panel11.Controls.Add(Me.CmdBrowseIcon11)
        Me.Panel11.Controls.Add(Me.BtnIcondefault5)
        Me.Panel11.Controls.Add(Me.CmdBrowseIcon9)
        Me.Panel11.Controls.Add(Me.Button13)
        Me.Panel11.Controls.Add(Me.CmdBrowseIcon8)
        Me.Panel11.Controls.Add(Me.BtnIcondefault6)
        Me.Panel11.Controls.Add(Me.CmdBrowseIcon17)
        Me.Panel11.Controls.Add(Me.BtnIcondefault7)
        Me.Panel11.Controls.Add(Me.CmdBrowseIcon10)
        Me.Panel11.Controls.Add(Me.CmdBrowseIcon5)
        Me.Panel11.Controls.Add(Me.CmdBrowseIcon16)
        Me.Panel11.Controls.Add(Me.BtnIcondefault15)
        Me.Panel11.Controls.Add(Me.CmdBrowseIcon14)
        Me.Panel11.Controls.Add(Me.CmdBrowseIcon6)
        Me.Panel11.Controls.Add(Me.CmdBrowseIcon15)
        Me.Panel11.Controls.Add(Me.BtnIcondefault16)
        Me.Panel11.Controls.Add(Me.CmdBrowseIcon13)
        Me.Panel11.Controls.Add(Me.CmdBrowseIcon7)
        Me.Panel11.Controls.Add(Me.BtnIcondefault17)
        Me.Panel11.Location = New System.Drawing.Point(14, 11)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(554, 534)
        Me.Panel11.TabIndex = 29
        '
        'cbFiletype
        '
        Me.cbFiletype.FormattingEnabled = True
        Me.cbFiletype.Location = New System.Drawing.Point(130, 154)
        Me.cbFiletype.MaxLength = 10
        Me.cbFiletype.Name = "cbFiletype"
        Me.cbFiletype.Size = New System.Drawing.Size(67, 21)
        Me.cbFiletype.TabIndex = 2
        Me.cbFiletype.Text = ".txt"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(10, 7)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(112, 15)
        Me.Label96.TabIndex = 36
        Me.Label96.Text = "Icon Customization"
        '
        'help5
        '
        Me.help5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.help5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.help5.Image = CType(resources.GetObject("help5.Image"), System.Drawing.Image)
        Me.help5.Location = New System.Drawing.Point(529, 3)
        Me.help5.Name = "help5"
        Me.help5.Size = New System.Drawing.Size(19, 19)
        Me.help5.TabIndex = 19
        Me.help5.TabStop = False
        '
        'TxtSetCopy2
        '
        Me.TxtSetCopy2.Location = New System.Drawing.Point(80, 181)
        Me.TxtSetCopy2.Name = "TxtSetCopy2"
        Me.TxtSetCopy2.Size = New System.Drawing.Size(72, 20)
        Me.TxtSetCopy2.TabIndex = 35
        Me.TxtSetCopy2.Visible = False
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label56.Location = New System.Drawing.Point(137, 23)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(96, 13)
        Me.Label56.TabIndex = 8
        Me.Label56.Text = "Browse and Set"
        '
        'lblFtypeicon
        '
        Me.lblFtypeicon.AutoSize = True
        Me.lblFtypeicon.Location = New System.Drawing.Point(72, 184)
        Me.lblFtypeicon.Name = "lblFtypeicon"
        Me.lblFtypeicon.Size = New System.Drawing.Size(0, 13)
        Me.lblFtypeicon.TabIndex = 34
        '
        'lblVolLabel
        '
        Me.lblVolLabel.ForeColor = System.Drawing.Color.Red
        Me.lblVolLabel.Location = New System.Drawing.Point(72, 123)
        Me.lblVolLabel.Name = "lblVolLabel"
        Me.lblVolLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVolLabel.Size = New System.Drawing.Size(125, 34)
        Me.lblVolLabel.TabIndex = 33
        Me.lblVolLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.SteelBlue
    End Sub
#End Region

End Class
