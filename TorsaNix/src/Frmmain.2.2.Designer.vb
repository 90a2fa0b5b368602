Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Button43.Size = New System.Drawing.Size(52, 49)
        Button43.TabIndex = 38
        Button43.UseVisualStyleBackColor = False
        Button44.BackColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(96, Byte), Integer))
        Button44.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button44.Location = New System.Drawing.Point(67, 228)
        Button44.Name = "Button44"
        Button44.Size = New System.Drawing.Size(52, 49)
        Button44.TabIndex = 37
        Button44.UseVisualStyleBackColor = False
        Button45.BackColor = System.Drawing.Color.FromArgb(CType(CType(86, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(115, Byte), Integer))
        Button45.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button45.Location = New System.Drawing.Point(9, 228)
        Button45.Name = "Button45"
        Button45.Size = New System.Drawing.Size(52, 49)
        Button45.TabIndex = 36
        Button45.UseVisualStyleBackColor = False
        Button28.BackColor = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(107, Byte), Integer))
        Button28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button28.Location = New System.Drawing.Point(473, 173)
        Button28.Name = "Button28"
        Button28.Size = New System.Drawing.Size(52, 49)
        Button28.TabIndex = 35
        Button28.UseVisualStyleBackColor = False
        Button29.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(138, Byte), Integer))
        Button29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button29.Location = New System.Drawing.Point(415, 173)
        Button29.Name = "Button29"
        Button29.Size = New System.Drawing.Size(52, 49)
        Button29.TabIndex = 34
        Button29.UseVisualStyleBackColor = False
        Button30.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(88, Byte), Integer))
        Button30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button30.Location = New System.Drawing.Point(357, 173)
        Button30.Name = "Button30"
        Button30.Size = New System.Drawing.Size(52, 49)
        Button30.TabIndex = 33
        Button30.UseVisualStyleBackColor = False
        Button31.BackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(116, Byte), Integer))
        Button31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button31.Location = New System.Drawing.Point(299, 173)
        Button31.Name = "Button31"
        Button31.Size = New System.Drawing.Size(52, 49)
        Button31.TabIndex = 32
        Button31.UseVisualStyleBackColor = False
        Button32.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(62, Byte), Integer))
        Button32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button32.Location = New System.Drawing.Point(241, 173)
        Button32.Name = "Button32"
        Button32.Size = New System.Drawing.Size(52, 49)
        Button32.TabIndex = 31
        Button32.UseVisualStyleBackColor = False
        Button33.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(106, Byte), Integer))
        Button33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button33.Location = New System.Drawing.Point(183, 173)
        Button33.Name = "Button33"
        Button33.Size = New System.Drawing.Size(52, 49)
        Button33.TabIndex = 30
        Button33.UseVisualStyleBackColor = False
        Button34.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(116, Byte), Integer))
        Button34.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button34.Location = New System.Drawing.Point(125, 173)
        Button34.Name = "Button34"
        Button34.Size = New System.Drawing.Size(52, 49)
        Button34.TabIndex = 29
        Button34.UseVisualStyleBackColor = False
        Button35.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(148, Byte), Integer))
        Button35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button35.Location = New System.Drawing.Point(67, 173)
        Button35.Name = "Button35"
        Button35.Size = New System.Drawing.Size(52, 49)
        Button35.TabIndex = 28
        Button35.UseVisualStyleBackColor = False
        Button36.BackColor = System.Drawing.Color.FromArgb(CType(CType(3, Byte), Integer), CType(CType(131, Byte), Integer), CType(CType(135, Byte), Integer))
        Button36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button36.Location = New System.Drawing.Point(9, 173)
        Button36.Name = "Button36"
        Button36.Size = New System.Drawing.Size(52, 49)
        Button36.TabIndex = 27
        Button36.UseVisualStyleBackColor = False
        Button19.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(86, Byte), Integer))
        Button19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button19.Location = New System.Drawing.Point(473, 118)
        Button19.Name = "Button19"
        Button19.Size = New System.Drawing.Size(52, 49)
        Button19.TabIndex = 26
        Button19.UseVisualStyleBackColor = False
        Button20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
        Button20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button20.Location = New System.Drawing.Point(415, 118)
        Button20.Name = "Button20"
        Button20.Size = New System.Drawing.Size(52, 49)
        Button20.TabIndex = 25
        Button20.UseVisualStyleBackColor = False
        Button21.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(56, Byte), Integer))
        Button21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button21.Location = New System.Drawing.Point(357, 118)
        Button21.Name = "Button21"
        Button21.Size = New System.Drawing.Size(52, 49)
        Button21.TabIndex = 24
        Button21.UseVisualStyleBackColor = False
        Button22.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(80, Byte), Integer))
        Button22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button22.Location = New System.Drawing.Point(299, 118)
        Button22.Name = "Button22"
        Button22.Size = New System.Drawing.Size(52, 49)
        Button22.TabIndex = 23
        Button22.UseVisualStyleBackColor = False
        Button23.BackColor = System.Drawing.Color.FromArgb(CType(CType(218, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(1, Byte), Integer))
        Button23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button23.Location = New System.Drawing.Point(241, 118)
        Button23.Name = "Button23"
        Button23.Size = New System.Drawing.Size(52, 49)
        Button23.TabIndex = 22
        Button23.UseVisualStyleBackColor = False
        Button24.BackColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(16, Byte), Integer))
        Button24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button24.Location = New System.Drawing.Point(183, 118)
        Button24.Name = "Button24"
        Button24.Size = New System.Drawing.Size(52, 49)
        Button24.TabIndex = 21
        Button24.UseVisualStyleBackColor = False
        Button25.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(184, Byte), Integer))
        Button25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button25.Location = New System.Drawing.Point(125, 118)
        Button25.Name = "Button25"
        Button25.Size = New System.Drawing.Size(52, 49)
        Button25.TabIndex = 20
        Button25.UseVisualStyleBackColor = False
        Button26.BackColor = System.Drawing.Color.FromArgb(CType(CType(107, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(214, Byte), Integer))
        Button26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button26.Location = New System.Drawing.Point(67, 118)
        Button26.Name = "Button26"
        Button26.Size = New System.Drawing.Size(52, 49)
        Button26.TabIndex = 19
        Button26.UseVisualStyleBackColor = False
        Button27.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(216, Byte), Integer))
        Button27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button27.Location = New System.Drawing.Point(9, 118)
        Button27.Name = "Button27"
        Button27.Size = New System.Drawing.Size(52, 49)
        Button27.TabIndex = 18
        Button27.UseVisualStyleBackColor = False
        Button16.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(177, Byte), Integer))
        Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button16.Location = New System.Drawing.Point(473, 63)
        Button16.Name = "Button16"
        Button16.Size = New System.Drawing.Size(52, 49)
        Button16.TabIndex = 17
        Button16.UseVisualStyleBackColor = False
        Button49.BackColor = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(137, Byte), Integer))
        Button49.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button49.Location = New System.Drawing.Point(357, 63)
        Button49.Name = "Button49"
        Button49.Size = New System.Drawing.Size(52, 49)
        Button49.TabIndex = 16
        Button49.UseVisualStyleBackColor = False
        Button50.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(212, Byte), Integer))
        Button50.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button50.Location = New System.Drawing.Point(415, 63)
        Button50.Name = "Button50"
        Button50.Size = New System.Drawing.Size(52, 49)
        Button50.TabIndex = 15
        Button50.UseVisualStyleBackColor = False
        Button51.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(179, Byte), Integer))
        Button51.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button51.Location = New System.Drawing.Point(299, 63)
        Button51.Name = "Button51"
        Button51.Size = New System.Drawing.Size(52, 49)
        Button51.TabIndex = 14
        Button51.UseVisualStyleBackColor = False
        Button52.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(119, Byte), Integer))
        Button52.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button52.Location = New System.Drawing.Point(241, 63)
        Button52.Name = "Button52"
        Button52.Size = New System.Drawing.Size(52, 49)
        Button52.TabIndex = 13
        Button52.UseVisualStyleBackColor = False
        Button53.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(140, Byte), Integer))
        Button53.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button53.Location = New System.Drawing.Point(183, 63)
        Button53.Name = "Button53"
        Button53.Size = New System.Drawing.Size(52, 49)
        Button53.TabIndex = 12
        Button53.UseVisualStyleBackColor = False
        Button54.BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer))
        Button54.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button54.Location = New System.Drawing.Point(125, 63)
        Button54.Name = "Button54"
        Button54.Size = New System.Drawing.Size(52, 49)
        Button54.TabIndex = 11
        Button54.UseVisualStyleBackColor = False
        Button55.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer))
        Button55.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button55.Location = New System.Drawing.Point(67, 63)
        Button55.Name = "Button55"
        Button55.Size = New System.Drawing.Size(52, 49)
        Button55.TabIndex = 10
        Button55.UseVisualStyleBackColor = False
        Button56.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(35, Byte), Integer))
        Button56.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button56.Location = New System.Drawing.Point(9, 63)
        Button56.Name = "Button56"
        Button56.Size = New System.Drawing.Size(52, 49)
        Button56.TabIndex = 9
        Button56.UseVisualStyleBackColor = False
        Button57.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(86, Byte), Integer))
        Button57.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button57.Location = New System.Drawing.Point(473, 8)
        Button57.Name = "Button57"
        Button57.Size = New System.Drawing.Size(52, 49)
        Button57.TabIndex = 8
        Button57.UseVisualStyleBackColor = False
        Button58.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
        Button58.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button58.Location = New System.Drawing.Point(415, 8)
        Button58.Name = "Button58"
        Button58.Size = New System.Drawing.Size(52, 49)
        Button58.TabIndex = 7
        Button58.UseVisualStyleBackColor = False
        Button59.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(56, Byte), Integer))
        Button59.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button59.Location = New System.Drawing.Point(357, 8)
        Button59.Name = "Button59"
        Button59.Size = New System.Drawing.Size(52, 49)
        Button59.TabIndex = 6
        Button59.UseVisualStyleBackColor = False
        Button60.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(80, Byte), Integer))
        Button60.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button60.Location = New System.Drawing.Point(299, 8)
        Button60.Name = "Button60"
        Button60.Size = New System.Drawing.Size(52, 49)
        Button60.TabIndex = 5
        Button60.UseVisualStyleBackColor = False
        Button61.BackColor = System.Drawing.Color.FromArgb(CType(CType(218, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(1, Byte), Integer))
        Button61.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button61.Location = New System.Drawing.Point(241, 8)
        Button61.Name = "Button61"
        Button61.Size = New System.Drawing.Size(52, 49)
        Button61.TabIndex = 4
        Button61.UseVisualStyleBackColor = False
        Button62.BackColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(16, Byte), Integer))
        Button62.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button62.Location = New System.Drawing.Point(183, 8)
        Button62.Name = "Button62"
        Button62.Size = New System.Drawing.Size(52, 49)
        Button62.TabIndex = 3
        Button62.UseVisualStyleBackColor = False
        Button63.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(12, Byte), Integer))
        Button63.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button63.Location = New System.Drawing.Point(125, 8)
        Button63.Name = "Button63"
        Button63.Size = New System.Drawing.Size(52, 49)
        Button63.TabIndex = 2
        Button63.UseVisualStyleBackColor = False
        Button64.BackColor = System.Drawing.Color.DarkOrange
        Button64.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button64.Location = New System.Drawing.Point(67, 8)
        Button64.Name = "Button64"
        Button64.Size = New System.Drawing.Size(52, 49)
        Button64.TabIndex = 1
        Button64.UseVisualStyleBackColor = False
        Button65.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(0, Byte), Integer))
        Button65.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button65.Location = New System.Drawing.Point(9, 8)
        Button65.Name = "Button65"
        Button65.Size = New System.Drawing.Size(52, 49)
        Button65.TabIndex = 0
        Button65.UseVisualStyleBackColor = False
        TabPgCustomize.AccessibleName = ""
        TabPgCustomize.BackColor = System.Drawing.Color.WhiteSmoke
        TabPgCustomize.Controls.Add(Panel8)
        TabPgCustomize.Controls.Add(Panel7)
        TabPgCustomize.Controls.Add(Panel9)
        TabPgCustomize.ForeColor = System.Drawing.Color.Black
        TabPgCustomize.Location = New System.Drawing.Point(4, 22)
        TabPgCustomize.Name = "TabPgCustomize"
        TabPgCustomize.Padding = New System.Windows.Forms.Padding(3)
        TabPgCustomize.Size = New System.Drawing.Size(583, 595)
        TabPgCustomize.TabIndex = 0
        TabPgCustomize.Text = "OS"
        TabPgCustomize.UseVisualStyleBackColor = True
        Panel8.BackColor = System.Drawing.Color.White
        Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel8.Controls.Add(ButtonRestoreDesktop3)
        Panel8.Controls.Add(ButtonRestoreDesktop2)
        Panel8.Controls.Add(ButtonRestoreDesktop1)
        Panel8.Controls.Add(ButtonSystemToolsMenu)
        Panel8.Controls.Add(ButtonSoftwaresMenu)
        Panel8.Controls.Add(ButtonCPmenus)
        Panel8.Controls.Add(PictureBox4)
        Panel8.Controls.Add(Label91)
        Panel8.Controls.Add(help2)
        Panel8.Controls.Add(Label75)
        Panel8.Controls.Add(ChkHideFolder)
        Panel8.Controls.Add(ChkMoveTo)
        Panel8.Controls.Add(ChkHideFile)
        Panel8.Controls.Add(ChkTakeOwn)
        Panel8.Controls.Add(ChkTakeOwn2)
        Panel8.Controls.Add(SpeakContextMenu)
        Panel8.Controls.Add(ChkWinbubble)
        Panel8.Controls.Add(ChkEject)
        Panel8.Controls.Add(ChkPinTo)
        Panel8.Controls.Add(ChkRemoveFolderOption)
        Panel8.Controls.Add(ChkAeroOff)
        Panel8.Controls.Add(ChkMonOff)
        Panel8.Controls.Add(ChkCopyTo)
        Panel8.Controls.Add(ChkAeroOn)
        Panel8.Controls.Add(ChkRestorePoint)
        Panel8.Controls.Add(ChkRecycle)
        Panel8.Controls.Add(ChkNotepad)
        Panel8.Controls.Add(ChkSafelyRemoveHardware)
        Panel8.Controls.Add(ChkSpeech)
        Panel8.Location = New System.Drawing.Point(14, 271)
        Panel8.Name = "Panel8"
        Panel8.Size = New System.Drawing.Size(554, 180)
        Panel8.TabIndex = 30
        ButtonRestoreDesktop3.Location = New System.Drawing.Point(507, 66)
        ButtonRestoreDesktop3.Name = "ButtonRestoreDesktop3"
        ButtonRestoreDesktop3.Size = New System.Drawing.Size(23, 23)
        ButtonRestoreDesktop3.TabIndex = 26
        ButtonRestoreDesktop3.Text = "X"
        ButtonRestoreDesktop3.UseVisualStyleBackColor = True
        ButtonRestoreDesktop2.Location = New System.Drawing.Point(507, 42)
        ButtonRestoreDesktop2.Name = "ButtonRestoreDesktop2"
        ButtonRestoreDesktop2.Size = New System.Drawing.Size(23, 23)
        ButtonRestoreDesktop2.TabIndex = 25
        ButtonRestoreDesktop2.Text = "X"
        ButtonRestoreDesktop2.UseVisualStyleBackColor = True
        ButtonRestoreDesktop1.Location = New System.Drawing.Point(507, 18)
        ButtonRestoreDesktop1.Name = "ButtonRestoreDesktop1"
        ButtonRestoreDesktop1.Size = New System.Drawing.Size(23, 23)
        ButtonRestoreDesktop1.TabIndex = 24
        ButtonRestoreDesktop1.Text = "X"
        ButtonRestoreDesktop1.UseVisualStyleBackColor = True
        ButtonSystemToolsMenu.Location = New System.Drawing.Point(387, 66)
        ButtonSystemToolsMenu.Name = "ButtonSystemToolsMenu"
        ButtonSystemToolsMenu.Size = New System.Drawing.Size(115, 23)
        ButtonSystemToolsMenu.TabIndex = 23
        ButtonSystemToolsMenu.Text = "System Tools Menu"
        ButtonSystemToolsMenu.UseVisualStyleBackColor = True
        ButtonSoftwaresMenu.Location = New System.Drawing.Point(387, 42)
        ButtonSoftwaresMenu.Name = "ButtonSoftwaresMenu"
        ButtonSoftwaresMenu.Size = New System.Drawing.Size(115, 23)
        ButtonSoftwaresMenu.TabIndex = 22
        ButtonSoftwaresMenu.Text = "MS Software Menu"
        ButtonSoftwaresMenu.UseVisualStyleBackColor = True
        ButtonCPmenus.Location = New System.Drawing.Point(387, 18)
        ButtonCPmenus.Name = "ButtonCPmenus"
        ButtonCPmenus.Size = New System.Drawing.Size(115, 23)
        ButtonCPmenus.TabIndex = 21
        ButtonCPmenus.Text = "Control Panel Menu"
        ButtonCPmenus.UseVisualStyleBackColor = True
        PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        PictureBox4.Location = New System.Drawing.Point(17, 24)
        PictureBox4.Name = "PictureBox4"
        PictureBox4.Size = New System.Drawing.Size(360, 62)
        PictureBox4.TabIndex = 20
        PictureBox4.TabStop = False
        Label91.AutoSize = True
        Label91.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label91.Location = New System.Drawing.Point(10, 3)
        Label91.Name = "Label91"
        Label91.Size = New System.Drawing.Size(341, 15)
        Label91.TabIndex = 18
        Label91.Text = "Add more options to Desktop and Explorers Right-Click Menu"
        help2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        help2.Cursor = System.Windows.Forms.Cursors.Hand
        help2.Image = CType(resources.GetObject("help2.Image"), System.Drawing.Image)
        help2.Location = New System.Drawing.Point(530, 3)
        help2.Name = "help2"
        help2.Size = New System.Drawing.Size(19, 19)
        help2.TabIndex = 19
        help2.TabStop = False
        Label75.AutoSize = True
        Label75.Location = New System.Drawing.Point(305, 138)
        Label75.Name = "Label75"
        Label75.Size = New System.Drawing.Size(19, 13)
        Label75.TabIndex = 12
        Label75.Text = ">>"
        ChkHideFolder.AutoSize = True
        ChkHideFolder.Location = New System.Drawing.Point(412, 117)
        ChkHideFolder.Name = "ChkHideFolder"
        ChkHideFolder.Size = New System.Drawing.Size(106, 17)
        ChkHideFolder.TabIndex = 11
        ChkHideFolder.Text = """Hide this folder"""
        ChkHideFolder.UseVisualStyleBackColor = True
        ChkMoveTo.AutoSize = True
        ChkMoveTo.ForeColor = System.Drawing.Color.Black
        ChkMoveTo.Location = New System.Drawing.Point(13, 22)
        ChkMoveTo.Name = "ChkMoveTo"
        ChkMoveTo.Size = New System.Drawing.Size(79, 17)
        ChkMoveTo.TabIndex = 0
        ChkMoveTo.Text = """Move To"""
        ChkMoveTo.UseVisualStyleBackColor = True
        ChkHideFile.AutoSize = True
        ChkHideFile.Location = New System.Drawing.Point(307, 117)
        ChkHideFile.Name = "ChkHideFile"
        ChkHideFile.Size = New System.Drawing.Size(93, 17)
        ChkHideFile.TabIndex = 10
        ChkHideFile.Text = """Hide this file"""
        ChkHideFile.UseVisualStyleBackColor = True
        ChkTakeOwn.AutoSize = True
        ChkTakeOwn.ForeColor = System.Drawing.Color.Black
        ChkTakeOwn.Location = New System.Drawing.Point(13, 138)
        ChkTakeOwn.Name = "ChkTakeOwn"
        ChkTakeOwn.Size = New System.Drawing.Size(179, 17)
        ChkTakeOwn.TabIndex = 1
        ChkTakeOwn.Text = """Take the Ownership of this file"""
        ChkTakeOwn.UseVisualStyleBackColor = True
        ChkTakeOwn2.AutoSize = True
        ChkTakeOwn2.ForeColor = System.Drawing.Color.Black
        ChkTakeOwn2.Location = New System.Drawing.Point(13, 157)
        ChkTakeOwn2.Name = "ChkTakeOwn2"
        ChkTakeOwn2.Size = New System.Drawing.Size(192, 17)
        ChkTakeOwn2.TabIndex = 1
        ChkTakeOwn2.Text = """Take the Ownership of this folder"""
        ChkTakeOwn2.UseVisualStyleBackColor = True
        SpeakContextMenu.AutoSize = True
        SpeakContextMenu.ForeColor = System.Drawing.Color.Red
        SpeakContextMenu.Location = New System.Drawing.Point(517, 28)
        SpeakContextMenu.Name = "SpeakContextMenu"
        SpeakContextMenu.Size = New System.Drawing.Size(13, 13)
        SpeakContextMenu.TabIndex = 8
        SpeakContextMenu.Text = "?"
        SpeakContextMenu.Visible = False
        ChkWinbubble.AutoSize = True
        ChkWinbubble.ForeColor = System.Drawing.Color.Black
        ChkWinbubble.Location = New System.Drawing.Point(307, 43)
        ChkWinbubble.Name = "ChkWinbubble"
        ChkWinbubble.Size = New System.Drawing.Size(171, 17)
        ChkWinbubble.TabIndex = 6
        ChkWinbubble.Text = """WinBubble"" to Computer icon"
        ChkWinbubble.UseVisualStyleBackColor = True
        ChkEject.AutoSize = True
        ChkEject.ForeColor = System.Drawing.Color.Black
        ChkEject.Location = New System.Drawing.Point(307, 88)
        ChkEject.Name = "ChkEject"
        ChkEject.Size = New System.Drawing.Size(198, 17)
        ChkEject.TabIndex = 3
        ChkEject.Text = """Device Manager"" to Computer icon"
        ChkEject.UseVisualStyleBackColor = True
        ChkPinTo.AutoSize = True
        ChkPinTo.ForeColor = System.Drawing.Color.Black
        ChkPinTo.Location = New System.Drawing.Point(412, 21)
        ChkPinTo.Name = "ChkPinTo"
        ChkPinTo.Size = New System.Drawing.Size(122, 17)
        ChkPinTo.TabIndex = 5
        ChkPinTo.Text = """Pin To Start Menu"""
        ChkPinTo.UseVisualStyleBackColor = True
        ChkRemoveFolderOption.AutoSize = True
        ChkRemoveFolderOption.ForeColor = System.Drawing.Color.Black
        ChkRemoveFolderOption.Location = New System.Drawing.Point(329, 137)
        ChkRemoveFolderOption.Name = "ChkRemoveFolderOption"
        ChkRemoveFolderOption.Size = New System.Drawing.Size(196, 17)
        ChkRemoveFolderOption.TabIndex = 1
        ChkRemoveFolderOption.Text = "Restrict Access to ""Folder Options"" "
        ChkRemoveFolderOption.UseVisualStyleBackColor = True
        ChkAeroOff.AutoSize = True
        ChkAeroOff.ForeColor = System.Drawing.Color.Black
        ChkAeroOff.Location = New System.Drawing.Point(13, 44)
        ChkAeroOff.Name = "ChkAeroOff"
        ChkAeroOff.Size = New System.Drawing.Size(190, 17)
        ChkAeroOff.TabIndex = 2
        ChkAeroOff.Text = """Turn OFF Aero"" to Computer Icon"
        ChkAeroOff.UseVisualStyleBackColor = True
        ChkMonOff.AutoSize = True
        ChkMonOff.ForeColor = System.Drawing.Color.Black
        ChkMonOff.Location = New System.Drawing.Point(307, 157)
        ChkMonOff.Name = "ChkMonOff"
        ChkMonOff.Size = New System.Drawing.Size(173, 17)
        ChkMonOff.TabIndex = 3
        ChkMonOff.Text = """Monitor Off"" Menu to Desktop"
        ChkMonOff.UseVisualStyleBackColor = True
        ChkMonOff.Visible = False
        ChkCopyTo.AutoSize = True
        ChkCopyTo.ForeColor = System.Drawing.Color.Black
        ChkCopyTo.Location = New System.Drawing.Point(307, 21)
        ChkCopyTo.Name = "ChkCopyTo"
        ChkCopyTo.Size = New System.Drawing.Size(76, 17)
        ChkCopyTo.TabIndex = 4
        ChkCopyTo.Text = """Copy To"""
        ChkCopyTo.UseVisualStyleBackColor = True
        ChkAeroOn.AutoSize = True
        ChkAeroOn.ForeColor = System.Drawing.Color.Black
        ChkAeroOn.Location = New System.Drawing.Point(13, 67)
        ChkAeroOn.Name = "ChkAeroOn"
        ChkAeroOn.Size = New System.Drawing.Size(183, 17)
        ChkAeroOn.TabIndex = 3
        ChkAeroOn.Text = """Turn On Aero"" to Computer icon"
        ChkAeroOn.UseVisualStyleBackColor = True
        ChkRestorePoint.AutoSize = True
        ChkRestorePoint.ForeColor = System.Drawing.Color.Black
        ChkRestorePoint.Location = New System.Drawing.Point(13, 89)
        ChkRestorePoint.Name = "ChkRestorePoint"
        ChkRestorePoint.Size = New System.Drawing.Size(226, 17)
        ChkRestorePoint.TabIndex = 3
        ChkRestorePoint.Text = """Create a Restore point"" to Computer Icon"
        ChkRestorePoint.UseVisualStyleBackColor = True
        ChkRecycle.AutoSize = True
        ChkRecycle.ForeColor = System.Drawing.Color.Black
        ChkRecycle.Location = New System.Drawing.Point(307, 65)
        ChkRecycle.Name = "ChkRecycle"
        ChkRecycle.Size = New System.Drawing.Size(185, 17)
        ChkRecycle.TabIndex = 7
        ChkRecycle.Text = """Disk Clean-up"" to Computer icon"
        ChkRecycle.UseVisualStyleBackColor = True
        ChkNotepad.AutoSize = True
        ChkNotepad.ForeColor = System.Drawing.Color.Black
        ChkNotepad.Location = New System.Drawing.Point(13, 118)
        ChkNotepad.Name = "ChkNotepad"
        ChkNotepad.Size = New System.Drawing.Size(128, 17)
        ChkNotepad.TabIndex = 3
        ChkNotepad.Text = """Open with Notepad"""
        ChkNotepad.UseVisualStyleBackColor = True
        ChkSafelyRemoveHardware.AutoSize = True
        ChkSafelyRemoveHardware.ForeColor = System.Drawing.Color.Black
        ChkSafelyRemoveHardware.Location = New System.Drawing.Point(413, 42)
        ChkSafelyRemoveHardware.Name = "ChkSafelyRemoveHardware"
        ChkSafelyRemoveHardware.Size = New System.Drawing.Size(241, 17)
        ChkSafelyRemoveHardware.TabIndex = 7
        ChkSafelyRemoveHardware.Text = """Safely Remove Hardware"" to Computer Icon"
        ChkSafelyRemoveHardware.UseVisualStyleBackColor = True
        ChkSafelyRemoveHardware.Visible = False
        ChkSpeech.AutoSize = True
        ChkSpeech.BackColor = System.Drawing.Color.White
        ChkSpeech.Location = New System.Drawing.Point(397, 7)
        ChkSpeech.Name = "ChkSpeech"
        ChkSpeech.Size = New System.Drawing.Size(122, 17)
        ChkSpeech.TabIndex = 9
        ChkSpeech.Text = "Turn ON Voice Help"
        ChkSpeech.UseVisualStyleBackColor = False
        ChkSpeech.Visible = False
        Panel7.BackColor = System.Drawing.Color.White
        Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel7.Controls.Add(GroupBox1)
        Panel7.Controls.Add(help1)
        Panel7.Controls.Add(lblBranding)
        Panel7.Controls.Add(btnDel)
        Panel7.Controls.Add(Label33)
        Panel7.Controls.Add(BtnAddOem)
        Panel7.Controls.Add(Label5)
        Panel7.Controls.Add(Label3)
        Panel7.Controls.Add(GroupBox2)
        Panel7.Controls.Add(Label7)
        Panel7.Controls.Add(GroupBox10)
        Panel7.Controls.Add(Label1)
        Panel7.Controls.Add(TxtOrg)
        Panel7.Controls.Add(Label9)
        Panel7.Controls.Add(TxtPhone)
        Panel7.Controls.Add(PictOEMlogo)
        Panel7.Controls.Add(Label13)
        Panel7.Controls.Add(TxtManufacturer)
        Panel7.Controls.Add(LstWei)
        Panel7.Controls.Add(TxtOwner)
        Panel7.Controls.Add(Label12)
        Panel7.Controls.Add(TxtModel)
        Panel7.Controls.Add(TxtTime)
        Panel7.Controls.Add(TxtLogo)
        Panel7.Controls.Add(Label32)
        Panel7.Controls.Add(TxtWebsite)
        Panel7.Location = New System.Drawing.Point(14, 7)
        Panel7.Name = "Panel7"
        Panel7.Size = New System.Drawing.Size(554, 258)
        Panel7.TabIndex = 29
        GroupBox1.Controls.Add(Button12)
        GroupBox1.Controls.Add(Label74)
        GroupBox1.Controls.Add(Button8)
        GroupBox1.Controls.Add(Label73)
        GroupBox1.Controls.Add(Button11)
        GroupBox1.Controls.Add(Label72)
        GroupBox1.Location = New System.Drawing.Point(509, 49)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New System.Drawing.Size(100, 44)
        GroupBox1.TabIndex = 7
        GroupBox1.TabStop = False
        GroupBox1.Text = "GroupBox1"
        GroupBox1.Visible = False
        Button12.Location = New System.Drawing.Point(22, 19)
        Button12.Name = "Button12"
        Button12.Size = New System.Drawing.Size(245, 25)
        Button12.TabIndex = 5
        Button12.Text = "Tweaker For Geeks"
        Button12.UseVisualStyleBackColor = True
        Button12.Visible = False
        Label74.AutoSize = True
        Label74.Location = New System.Drawing.Point(23, 206)
        Label74.Name = "Label74"
        Label74.Size = New System.Drawing.Size(109, 13)
        Label74.TabIndex = 6
        Label74.Text = "Use GUID Anywhere!"
        Label74.Visible = False
        Button8.Location = New System.Drawing.Point(22, 96)
        Button8.Name = "Button8"
        Button8.Size = New System.Drawing.Size(245, 25)
        Button8.TabIndex = 5
        Button8.Text = "My Shortcut"
        Button8.UseVisualStyleBackColor = True
        Button8.Visible = False
        Label73.AutoSize = True
        Label73.Location = New System.Drawing.Point(23, 134)
        Label73.Name = "Label73"
        Label73.Size = New System.Drawing.Size(317, 13)
        Label73.TabIndex = 6
        Label73.Text = "Add/Edit Control Panel Icons. Add shortcuts to Computer Window"
        Label73.Visible = False
        Button11.Location = New System.Drawing.Point(22, 168)
        Button11.Name = "Button11"
        Button11.Size = New System.Drawing.Size(245, 25)
        Button11.TabIndex = 5
        Button11.Text = "GUID Generator"
        Button11.UseVisualStyleBackColor = True
        Button11.Visible = False
        Label72.AutoSize = True
        Label72.Location = New System.Drawing.Point(23, 53)
        Label72.Name = "Label72"
        Label72.Size = New System.Drawing.Size(285, 13)
        Label72.TabIndex = 6
        Label72.Text = "Create your Own Tweaker... Create up to 28 tweaks easily."
        Label72.Visible = False
        help1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        help1.Cursor = System.Windows.Forms.Cursors.Hand
        help1.Image = CType(resources.GetObject("help1.Image"), System.Drawing.Image)
        help1.Location = New System.Drawing.Point(530, 3)
        help1.Name = "help1"
        help1.Size = New System.Drawing.Size(19, 19)
        help1.TabIndex = 19
        help1.TabStop = False
        lblBranding.AutoSize = True
        lblBranding.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblBranding.Location = New System.Drawing.Point(12, 4)
        lblBranding.Name = "lblBranding"
        lblBranding.Size = New System.Drawing.Size(195, 15)
        lblBranding.TabIndex = 18
        lblBranding.Text = "Branding your Windows Computer"
        btnDel.Location = New System.Drawing.Point(465, 148)
        btnDel.Name = "btnDel"
        btnDel.Size = New System.Drawing.Size(38, 23)
        btnDel.TabIndex = 17
        btnDel.Text = "X"
        btnDel.UseVisualStyleBackColor = True
        Label33.AutoSize = True
        Label33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label33.Location = New System.Drawing.Point(12, 24)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(322, 13)
        Label33.TabIndex = 2
        Label33.Text = "Original Equipment Manufacturer (OEM) Settings"
        BtnAddOem.ForeColor = System.Drawing.Color.Black
        BtnAddOem.Location = New System.Drawing.Point(383, 148)
        BtnAddOem.Name = "BtnAddOem"
        BtnAddOem.Size = New System.Drawing.Size(75, 23)
        BtnAddOem.TabIndex = 7
        BtnAddOem.Text = "Add"
        BtnAddOem.UseVisualStyleBackColor = True
        Label5.AutoSize = True
        Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.ForeColor = System.Drawing.Color.Black
        Label5.Location = New System.Drawing.Point(11, 100)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(56, 13)
        Label5.TabIndex = 8
        Label5.Text = "Website:"
        Label3.AutoSize = True
        Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ForeColor = System.Drawing.Color.Black
        Label3.Location = New System.Drawing.Point(11, 74)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(45, 13)
        Label3.TabIndex = 10
        Label3.Text = "Model:"
        GroupBox2.BackColor = System.Drawing.Color.White
        GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        GroupBox2.Location = New System.Drawing.Point(403, 4)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Size = New System.Drawing.Size(80, 40)
        GroupBox2.TabIndex = 0
        GroupBox2.TabStop = False
        GroupBox2.Text = "OEM and Owner Information"
        GroupBox2.Visible = False
        Label7.AutoSize = True
        Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label7.ForeColor = System.Drawing.Color.Black
        Label7.Location = New System.Drawing.Point(11, 127)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(94, 13)
        Label7.TabIndex = 6
        Label7.Text = "Support Hours:"
        GroupBox10.Controls.Add(BtnOEM)
        GroupBox10.Controls.Add(BtnWinver)
        GroupBox10.Location = New System.Drawing.Point(347, 193)
        GroupBox10.Name = "GroupBox10"
        GroupBox10.Size = New System.Drawing.Size(188, 56)
        GroupBox10.TabIndex = 8
        GroupBox10.TabStop = False
        GroupBox10.Text = "Launch"
        BtnOEM.ForeColor = System.Drawing.Color.Black
        BtnOEM.Location = New System.Drawing.Point(16, 20)
        BtnOEM.Name = "BtnOEM"
        BtnOEM.Size = New System.Drawing.Size(75, 23)
        BtnOEM.TabIndex = 1
        BtnOEM.Text = "OEM Info"
        BtnOEM.UseVisualStyleBackColor = True
        BtnWinver.ForeColor = System.Drawing.Color.Black
        BtnWinver.Location = New System.Drawing.Point(99, 20)
        BtnWinver.Name = "BtnWinver"
        BtnWinver.Size = New System.Drawing.Size(75, 23)
        BtnWinver.TabIndex = 0
        BtnWinver.Text = "Owner Info"
        BtnWinver.UseVisualStyleBackColor = True
        Label1.AutoSize = True
        Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.Black
        Label1.Location = New System.Drawing.Point(11, 48)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(87, 13)
        Label1.TabIndex = 9
        Label1.Text = "Manufacturer:"
        TxtOrg.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtOrg.Location = New System.Drawing.Point(114, 227)
        TxtOrg.Name = "TxtOrg"
        TxtOrg.Size = New System.Drawing.Size(219, 21)
        TxtOrg.TabIndex = 6
        Label9.AutoSize = True
        Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label9.ForeColor = System.Drawing.Color.Black
        Label9.Location = New System.Drawing.Point(11, 153)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(47, 13)
        Label9.TabIndex = 7
        Label9.Text = "Phone:"
        TxtPhone.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtPhone.Location = New System.Drawing.Point(114, 150)
        TxtPhone.Name = "TxtPhone"
        TxtPhone.Size = New System.Drawing.Size(219, 21)
        TxtPhone.TabIndex = 4
        PictOEMlogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        PictOEMlogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PictOEMlogo.Location = New System.Drawing.Point(383, 24)
        PictOEMlogo.Name = "PictOEMlogo"
        PictOEMlogo.Size = New System.Drawing.Size(120, 120)
        PictOEMlogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictOEMlogo.TabIndex = 5
        PictOEMlogo.TabStop = False
        Label13.AutoSize = True
        Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label13.ForeColor = System.Drawing.Color.Black
        Label13.Location = New System.Drawing.Point(11, 230)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(84, 13)
        Label13.TabIndex = 2
        Label13.Text = "Organization:"
        TxtManufacturer.BackColor = System.Drawing.SystemColors.Window
        TxtManufacturer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtManufacturer.Location = New System.Drawing.Point(114, 46)
        TxtManufacturer.Name = "TxtManufacturer"
        TxtManufacturer.Size = New System.Drawing.Size(219, 21)
        TxtManufacturer.TabIndex = 0
        LstWei.FormattingEnabled = True
        LstWei.Location = New System.Drawing.Point(13, 212)
        LstWei.Name = "LstWei"
        LstWei.Size = New System.Drawing.Size(274, 30)
        LstWei.Sorted = True
        LstWei.TabIndex = 16
        LstWei.Visible = False
        TxtOwner.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtOwner.Location = New System.Drawing.Point(114, 200)
        TxtOwner.Name = "TxtOwner"
        TxtOwner.Size = New System.Drawing.Size(219, 21)
        TxtOwner.TabIndex = 5
        Label12.AutoSize = True
        Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label12.ForeColor = System.Drawing.Color.Black
        Label12.Location = New System.Drawing.Point(11, 203)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(49, 13)
        Label12.TabIndex = 2
        Label12.Text = "Owner:"
        TxtModel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtModel.Location = New System.Drawing.Point(114, 72)
        TxtModel.Name = "TxtModel"
        TxtModel.Size = New System.Drawing.Size(219, 21)
        TxtModel.TabIndex = 1
        TxtTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtTime.Location = New System.Drawing.Point(114, 124)
        TxtTime.Name = "TxtTime"
        TxtTime.Size = New System.Drawing.Size(219, 21)
        TxtTime.TabIndex = 3
        TxtLogo.BackColor = System.Drawing.SystemColors.Window
        TxtLogo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtLogo.Location = New System.Drawing.Point(13, 237)
        TxtLogo.Name = "TxtLogo"
        TxtLogo.Size = New System.Drawing.Size(188, 21)
        TxtLogo.TabIndex = 3
        TxtLogo.Visible = False
        Label32.AutoSize = True
        Label32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label32.Location = New System.Drawing.Point(10, 179)
        Label32.Name = "Label32"
        Label32.Size = New System.Drawing.Size(130, 13)
        Label32.TabIndex = 2
        Label32.Text = "Owner Information"
        TxtWebsite.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtWebsite.Location = New System.Drawing.Point(114, 98)
        TxtWebsite.Name = "TxtWebsite"
        TxtWebsite.Size = New System.Drawing.Size(219, 21)
        TxtWebsite.TabIndex = 2
        Panel9.BackColor = System.Drawing.Color.White
        Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel9.Controls.Add(Label92)
        Panel9.Controls.Add(LinkLabel7)
        Panel9.Controls.Add(ChkHideEmptyDrives)
        Panel9.Controls.Add(ChkCompIcon)
        Panel9.Controls.Add(ChkNetworkIcon)
        Panel9.Controls.Add(ChkRemoveArrow)
        Panel9.Controls.Add(ChkVistaBuild)
        Panel9.Controls.Add(ChkPublicFolder)
        Panel9.Controls.Add(ChkEnableWelcome)
        Panel9.Controls.Add(ChkIEDesktop)
        Panel9.Controls.Add(ChkUsernameFolder)
        Panel9.Controls.Add(ChkControlPanel)
        Panel9.Controls.Add(ChkSlowAnim)
        Panel9.Controls.Add(Chk)
        Panel9.Location = New System.Drawing.Point(14, 457)
        Panel9.Name = "Panel9"
        Panel9.Size = New System.Drawing.Size(554, 113)
        Panel9.TabIndex = 31
        Label92.AutoSize = True
        Label92.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label92.Location = New System.Drawing.Point(11, 3)
        Label92.Name = "Label92"
        Label92.Size = New System.Drawing.Size(142, 15)
    End Sub

End Class
