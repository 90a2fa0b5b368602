Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.BtnOpenOptimizeIE.Location = New System.Drawing.Point(350, 27)
        Me.BtnOpenOptimizeIE.Name = "BtnOpenOptimizeIE"
        Me.BtnOpenOptimizeIE.Size = New System.Drawing.Size(148, 22)
        Me.BtnOpenOptimizeIE.TabIndex = 6
        Me.BtnOpenOptimizeIE.Text = "Open IE (No Ad-Ons)"
        Me.BtnOpenOptimizeIE.UseVisualStyleBackColor = False
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.White
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Label105)
        Me.Panel20.Controls.Add(Me.BtnClearTypeURL)
        Me.Panel20.Controls.Add(Me.Label67)
        Me.Panel20.Controls.Add(Me.BtnBrowseDW)
        Me.Panel20.Controls.Add(Me.TxtBrowseDW)
        Me.Panel20.Controls.Add(Me.BtnURLRefresh)
        Me.Panel20.Controls.Add(Me.Label62)
        Me.Panel20.Controls.Add(Me.BtnDelURLType)
        Me.Panel20.Controls.Add(Me.CbTypeURL)
        Me.Panel20.Location = New System.Drawing.Point(29, 336)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(522, 118)
        Me.Panel20.TabIndex = 19
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(10, 7)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(87, 15)
        Me.Label105.TabIndex = 12
        Me.Label105.Text = "Miscellaneous"
        '
        'BtnClearTypeURL
        '
        Me.BtnClearTypeURL.BackColor = System.Drawing.SystemColors.Control
        Me.BtnClearTypeURL.Location = New System.Drawing.Point(454, 45)
        Me.BtnClearTypeURL.Name = "BtnClearTypeURL"
        Me.BtnClearTypeURL.Size = New System.Drawing.Size(57, 22)
        Me.BtnClearTypeURL.TabIndex = 17
        Me.BtnClearTypeURL.Text = "Clear All"
        Me.BtnClearTypeURL.UseVisualStyleBackColor = False
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(12, 27)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(64, 13)
        Me.Label67.TabIndex = 16
        Me.Label67.Text = "URL History"
        '
        'BtnBrowseDW
        '
        Me.BtnBrowseDW.BackColor = System.Drawing.SystemColors.Control
        Me.BtnBrowseDW.Location = New System.Drawing.Point(391, 77)
        Me.BtnBrowseDW.Name = "BtnBrowseDW"
        Me.BtnBrowseDW.Size = New System.Drawing.Size(57, 22)
        Me.BtnBrowseDW.TabIndex = 13
        Me.BtnBrowseDW.Text = "Browse"
        Me.BtnBrowseDW.UseVisualStyleBackColor = False
        '
        'TxtBrowseDW
        '
        Me.TxtBrowseDW.Location = New System.Drawing.Point(115, 79)
        Me.TxtBrowseDW.Name = "TxtBrowseDW"
        Me.TxtBrowseDW.Size = New System.Drawing.Size(270, 20)
        Me.TxtBrowseDW.TabIndex = 11
        '
        'BtnURLRefresh
        '
        Me.BtnURLRefresh.BackColor = System.Drawing.SystemColors.Control
        Me.BtnURLRefresh.Location = New System.Drawing.Point(328, 45)
        Me.BtnURLRefresh.Name = "BtnURLRefresh"
        Me.BtnURLRefresh.Size = New System.Drawing.Size(57, 22)
        Me.BtnURLRefresh.TabIndex = 17
        Me.BtnURLRefresh.Text = "Refresh"
        Me.BtnURLRefresh.UseVisualStyleBackColor = False
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(12, 82)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(100, 13)
        Me.Label62.TabIndex = 12
        Me.Label62.Text = "Download Directory"
        '
        'BtnDelURLType
        '
        Me.BtnDelURLType.BackColor = System.Drawing.SystemColors.Control
        Me.BtnDelURLType.Location = New System.Drawing.Point(391, 45)
        Me.BtnDelURLType.Name = "BtnDelURLType"
        Me.BtnDelURLType.Size = New System.Drawing.Size(57, 22)
        Me.BtnDelURLType.TabIndex = 17
        Me.BtnDelURLType.Text = "Delete"
        Me.BtnDelURLType.UseVisualStyleBackColor = False
        '
        'CbTypeURL
        '
        Me.CbTypeURL.FormattingEnabled = True
        Me.CbTypeURL.Location = New System.Drawing.Point(14, 45)
        Me.CbTypeURL.Name = "CbTypeURL"
        Me.CbTypeURL.Size = New System.Drawing.Size(308, 21)
        Me.CbTypeURL.TabIndex = 15
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label104)
        Me.Panel2.Controls.Add(Me.ChkPreventDeltemp)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.TxtIETitle)
        Me.Panel2.Controls.Add(Me.ChkHideCommandBar)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.TxtStartupPage)
        Me.Panel2.Controls.Add(Me.TxtOtherStartup3)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.ChkEnableDownloadNotif)
        Me.Panel2.Controls.Add(Me.ChkTurnOffPopupBlocker)
        Me.Panel2.Controls.Add(Me.TxtOtherStartup2)
        Me.Panel2.Controls.Add(Me.ChkDisableHomepage)
        Me.Panel2.Controls.Add(Me.ChkEnableClearType)
        Me.Panel2.Controls.Add(Me.ChkNoSearchBox)
        Me.Panel2.Controls.Add(Me.ChkTurnOffPhising)
        Me.Panel2.Controls.Add(Me.TxtOtherStartup)
        Me.Panel2.Location = New System.Drawing.Point(29, 14)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(522, 314)
        Me.Panel2.TabIndex = 18
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(16, 5)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(96, 15)
        Me.Label104.TabIndex = 12
        Me.Label104.Text = "Internet Explorer"
        '
        'ChkPreventDeltemp
        '
        Me.ChkPreventDeltemp.AutoSize = True
        Me.ChkPreventDeltemp.Location = New System.Drawing.Point(76, 217)
        Me.ChkPreventDeltemp.Name = "ChkPreventDeltemp"
        Me.ChkPreventDeltemp.Size = New System.Drawing.Size(390, 17)
        Me.ChkPreventDeltemp.TabIndex = 11
        Me.ChkPreventDeltemp.Text = "Restrict Deletion of Temporary Internet Files  or Browsing History Functionality"
        Me.ChkPreventDeltemp.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(21, 30)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(30, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Title:"
        '
        'TxtIETitle
        '
        Me.TxtIETitle.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIETitle.Location = New System.Drawing.Point(124, 27)
        Me.TxtIETitle.Name = "TxtIETitle"
        Me.TxtIETitle.Size = New System.Drawing.Size(344, 21)
        Me.TxtIETitle.TabIndex = 0
        '
        'ChkHideCommandBar
        '
        Me.ChkHideCommandBar.AutoSize = True
        Me.ChkHideCommandBar.ForeColor = System.Drawing.Color.Black
        Me.ChkHideCommandBar.Location = New System.Drawing.Point(368, 263)
        Me.ChkHideCommandBar.Name = "ChkHideCommandBar"
        Me.ChkHideCommandBar.Size = New System.Drawing.Size(117, 17)
        Me.ChkHideCommandBar.TabIndex = 10
        Me.ChkHideCommandBar.Text = "Hide Command Bar"
        Me.ChkHideCommandBar.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(20, 84)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(94, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Other Start Pages:"
        '
        'TxtStartupPage
        '
        Me.TxtStartupPage.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtStartupPage.Location = New System.Drawing.Point(124, 54)
        Me.TxtStartupPage.Name = "TxtStartupPage"
        Me.TxtStartupPage.Size = New System.Drawing.Size(344, 21)
        Me.TxtStartupPage.TabIndex = 1
        '
        'TxtOtherStartup3
        '
        Me.TxtOtherStartup3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOtherStartup3.Location = New System.Drawing.Point(124, 135)
        Me.TxtOtherStartup3.Multiline = True
        Me.TxtOtherStartup3.Name = "TxtOtherStartup3"
        Me.TxtOtherStartup3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtOtherStartup3.Size = New System.Drawing.Size(344, 45)
        Me.TxtOtherStartup3.TabIndex = 4
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(21, 57)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(60, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Start Page:"
        '
        'ChkEnableDownloadNotif
        '
        Me.ChkEnableDownloadNotif.AutoSize = True
        Me.ChkEnableDownloadNotif.ForeColor = System.Drawing.Color.Black
        Me.ChkEnableDownloadNotif.Location = New System.Drawing.Point(76, 287)
        Me.ChkEnableDownloadNotif.Name = "ChkEnableDownloadNotif"
        Me.ChkEnableDownloadNotif.Size = New System.Drawing.Size(213, 17)
        Me.ChkEnableDownloadNotif.TabIndex = 7
        Me.ChkEnableDownloadNotif.Text = "Enable Download Complete Notification"
        Me.ChkEnableDownloadNotif.UseVisualStyleBackColor = True
        '
        'ChkTurnOffPopupBlocker
        '
        Me.ChkTurnOffPopupBlocker.AutoSize = True
        Me.ChkTurnOffPopupBlocker.ForeColor = System.Drawing.Color.Black
        Me.ChkTurnOffPopupBlocker.Location = New System.Drawing.Point(76, 240)
        Me.ChkTurnOffPopupBlocker.Name = "ChkTurnOffPopupBlocker"
        Me.ChkTurnOffPopupBlocker.Size = New System.Drawing.Size(137, 17)
        Me.ChkTurnOffPopupBlocker.TabIndex = 5
        Me.ChkTurnOffPopupBlocker.Text = "Enable Pop-Up Blocker"
        Me.ChkTurnOffPopupBlocker.UseVisualStyleBackColor = True
        '
        'TxtOtherStartup2
        '
        Me.TxtOtherStartup2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOtherStartup2.Location = New System.Drawing.Point(124, 108)
        Me.TxtOtherStartup2.Name = "TxtOtherStartup2"
        Me.TxtOtherStartup2.Size = New System.Drawing.Size(344, 21)
        Me.TxtOtherStartup2.TabIndex = 3
        '
        'ChkDisableHomepage
        '
        Me.ChkDisableHomepage.AutoSize = True
        Me.ChkDisableHomepage.ForeColor = System.Drawing.Color.Black
        Me.ChkDisableHomepage.Location = New System.Drawing.Point(76, 194)
        Me.ChkDisableHomepage.Name = "ChkDisableHomepage"
        Me.ChkDisableHomepage.Size = New System.Drawing.Size(425, 17)
        Me.ChkDisableHomepage.TabIndex = 5
        Me.ChkDisableHomepage.Text = "Disable/Restrict changing of Start Pages  or Home Page Settings in Internet Explo" & _
            "rer"
        Me.ChkDisableHomepage.UseVisualStyleBackColor = True
        '
        'ChkEnableClearType
        '
        Me.ChkEnableClearType.AutoSize = True
        Me.ChkEnableClearType.ForeColor = System.Drawing.Color.Black
        Me.ChkEnableClearType.Location = New System.Drawing.Point(368, 287)
        Me.ChkEnableClearType.Name = "ChkEnableClearType"
        Me.ChkEnableClearType.Size = New System.Drawing.Size(110, 17)
        Me.ChkEnableClearType.TabIndex = 8
        Me.ChkEnableClearType.Text = "Enable ClearType"
        Me.ChkEnableClearType.UseVisualStyleBackColor = True
        '
        'ChkNoSearchBox
        '
        Me.ChkNoSearchBox.AutoSize = True
        Me.ChkNoSearchBox.ForeColor = System.Drawing.Color.Black
        Me.ChkNoSearchBox.Location = New System.Drawing.Point(368, 240)
        Me.ChkNoSearchBox.Name = "ChkNoSearchBox"
        Me.ChkNoSearchBox.Size = New System.Drawing.Size(98, 17)
        Me.ChkNoSearchBox.TabIndex = 9
        Me.ChkNoSearchBox.Text = "No Search Box"
        Me.ChkNoSearchBox.UseVisualStyleBackColor = True
        '
        'ChkTurnOffPhising
        '
        Me.ChkTurnOffPhising.AutoSize = True
        Me.ChkTurnOffPhising.ForeColor = System.Drawing.Color.Black
        Me.ChkTurnOffPhising.Location = New System.Drawing.Point(76, 263)
        Me.ChkTurnOffPhising.Name = "ChkTurnOffPhising"
        Me.ChkTurnOffPhising.Size = New System.Drawing.Size(121, 17)
        Me.ChkTurnOffPhising.TabIndex = 6
        Me.ChkTurnOffPhising.Text = "Enable Phising Filter"
        Me.ChkTurnOffPhising.UseVisualStyleBackColor = True
        '
        'TxtOtherStartup
        '
        Me.TxtOtherStartup.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOtherStartup.Location = New System.Drawing.Point(124, 81)
        Me.TxtOtherStartup.Name = "TxtOtherStartup"
        Me.TxtOtherStartup.Size = New System.Drawing.Size(344, 21)
        Me.TxtOtherStartup.TabIndex = 2
        '
        'TabAbout
        '
        Me.TabAbout.Controls.Add(Me.lnWinBubbleOptions)
        Me.TabAbout.Controls.Add(Me.Label90)
        Me.TabAbout.Controls.Add(Me.BtnRestoreEaseOAC)
        Me.TabAbout.Controls.Add(Me.Button18)
        Me.TabAbout.Controls.Add(Me.Label61)
        Me.TabAbout.Controls.Add(Me.BtnSystemRestore)
        Me.TabAbout.Controls.Add(Me.BtnRemovePassword)
        Me.TabAbout.Controls.Add(Me.BtnPassword)
        Me.TabAbout.Controls.Add(Me.BtnResetAll)
        Me.TabAbout.Controls.Add(Me.BtnunInstall)
        Me.TabAbout.Controls.Add(Me.Label71)
        Me.TabAbout.Controls.Add(Me.ChkStartSearch)
        Me.TabAbout.Controls.Add(Me.Label69)
        Me.TabAbout.Controls.Add(Me.LinkLabel9)
        Me.TabAbout.Controls.Add(Me.LinkLabel2)
        Me.TabAbout.Controls.Add(Me.LinkLabel4)
        Me.TabAbout.Controls.Add(Me.Label66)
        Me.TabAbout.Controls.Add(Me.Label31)
        Me.TabAbout.Controls.Add(Me.LinkMe)
        Me.TabAbout.Controls.Add(Me.PictAbout)
        Me.TabAbout.Controls.Add(Me.LstClick)
        Me.TabAbout.Location = New System.Drawing.Point(4, 22)
        Me.TabAbout.Name = "TabAbout"
        Me.TabAbout.Size = New System.Drawing.Size(583, 595)
        Me.TabAbout.TabIndex = 5
        Me.TabAbout.Text = "Tips and Tricks"
        Me.TabAbout.UseVisualStyleBackColor = True
        '
        'lnWinBubbleOptions
        '
        Me.lnWinBubbleOptions.AutoSize = True
        Me.lnWinBubbleOptions.Location = New System.Drawing.Point(354, 416)
        Me.lnWinBubbleOptions.Name = "lnWinBubbleOptions"
        Me.lnWinBubbleOptions.Size = New System.Drawing.Size(108, 13)
        Me.lnWinBubbleOptions.TabIndex = 36
        Me.lnWinBubbleOptions.TabStop = True
        Me.lnWinBubbleOptions.Text = "How this stuff works?"
        Me.lnWinBubbleOptions.Visible = False
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.ForeColor = System.Drawing.Color.Navy
        Me.Label90.Location = New System.Drawing.Point(132, 504)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(330, 26)
        Me.Label90.TabIndex = 11
        Me.Label90.Text = "Replaces ease of access center icon with WinBubbles to be able to " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "access the progra" & _
            "m in the Welcome Screen"
        '
        'BtnRestoreEaseOAC
        '
        Me.BtnRestoreEaseOAC.BackColor = System.Drawing.Color.White
        Me.BtnRestoreEaseOAC.Location = New System.Drawing.Point(287, 533)
        Me.BtnRestoreEaseOAC.Name = "BtnRestoreEaseOAC"
        Me.BtnRestoreEaseOAC.Size = New System.Drawing.Size(173, 28)
        Me.BtnRestoreEaseOAC.TabIndex = 10
        Me.BtnRestoreEaseOAC.Text = "Restore"
        Me.BtnRestoreEaseOAC.UseVisualStyleBackColor = False
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.White
        Me.Button18.Location = New System.Drawing.Point(131, 533)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(150, 28)
        Me.Button18.TabIndex = 9
        Me.Button18.Text = "Ease of access center"
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(129, 416)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(98, 13)
        Me.Label61.TabIndex = 35
        Me.Label61.Text = "WinBubble Options"
        '
        'BtnSystemRestore
        '
        Me.BtnSystemRestore.Location = New System.Drawing.Point(287, 470)
        Me.BtnSystemRestore.Name = "BtnSystemRestore"
        Me.BtnSystemRestore.Size = New System.Drawing.Size(173, 24)
        Me.BtnSystemRestore.TabIndex = 33
        Me.BtnSystemRestore.Text = "System Restore Point Creator"
        Me.BtnSystemRestore.UseVisualStyleBackColor = True
        '
        'BtnRemovePassword
        '
        Me.BtnRemovePassword.Location = New System.Drawing.Point(131, 470)
        Me.BtnRemovePassword.Name = "BtnRemovePassword"
        Me.BtnRemovePassword.Size = New System.Drawing.Size(150, 24)
        Me.BtnRemovePassword.TabIndex = 32
        Me.BtnRemovePassword.Text = "Remove the Password"
        Me.BtnRemovePassword.UseVisualStyleBackColor = True
        '
        'BtnPassword
        '
        Me.BtnPassword.Location = New System.Drawing.Point(131, 440)
        Me.BtnPassword.Name = "BtnPassword"
        Me.BtnPassword.Size = New System.Drawing.Size(150, 24)
        Me.BtnPassword.TabIndex = 32
        Me.BtnPassword.Text = "Add/Change Password"
        Me.BtnPassword.UseVisualStyleBackColor = True
        '
        'BtnResetAll
        '
        Me.BtnResetAll.Location = New System.Drawing.Point(287, 440)
        Me.BtnResetAll.Name = "BtnResetAll"
        Me.BtnResetAll.Size = New System.Drawing.Size(173, 24)
        Me.BtnResetAll.TabIndex = 31
        Me.BtnResetAll.Text = "Restore to Windows Default"
        Me.BtnResetAll.UseVisualStyleBackColor = True
        '
        'BtnunInstall
        '
        Me.BtnunInstall.Location = New System.Drawing.Point(182, 564)
        Me.BtnunInstall.Name = "BtnunInstall"
        Me.BtnunInstall.Size = New System.Drawing.Size(203, 27)
        Me.BtnunInstall.TabIndex = 5
        Me.BtnunInstall.UseVisualStyleBackColor = True
        Me.BtnunInstall.Visible = False
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(391, 578)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(171, 13)
        Me.Label71.TabIndex = 30
        Me.Label71.Text = "Created by Jane Sample"
        Me.Label71.Visible = False
        '
        'ChkStartSearch
        '
        Me.ChkStartSearch.AutoSize = True
        Me.ChkStartSearch.ForeColor = System.Drawing.Color.Black
        Me.ChkStartSearch.Location = New System.Drawing.Point(0, 570)
        Me.ChkStartSearch.Name = "ChkStartSearch"
        Me.ChkStartSearch.Size = New System.Drawing.Size(233, 17)
        Me.ChkStartSearch.TabIndex = 9
        Me.ChkStartSearch.Text = "Enable Start Menu Search (Service Pack 1)"
        Me.ChkStartSearch.UseVisualStyleBackColor = True
        Me.ChkStartSearch.Visible = False
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(212, 288)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(149, 15)
        Me.Label69.TabIndex = 29
        Me.Label69.Text = "Other Utility Softwares"
        '
        'LinkLabel9
        '
        Me.LinkLabel9.AutoSize = True
        Me.LinkLabel9.Location = New System.Drawing.Point(143, 371)
        Me.LinkLabel9.Name = "LinkLabel9"
        Me.LinkLabel9.Size = New System.Drawing.Size(280, 13)
        Me.LinkLabel9.TabIndex = 28
        Me.LinkLabel9.TabStop = True
        Me.LinkLabel9.Text = "Youtube File Hack Tool, Download Youtube Videos easily"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(143, 343)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(390, 13)
        Me.LinkLabel2.TabIndex = 28
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "WinGuggle,  Recover your Windows  Vista/7/8/10 and Office Product Key easily"
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Location = New System.Drawing.Point(143, 318)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(210, 13)
        Me.LinkLabel4.TabIndex = 26
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "RegDevelop, Create your own WinBubbles"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label66.Location = New System.Drawing.Point(33, 508)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(165, 13)
        Me.Label66.TabIndex = 4
        Me.Label66.Text = "What options did you click?"
        Me.Label66.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(106, 255)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(387, 13)
        Me.Label31.TabIndex = 2
        Me.Label31.Text = "Learn more Windows 10/8/7/Vista/XP Tweaks, Guides, Hacks, Tips and Tricks"
        '
        'LinkMe
        '
        Me.LinkMe.AutoSize = True
        Me.LinkMe.Location = New System.Drawing.Point(203, 228)
        Me.LinkMe.Name = "LinkMe"
        Me.LinkMe.Size = New System.Drawing.Size(182, 13)
        Me.LinkMe.TabIndex = 1
        Me.LinkMe.TabStop = True
        Me.LinkMe.Text = "Click here for TorsaNix Website"
        '
        'PictAbout
        '
        Me.PictAbout.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictAbout.Image = CType(resources.GetObject("PictAbout.Image"), System.Drawing.Image)
        Me.PictAbout.Location = New System.Drawing.Point(163, 53)
        Me.PictAbout.Name = "PictAbout"
        Me.PictAbout.Size = New System.Drawing.Size(267, 163)
        Me.PictAbout.TabIndex = 0
        Me.PictAbout.TabStop = False
        '
        'LstClick
        '
        Me.LstClick.FormattingEnabled = True
        Me.LstClick.Location = New System.Drawing.Point(36, 524)
        Me.LstClick.Name = "LstClick"
        Me.LstClick.Size = New System.Drawing.Size(521, 30)
        Me.LstClick.TabIndex = 3
        Me.LstClick.Visible = False
        '
        'BtnApply
        '
        Me.BtnApply.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnApply.Enabled = False
        Me.BtnApply.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnApply.ForeColor = System.Drawing.Color.Black
        Me.BtnApply.Location = New System.Drawing.Point(492, 630)
        Me.BtnApply.Name = "BtnApply"
        Me.BtnApply.Size = New System.Drawing.Size(105, 27)
        Me.BtnApply.TabIndex = 1
        Me.BtnApply.Text = "&Apply"
        Me.BtnApply.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(121, 131)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(138, 22)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Open Optimize IE"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(264, 131)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(148, 22)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Clear Recently-Type URL"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(121, 104)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(136, 17)
        Me.CheckBox1.TabIndex = 4
        Me.CheckBox1.Text = "Hide/Show Main Menu"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(11, 128)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(102, 30)
        Me.CheckBox3.TabIndex = 4
        Me.CheckBox3.Text = "Turn On Phising" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Filter"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(11, 99)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(104, 30)
        Me.CheckBox2.TabIndex = 4
        Me.CheckBox2.Text = "Turn On Pop-Up" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Blocker"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'ChkCommandBar
        '
        Me.ChkCommandBar.AutoSize = True
        Me.ChkCommandBar.Location = New System.Drawing.Point(263, 97)
        Me.ChkCommandBar.Name = "ChkCommandBar"
        Me.ChkCommandBar.Size = New System.Drawing.Size(130, 30)
        Me.ChkCommandBar.TabIndex = 4
        Me.ChkCommandBar.Text = "Hide/Show Command" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bar"
        Me.ChkCommandBar.UseVisualStyleBackColor = True
        '
        'ChkNohanap
        '
        Me.ChkNohanap.AutoSize = True
        Me.ChkNohanap.Location = New System.Drawing.Point(263, 74)
        Me.ChkNohanap.Name = "ChkNohanap"
        Me.ChkNohanap.Size = New System.Drawing.Size(98, 17)
        Me.ChkNohanap.TabIndex = 4
        Me.ChkNohanap.Text = "No Search Box"
        Me.ChkNohanap.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 75)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(94, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Other Start Pages:"
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(111, 72)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(146, 21)
        Me.TextBox2.TabIndex = 3
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(8, 50)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Start Page:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Title:"
        '
        'OpenFileDg
        '
        Me.OpenFileDg.FileName = "*.bmp"
        Me.OpenFileDg.Filter = "Bitmap files|*.bmp|All files|*.*"
        '
        'SaveFileDg
        '
        Me.SaveFileDg.FileName = "*.reg"
        Me.SaveFileDg.Filter = "Registry files|*.reg"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.ForeColor = System.Drawing.Color.Navy
        Me.LinkLabel1.LinkColor = System.Drawing.Color.AliceBlue
        Me.LinkLabel1.Location = New System.Drawing.Point(51, 635)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(100, 13)
        Me.LinkLabel1.TabIndex = 2
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "TorsaNix.example"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(575, 4)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(53, 20)
        Me.TextBox1.TabIndex = 3
        Me.TextBox1.Visible = False
        '
        'Process1
        '
        Me.Process1.EnableRaisingEvents = True
        Me.Process1.StartInfo.Domain = ""
        Me.Process1.StartInfo.LoadUserProfile = False
        Me.Process1.StartInfo.Password = Nothing
        Me.Process1.StartInfo.StandardErrorEncoding = Nothing
        Me.Process1.StartInfo.StandardOutputEncoding = Nothing
        Me.Process1.StartInfo.UserName = ""
        Me.Process1.SynchronizingObject = Me
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem7, Me.MenuItem6, Me.MenuItem1, Me.MenuItem5, Me.MenuItem2, Me.MenuItem3, Me.MenuItem4})
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 0
        Me.MenuItem7.Text = "&Apply Settings"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 1
        Me.MenuItem6.Text = "-"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 2
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem8, Me.MenuItem9, Me.MenuItem10, Me.MenuItem11, Me.MenuItem12, Me.MenuItem13, Me.MenuItem14, Me.MenuItem15, Me.MenuItem16, Me.MenuItem17})
        Me.MenuItem1.Text = "Background Color"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 0
        Me.MenuItem8.Text = "Main Form"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 1
        Me.MenuItem9.Text = "General Tab"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 2
        Me.MenuItem10.Text = "Specific Tab"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 3
        Me.MenuItem11.Text = "Icons Tab"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 4
        Me.MenuItem12.Text = "Windows 7/Utilities Tab"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 5
        Me.MenuItem13.Text = "Security Tab"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 6
        Me.MenuItem14.Text = "Optimize Tab"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 7
        Me.MenuItem15.Text = "Tools Tab"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 8
        Me.MenuItem16.Text = "More Policies Tab"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 9
        Me.MenuItem17.Text = "IE Tab"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 3
        Me.MenuItem5.Text = "Change/Add Password"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 4
        Me.MenuItem2.Text = "Reset Settings to Windows Default"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 5
        Me.MenuItem3.Text = "Create a Restore Point"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 6
        Me.MenuItem4.Text = "Exit"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = Global.TorsaNix.My.Resources.Resources.winbubble
        Me.PictureBox2.Location = New System.Drawing.Point(8, 629)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(36, 31)
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(14, 13)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(74, 13)
        Me.Label86.TabIndex = 68
        Me.Label86.Text = "Accent Colour"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(17, 406)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(93, 13)
        Me.Label88.TabIndex = 69
        Me.Label88.Text = "Ridht Click Menus"
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LightSlateGray
        Me.ClientSize = New System.Drawing.Size(618, 664)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.BtnApply)
        Me.Controls.Add(Me.TabCtl)
        Me.Controls.Add(Me.PictureBox2)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmMain"
        Me.Opacity = 0.05R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "3.0.0.0"
        Me.Text = "WinBubble 3.0"
        Me.TabCtl.ResumeLayout(False)
        Me.TabPageDesktop.ResumeLayout(False)
        Me.TabPageDesktop.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel22.ResumeLayout(False)
        Me.TabPgCustomize.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.help2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.help1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        CType(Me.PictOEMlogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.TabPgCustomize2.ResumeLayout(False)
        Me.Paneltools.ResumeLayout(False)
        Me.Paneltools.PerformLayout()
        CType(Me.help4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.PictureBoxControlPanel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.help3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicShortcutIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbDesktopIcons.ResumeLayout(False)
        Me.TbDesktopIcons.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.help5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctIcon4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctIcon12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctIcon2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctIcon18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctIcon11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctIcon9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctIcon8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctIcon10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctIcon14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctIcon13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctIcon17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctIcon16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctIcon15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctIcon7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctIcon6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctIcon5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctIcon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctIcon3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabWin7.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.help6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPgSecurity.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        CType(Me.help7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.TabPgOptimize.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.TabMiscellaneous.ResumeLayout(False)
        Me.TabMiscellaneous.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.help8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabMore.ResumeLayout(False)
        CType(Me.help9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl19.ResumeLayout(False)
        Me.TabPage20.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.TabPage21.ResumeLayout(False)
        Me.TabPage21.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage19.ResumeLayout(False)
        Me.TabPage19.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPage22.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabPage23.ResumeLayout(False)
        Me.TabPage23.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPgIE.ResumeLayout(False)
        CType(Me.help10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabAbout.ResumeLayout(False)
        Me.TabAbout.PerformLayout()
        CType(Me.PictAbout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
