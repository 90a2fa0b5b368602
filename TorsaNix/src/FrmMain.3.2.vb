Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(72, 49)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(49, 13)
        Me.Label43.TabIndex = 8
        Me.Label43.Text = "Drive C"
        '
        'CbDriveIcon
        '
        Me.CbDriveIcon.FormattingEnabled = True
        Me.CbDriveIcon.Location = New System.Drawing.Point(158, 99)
        Me.CbDriveIcon.MaxLength = 1
        Me.CbDriveIcon.Name = "CbDriveIcon"
        Me.CbDriveIcon.Size = New System.Drawing.Size(39, 21)
        Me.CbDriveIcon.TabIndex = 2
        Me.CbDriveIcon.Text = "D:\"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.DarkOrange
        Me.Label57.Location = New System.Drawing.Point(229, 23)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(51, 13)
        Me.Label57.TabIndex = 8
        Me.Label57.Text = "Restore"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(14, 151)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label58.Location = New System.Drawing.Point(399, 23)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(96, 13)
        Me.Label58.TabIndex = 8
        Me.Label58.Text = "Browse and Set"
        '
        'PctIcon4
        '
        Me.PctIcon4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PctIcon4.Location = New System.Drawing.Point(14, 97)
        Me.PctIcon4.Name = "PctIcon4"
        Me.PctIcon4.Size = New System.Drawing.Size(48, 48)
        Me.PctIcon4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PctIcon4.TabIndex = 12
        Me.PctIcon4.TabStop = False
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.DarkOrange
        Me.Label59.Location = New System.Drawing.Point(491, 23)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(51, 13)
        Me.Label59.TabIndex = 8
        Me.Label59.Text = "Restore"
        '
        'PctIcon12
        '
        Me.PctIcon12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PctIcon12.Location = New System.Drawing.Point(272, 259)
        Me.PctIcon12.Name = "PctIcon12"
        Me.PctIcon12.Size = New System.Drawing.Size(48, 48)
        Me.PctIcon12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PctIcon12.TabIndex = 12
        Me.PctIcon12.TabStop = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label37.Location = New System.Drawing.Point(330, 319)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(76, 13)
        Me.Label37.TabIndex = 8
        Me.Label37.Text = "Open Folder"
        '
        'PctIcon2
        '
        Me.PctIcon2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PctIcon2.Location = New System.Drawing.Point(14, 205)
        Me.PctIcon2.Name = "PctIcon2"
        Me.PctIcon2.Size = New System.Drawing.Size(48, 48)
        Me.PctIcon2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PctIcon2.TabIndex = 12
        Me.PctIcon2.TabStop = False
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label40.Location = New System.Drawing.Point(330, 211)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(111, 13)
        Me.Label40.TabIndex = 8
        Me.Label40.Text = "Recycle bin empty"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label34.Location = New System.Drawing.Point(72, 209)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(102, 13)
        Me.Label34.TabIndex = 8
        Me.Label34.Text = "Username Folder"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label35.Location = New System.Drawing.Point(72, 425)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(79, 13)
        Me.Label35.TabIndex = 8
        Me.Label35.Text = "Music Folder"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label52.Location = New System.Drawing.Point(330, 481)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(54, 13)
        Me.Label52.TabIndex = 8
        Me.Label52.Text = "Desktop"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label51.Location = New System.Drawing.Point(72, 372)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(98, 13)
        Me.Label51.TabIndex = 8
        Me.Label51.Text = "Favorites Folder"
        '
        'CmdBrowseIcon2
        '
        Me.CmdBrowseIcon2.BackColor = System.Drawing.SystemColors.Control
        Me.CmdBrowseIcon2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBrowseIcon2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdBrowseIcon2.Location = New System.Drawing.Point(203, 203)
        Me.CmdBrowseIcon2.Name = "CmdBrowseIcon2"
        Me.CmdBrowseIcon2.Size = New System.Drawing.Size(28, 25)
        Me.CmdBrowseIcon2.TabIndex = 11
        Me.CmdBrowseIcon2.Text = "..."
        Me.CmdBrowseIcon2.UseVisualStyleBackColor = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label38.Location = New System.Drawing.Point(330, 426)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(108, 13)
        Me.Label38.TabIndex = 8
        Me.Label38.Text = "Downloads Folder"
        '
        'PctIcon18
        '
        Me.PctIcon18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PctIcon18.Location = New System.Drawing.Point(272, 474)
        Me.PctIcon18.Name = "PctIcon18"
        Me.PctIcon18.Size = New System.Drawing.Size(48, 48)
        Me.PctIcon18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PctIcon18.TabIndex = 12
        Me.PctIcon18.TabStop = False
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label53.Location = New System.Drawing.Point(72, 479)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(84, 13)
        Me.Label53.TabIndex = 8
        Me.Label53.Text = "Videos Folder"
        '
        'BtnIcondefault2
        '
        Me.BtnIcondefault2.BackColor = System.Drawing.SystemColors.Control
        Me.BtnIcondefault2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnIcondefault2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIcondefault2.ForeColor = System.Drawing.Color.Orange
        Me.BtnIcondefault2.Location = New System.Drawing.Point(232, 203)
        Me.BtnIcondefault2.Name = "BtnIcondefault2"
        Me.BtnIcondefault2.Size = New System.Drawing.Size(28, 25)
        Me.BtnIcondefault2.TabIndex = 24
        Me.BtnIcondefault2.Text = "X"
        Me.BtnIcondefault2.UseVisualStyleBackColor = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label41.Location = New System.Drawing.Point(330, 265)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(98, 13)
        Me.Label41.TabIndex = 8
        Me.Label41.Text = "Recycle bin Full"
        '
        'PctIcon11
        '
        Me.PctIcon11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PctIcon11.Location = New System.Drawing.Point(272, 205)
        Me.PctIcon11.Name = "PctIcon11"
        Me.PctIcon11.Size = New System.Drawing.Size(48, 48)
        Me.PctIcon11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PctIcon11.TabIndex = 12
        Me.PctIcon11.TabStop = False
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label54.Location = New System.Drawing.Point(330, 372)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(96, 13)
        Me.Label54.TabIndex = 8
        Me.Label54.Text = "Contacts Folder"
        '
        'BtnIcondefault18
        '
        Me.BtnIcondefault18.BackColor = System.Drawing.SystemColors.Control
        Me.BtnIcondefault18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnIcondefault18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIcondefault18.ForeColor = System.Drawing.Color.Orange
        Me.BtnIcondefault18.Location = New System.Drawing.Point(497, 475)
        Me.BtnIcondefault18.Name = "BtnIcondefault18"
        Me.BtnIcondefault18.Size = New System.Drawing.Size(28, 25)
        Me.BtnIcondefault18.TabIndex = 11
        Me.BtnIcondefault18.Text = "X"
        Me.BtnIcondefault18.UseVisualStyleBackColor = False
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label47.Location = New System.Drawing.Point(72, 265)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(109, 13)
        Me.Label47.TabIndex = 8
        Me.Label47.Text = "Documents Folder"
        '
        'PctIcon9
        '
        Me.PctIcon9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PctIcon9.Location = New System.Drawing.Point(272, 97)
        Me.PctIcon9.Name = "PctIcon9"
        Me.PctIcon9.Size = New System.Drawing.Size(48, 48)
        Me.PctIcon9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PctIcon9.TabIndex = 12
        Me.PctIcon9.TabStop = False
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label42.Location = New System.Drawing.Point(72, 102)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(85, 13)
        Me.Label42.TabIndex = 8
        Me.Label42.Text = "Specific drive"
        '
        'CmdBrowseIcon18
        '
        Me.CmdBrowseIcon18.BackColor = System.Drawing.SystemColors.Control
        Me.CmdBrowseIcon18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBrowseIcon18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdBrowseIcon18.Location = New System.Drawing.Point(468, 475)
        Me.CmdBrowseIcon18.Name = "CmdBrowseIcon18"
        Me.CmdBrowseIcon18.Size = New System.Drawing.Size(28, 25)
        Me.CmdBrowseIcon18.TabIndex = 11
        Me.CmdBrowseIcon18.Text = "..."
        Me.CmdBrowseIcon18.UseVisualStyleBackColor = False
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label82.Location = New System.Drawing.Point(71, 157)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(59, 13)
        Me.Label82.TabIndex = 8
        Me.Label82.Text = "File Type"
        '
        'PctIcon8
        '
        Me.PctIcon8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PctIcon8.Location = New System.Drawing.Point(272, 43)
        Me.PctIcon8.Name = "PctIcon8"
        Me.PctIcon8.Size = New System.Drawing.Size(48, 48)
        Me.PctIcon8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PctIcon8.TabIndex = 12
        Me.PctIcon8.TabStop = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label36.Location = New System.Drawing.Point(72, 319)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(92, 13)
        Me.Label36.TabIndex = 8
        Me.Label36.Text = "Pictures Folder"
        '
        'PctIcon10
        '
        Me.PctIcon10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PctIcon10.Location = New System.Drawing.Point(272, 151)
        Me.PctIcon10.Name = "PctIcon10"
        Me.PctIcon10.Size = New System.Drawing.Size(48, 48)
        Me.PctIcon10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PctIcon10.TabIndex = 12
        Me.PctIcon10.TabStop = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label39.Location = New System.Drawing.Point(330, 157)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(137, 13)
        Me.Label39.TabIndex = 8
        Me.Label39.Text = "Network Neighborhood"
        '
        'PctIcon14
        '
        Me.PctIcon14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PctIcon14.Location = New System.Drawing.Point(272, 421)
        Me.PctIcon14.Name = "PctIcon14"
        Me.PctIcon14.Size = New System.Drawing.Size(48, 48)
        Me.PctIcon14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PctIcon14.TabIndex = 12
        Me.PctIcon14.TabStop = False
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label44.Location = New System.Drawing.Point(330, 49)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(60, 13)
        Me.Label44.TabIndex = 8
        Me.Label44.Text = "Computer"
        '
        'PctIcon13
        '
        Me.PctIcon13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PctIcon13.Location = New System.Drawing.Point(272, 313)
        Me.PctIcon13.Name = "PctIcon13"
        Me.PctIcon13.Size = New System.Drawing.Size(48, 48)
        Me.PctIcon13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PctIcon13.TabIndex = 12
        Me.PctIcon13.TabStop = False
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label45.Location = New System.Drawing.Point(330, 103)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(83, 13)
        Me.Label45.TabIndex = 8
        Me.Label45.Text = "Control Panel"
        '
        'PctIcon17
        '
        Me.PctIcon17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PctIcon17.Location = New System.Drawing.Point(272, 367)
        Me.PctIcon17.Name = "PctIcon17"
        Me.PctIcon17.Size = New System.Drawing.Size(48, 48)
        Me.PctIcon17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PctIcon17.TabIndex = 12
        Me.PctIcon17.TabStop = False
        '
        'CmdBrowseIcon1
        '
        Me.CmdBrowseIcon1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdBrowseIcon1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBrowseIcon1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdBrowseIcon1.Location = New System.Drawing.Point(203, 43)
        Me.CmdBrowseIcon1.Name = "CmdBrowseIcon1"
        Me.CmdBrowseIcon1.Size = New System.Drawing.Size(28, 25)
        Me.CmdBrowseIcon1.TabIndex = 0
        Me.CmdBrowseIcon1.Text = "..."
        Me.CmdBrowseIcon1.UseVisualStyleBackColor = False
        '
        'PctIcon16
        '
        Me.PctIcon16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PctIcon16.Location = New System.Drawing.Point(14, 475)
        Me.PctIcon16.Name = "PctIcon16"
        Me.PctIcon16.Size = New System.Drawing.Size(48, 48)
        Me.PctIcon16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PctIcon16.TabIndex = 12
        Me.PctIcon16.TabStop = False
        '
        'BtnIcondefault1
        '
        Me.BtnIcondefault1.BackColor = System.Drawing.SystemColors.Control
        Me.BtnIcondefault1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnIcondefault1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIcondefault1.ForeColor = System.Drawing.Color.Orange
        Me.BtnIcondefault1.Location = New System.Drawing.Point(232, 43)
        Me.BtnIcondefault1.Name = "BtnIcondefault1"
        Me.BtnIcondefault1.Size = New System.Drawing.Size(28, 25)
        Me.BtnIcondefault1.TabIndex = 16
        Me.BtnIcondefault1.Text = "X"
        Me.BtnIcondefault1.UseVisualStyleBackColor = False
        '
        'PctIcon15
        '
        Me.PctIcon15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PctIcon15.Location = New System.Drawing.Point(14, 367)
        Me.PctIcon15.Name = "PctIcon15"
        Me.PctIcon15.Size = New System.Drawing.Size(48, 48)
        Me.PctIcon15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PctIcon15.TabIndex = 12
        Me.PctIcon15.TabStop = False
        '
        'BtnIcondefault8
        '
        Me.BtnIcondefault8.BackColor = System.Drawing.SystemColors.Control
        Me.BtnIcondefault8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnIcondefault8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIcondefault8.ForeColor = System.Drawing.Color.Orange
        Me.BtnIcondefault8.Location = New System.Drawing.Point(500, 43)
        Me.BtnIcondefault8.Name = "BtnIcondefault8"
        Me.BtnIcondefault8.Size = New System.Drawing.Size(28, 25)
        Me.BtnIcondefault8.TabIndex = 25
        Me.BtnIcondefault8.Text = "X"
        Me.BtnIcondefault8.UseVisualStyleBackColor = False
        '
        'PctIcon7
        '
        Me.PctIcon7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PctIcon7.Location = New System.Drawing.Point(14, 421)
        Me.PctIcon7.Name = "PctIcon7"
        Me.PctIcon7.Size = New System.Drawing.Size(48, 48)
        Me.PctIcon7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PctIcon7.TabIndex = 12
        Me.PctIcon7.TabStop = False
        '
        'BtnIcondefault9
        '
        Me.BtnIcondefault9.BackColor = System.Drawing.SystemColors.Control
        Me.BtnIcondefault9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnIcondefault9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIcondefault9.ForeColor = System.Drawing.Color.Orange
        Me.BtnIcondefault9.Location = New System.Drawing.Point(500, 97)
        Me.BtnIcondefault9.Name = "BtnIcondefault9"
        Me.BtnIcondefault9.Size = New System.Drawing.Size(28, 25)
        Me.BtnIcondefault9.TabIndex = 26
        Me.BtnIcondefault9.Text = "X"
        Me.BtnIcondefault9.UseVisualStyleBackColor = False
        '
        'PctIcon6
        '
        Me.PctIcon6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PctIcon6.Location = New System.Drawing.Point(14, 313)
        Me.PctIcon6.Name = "PctIcon6"
        Me.PctIcon6.Size = New System.Drawing.Size(48, 48)
        Me.PctIcon6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PctIcon6.TabIndex = 12
        Me.PctIcon6.TabStop = False
        '
        'BtnIcondefault10
        '
        Me.BtnIcondefault10.BackColor = System.Drawing.SystemColors.Control
        Me.BtnIcondefault10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnIcondefault10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIcondefault10.ForeColor = System.Drawing.Color.Orange
        Me.BtnIcondefault10.Location = New System.Drawing.Point(500, 151)
        Me.BtnIcondefault10.Name = "BtnIcondefault10"
        Me.BtnIcondefault10.Size = New System.Drawing.Size(28, 25)
        Me.BtnIcondefault10.TabIndex = 27
        Me.BtnIcondefault10.Text = "X"
        Me.BtnIcondefault10.UseVisualStyleBackColor = False
        '
        'PctIcon5
        '
        Me.PctIcon5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PctIcon5.Location = New System.Drawing.Point(14, 259)
        Me.PctIcon5.Name = "PctIcon5"
        Me.PctIcon5.Size = New System.Drawing.Size(48, 48)
        Me.PctIcon5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PctIcon5.TabIndex = 12
        Me.PctIcon5.TabStop = False
        '
        'BtnIcondefault11
        '
        Me.BtnIcondefault11.BackColor = System.Drawing.SystemColors.Control
        Me.BtnIcondefault11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnIcondefault11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIcondefault11.ForeColor = System.Drawing.Color.Orange
        Me.BtnIcondefault11.Location = New System.Drawing.Point(500, 205)
        Me.BtnIcondefault11.Name = "BtnIcondefault11"
        Me.BtnIcondefault11.Size = New System.Drawing.Size(28, 25)
        Me.BtnIcondefault11.TabIndex = 28
        Me.BtnIcondefault11.Text = "X"
        Me.BtnIcondefault11.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.SystemColors.Control
        Me.Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button14.Location = New System.Drawing.Point(203, 152)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(28, 25)
        Me.Button14.TabIndex = 2
        Me.Button14.Text = "..."
        Me.Button14.UseVisualStyleBackColor = False
        '
        'BtnIcondefault12
        '
        Me.BtnIcondefault12.BackColor = System.Drawing.SystemColors.Control
        Me.BtnIcondefault12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnIcondefault12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIcondefault12.ForeColor = System.Drawing.Color.Orange
        Me.BtnIcondefault12.Location = New System.Drawing.Point(500, 259)
        Me.BtnIcondefault12.Name = "BtnIcondefault12"
        Me.BtnIcondefault12.Size = New System.Drawing.Size(28, 25)
        Me.BtnIcondefault12.TabIndex = 29
        Me.BtnIcondefault12.Text = "X"
        Me.BtnIcondefault12.UseVisualStyleBackColor = False
        '
        'PctIcon1
        '
        Me.PctIcon1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PctIcon1.Location = New System.Drawing.Point(14, 43)
        Me.PctIcon1.Name = "PctIcon1"
        Me.PctIcon1.Size = New System.Drawing.Size(48, 48)
        Me.PctIcon1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PctIcon1.TabIndex = 12
        Me.PctIcon1.TabStop = False
        '
        'BtnIcondefault13
        '
        Me.BtnIcondefault13.BackColor = System.Drawing.SystemColors.Control
        Me.BtnIcondefault13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnIcondefault13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIcondefault13.ForeColor = System.Drawing.Color.Orange
        Me.BtnIcondefault13.Location = New System.Drawing.Point(500, 313)
        Me.BtnIcondefault13.Name = "BtnIcondefault13"
        Me.BtnIcondefault13.Size = New System.Drawing.Size(28, 25)
        Me.BtnIcondefault13.TabIndex = 30
        Me.BtnIcondefault13.Text = "X"
        Me.BtnIcondefault13.UseVisualStyleBackColor = False
        '
        'CmdBrowseIcon4
        '
        Me.CmdBrowseIcon4.BackColor = System.Drawing.SystemColors.Control
        Me.CmdBrowseIcon4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBrowseIcon4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdBrowseIcon4.Location = New System.Drawing.Point(203, 97)
        Me.CmdBrowseIcon4.Name = "CmdBrowseIcon4"
        Me.CmdBrowseIcon4.Size = New System.Drawing.Size(28, 25)
        Me.CmdBrowseIcon4.TabIndex = 2
        Me.CmdBrowseIcon4.Text = "..."
        Me.CmdBrowseIcon4.UseVisualStyleBackColor = False
        '
        'BtnIcondefault14
        '
        Me.BtnIcondefault14.BackColor = System.Drawing.SystemColors.Control
        Me.BtnIcondefault14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnIcondefault14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIcondefault14.ForeColor = System.Drawing.Color.Orange
        Me.BtnIcondefault14.Location = New System.Drawing.Point(501, 420)
        Me.BtnIcondefault14.Name = "BtnIcondefault14"
        Me.BtnIcondefault14.Size = New System.Drawing.Size(28, 25)
        Me.BtnIcondefault14.TabIndex = 32
        Me.BtnIcondefault14.Text = "X"
        Me.BtnIcondefault14.UseVisualStyleBackColor = False
        '
        'CmdBrowseIcon12
        '
        Me.CmdBrowseIcon12.BackColor = System.Drawing.SystemColors.Control
        Me.CmdBrowseIcon12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBrowseIcon12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdBrowseIcon12.Location = New System.Drawing.Point(471, 259)
        Me.CmdBrowseIcon12.Name = "CmdBrowseIcon12"
        Me.CmdBrowseIcon12.Size = New System.Drawing.Size(28, 25)
        Me.CmdBrowseIcon12.TabIndex = 12
        Me.CmdBrowseIcon12.Text = "..."
        Me.CmdBrowseIcon12.UseVisualStyleBackColor = False
        '
        'BtnIcondefault4
        '
        Me.BtnIcondefault4.BackColor = System.Drawing.SystemColors.Control
        Me.BtnIcondefault4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnIcondefault4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIcondefault4.ForeColor = System.Drawing.Color.Orange
        Me.BtnIcondefault4.Location = New System.Drawing.Point(232, 97)
        Me.BtnIcondefault4.Name = "BtnIcondefault4"
        Me.BtnIcondefault4.Size = New System.Drawing.Size(28, 25)
        Me.BtnIcondefault4.TabIndex = 18
        Me.BtnIcondefault4.Text = "X"
        Me.BtnIcondefault4.UseVisualStyleBackColor = False
        '
        'CmdBrowseIcon11
        '
        Me.CmdBrowseIcon11.BackColor = System.Drawing.SystemColors.Control
        Me.CmdBrowseIcon11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBrowseIcon11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdBrowseIcon11.Location = New System.Drawing.Point(471, 205)
        Me.CmdBrowseIcon11.Name = "CmdBrowseIcon11"
        Me.CmdBrowseIcon11.Size = New System.Drawing.Size(28, 25)
        Me.CmdBrowseIcon11.TabIndex = 11
        Me.CmdBrowseIcon11.Text = "..."
        Me.CmdBrowseIcon11.UseVisualStyleBackColor = False
        '
        'BtnIcondefault5
        '
        Me.BtnIcondefault5.BackColor = System.Drawing.SystemColors.Control
        Me.BtnIcondefault5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnIcondefault5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIcondefault5.ForeColor = System.Drawing.Color.Orange
        Me.BtnIcondefault5.Location = New System.Drawing.Point(232, 259)
        Me.BtnIcondefault5.Name = "BtnIcondefault5"
        Me.BtnIcondefault5.Size = New System.Drawing.Size(28, 25)
        Me.BtnIcondefault5.TabIndex = 19
        Me.BtnIcondefault5.Text = "X"
        Me.BtnIcondefault5.UseVisualStyleBackColor = False
        '
        'CmdBrowseIcon9
        '
        Me.CmdBrowseIcon9.BackColor = System.Drawing.SystemColors.Control
        Me.CmdBrowseIcon9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBrowseIcon9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdBrowseIcon9.Location = New System.Drawing.Point(471, 97)
        Me.CmdBrowseIcon9.Name = "CmdBrowseIcon9"
        Me.CmdBrowseIcon9.Size = New System.Drawing.Size(28, 25)
        Me.CmdBrowseIcon9.TabIndex = 9
        Me.CmdBrowseIcon9.Text = "..."
        Me.CmdBrowseIcon9.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.SystemColors.Control
        Me.Button13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.ForeColor = System.Drawing.Color.Orange
        Me.Button13.Location = New System.Drawing.Point(232, 152)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(28, 25)
        Me.Button13.TabIndex = 18
        Me.Button13.Text = "X"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'CmdBrowseIcon8
        '
        Me.CmdBrowseIcon8.BackColor = System.Drawing.SystemColors.Control
        Me.CmdBrowseIcon8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBrowseIcon8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdBrowseIcon8.Location = New System.Drawing.Point(471, 43)
        Me.CmdBrowseIcon8.Name = "CmdBrowseIcon8"
        Me.CmdBrowseIcon8.Size = New System.Drawing.Size(28, 25)
        Me.CmdBrowseIcon8.TabIndex = 8
        Me.CmdBrowseIcon8.Text = "..."
        Me.CmdBrowseIcon8.UseVisualStyleBackColor = False
        '
        'BtnIcondefault6
        '
        Me.BtnIcondefault6.BackColor = System.Drawing.SystemColors.Control
        Me.BtnIcondefault6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnIcondefault6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIcondefault6.ForeColor = System.Drawing.Color.Orange
        Me.BtnIcondefault6.Location = New System.Drawing.Point(232, 313)
        Me.BtnIcondefault6.Name = "BtnIcondefault6"
        Me.BtnIcondefault6.Size = New System.Drawing.Size(28, 25)
        Me.BtnIcondefault6.TabIndex = 20
        Me.BtnIcondefault6.Text = "X"
        Me.BtnIcondefault6.UseVisualStyleBackColor = False
        '
        'CmdBrowseIcon17
        '
        Me.CmdBrowseIcon17.BackColor = System.Drawing.SystemColors.Control
        Me.CmdBrowseIcon17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBrowseIcon17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdBrowseIcon17.Location = New System.Drawing.Point(471, 366)
        Me.CmdBrowseIcon17.Name = "CmdBrowseIcon17"
        Me.CmdBrowseIcon17.Size = New System.Drawing.Size(28, 25)
        Me.CmdBrowseIcon17.TabIndex = 14
        Me.CmdBrowseIcon17.Text = "..."
        Me.CmdBrowseIcon17.UseVisualStyleBackColor = False
        '
        'BtnIcondefault7
        '
        Me.BtnIcondefault7.BackColor = System.Drawing.SystemColors.Control
        Me.BtnIcondefault7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnIcondefault7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIcondefault7.ForeColor = System.Drawing.Color.Orange
        Me.BtnIcondefault7.Location = New System.Drawing.Point(231, 421)
        Me.BtnIcondefault7.Name = "BtnIcondefault7"
        Me.BtnIcondefault7.Size = New System.Drawing.Size(28, 25)
        Me.BtnIcondefault7.TabIndex = 22
        Me.BtnIcondefault7.Text = "X"
        Me.BtnIcondefault7.UseVisualStyleBackColor = False
        '
        'CmdBrowseIcon10
        '
        Me.CmdBrowseIcon10.BackColor = System.Drawing.SystemColors.Control
        Me.CmdBrowseIcon10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBrowseIcon10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdBrowseIcon10.Location = New System.Drawing.Point(471, 151)
        Me.CmdBrowseIcon10.Name = "CmdBrowseIcon10"
        Me.CmdBrowseIcon10.Size = New System.Drawing.Size(28, 25)
        Me.CmdBrowseIcon10.TabIndex = 10
        Me.CmdBrowseIcon10.Text = "..."
        Me.CmdBrowseIcon10.UseVisualStyleBackColor = False
        '
        'CmdBrowseIcon5
        '
        Me.CmdBrowseIcon5.BackColor = System.Drawing.SystemColors.Control
        Me.CmdBrowseIcon5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBrowseIcon5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdBrowseIcon5.Location = New System.Drawing.Point(203, 259)
        Me.CmdBrowseIcon5.Name = "CmdBrowseIcon5"
        Me.CmdBrowseIcon5.Size = New System.Drawing.Size(28, 25)
        Me.CmdBrowseIcon5.TabIndex = 3
        Me.CmdBrowseIcon5.Text = "..."
        Me.CmdBrowseIcon5.UseVisualStyleBackColor = False
        '
        'CmdBrowseIcon16
        '
        Me.CmdBrowseIcon16.BackColor = System.Drawing.SystemColors.Control
        Me.CmdBrowseIcon16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBrowseIcon16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdBrowseIcon16.Location = New System.Drawing.Point(203, 473)
        Me.CmdBrowseIcon16.Name = "CmdBrowseIcon16"
        Me.CmdBrowseIcon16.Size = New System.Drawing.Size(28, 25)
        Me.CmdBrowseIcon16.TabIndex = 7
        Me.CmdBrowseIcon16.Text = "..."
        Me.CmdBrowseIcon16.UseVisualStyleBackColor = False
        '
        'BtnIcondefault15
        '
        Me.BtnIcondefault15.BackColor = System.Drawing.SystemColors.Control
        Me.BtnIcondefault15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnIcondefault15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIcondefault15.ForeColor = System.Drawing.Color.Orange
        Me.BtnIcondefault15.Location = New System.Drawing.Point(231, 366)
        Me.BtnIcondefault15.Name = "BtnIcondefault15"
        Me.BtnIcondefault15.Size = New System.Drawing.Size(28, 25)
        Me.BtnIcondefault15.TabIndex = 21
        Me.BtnIcondefault15.Text = "X"
        Me.BtnIcondefault15.UseVisualStyleBackColor = False
        '
        'CmdBrowseIcon14
        '
        Me.CmdBrowseIcon14.BackColor = System.Drawing.SystemColors.Control
        Me.CmdBrowseIcon14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBrowseIcon14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdBrowseIcon14.Location = New System.Drawing.Point(472, 420)
        Me.CmdBrowseIcon14.Name = "CmdBrowseIcon14"
        Me.CmdBrowseIcon14.Size = New System.Drawing.Size(28, 25)
        Me.CmdBrowseIcon14.TabIndex = 15
        Me.CmdBrowseIcon14.Text = "..."
        Me.CmdBrowseIcon14.UseVisualStyleBackColor = False
        '
        'CmdBrowseIcon6
        '
        Me.CmdBrowseIcon6.BackColor = System.Drawing.SystemColors.Control
        Me.CmdBrowseIcon6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBrowseIcon6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdBrowseIcon6.Location = New System.Drawing.Point(203, 313)
        Me.CmdBrowseIcon6.Name = "CmdBrowseIcon6"
        Me.CmdBrowseIcon6.Size = New System.Drawing.Size(28, 25)
        Me.CmdBrowseIcon6.TabIndex = 4
        Me.CmdBrowseIcon6.Text = "..."
        Me.CmdBrowseIcon6.UseVisualStyleBackColor = False
        '
        'CmdBrowseIcon15
        '
        Me.CmdBrowseIcon15.BackColor = System.Drawing.SystemColors.Control
        Me.CmdBrowseIcon15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBrowseIcon15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdBrowseIcon15.Location = New System.Drawing.Point(203, 366)
        Me.CmdBrowseIcon15.Name = "CmdBrowseIcon15"
        Me.CmdBrowseIcon15.Size = New System.Drawing.Size(28, 25)
        Me.CmdBrowseIcon15.TabIndex = 5
        Me.CmdBrowseIcon15.Text = "..."
        Me.CmdBrowseIcon15.UseVisualStyleBackColor = False
        '
        'BtnIcondefault16
        '
        Me.BtnIcondefault16.BackColor = System.Drawing.SystemColors.Control
        Me.BtnIcondefault16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnIcondefault16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIcondefault16.ForeColor = System.Drawing.Color.Orange
        Me.BtnIcondefault16.Location = New System.Drawing.Point(231, 473)
        Me.BtnIcondefault16.Name = "BtnIcondefault16"
        Me.BtnIcondefault16.Size = New System.Drawing.Size(28, 25)
        Me.BtnIcondefault16.TabIndex = 23
        Me.BtnIcondefault16.Text = "X"
        Me.BtnIcondefault16.UseVisualStyleBackColor = False
        '
        'CmdBrowseIcon13
        '
        Me.CmdBrowseIcon13.BackColor = System.Drawing.SystemColors.Control
        Me.CmdBrowseIcon13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBrowseIcon13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdBrowseIcon13.Location = New System.Drawing.Point(471, 313)
        Me.CmdBrowseIcon13.Name = "CmdBrowseIcon13"
        Me.CmdBrowseIcon13.Size = New System.Drawing.Size(28, 25)
        Me.CmdBrowseIcon13.TabIndex = 13
        Me.CmdBrowseIcon13.Text = "..."
        Me.CmdBrowseIcon13.UseVisualStyleBackColor = False
        '
        'CmdBrowseIcon7
        '
        Me.CmdBrowseIcon7.BackColor = System.Drawing.SystemColors.Control
        Me.CmdBrowseIcon7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBrowseIcon7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdBrowseIcon7.Location = New System.Drawing.Point(203, 421)
        Me.CmdBrowseIcon7.Name = "CmdBrowseIcon7"
        Me.CmdBrowseIcon7.Size = New System.Drawing.Size(28, 25)
        Me.CmdBrowseIcon7.TabIndex = 6
        Me.CmdBrowseIcon7.Text = "..."
        Me.CmdBrowseIcon7.UseVisualStyleBackColor = False
        '
        'BtnIcondefault17
        '
        Me.BtnIcondefault17.BackColor = System.Drawing.SystemColors.Control
        Me.BtnIcondefault17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnIcondefault17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIcondefault17.ForeColor = System.Drawing.Color.Orange
        Me.BtnIcondefault17.Location = New System.Drawing.Point(499, 366)
        Me.BtnIcondefault17.Name = "BtnIcondefault17"
        Me.BtnIcondefault17.Size = New System.Drawing.Size(28, 25)
        Me.BtnIcondefault17.TabIndex = 31
        Me.BtnIcondefault17.Text = "X"
        Me.BtnIcondefault17.UseVisualStyleBackColor = False
        '
        'PctIcon3
        '
        Me.PctIcon3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PctIcon3.Location = New System.Drawing.Point(14, 580)
        Me.PctIcon3.Name = "PctIcon3"
        Me.PctIcon3.Size = New System.Drawing.Size(48, 48)
        Me.PctIcon3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PctIcon3.TabIndex = 12
        Me.PctIcon3.TabStop = False
        Me.PctIcon3.Visible = False
        '
        'TabWin7
        '
        Me.TabWin7.BackColor = System.Drawing.Color.White
        Me.TabWin7.Controls.Add(Me.Panel6)
        Me.TabWin7.Controls.Add(Me.PictureBox13)
        Me.TabWin7.Controls.Add(Me.help6)
        Me.TabWin7.Location = New System.Drawing.Point(4, 22)
        Me.TabWin7.Name = "TabWin7"
        Me.TabWin7.Size = New System.Drawing.Size(583, 595)
        Me.TabWin7.TabIndex = 9
        Me.TabWin7.Text = "Utilities"
        Me.TabWin7.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.BtnLogonTools)
        Me.Panel6.Controls.Add(Me.LinkLabel13)
        Me.Panel6.Controls.Add(Me.ListViewUtil)
        Me.Panel6.Controls.Add(Me.lblWindowsUtilities)
        Me.Panel6.Controls.Add(Me.BtnDOSUtil)
        Me.Panel6.Controls.Add(Me.BtnNetworkAndOtherTools)
        Me.Panel6.Controls.Add(Me.BtnMaintenanceAndAdvance)
        Me.Panel6.Controls.Add(Me.btnCustomTools)
        Me.Panel6.Controls.Add(Me.BtnTools)
        Me.Panel6.Location = New System.Drawing.Point(10, 22)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(573, 509)
        Me.Panel6.TabIndex = 6
        '
        'BtnLogonTools
        '
        Me.BtnLogonTools.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnLogonTools.Location = New System.Drawing.Point(483, 232)
        Me.BtnLogonTools.Name = "BtnLogonTools"
        Me.BtnLogonTools.Size = New System.Drawing.Size(84, 25)
        Me.BtnLogonTools.TabIndex = 5
        Me.BtnLogonTools.Text = "Logon Tools"
        Me.BtnLogonTools.UseVisualStyleBackColor = False
        '
        'LinkLabel13
        '
        Me.LinkLabel13.AutoSize = True
        Me.LinkLabel13.Location = New System.Drawing.Point(322, 6)
        Me.LinkLabel13.Name = "LinkLabel13"
        Me.LinkLabel13.Size = New System.Drawing.Size(150, 13)
        Me.LinkLabel13.TabIndex = 4
        Me.LinkLabel13.TabStop = True
        Me.LinkLabel13.Text = "Click here for more Information"
        Me.LinkLabel13.Visible = False
        '
        'ListViewUtil
        '
        Me.ListViewUtil.LargeImageList = Me.ImageIcon
        Me.ListViewUtil.Location = New System.Drawing.Point(6, 25)
        Me.ListViewUtil.Name = "ListViewUtil"
        Me.ListViewUtil.Size = New System.Drawing.Size(471, 458)
        Me.ListViewUtil.TabIndex = 3
        Me.ListViewUtil.UseCompatibleStateImageBehavior = False
        '
        'ImageIcon
        '
        Me.ImageIcon.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageIcon.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageIcon.TransparentColor = System.Drawing.Color.Transparent
        '
        'lblWindowsUtilities
        '
        Me.lblWindowsUtilities.AutoSize = True
        Me.lblWindowsUtilities.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindowsUtilities.Location = New System.Drawing.Point(3, 5)
        Me.lblWindowsUtilities.Name = "lblWindowsUtilities"
        Me.lblWindowsUtilities.Size = New System.Drawing.Size(162, 15)
        Me.lblWindowsUtilities.TabIndex = 2
        Me.lblWindowsUtilities.Text = "Windows Utilities and Tools"
        '
        'BtnDOSUtil
        '
        Me.BtnDOSUtil.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnDOSUtil.Location = New System.Drawing.Point(483, 201)
        Me.BtnDOSUtil.Name = "BtnDOSUtil"
        Me.BtnDOSUtil.Size = New System.Drawing.Size(84, 25)
        Me.BtnDOSUtil.TabIndex = 1
        Me.BtnDOSUtil.Text = "DOS Utilities"
        Me.BtnDOSUtil.UseVisualStyleBackColor = False
        '
        'BtnNetworkAndOtherTools
        '
        Me.BtnNetworkAndOtherTools.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnNetworkAndOtherTools.Location = New System.Drawing.Point(483, 144)
        Me.BtnNetworkAndOtherTools.Name = "BtnNetworkAndOtherTools"
        Me.BtnNetworkAndOtherTools.Size = New System.Drawing.Size(84, 51)
        Me.BtnNetworkAndOtherTools.TabIndex = 1
        Me.BtnNetworkAndOtherTools.Text = "Network and Other Tools"
        Me.BtnNetworkAndOtherTools.UseVisualStyleBackColor = False
        '
        'BtnMaintenanceAndAdvance
        '
        Me.BtnMaintenanceAndAdvance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnMaintenanceAndAdvance.Location = New System.Drawing.Point(483, 87)
        Me.BtnMaintenanceAndAdvance.Name = "BtnMaintenanceAndAdvance"
        Me.BtnMaintenanceAndAdvance.Size = New System.Drawing.Size(84, 51)
        Me.BtnMaintenanceAndAdvance.TabIndex = 1
        Me.BtnMaintenanceAndAdvance.Text = "Maintenance and Advance Tools"
        Me.BtnMaintenanceAndAdvance.UseVisualStyleBackColor = False
        '
        'btnCustomTools
        '
        Me.btnCustomTools.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnCustomTools.Location = New System.Drawing.Point(484, 25)
        Me.btnCustomTools.Name = "btnCustomTools"
        Me.btnCustomTools.Size = New System.Drawing.Size(84, 25)
        Me.btnCustomTools.TabIndex = 1
        Me.btnCustomTools.Text = "Online Tools"
        Me.btnCustomTools.UseVisualStyleBackColor = False
        '
        'BtnTools
        '
        Me.BtnTools.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnTools.Location = New System.Drawing.Point(484, 56)
        Me.BtnTools.Name = "BtnTools"
        Me.BtnTools.Size = New System.Drawing.Size(84, 25)
        Me.BtnTools.TabIndex = 1
        Me.BtnTools.Text = "Useful Tools"
        Me.BtnTools.UseVisualStyleBackColor = False
        '
        'PictureBox13
        '
        Me.PictureBox13.Location = New System.Drawing.Point(4, 267)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(100, 50)
        Me.PictureBox13.TabIndex = 20
        Me.PictureBox13.TabStop = False
        Me.PictureBox13.Visible = False
        '
        'help6
        '
        Me.help6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.help6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.help6.Image = CType(resources.GetObject("help6.Image"), System.Drawing.Image)
        Me.help6.Location = New System.Drawing.Point(548, 7)
        Me.help6.Name = "help6"
        Me.help6.Size = New System.Drawing.Size(19, 19)
        Me.help6.TabIndex = 19
        Me.help6.TabStop = False
        Me.help6.Visible = False
        '
        'TabPgSecurity
        '
        Me.TabPgSecurity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPgSecurity.Controls.Add(Me.Panel14)
        Me.TabPgSecurity.Controls.Add(Me.Panel13)
        Me.TabPgSecurity.Controls.Add(Me.Panel12)
        Me.TabPgSecurity.Controls.Add(Me.Panel15)
        Me.TabPgSecurity.Location = New System.Drawing.Point(4, 22)
        Me.TabPgSecurity.Name = "TabPgSecurity"
        Me.TabPgSecurity.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPgSecurity.Size = New System.Drawing.Size(583, 595)
        Me.TabPgSecurity.TabIndex = 1
        Me.TabPgSecurity.Text = "Security"
        Me.TabPgSecurity.UseVisualStyleBackColor = True
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.White
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.Label99)
        Me.Panel14.Controls.Add(Me.CbSpecific)
        Me.Panel14.Controls.Add(Me.ChkNoDrives)
        Me.Panel14.Controls.Add(Me.ChkNoClose)
        Me.Panel14.Controls.Add(Me.Label19)
        Me.Panel14.Controls.Add(Me.ChkDisableF)
        Me.Panel14.Controls.Add(Me.ChkDisableC)
        Me.Panel14.Controls.Add(Me.ChkDisableG)
        Me.Panel14.Controls.Add(Me.ChkDisableA)
    End Sub

End Class
