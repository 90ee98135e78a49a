Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.Panel5.Controls.Add(Me.btnchkclox)
        Me.Panel5.Controls.Add(Me.btnchkgo)
        Me.Panel5.Controls.Add(Me.TextBox3)
        Me.Panel5.Controls.Add(Me.RadioButton1)
        Me.Panel5.Controls.Add(Me.btnbrowse)
        Me.Panel5.Controls.Add(Me.Label14)
        Me.Panel5.Controls.Add(Me.RadioButton2)
        Me.Panel5.Controls.Add(Me.RadioButton3)
        Me.Panel5.Controls.Add(Me.Panel4)
        Me.Panel5.Location = New System.Drawing.Point(8, 24)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(408, 136)
        Me.Panel5.TabIndex = 32
        '
        'btnchkclox
        '
        Me.btnchkclox.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnchkclox.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnchkclox.Location = New System.Drawing.Point(337, 78)
        Me.btnchkclox.Name = "btnchkclox"
        Me.btnchkclox.Size = New System.Drawing.Size(64, 24)
        Me.btnchkclox.TabIndex = 7
        Me.btnchkclox.Text = "Cancel"
        Me.ToolTip1.SetToolTip(Me.btnchkclox, "Click to cancel ")
        '
        'btnchkgo
        '
        Me.btnchkgo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnchkgo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnchkgo.Location = New System.Drawing.Point(267, 78)
        Me.btnchkgo.Name = "btnchkgo"
        Me.btnchkgo.Size = New System.Drawing.Size(64, 24)
        Me.btnchkgo.TabIndex = 6
        Me.btnchkgo.Text = "GO"
        Me.ToolTip1.SetToolTip(Me.btnchkgo, "Click to start")
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.HighlightText
        Me.TextBox3.Enabled = False
        Me.TextBox3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(16, 8)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(288, 22)
        Me.TextBox3.TabIndex = 5
        Me.TextBox3.Text = ""
        '
        'RadioButton1
        '
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(16, 64)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(112, 24)
        Me.RadioButton1.TabIndex = 4
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "HTML"
        '
        'btnbrowse
        '
        Me.btnbrowse.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnbrowse.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnbrowse.Location = New System.Drawing.Point(316, 8)
        Me.btnbrowse.Name = "btnbrowse"
        Me.btnbrowse.Size = New System.Drawing.Size(80, 23)
        Me.btnbrowse.TabIndex = 3
        Me.btnbrowse.Text = "Browse"
        Me.ToolTip1.SetToolTip(Me.btnbrowse, "Click to specify the report path")
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 38)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(120, 16)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Select Format"
        '
        'RadioButton2
        '
        Me.RadioButton2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(16, 88)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(112, 16)
        Me.RadioButton2.TabIndex = 8
        Me.RadioButton2.Text = "Excel Sheet"
        '
        'RadioButton3
        '
        Me.RadioButton3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton3.Location = New System.Drawing.Point(16, 104)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(120, 24)
        Me.RadioButton3.TabIndex = 6
        Me.RadioButton3.Text = "Word Document"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.RadioButton10)
        Me.Panel4.Controls.Add(Me.RadioButton9)
        Me.Panel4.Location = New System.Drawing.Point(136, 56)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(128, 64)
        Me.Panel4.TabIndex = 10
        '
        'RadioButton10
        '
        Me.RadioButton10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton10.Location = New System.Drawing.Point(8, 38)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(112, 16)
        Me.RadioButton10.TabIndex = 10
        Me.RadioButton10.Text = "Detailed Report"
        '
        'RadioButton9
        '
        Me.RadioButton9.Checked = True
        Me.RadioButton9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton9.Location = New System.Drawing.Point(8, 8)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(96, 16)
        Me.RadioButton9.TabIndex = 11
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Text = "Brief Report"
        '
        'pnlcheckrank
        '
        Me.pnlcheckrank.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.pnlcheckrank.Controls.Add(Me.Button2)
        Me.pnlcheckrank.Controls.Add(Me.Button12)
        Me.pnlcheckrank.Controls.Add(Me.LogoPathBox)
        Me.pnlcheckrank.Controls.Add(Me.Label12)
        Me.pnlcheckrank.Controls.Add(Me.BrowseCheckPanel2)
        Me.pnlcheckrank.Controls.Add(Me.Label15)
        Me.pnlcheckrank.Controls.Add(Me.Label16)
        Me.pnlcheckrank.Controls.Add(Me.Label17)
        Me.pnlcheckrank.Controls.Add(Me.ListBox4)
        Me.pnlcheckrank.Controls.Add(Me.PictureBox1)
        Me.pnlcheckrank.Controls.Add(Me.ListBox5)
        Me.pnlcheckrank.Controls.Add(Me.ComboBox1)
        Me.pnlcheckrank.Controls.Add(Me.Label18)
        Me.pnlcheckrank.Controls.Add(Me.GroupBox8)
        Me.pnlcheckrank.Controls.Add(Me.GroupBox9)
        Me.pnlcheckrank.Controls.Add(Me.GroupBox10)
        Me.pnlcheckrank.Location = New System.Drawing.Point(152, 400)
        Me.pnlcheckrank.Name = "pnlcheckrank"
        Me.pnlcheckrank.Size = New System.Drawing.Size(8, 8)
        Me.pnlcheckrank.TabIndex = 7
        Me.pnlcheckrank.Visible = False
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(640, 432)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(32, 24)
        Me.Button2.TabIndex = 47
        Me.Button2.Text = "+"
        Me.ToolTip1.SetToolTip(Me.Button2, "Click to specify the logo path")
        '
        'Button12
        '
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(520, 488)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(80, 24)
        Me.Button12.TabIndex = 46
        Me.Button12.Text = "Update"
        Me.ToolTip1.SetToolTip(Me.Button12, "Click to update the Logo path")
        '
        'LogoPathBox
        '
        Me.LogoPathBox.BackColor = System.Drawing.SystemColors.HighlightText
        Me.LogoPathBox.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogoPathBox.ForeColor = System.Drawing.Color.Purple
        Me.LogoPathBox.Location = New System.Drawing.Point(464, 424)
        Me.LogoPathBox.Multiline = True
        Me.LogoPathBox.Name = "LogoPathBox"
        Me.LogoPathBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.LogoPathBox.Size = New System.Drawing.Size(168, 40)
        Me.LogoPathBox.TabIndex = 45
        Me.LogoPathBox.Text = ""
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(464, 408)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(184, 24)
        Me.Label12.TabIndex = 44
        Me.Label12.Text = "Report Logo Path"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label15.Location = New System.Drawing.Point(10, 103)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(654, 4)
        Me.Label15.TabIndex = 37
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(39, 202)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 17)
        Me.Label16.TabIndex = 36
        Me.Label16.Text = "All Keywords"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(287, 202)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(128, 16)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = "Selected Keywords"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ListBox4
        '
        Me.ListBox4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox4.ItemHeight = 14
        Me.ListBox4.Location = New System.Drawing.Point(40, 224)
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBox4.Size = New System.Drawing.Size(176, 326)
        Me.ListBox4.TabIndex = 34
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(7, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(657, 85)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 41
        Me.PictureBox1.TabStop = False
        '
        'ListBox5
        '
        Me.ListBox5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox5.ItemHeight = 14
        Me.ListBox5.Location = New System.Drawing.Point(287, 223)
        Me.ListBox5.Name = "ListBox5"
        Me.ListBox5.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBox5.Size = New System.Drawing.Size(168, 326)
        Me.ListBox5.TabIndex = 33
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.Items.AddRange(New Object() {"10", "9", "8", "7", "6", "5", "4", "3", "2", "1"})
        Me.ComboBox1.Location = New System.Drawing.Point(146, 121)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(384, 21)
        Me.ComboBox1.TabIndex = 40
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(55, 124)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(90, 16)
        Me.Label18.TabIndex = 32
        Me.Label18.Text = "Select Project"
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.GroupBox8.Controls.Add(Me.btnchkauto)
        Me.GroupBox8.Controls.Add(Me.ComboBox2)
        Me.GroupBox8.Controls.Add(Me.Label19)
        Me.GroupBox8.Controls.Add(Me.btnchkrnks)
        Me.GroupBox8.Controls.Add(Me.btnchkcloxe)
        Me.GroupBox8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox8.Location = New System.Drawing.Point(461, 226)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(186, 174)
        Me.GroupBox8.TabIndex = 43
        Me.GroupBox8.TabStop = False
        '
        'btnchkauto
        '
        Me.btnchkauto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnchkauto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnchkauto.Location = New System.Drawing.Point(9, 104)
        Me.btnchkauto.Name = "btnchkauto"
        Me.btnchkauto.Size = New System.Drawing.Size(168, 24)
        Me.btnchkauto.TabIndex = 31
        Me.btnchkauto.Text = "Auto Start"
        Me.ToolTip1.SetToolTip(Me.btnchkauto, "Click to Autostart")
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "20", "30", "40", "50", "60", "70", "80", "90", "100"})
        Me.ComboBox2.Location = New System.Drawing.Point(10, 40)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(168, 21)
        Me.ComboBox2.TabIndex = 24
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(11, 16)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(164, 19)
        Me.Label19.TabIndex = 25
        Me.Label19.Text = "Select Pages"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnchkrnks
        '
        Me.btnchkrnks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnchkrnks.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnchkrnks.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnchkrnks.Location = New System.Drawing.Point(9, 72)
        Me.btnchkrnks.Name = "btnchkrnks"
        Me.btnchkrnks.Size = New System.Drawing.Size(168, 24)
        Me.btnchkrnks.TabIndex = 9
        Me.btnchkrnks.Text = "Check Ranks"
        Me.ToolTip1.SetToolTip(Me.btnchkrnks, "Click to Check ranks")
        '
        'btnchkcloxe
        '
        Me.btnchkcloxe.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnchkcloxe.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnchkcloxe.Location = New System.Drawing.Point(8, 136)
        Me.btnchkcloxe.Name = "btnchkcloxe"
        Me.btnchkcloxe.Size = New System.Drawing.Size(168, 24)
        Me.btnchkcloxe.TabIndex = 31
        Me.btnchkcloxe.Text = "Cancel"
        Me.ToolTip1.SetToolTip(Me.btnchkcloxe, "Click to exit")
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.GroupBox9.Controls.Add(Me.PictureBox4)
        Me.GroupBox9.Controls.Add(Me.PictureBox5)
        Me.GroupBox9.Controls.Add(Me.btnallkeydel)
        Me.GroupBox9.Controls.Add(Me.btnkeydel)
        Me.GroupBox9.Controls.Add(Me.PictureBox2)
        Me.GroupBox9.Controls.Add(Me.btnkey)
        Me.GroupBox9.Controls.Add(Me.PictureBox3)
        Me.GroupBox9.Controls.Add(Me.btnallkeys)
        Me.GroupBox9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox9.Location = New System.Drawing.Point(221, 218)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(62, 332)
        Me.GroupBox9.TabIndex = 39
        Me.GroupBox9.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(25, 186)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(9, 16)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 30
        Me.PictureBox4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox4, "Click to deselect the particular keyword")
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(24, 242)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 30
        Me.PictureBox5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox5, "Click to remove all the keyword")
        '
        'btnallkeydel
        '
        Me.btnallkeydel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnallkeydel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnallkeydel.Location = New System.Drawing.Point(7, 238)
        Me.btnallkeydel.Name = "btnallkeydel"
        Me.btnallkeydel.Size = New System.Drawing.Size(48, 24)
        Me.btnallkeydel.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.btnallkeydel, "Click to remove all the keyword")
        '
        'btnkeydel
        '
        Me.btnkeydel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnkeydel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnkeydel.Location = New System.Drawing.Point(7, 182)
        Me.btnkeydel.Name = "btnkeydel"
        Me.btnkeydel.Size = New System.Drawing.Size(48, 24)
        Me.btnkeydel.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.btnkeydel, "Click to deselect the particular keyword")
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(25, 129)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(11, 16)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 30
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "Click to select particular keyword")
        '
        'btnkey
        '
        Me.btnkey.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnkey.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnkey.Location = New System.Drawing.Point(7, 126)
        Me.btnkey.Name = "btnkey"
        Me.btnkey.Size = New System.Drawing.Size(48, 24)
        Me.btnkey.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.btnkey, "Click to select particular keyword")
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(24, 73)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 30
        Me.PictureBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox3, "Click to select all keywords")
        '
        'btnallkeys
        '
        Me.btnallkeys.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnallkeys.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnallkeys.Location = New System.Drawing.Point(7, 70)
        Me.btnallkeys.Name = "btnallkeys"
        Me.btnallkeys.Size = New System.Drawing.Size(48, 24)
        Me.btnallkeys.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.btnallkeys, "Click to select all keywords")
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox10.Controls.Add(Me.MsnCheck)
        Me.GroupBox10.Controls.Add(Me.YahooCheck)
        Me.GroupBox10.Controls.Add(Me.chkgoogle)
        Me.GroupBox10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(32, 152)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(608, 40)
        Me.GroupBox10.TabIndex = 38
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Select Search Engine:"
        '
        'MsnCheck
        '
        Me.MsnCheck.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MsnCheck.Location = New System.Drawing.Point(496, 16)
        Me.MsnCheck.Name = "MsnCheck"
        Me.MsnCheck.Size = New System.Drawing.Size(96, 16)
        Me.MsnCheck.TabIndex = 2
        Me.MsnCheck.Tag = ""
        Me.MsnCheck.Text = "MSN"
        Me.ToolTip1.SetToolTip(Me.MsnCheck, "Click to select/deselect MSN")
        '
        'YahooCheck
        '
        Me.YahooCheck.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YahooCheck.Location = New System.Drawing.Point(296, 16)
        Me.YahooCheck.Name = "YahooCheck"
        Me.YahooCheck.Size = New System.Drawing.Size(88, 16)
        Me.YahooCheck.TabIndex = 1
        Me.YahooCheck.Tag = ""
        Me.YahooCheck.Text = "YAHOO"
        Me.ToolTip1.SetToolTip(Me.YahooCheck, "Click to select/deselect Yahoo")
        '
        'chkgoogle
        '
        Me.chkgoogle.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkgoogle.Location = New System.Drawing.Point(80, 16)
        Me.chkgoogle.Name = "chkgoogle"
        Me.chkgoogle.Size = New System.Drawing.Size(120, 16)
        Me.chkgoogle.TabIndex = 0
        Me.chkgoogle.Tag = ""
        Me.chkgoogle.Text = "GOOGLE"
        Me.ToolTip1.SetToolTip(Me.chkgoogle, "Click to select/deselect Google")
        '
        'GoogleMsnPanel
        '
        Me.GoogleMsnPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.GoogleMsnPanel.Controls.Add(Me.Label5)
        Me.GoogleMsnPanel.Controls.Add(Me.MessageLabel)
        Me.GoogleMsnPanel.Controls.Add(Me.lblkey)
        Me.GoogleMsnPanel.Controls.Add(Me.Label22)
        Me.GoogleMsnPanel.Controls.Add(Me.ListView4)
        Me.GoogleMsnPanel.Controls.Add(Me.Label23)
        Me.GoogleMsnPanel.Controls.Add(Me.GoogleMsnUrlLabel)
        Me.GoogleMsnPanel.Controls.Add(Me.Label24)
        Me.GoogleMsnPanel.Controls.Add(Me.Label25)
        Me.GoogleMsnPanel.Controls.Add(Me.lblrank)
        Me.GoogleMsnPanel.Controls.Add(Me.Label26)
        Me.GoogleMsnPanel.Controls.Add(Me.Label27)
        Me.GoogleMsnPanel.Controls.Add(Me.Label28)
        Me.GoogleMsnPanel.Controls.Add(Me.GoogleMsnSecondaryButton)
        Me.GoogleMsnPanel.Controls.Add(Me.GoogleMsnActionButton)
        Me.GoogleMsnPanel.Location = New System.Drawing.Point(392, 32)
        Me.GoogleMsnPanel.Name = "GoogleMsnPanel"
        Me.GoogleMsnPanel.Size = New System.Drawing.Size(72, 24)
        Me.GoogleMsnPanel.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 51)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(520, 24)
        Me.Label5.TabIndex = 54
        '
        'MessageLabel
        '
        Me.MessageLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MessageLabel.ForeColor = System.Drawing.Color.Firebrick
        Me.MessageLabel.Location = New System.Drawing.Point(25, 536)
        Me.MessageLabel.Name = "MessageLabel"
        Me.MessageLabel.Size = New System.Drawing.Size(632, 16)
        Me.MessageLabel.TabIndex = 53
        '
        'lblkey
        '
        Me.lblkey.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblkey.Location = New System.Drawing.Point(136, 82)
        Me.lblkey.Name = "lblkey"
        Me.lblkey.Size = New System.Drawing.Size(96, 24)
        Me.lblkey.TabIndex = 52
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(16, 82)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(144, 24)
        Me.Label22.TabIndex = 50
        Me.Label22.Text = "Total Keywords"
        '
        'ListView4
        '
        Me.ListView4.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10})
        Me.ListView4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView4.FullRowSelect = True
        Me.ListView4.GridLines = True
        Me.ListView4.Location = New System.Drawing.Point(8, 120)
        Me.ListView4.Name = "ListView4"
        Me.ListView4.Size = New System.Drawing.Size(664, 411)
        Me.ListView4.TabIndex = 48
        Me.ListView4.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Keyword"
        Me.ColumnHeader8.Width = 302
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Google"
        Me.ColumnHeader9.Width = 188
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "MSN"
        Me.ColumnHeader10.Width = 167
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(16, 26)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(520, 24)
        Me.Label23.TabIndex = 47
        Me.Label23.Text = "Description: This report shows the postion of your website in the search engine."
        '
        'GoogleMsnUrlLabel
        '
        Me.GoogleMsnUrlLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoogleMsnUrlLabel.Location = New System.Drawing.Point(56, 9)
        Me.GoogleMsnUrlLabel.Name = "GoogleMsnUrlLabel"
        Me.GoogleMsnUrlLabel.Size = New System.Drawing.Size(408, 16)
        Me.GoogleMsnUrlLabel.TabIndex = 46
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Blue
        Me.Label24.Location = New System.Drawing.Point(104, 552)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(200, 22)
        Me.Label24.TabIndex = 44
        Me.Label24.Text = "Searching the Results......"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label24.Visible = False
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(8, 9)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(40, 16)
        Me.Label25.TabIndex = 42
        Me.Label25.Text = "URL"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblrank
        '
        Me.lblrank.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblrank.Location = New System.Drawing.Point(568, 82)
        Me.lblrank.Name = "lblrank"
        Me.lblrank.Size = New System.Drawing.Size(96, 24)
        Me.lblrank.TabIndex = 51
        Me.lblrank.Text = "0"
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(400, 82)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(184, 24)
        Me.Label26.TabIndex = 49
        Me.Label26.Text = "Ranking Found So Far"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(570, 8)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(96, 32)
        Me.Label27.TabIndex = 57
        Me.Label27.Visible = False
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(474, 8)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(96, 32)
        Me.Label28.TabIndex = 58
        Me.Label28.Text = "Waiting for"
        Me.Label28.Visible = False
        '
        'GoogleMsnSecondaryButton
        '
        Me.GoogleMsnSecondaryButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GoogleMsnSecondaryButton.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoogleMsnSecondaryButton.Location = New System.Drawing.Point(472, 552)
        Me.GoogleMsnSecondaryButton.Name = "GoogleMsnSecondaryButton"
        Me.GoogleMsnSecondaryButton.Size = New System.Drawing.Size(168, 24)
        Me.GoogleMsnSecondaryButton.TabIndex = 14
        Me.GoogleMsnSecondaryButton.Text = "Stop && Generate Report"
        '
        'GoogleMsnActionButton
        '
        Me.GoogleMsnActionButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GoogleMsnActionButton.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoogleMsnActionButton.Location = New System.Drawing.Point(360, 552)
        Me.GoogleMsnActionButton.Name = "GoogleMsnActionButton"
        Me.GoogleMsnActionButton.Size = New System.Drawing.Size(96, 24)
        Me.GoogleMsnActionButton.TabIndex = 14
        Me.GoogleMsnActionButton.Text = "Stop"
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.GroupBox11.Controls.Add(Me.pnlMmrnkfund)
        Me.GroupBox11.Controls.Add(Me.YahooOnlyPanel)
        Me.GroupBox11.Controls.Add(Me.pnlGgrnkfund)
        Me.GroupBox11.Controls.Add(Me.pnlYMrnkfund)
        Me.GroupBox11.Controls.Add(Me.GoogleYahooPanel)
        Me.GroupBox11.Controls.Add(Me.AllEnginesPanel)
        Me.GroupBox11.Controls.Add(Me.GoogleMsnPanel)
        Me.GroupBox11.Controls.Add(Me.Button9)
        Me.GroupBox11.Location = New System.Drawing.Point(120, 432)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(16, 24)
        Me.GroupBox11.TabIndex = 10
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "SEO Scores"
        Me.GroupBox11.Visible = False
        '
        'pnlMmrnkfund
        '
        Me.pnlMmrnkfund.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.pnlMmrnkfund.Controls.Add(Me.lblMSRE)
        Me.pnlMmrnkfund.Controls.Add(Me.Label78)
        Me.pnlMmrnkfund.Controls.Add(Me.lblkeyM)
        Me.pnlMmrnkfund.Controls.Add(Me.Label79)
        Me.pnlMmrnkfund.Controls.Add(Me.ListView10)
        Me.pnlMmrnkfund.Controls.Add(Me.Label80)
        Me.pnlMmrnkfund.Controls.Add(Me.CurrentUrlLabel2)
        Me.pnlMmrnkfund.Controls.Add(Me.Label81)
        Me.pnlMmrnkfund.Controls.Add(Me.Label82)
        Me.pnlMmrnkfund.Controls.Add(Me.lblrankM)
        Me.pnlMmrnkfund.Controls.Add(Me.Label83)
        Me.pnlMmrnkfund.Controls.Add(Me.Label84)
        Me.pnlMmrnkfund.Controls.Add(Me.Label85)
        Me.pnlMmrnkfund.Controls.Add(Me.MsnOnlySecondaryButton)
        Me.pnlMmrnkfund.Controls.Add(Me.MsnOnlyActionButton)
        Me.pnlMmrnkfund.Location = New System.Drawing.Point(488, 32)
        Me.pnlMmrnkfund.Name = "pnlMmrnkfund"
        Me.pnlMmrnkfund.Size = New System.Drawing.Size(80, 56)
        Me.pnlMmrnkfund.TabIndex = 17
        '
        'lblMSRE
        '
        Me.lblMSRE.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMSRE.Location = New System.Drawing.Point(16, 51)
        Me.lblMSRE.Name = "lblMSRE"
        Me.lblMSRE.Size = New System.Drawing.Size(520, 24)
        Me.lblMSRE.TabIndex = 54
        '
        'Label78
        '
        Me.Label78.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Firebrick
        Me.Label78.Location = New System.Drawing.Point(25, 536)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(632, 16)
        Me.Label78.TabIndex = 53
        '
        'lblkeyM
        '
        Me.lblkeyM.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblkeyM.Location = New System.Drawing.Point(136, 82)
        Me.lblkeyM.Name = "lblkeyM"
        Me.lblkeyM.Size = New System.Drawing.Size(96, 24)
        Me.lblkeyM.TabIndex = 52
        '
        'Label79
        '
        Me.Label79.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(16, 82)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(144, 24)
        Me.Label79.TabIndex = 50
        Me.Label79.Text = "Total Keywords"
        '
        'ListView10
        '
        Me.ListView10.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader21, Me.ColumnHeader22})
        Me.ListView10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView10.FullRowSelect = True
        Me.ListView10.GridLines = True
        Me.ListView10.Location = New System.Drawing.Point(48, 120)
        Me.ListView10.Name = "ListView10"
        Me.ListView10.Size = New System.Drawing.Size(568, 411)
        Me.ListView10.TabIndex = 48
        Me.ListView10.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Keyword"
        Me.ColumnHeader21.Width = 343
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "Yahoo"
        Me.ColumnHeader22.Width = 219
        '
        'Label80
        '
        Me.Label80.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

#End Region

End Class
