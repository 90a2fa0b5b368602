Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents BtnFeatures As System.Windows.Forms.Button
    Friend WithEvents Btnmsconfig As System.Windows.Forms.Button
    Friend WithEvents lnWinBubbleOptions As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBoxControlPanel As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonCPmenus As System.Windows.Forms.Button
    Friend WithEvents ButtonSystemToolsMenu As System.Windows.Forms.Button
    Friend WithEvents ButtonSoftwaresMenu As System.Windows.Forms.Button
    Friend WithEvents ButtonRestoreDesktop3 As System.Windows.Forms.Button
    Friend WithEvents ButtonRestoreDesktop2 As System.Windows.Forms.Button
    Friend WithEvents ButtonRestoreDesktop1 As System.Windows.Forms.Button
    Friend WithEvents ButtonSeeIndexing As System.Windows.Forms.Button
    Friend WithEvents ButtonProgramsAndFeatures As System.Windows.Forms.Button
    Friend WithEvents ButtonDefaultPrograms As System.Windows.Forms.Button
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents TabPageDesktop As System.Windows.Forms.TabPage
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Button46 As System.Windows.Forms.Button
    Friend WithEvents Button47 As System.Windows.Forms.Button
    Friend WithEvents Button48 As System.Windows.Forms.Button
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents Button38 As System.Windows.Forms.Button
    Friend WithEvents Button39 As System.Windows.Forms.Button
    Friend WithEvents Button40 As System.Windows.Forms.Button
    Friend WithEvents Button41 As System.Windows.Forms.Button
    Friend WithEvents Button42 As System.Windows.Forms.Button
    Friend WithEvents Button43 As System.Windows.Forms.Button
    Friend WithEvents Button44 As System.Windows.Forms.Button
    Friend WithEvents Button45 As System.Windows.Forms.Button
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button49 As System.Windows.Forms.Button

End Class
