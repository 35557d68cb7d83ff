Partial Class BRAVERIX_Lease
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpTopicsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuickSupportModuleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Cmd_Proj = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Lbl_Proj = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Tx1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Tx2 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Tx3 = New System.Windows.Forms.TextBox()
        Me.Tx4 = New System.Windows.Forms.TextBox()
        Me.Tx5 = New System.Windows.Forms.TextBox()
        Me.Tx6 = New System.Windows.Forms.TextBox()
        Me.Tx7 = New System.Windows.Forms.TextBox()
        Me.Tx8 = New System.Windows.Forms.TextBox()
        Me.Tx9 = New System.Windows.Forms.TextBox()
        Me.Tx10 = New System.Windows.Forms.TextBox()
        Me.Tx11 = New System.Windows.Forms.TextBox()
        Me.Tx12 = New System.Windows.Forms.TextBox()
        Me.Tx13 = New System.Windows.Forms.TextBox()
        Me.Tx14 = New System.Windows.Forms.TextBox()
        Me.Tx15 = New System.Windows.Forms.TextBox()
        Me.Tx16 = New System.Windows.Forms.TextBox()
        Me.Tx17 = New System.Windows.Forms.TextBox()
        Me.Tx18 = New System.Windows.Forms.TextBox()
        Me.Tx19 = New System.Windows.Forms.TextBox()
        Me.Tx20 = New System.Windows.Forms.TextBox()
        Me.Tx21 = New System.Windows.Forms.TextBox()
        Me.Tx22 = New System.Windows.Forms.TextBox()
        Me.Tx23 = New System.Windows.Forms.TextBox()
        Me.Tx24 = New System.Windows.Forms.TextBox()
        Me.Tx25 = New System.Windows.Forms.TextBox()
        Me.Tx26 = New System.Windows.Forms.TextBox()
        Me.Tx38 = New System.Windows.Forms.TextBox()
        Me.Tx39 = New System.Windows.Forms.TextBox()
        Me.Tx40 = New System.Windows.Forms.TextBox()
        Me.Tx41 = New System.Windows.Forms.TextBox()
        Me.Tx42 = New System.Windows.Forms.TextBox()
        Me.Tx43 = New System.Windows.Forms.TextBox()
        Me.Cmd_Tnt1 = New System.Windows.Forms.Button()
        Me.Chk1 = New System.Windows.Forms.CheckBox()
        Me.Cmd_Tnt2 = New System.Windows.Forms.Button()
        Me.Chk2 = New System.Windows.Forms.CheckBox()
        Me.Cmd_Tnt3 = New System.Windows.Forms.Button()
        Me.Chk3 = New System.Windows.Forms.CheckBox()
        Me.Cmd_Tnt4 = New System.Windows.Forms.Button()
        Me.Chk4 = New System.Windows.Forms.CheckBox()
        Me.Cmd_Tnt5 = New System.Windows.Forms.Button()
        Me.Chk5 = New System.Windows.Forms.CheckBox()
        Me.Cmd_Tnt6 = New System.Windows.Forms.Button()
        Me.Chk6 = New System.Windows.Forms.CheckBox()
        Me.Cmd_Tnt7 = New System.Windows.Forms.Button()
        Me.Chk7 = New System.Windows.Forms.CheckBox()
        Me.Cmd_Tnt8 = New System.Windows.Forms.Button()
        Me.Chk8 = New System.Windows.Forms.CheckBox()
        Me.Cmd_Tnt9 = New System.Windows.Forms.Button()
        Me.Chk9 = New System.Windows.Forms.CheckBox()
        Me.Cmd_Tnt10 = New System.Windows.Forms.Button()
        Me.Chk10 = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Tx27 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Tx28 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Tx29 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Tx44 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Tx30 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Tx31 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Tx32 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Tx33 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Tx34 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Tx35 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Tx36 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Tx37 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Cbo_RL = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Cbo_UP = New System.Windows.Forms.ComboBox()
        Me.Cmd_Retrieve = New System.Windows.Forms.Button()
        Me.Cmd_Save = New System.Windows.Forms.Button()
        Me.Cmd_Clear = New System.Windows.Forms.Button()
        Me.Cmd_FHA = New System.Windows.Forms.Button()
        Me.Cmd_Print = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(820, 24)
        Me.MenuStrip1.TabIndex = 24
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpTopicsToolStripMenuItem, Me.AboutToolStripMenuItem, Me.QuickSupportModuleToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'HelpTopicsToolStripMenuItem
        '
        Me.HelpTopicsToolStripMenuItem.Name = "HelpTopicsToolStripMenuItem"
        Me.HelpTopicsToolStripMenuItem.Text = "Help &Topics"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'QuickSupportModuleToolStripMenuItem
        '
        Me.QuickSupportModuleToolStripMenuItem.Name = "QuickSupportModuleToolStripMenuItem"
        Me.QuickSupportModuleToolStripMenuItem.Text = "&Quick Support Module"
        '
        'Cmd_Proj
        '
        Me.Cmd_Proj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Proj.Location = New System.Drawing.Point(12, 32)
        Me.Cmd_Proj.Name = "Cmd_Proj"
        Me.Cmd_Proj.Size = New System.Drawing.Size(90, 23)
        Me.Cmd_Proj.TabIndex = 23
        Me.Cmd_Proj.Text = "&Project"
        Me.Cmd_Proj.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(110, 37)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(52, 13)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Project:"
        '
        'Lbl_Proj
        '
        Me.Lbl_Proj.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Proj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Proj.Location = New System.Drawing.Point(165, 32)
        Me.Lbl_Proj.Name = "Lbl_Proj"
        Me.Lbl_Proj.Size = New System.Drawing.Size(380, 23)
        Me.Lbl_Proj.TabIndex = 0
        Me.Lbl_Proj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(700, 30)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(105, 60)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(12, 66)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(76, 13)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "Tenant Lease"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 94)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Unit Number"
        '
        'Tx1
        '
        Me.Tx1.Location = New System.Drawing.Point(110, 91)
        Me.Tx1.Name = "Tx1"
        Me.Tx1.Size = New System.Drawing.Size(80, 20)
        Me.Tx1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(210, 94)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Unit Address"
        '
        'Tx2
        '
        Me.Tx2.Location = New System.Drawing.Point(300, 91)
        Me.Tx2.Name = "Tx2"
        Me.Tx2.Size = New System.Drawing.Size(300, 20)
        Me.Tx2.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Tx3)
        Me.GroupBox1.Controls.Add(Me.Tx4)
        Me.GroupBox1.Controls.Add(Me.Tx5)
        Me.GroupBox1.Controls.Add(Me.Tx6)
        Me.GroupBox1.Controls.Add(Me.Tx7)
        Me.GroupBox1.Controls.Add(Me.Tx8)
        Me.GroupBox1.Controls.Add(Me.Tx9)
        Me.GroupBox1.Controls.Add(Me.Tx10)
        Me.GroupBox1.Controls.Add(Me.Tx11)
        Me.GroupBox1.Controls.Add(Me.Tx12)
        Me.GroupBox1.Controls.Add(Me.Tx13)
        Me.GroupBox1.Controls.Add(Me.Tx14)
        Me.GroupBox1.Controls.Add(Me.Tx15)
        Me.GroupBox1.Controls.Add(Me.Tx16)
        Me.GroupBox1.Controls.Add(Me.Tx17)
        Me.GroupBox1.Controls.Add(Me.Tx18)
        Me.GroupBox1.Controls.Add(Me.Tx19)
        Me.GroupBox1.Controls.Add(Me.Tx20)
        Me.GroupBox1.Controls.Add(Me.Tx21)
        Me.GroupBox1.Controls.Add(Me.Tx22)
        Me.GroupBox1.Controls.Add(Me.Tx23)
        Me.GroupBox1.Controls.Add(Me.Tx24)
        Me.GroupBox1.Controls.Add(Me.Tx25)
        Me.GroupBox1.Controls.Add(Me.Tx26)
        Me.GroupBox1.Controls.Add(Me.Tx38)
        Me.GroupBox1.Controls.Add(Me.Tx39)
        Me.GroupBox1.Controls.Add(Me.Tx40)
        Me.GroupBox1.Controls.Add(Me.Tx41)
        Me.GroupBox1.Controls.Add(Me.Tx42)
        Me.GroupBox1.Controls.Add(Me.Tx43)
        Me.GroupBox1.Controls.Add(Me.Cmd_Tnt1)
        Me.GroupBox1.Controls.Add(Me.Chk1)
        Me.GroupBox1.Controls.Add(Me.Cmd_Tnt2)
        Me.GroupBox1.Controls.Add(Me.Chk2)
        Me.GroupBox1.Controls.Add(Me.Cmd_Tnt3)
        Me.GroupBox1.Controls.Add(Me.Chk3)
        Me.GroupBox1.Controls.Add(Me.Cmd_Tnt4)
        Me.GroupBox1.Controls.Add(Me.Chk4)
        Me.GroupBox1.Controls.Add(Me.Cmd_Tnt5)
        Me.GroupBox1.Controls.Add(Me.Chk5)
        Me.GroupBox1.Controls.Add(Me.Cmd_Tnt6)
        Me.GroupBox1.Controls.Add(Me.Chk6)
        Me.GroupBox1.Controls.Add(Me.Cmd_Tnt7)
        Me.GroupBox1.Controls.Add(Me.Chk7)
        Me.GroupBox1.Controls.Add(Me.Cmd_Tnt8)
        Me.GroupBox1.Controls.Add(Me.Chk8)
        Me.GroupBox1.Controls.Add(Me.Cmd_Tnt9)
        Me.GroupBox1.Controls.Add(Me.Chk9)
        Me.GroupBox1.Controls.Add(Me.Cmd_Tnt10)
        Me.GroupBox1.Controls.Add(Me.Chk10)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 120)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(495, 335)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Household Members"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Name"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(190, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Birth Date"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(285, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Relationship"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(450, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Adult"
        '
        'Tx3
        '
        Me.Tx3.Location = New System.Drawing.Point(10, 36)
        Me.Tx3.Name = "Tx3"
        Me.Tx3.Size = New System.Drawing.Size(170, 20)
        Me.Tx3.TabIndex = 0
        '
        'Tx4
        '
        Me.Tx4.Location = New System.Drawing.Point(190, 36)
        Me.Tx4.Name = "Tx4"
        Me.Tx4.Size = New System.Drawing.Size(85, 20)
        Me.Tx4.TabIndex = 1
        '
        'Tx5
        '
        Me.Tx5.Location = New System.Drawing.Point(285, 36)
        Me.Tx5.Name = "Tx5"
        Me.Tx5.Size = New System.Drawing.Size(130, 20)
        Me.Tx5.TabIndex = 2
        '
        'Tx6
        '
        Me.Tx6.Location = New System.Drawing.Point(10, 64)
        Me.Tx6.Name = "Tx6"
        Me.Tx6.Size = New System.Drawing.Size(170, 20)
        Me.Tx6.TabIndex = 3
        '
        'Tx7
        '
        Me.Tx7.Location = New System.Drawing.Point(190, 64)
        Me.Tx7.Name = "Tx7"
        Me.Tx7.Size = New System.Drawing.Size(85, 20)
        Me.Tx7.TabIndex = 4
        '
        'Tx8
        '
        Me.Tx8.Location = New System.Drawing.Point(285, 64)
        Me.Tx8.Name = "Tx8"
        Me.Tx8.Size = New System.Drawing.Size(130, 20)
        Me.Tx8.TabIndex = 5
        '
        'Tx9
        '
        Me.Tx9.Location = New System.Drawing.Point(10, 92)
        Me.Tx9.Name = "Tx9"
        Me.Tx9.Size = New System.Drawing.Size(170, 20)
        Me.Tx9.TabIndex = 6
        '
        'Tx10
        '
        Me.Tx10.Location = New System.Drawing.Point(190, 92)
        Me.Tx10.Name = "Tx10"
        Me.Tx10.Size = New System.Drawing.Size(85, 20)
        Me.Tx10.TabIndex = 7
        '
        'Tx11
        '
        Me.Tx11.Location = New System.Drawing.Point(285, 92)
        Me.Tx11.Name = "Tx11"
        Me.Tx11.Size = New System.Drawing.Size(130, 20)
        Me.Tx11.TabIndex = 8
        '
        'Tx12
        '
        Me.Tx12.Location = New System.Drawing.Point(10, 120)
        Me.Tx12.Name = "Tx12"
        Me.Tx12.Size = New System.Drawing.Size(170, 20)
        Me.Tx12.TabIndex = 9
        '
        'Tx13
        '
        Me.Tx13.Location = New System.Drawing.Point(190, 120)
        Me.Tx13.Name = "Tx13"
        Me.Tx13.Size = New System.Drawing.Size(85, 20)
        Me.Tx13.TabIndex = 10
        '
        'Tx14
        '
        Me.Tx14.Location = New System.Drawing.Point(285, 120)
        Me.Tx14.Name = "Tx14"
        Me.Tx14.Size = New System.Drawing.Size(130, 20)
        Me.Tx14.TabIndex = 11
        '
        'Tx15
        '
        Me.Tx15.Location = New System.Drawing.Point(10, 148)
        Me.Tx15.Name = "Tx15"
        Me.Tx15.Size = New System.Drawing.Size(170, 20)
        Me.Tx15.TabIndex = 12
        '
        'Tx16
        '
        Me.Tx16.Location = New System.Drawing.Point(190, 148)
        Me.Tx16.Name = "Tx16"
        Me.Tx16.Size = New System.Drawing.Size(85, 20)
        Me.Tx16.TabIndex = 13
        '
        'Tx17
        '
        Me.Tx17.Location = New System.Drawing.Point(285, 148)
        Me.Tx17.Name = "Tx17"
        Me.Tx17.Size = New System.Drawing.Size(130, 20)
        Me.Tx17.TabIndex = 14
        '
        'Tx18
        '
        Me.Tx18.Location = New System.Drawing.Point(10, 176)
        Me.Tx18.Name = "Tx18"
        Me.Tx18.Size = New System.Drawing.Size(170, 20)
        Me.Tx18.TabIndex = 15
        '
        'Tx19
        '
        Me.Tx19.Location = New System.Drawing.Point(190, 176)
        Me.Tx19.Name = "Tx19"
        Me.Tx19.Size = New System.Drawing.Size(85, 20)
        Me.Tx19.TabIndex = 16
        '
        'Tx20
        '
        Me.Tx20.Location = New System.Drawing.Point(285, 176)
        Me.Tx20.Name = "Tx20"
        Me.Tx20.Size = New System.Drawing.Size(130, 20)
        Me.Tx20.TabIndex = 17
        '
        'Tx21
        '
        Me.Tx21.Location = New System.Drawing.Point(10, 204)
        Me.Tx21.Name = "Tx21"
        Me.Tx21.Size = New System.Drawing.Size(170, 20)
        Me.Tx21.TabIndex = 18
        '
        'Tx22
        '
        Me.Tx22.Location = New System.Drawing.Point(190, 204)
        Me.Tx22.Name = "Tx22"
        Me.Tx22.Size = New System.Drawing.Size(85, 20)
        Me.Tx22.TabIndex = 19
        '
        'Tx23
        '
        Me.Tx23.Location = New System.Drawing.Point(285, 204)
        Me.Tx23.Name = "Tx23"
        Me.Tx23.Size = New System.Drawing.Size(130, 20)
        Me.Tx23.TabIndex = 20
        '
        'Tx24
        '
        Me.Tx24.Location = New System.Drawing.Point(10, 232)
        Me.Tx24.Name = "Tx24"
        Me.Tx24.Size = New System.Drawing.Size(170, 20)
        Me.Tx24.TabIndex = 21
        '
        'Tx25
        '
        Me.Tx25.Location = New System.Drawing.Point(190, 232)
        Me.Tx25.Name = "Tx25"
        Me.Tx25.Size = New System.Drawing.Size(85, 20)
        Me.Tx25.TabIndex = 22
        '
        'Tx26
        '
        Me.Tx26.Location = New System.Drawing.Point(285, 232)
        Me.Tx26.Name = "Tx26"
        Me.Tx26.Size = New System.Drawing.Size(130, 20)
        Me.Tx26.TabIndex = 23
        '
        'Tx38
        '
        Me.Tx38.Location = New System.Drawing.Point(10, 260)
        Me.Tx38.Name = "Tx38"
        Me.Tx38.Size = New System.Drawing.Size(170, 20)
        Me.Tx38.TabIndex = 24
        '
        'Tx39
        '
        Me.Tx39.Location = New System.Drawing.Point(190, 260)
        Me.Tx39.Name = "Tx39"
        Me.Tx39.Size = New System.Drawing.Size(85, 20)
        Me.Tx39.TabIndex = 25
        '
        'Tx40
        '
        Me.Tx40.Location = New System.Drawing.Point(285, 260)
        Me.Tx40.Name = "Tx40"
        Me.Tx40.Size = New System.Drawing.Size(130, 20)
        Me.Tx40.TabIndex = 26
        '
        'Tx41
        '
        Me.Tx41.Location = New System.Drawing.Point(10, 288)
        Me.Tx41.Name = "Tx41"
        Me.Tx41.Size = New System.Drawing.Size(170, 20)
        Me.Tx41.TabIndex = 27
        '
        'Tx42
        '
        Me.Tx42.Location = New System.Drawing.Point(190, 288)
        Me.Tx42.Name = "Tx42"
        Me.Tx42.Size = New System.Drawing.Size(85, 20)
        Me.Tx42.TabIndex = 28
        '
        'Tx43
        '
        Me.Tx43.Location = New System.Drawing.Point(285, 288)
        Me.Tx43.Name = "Tx43"
        Me.Tx43.Size = New System.Drawing.Size(130, 20)
        Me.Tx43.TabIndex = 29
        '
        'Cmd_Tnt1
        '
        Me.Cmd_Tnt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Tnt1.Location = New System.Drawing.Point(420, 35)
        Me.Cmd_Tnt1.Name = "Cmd_Tnt1"
        Me.Cmd_Tnt1.Size = New System.Drawing.Size(30, 23)
        Me.Cmd_Tnt1.TabIndex = 30
        Me.Cmd_Tnt1.Text = "..."
        Me.Cmd_Tnt1.UseVisualStyleBackColor = True
        '
        'Chk1
        '
        Me.Chk1.AutoSize = True
        Me.Chk1.Location = New System.Drawing.Point(460, 39)
        Me.Chk1.Name = "Chk1"
        Me.Chk1.Size = New System.Drawing.Size(15, 14)
        Me.Chk1.TabIndex = 31
        Me.Chk1.UseVisualStyleBackColor = True
        '
        'Cmd_Tnt2
        '
        Me.Cmd_Tnt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Tnt2.Location = New System.Drawing.Point(420, 63)
        Me.Cmd_Tnt2.Name = "Cmd_Tnt2"
        Me.Cmd_Tnt2.Size = New System.Drawing.Size(30, 23)
        Me.Cmd_Tnt2.TabIndex = 32
        Me.Cmd_Tnt2.Text = "..."
        Me.Cmd_Tnt2.UseVisualStyleBackColor = True
        '
        'Chk2
        '
        Me.Chk2.AutoSize = True
        Me.Chk2.Location = New System.Drawing.Point(460, 67)
        Me.Chk2.Name = "Chk2"
        Me.Chk2.Size = New System.Drawing.Size(15, 14)
        Me.Chk2.TabIndex = 33
        Me.Chk2.UseVisualStyleBackColor = True
        '
        'Cmd_Tnt3
        '
        Me.Cmd_Tnt3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Tnt3.Location = New System.Drawing.Point(420, 91)
        Me.Cmd_Tnt3.Name = "Cmd_Tnt3"
        Me.Cmd_Tnt3.Size = New System.Drawing.Size(30, 23)
        Me.Cmd_Tnt3.TabIndex = 34
        Me.Cmd_Tnt3.Text = "..."
        Me.Cmd_Tnt3.UseVisualStyleBackColor = True
        '
        'Chk3
        '
        Me.Chk3.AutoSize = True
        Me.Chk3.Location = New System.Drawing.Point(460, 95)
        Me.Chk3.Name = "Chk3"
        Me.Chk3.Size = New System.Drawing.Size(15, 14)
        Me.Chk3.TabIndex = 35
        Me.Chk3.UseVisualStyleBackColor = True
        '
        'Cmd_Tnt4
        '
        Me.Cmd_Tnt4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Tnt4.Location = New System.Drawing.Point(420, 119)
        Me.Cmd_Tnt4.Name = "Cmd_Tnt4"
        Me.Cmd_Tnt4.Size = New System.Drawing.Size(30, 23)
        Me.Cmd_Tnt4.TabIndex = 36
        Me.Cmd_Tnt4.Text = "..."
        Me.Cmd_Tnt4.UseVisualStyleBackColor = True
        '
        'Chk4
        '
        Me.Chk4.AutoSize = True
        Me.Chk4.Location = New System.Drawing.Point(460, 123)
        Me.Chk4.Name = "Chk4"
        Me.Chk4.Size = New System.Drawing.Size(15, 14)
        Me.Chk4.TabIndex = 37
        Me.Chk4.UseVisualStyleBackColor = True
        '
        'Cmd_Tnt5
        '
        Me.Cmd_Tnt5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Tnt5.Location = New System.Drawing.Point(420, 147)
        Me.Cmd_Tnt5.Name = "Cmd_Tnt5"
        Me.Cmd_Tnt5.Size = New System.Drawing.Size(30, 23)
        Me.Cmd_Tnt5.TabIndex = 38
        Me.Cmd_Tnt5.Text = "..."
        Me.Cmd_Tnt5.UseVisualStyleBackColor = True
        '
        'Chk5
        '
        Me.Chk5.AutoSize = True
        Me.Chk5.Location = New System.Drawing.Point(460, 151)
        Me.Chk5.Name = "Chk5"
        Me.Chk5.Size = New System.Drawing.Size(15, 14)
        Me.Chk5.TabIndex = 39
        Me.Chk5.UseVisualStyleBackColor = True
        '
        'Cmd_Tnt6
        '
        Me.Cmd_Tnt6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Tnt6.Location = New System.Drawing.Point(420, 175)
        Me.Cmd_Tnt6.Name = "Cmd_Tnt6"
        Me.Cmd_Tnt6.Size = New System.Drawing.Size(30, 23)
        Me.Cmd_Tnt6.TabIndex = 40
        Me.Cmd_Tnt6.Text = "..."
        Me.Cmd_Tnt6.UseVisualStyleBackColor = True
        '
        'Chk6
        '
        Me.Chk6.AutoSize = True
        Me.Chk6.Location = New System.Drawing.Point(460, 179)
        Me.Chk6.Name = "Chk6"
        Me.Chk6.Size = New System.Drawing.Size(15, 14)
        Me.Chk6.TabIndex = 41
        Me.Chk6.UseVisualStyleBackColor = True
        '
        'Cmd_Tnt7
        '
        Me.Cmd_Tnt7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Tnt7.Location = New System.Drawing.Point(420, 203)
        Me.Cmd_Tnt7.Name = "Cmd_Tnt7"
        Me.Cmd_Tnt7.Size = New System.Drawing.Size(30, 23)
        Me.Cmd_Tnt7.TabIndex = 42
        Me.Cmd_Tnt7.Text = "..."
        Me.Cmd_Tnt7.UseVisualStyleBackColor = True
        '
        'Chk7
        '
        Me.Chk7.AutoSize = True
        Me.Chk7.Location = New System.Drawing.Point(460, 207)
        Me.Chk7.Name = "Chk7"
        Me.Chk7.Size = New System.Drawing.Size(15, 14)
        Me.Chk7.TabIndex = 43
        Me.Chk7.UseVisualStyleBackColor = True
        '
        'Cmd_Tnt8
        '
        Me.Cmd_Tnt8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Tnt8.Location = New System.Drawing.Point(420, 231)
        Me.Cmd_Tnt8.Name = "Cmd_Tnt8"
        Me.Cmd_Tnt8.Size = New System.Drawing.Size(30, 23)
        Me.Cmd_Tnt8.TabIndex = 44
        Me.Cmd_Tnt8.Text = "..."
        Me.Cmd_Tnt8.UseVisualStyleBackColor = True
        '
        'Chk8
        '
        Me.Chk8.AutoSize = True
        Me.Chk8.Location = New System.Drawing.Point(460, 235)
        Me.Chk8.Name = "Chk8"
        Me.Chk8.Size = New System.Drawing.Size(15, 14)
        Me.Chk8.TabIndex = 45
        Me.Chk8.UseVisualStyleBackColor = True
        '
        'Cmd_Tnt9
        '
        Me.Cmd_Tnt9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Tnt9.Location = New System.Drawing.Point(420, 259)
        Me.Cmd_Tnt9.Name = "Cmd_Tnt9"
        Me.Cmd_Tnt9.Size = New System.Drawing.Size(30, 23)
        Me.Cmd_Tnt9.TabIndex = 46
        Me.Cmd_Tnt9.Text = "..."
        Me.Cmd_Tnt9.UseVisualStyleBackColor = True
        '
        'Chk9
        '
        Me.Chk9.AutoSize = True
        Me.Chk9.Location = New System.Drawing.Point(460, 263)
        Me.Chk9.Name = "Chk9"
        Me.Chk9.Size = New System.Drawing.Size(15, 14)
        Me.Chk9.TabIndex = 47
        Me.Chk9.UseVisualStyleBackColor = True
        '
        'Cmd_Tnt10
        '
        Me.Cmd_Tnt10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Tnt10.Location = New System.Drawing.Point(420, 287)
        Me.Cmd_Tnt10.Name = "Cmd_Tnt10"
        Me.Cmd_Tnt10.Size = New System.Drawing.Size(30, 23)
        Me.Cmd_Tnt10.TabIndex = 48
        Me.Cmd_Tnt10.Text = "..."
        Me.Cmd_Tnt10.UseVisualStyleBackColor = True
        '
        'Chk10
        '
        Me.Chk10.AutoSize = True
        Me.Chk10.Location = New System.Drawing.Point(460, 291)
        Me.Chk10.Name = "Chk10"
        Me.Chk10.Size = New System.Drawing.Size(15, 14)
        Me.Chk10.TabIndex = 49
        Me.Chk10.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 316)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(172, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Dates are typed as MMDDYYYY."
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(525, 124)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(70, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Lease Dates"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(525, 149)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Lease Entered on"
        '
        'Tx27
        '
        Me.Tx27.Location = New System.Drawing.Point(700, 146)
        Me.Tx27.Name = "Tx27"
        Me.Tx27.Size = New System.Drawing.Size(105, 20)
        Me.Tx27.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(525, 175)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(124, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Lease Beginning Date"
        '
        'Tx28
        '
        Me.Tx28.Location = New System.Drawing.Point(700, 172)
        Me.Tx28.Name = "Tx28"
        Me.Tx28.Size = New System.Drawing.Size(105, 20)
        Me.Tx28.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(525, 201)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(106, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Lease Ending Date"
        '
        'Tx29
        '
        Me.Tx29.Location = New System.Drawing.Point(700, 198)
        Me.Tx29.Name = "Tx29"
        Me.Tx29.Size = New System.Drawing.Size(105, 20)
        Me.Tx29.TabIndex = 5
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(525, 227)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(136, 13)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Renewal Effective Date"
        '
        'Tx44
        '
        Me.Tx44.Location = New System.Drawing.Point(700, 224)
        Me.Tx44.Name = "Tx44"
        Me.Tx44.Size = New System.Drawing.Size(105, 20)
        Me.Tx44.TabIndex = 6
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(525, 254)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(34, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Rents"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(525, 279)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Basic Rent"
        '
        'Tx30
        '
        Me.Tx30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Tx30.Location = New System.Drawing.Point(700, 276)
        Me.Tx30.Name = "Tx30"
        Me.Tx30.Size = New System.Drawing.Size(105, 20)
        Me.Tx30.TabIndex = 7
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(525, 305)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Note Rate Rent"
        '
        'Tx31
        '
        Me.Tx31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Tx31.Location = New System.Drawing.Point(700, 302)
        Me.Tx31.Name = "Tx31"
        Me.Tx31.Size = New System.Drawing.Size(105, 20)
        Me.Tx31.TabIndex = 8
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(525, 331)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(106, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Utility Allowance"
        '
        'Tx32
        '
        Me.Tx32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Tx32.Location = New System.Drawing.Point(700, 328)
        Me.Tx32.Name = "Tx32"
        Me.Tx32.Size = New System.Drawing.Size(105, 20)
        Me.Tx32.TabIndex = 9
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(525, 357)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(154, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Gross Tenant Contribution"
        '
        'Tx33
        '
        Me.Tx33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Tx33.Location = New System.Drawing.Point(700, 354)
        Me.Tx33.Name = "Tx33"
        Me.Tx33.Size = New System.Drawing.Size(105, 20)
        Me.Tx33.TabIndex = 10
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(525, 383)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(124, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Net Tenant Paid Rent"
        '
        'Tx34
        '
        Me.Tx34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Tx34.Location = New System.Drawing.Point(700, 380)
        Me.Tx34.Name = "Tx34"
        Me.Tx34.Size = New System.Drawing.Size(105, 20)
        Me.Tx34.TabIndex = 11
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(525, 409)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(88, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Utility Refund"
        '
        'Tx35
        '
        Me.Tx35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Tx35.Location = New System.Drawing.Point(700, 406)
        Me.Tx35.Name = "Tx35"
        Me.Tx35.Size = New System.Drawing.Size(105, 20)
        Me.Tx35.TabIndex = 12
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(525, 435)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Security Deposit"
        '
        'Tx36
        '
        Me.Tx36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Tx36.Location = New System.Drawing.Point(700, 432)
        Me.Tx36.Name = "Tx36"
        Me.Tx36.Size = New System.Drawing.Size(105, 20)
        Me.Tx36.TabIndex = 13
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(525, 461)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(148, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "1st Month Pro-Rated Rent"
        '
        'Tx37
        '
        Me.Tx37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Tx37.Location = New System.Drawing.Point(700, 458)
        Me.Tx37.Name = "Tx37"
        Me.Tx37.Size = New System.Drawing.Size(105, 20)
        Me.Tx37.TabIndex = 14
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(525, 487)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(64, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Rent Level"
        '
        'Cbo_RL
        '
        Me.Cbo_RL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_RL.FormattingEnabled = True
        Me.Cbo_RL.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.Cbo_RL.Location = New System.Drawing.Point(700, 484)
        Me.Cbo_RL.Name = "Cbo_RL"
        Me.Cbo_RL.Size = New System.Drawing.Size(105, 21)
        Me.Cbo_RL.TabIndex = 15
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(525, 513)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(16, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "UP"
        '
        'Cbo_UP
        '
        Me.Cbo_UP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_UP.FormattingEnabled = True
        Me.Cbo_UP.Items.AddRange(New Object() {"0", "1"})
        Me.Cbo_UP.Location = New System.Drawing.Point(700, 510)
        Me.Cbo_UP.Name = "Cbo_UP"
        Me.Cbo_UP.Size = New System.Drawing.Size(105, 21)
        Me.Cbo_UP.TabIndex = 16
        '
        'Cmd_Retrieve
        '
        Me.Cmd_Retrieve.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Retrieve.Location = New System.Drawing.Point(12, 470)
        Me.Cmd_Retrieve.Name = "Cmd_Retrieve"
        Me.Cmd_Retrieve.Size = New System.Drawing.Size(91, 23)
        Me.Cmd_Retrieve.TabIndex = 17
        Me.Cmd_Retrieve.Text = "&Retrieve"
        Me.Cmd_Retrieve.UseVisualStyleBackColor = True
        '
        'Cmd_Save
        '
        Me.Cmd_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Save.Location = New System.Drawing.Point(111, 470)
        Me.Cmd_Save.Name = "Cmd_Save"
        Me.Cmd_Save.Size = New System.Drawing.Size(91, 23)
        Me.Cmd_Save.TabIndex = 18
        Me.Cmd_Save.Text = "&Save"
        Me.Cmd_Save.UseVisualStyleBackColor = True
        '
        'Cmd_Clear
        '
        Me.Cmd_Clear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Clear.Location = New System.Drawing.Point(210, 470)
        Me.Cmd_Clear.Name = "Cmd_Clear"
        Me.Cmd_Clear.Size = New System.Drawing.Size(91, 23)
        Me.Cmd_Clear.TabIndex = 19
        Me.Cmd_Clear.Text = "&Clear"
        Me.Cmd_Clear.UseVisualStyleBackColor = True
        '
        'Cmd_FHA
        '
        Me.Cmd_FHA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_FHA.Location = New System.Drawing.Point(309, 470)
        Me.Cmd_FHA.Name = "Cmd_FHA"
        Me.Cmd_FHA.Size = New System.Drawing.Size(91, 23)
        Me.Cmd_FHA.TabIndex = 20
        Me.Cmd_FHA.Text = "&FHA"
        Me.Cmd_FHA.UseVisualStyleBackColor = True
        '
        'Cmd_Print
        '
        Me.Cmd_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Print.Location = New System.Drawing.Point(408, 470)
        Me.Cmd_Print.Name = "Cmd_Print"
        Me.Cmd_Print.Size = New System.Drawing.Size(91, 23)
        Me.Cmd_Print.TabIndex = 21
        Me.Cmd_Print.Text = "P&rint"
        Me.Cmd_Print.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(12, 505)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(196, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Enter or Down Arrow = Next Field"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(12, 522)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(154, 13)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Up Arrow = Previous Field"
        '
        'BRAVERIX_Lease
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 545)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Cmd_Print)
        Me.Controls.Add(Me.Cmd_FHA)
        Me.Controls.Add(Me.Cmd_Clear)
        Me.Controls.Add(Me.Cmd_Save)
        Me.Controls.Add(Me.Cmd_Retrieve)
        Me.Controls.Add(Me.Cbo_UP)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Cbo_RL)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Tx37)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Tx36)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Tx35)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Tx34)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Tx33)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Tx32)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Tx31)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Tx30)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Tx44)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Tx29)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Tx28)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Tx27)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Tx2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Tx1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Lbl_Proj)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Cmd_Proj)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "BRAVERIX_Lease"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " BRAVERIX - Indiana Rural Rental Housing Lease ..."
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cmd_Proj As System.Windows.Forms.Button
    Friend WithEvents HelpTopicsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cmd_Retrieve As System.Windows.Forms.Button
    Friend WithEvents Cmd_Save As System.Windows.Forms.Button
    Friend WithEvents Cmd_Clear As System.Windows.Forms.Button
    Friend WithEvents Cmd_FHA As System.Windows.Forms.Button
    Friend WithEvents Cmd_Print As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Tx2 As System.Windows.Forms.TextBox
    Friend WithEvents Tx1 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Proj As System.Windows.Forms.Label
    Friend WithEvents Tx5 As System.Windows.Forms.TextBox
    Friend WithEvents Tx4 As System.Windows.Forms.TextBox
    Friend WithEvents Tx3 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Chk1 As System.Windows.Forms.CheckBox
    Friend WithEvents Tx8 As System.Windows.Forms.TextBox
    Friend WithEvents Tx11 As System.Windows.Forms.TextBox
    Friend WithEvents Tx14 As System.Windows.Forms.TextBox
    Friend WithEvents Tx17 As System.Windows.Forms.TextBox
    Friend WithEvents Tx20 As System.Windows.Forms.TextBox
    Friend WithEvents Tx23 As System.Windows.Forms.TextBox
    Friend WithEvents Tx26 As System.Windows.Forms.TextBox
    Friend WithEvents Tx6 As System.Windows.Forms.TextBox
    Friend WithEvents Tx9 As System.Windows.Forms.TextBox
    Friend WithEvents Tx12 As System.Windows.Forms.TextBox
    Friend WithEvents Tx15 As System.Windows.Forms.TextBox
    Friend WithEvents Tx18 As System.Windows.Forms.TextBox

End Class
