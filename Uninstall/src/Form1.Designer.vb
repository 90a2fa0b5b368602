<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.chkdesktopshortcut = New System.Windows.Forms.CheckBox()
        Me.chkstartmenulist = New System.Windows.Forms.CheckBox()
        Me.chkaddremove = New System.Windows.Forms.CheckBox()
        Me.chkfiles = New System.Windows.Forms.CheckBox()
        Me.ButtonUninstall = New System.Windows.Forms.Button()
        Me.pct = New System.Windows.Forms.PictureBox()
        Me.label2 = New System.Windows.Forms.Label()
        Me.label1 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        CType(Me.pct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkdesktopshortcut
        '
        Me.chkdesktopshortcut.AutoSize = True
        Me.chkdesktopshortcut.Checked = True
        Me.chkdesktopshortcut.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkdesktopshortcut.Location = New System.Drawing.Point(157, 101)
        Me.chkdesktopshortcut.Name = "chkdesktopshortcut"
        Me.chkdesktopshortcut.Size = New System.Drawing.Size(109, 17)
        Me.chkdesktopshortcut.TabIndex = 0
        Me.chkdesktopshortcut.Text = "Desktop Shortcut"
        Me.chkdesktopshortcut.UseVisualStyleBackColor = True
        '
        'chkstartmenulist
        '
        Me.chkstartmenulist.AutoSize = True
        Me.chkstartmenulist.Checked = True
        Me.chkstartmenulist.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkstartmenulist.Location = New System.Drawing.Point(157, 124)
        Me.chkstartmenulist.Name = "chkstartmenulist"
        Me.chkstartmenulist.Size = New System.Drawing.Size(97, 17)
        Me.chkstartmenulist.TabIndex = 0
        Me.chkstartmenulist.Text = "Start Menu List"
        Me.chkstartmenulist.UseVisualStyleBackColor = True
        '
        'chkaddremove
        '
        Me.chkaddremove.AutoSize = True
        Me.chkaddremove.Checked = True
        Me.chkaddremove.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkaddremove.Location = New System.Drawing.Point(157, 147)
        Me.chkaddremove.Name = "chkaddremove"
        Me.chkaddremove.Size = New System.Drawing.Size(166, 17)
        Me.chkaddremove.TabIndex = 0
        Me.chkaddremove.Text = "Add or Remove Programs List"
        Me.chkaddremove.UseVisualStyleBackColor = True
        '
        'chkfiles
        '
        Me.chkfiles.AutoSize = True
        Me.chkfiles.Checked = True
        Me.chkfiles.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkfiles.Location = New System.Drawing.Point(157, 170)
        Me.chkfiles.Name = "chkfiles"
        Me.chkfiles.Size = New System.Drawing.Size(100, 17)
        Me.chkfiles.TabIndex = 0
        Me.chkfiles.Text = "Files and Folder"
        Me.chkfiles.UseVisualStyleBackColor = True
        '
        'ButtonUninstall
        '
        Me.ButtonUninstall.Location = New System.Drawing.Point(157, 204)
        Me.ButtonUninstall.Name = "ButtonUninstall"
        Me.ButtonUninstall.Size = New System.Drawing.Size(121, 27)
        Me.ButtonUninstall.TabIndex = 1
        Me.ButtonUninstall.Text = "Uninstall"
        Me.ButtonUninstall.UseVisualStyleBackColor = True
        '
        'pct
        '
        Me.pct.Image = My.Resources.Resources.installer
        Me.pct.Location = New System.Drawing.Point(1, 1)
        Me.pct.Name = "pct"
        Me.pct.Size = New System.Drawing.Size(134, 301)
        Me.pct.TabIndex = 2
        Me.pct.TabStop = False
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.Location = New System.Drawing.Point(153, 59)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(222, 19)
        Me.label2.TabIndex = 4
        Me.label2.Text = "Thank you for using WinBubbles."
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.label1.Location = New System.Drawing.Point(151, 19)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(88, 26)
        Me.label1.TabIndex = 3
        Me.label1.Text = "Uninstall"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(154, 242)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(133, 13)
        Me.LinkLabel1.TabIndex = 5
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "http://NorraLio.example"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(154, 259)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(144, 13)
        Me.LinkLabel2.TabIndex = 5
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "http://Blog.TorsaNix.example"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Location = New System.Drawing.Point(154, 277)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(167, 13)
        Me.LinkLabel3.TabIndex = 5
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "http://TorsaNix.Blogs.example"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(409, 303)
        Me.Controls.Add(Me.LinkLabel3)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.pct)
        Me.Controls.Add(Me.ButtonUninstall)
        Me.Controls.Add(Me.chkfiles)
        Me.Controls.Add(Me.chkaddremove)
        Me.Controls.Add(Me.chkstartmenulist)
        Me.Controls.Add(Me.chkdesktopshortcut)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Uninstall"
        CType(Me.pct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkdesktopshortcut As System.Windows.Forms.CheckBox
    Friend WithEvents chkstartmenulist As System.Windows.Forms.CheckBox
    Friend WithEvents chkaddremove As System.Windows.Forms.CheckBox
    Friend WithEvents chkfiles As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonUninstall As System.Windows.Forms.Button
    Private WithEvents pct As System.Windows.Forms.PictureBox
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
End Class
