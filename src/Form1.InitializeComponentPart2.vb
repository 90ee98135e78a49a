Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.btnurledit.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnurledit.Location = New System.Drawing.Point(136, 16)
        Me.btnurledit.Name = "btnurledit"
        Me.btnurledit.Size = New System.Drawing.Size(96, 22)
        Me.btnurledit.TabIndex = 44
        Me.btnurledit.Text = "Edit"
        Me.ToolTip1.SetToolTip(Me.btnurledit, "Click to Edit Url")
        Me.btnurladd.Enabled = False
        Me.btnurladd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnurladd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnurladd.Location = New System.Drawing.Point(40, 16)
        Me.btnurladd.Name = "btnurladd"
        Me.btnurladd.Size = New System.Drawing.Size(88, 22)
        Me.btnurladd.TabIndex = 43
        Me.btnurladd.Text = "Add"
        Me.ToolTip1.SetToolTip(Me.btnurladd, "Click to Add Url")
        Me.pnlurledit.BackColor = System.Drawing.Color.Transparent
        Me.pnlurledit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlurledit.Controls.Add(Me.btnok)
        Me.pnlurledit.Controls.Add(Me.Label4)
        Me.pnlurledit.Controls.Add(Me.txturled)
        Me.pnlurledit.Controls.Add(Me.btncan)
        Me.pnlurledit.Location = New System.Drawing.Point(456, 32)
        Me.pnlurledit.Name = "pnlurledit"
        Me.pnlurledit.Size = New System.Drawing.Size(8, 8)
        Me.pnlurledit.TabIndex = 48
        Me.pnlurledit.Visible = False
        Me.btnok.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnok.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnok.Location = New System.Drawing.Point(209, 56)
        Me.btnok.Name = "btnok"
        Me.btnok.Size = New System.Drawing.Size(72, 24)
        Me.btnok.TabIndex = 2
        Me.btnok.TabStop = False
        Me.btnok.Text = "&OK"
        Me.ToolTip1.SetToolTip(Me.btnok, "Click to edit url")
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(208, 24)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Press Ok when finished editing:"
        Me.txturled.Location = New System.Drawing.Point(8, 32)
        Me.txturled.Name = "txturled"
        Me.txturled.Size = New System.Drawing.Size(360, 20)
        Me.txturled.TabIndex = 0
        Me.txturled.Text = ""
        Me.btncan.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btncan.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncan.Location = New System.Drawing.Point(296, 56)
        Me.btncan.Name = "btncan"
        Me.btncan.Size = New System.Drawing.Size(72, 24)
        Me.btncan.TabIndex = 2
        Me.btncan.TabStop = False
        Me.btncan.Text = "&Cancel"
        Me.ToolTip1.SetToolTip(Me.btncan, "Click to cancel")
        Me.label3.BackColor = System.Drawing.Color.Transparent
        Me.label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.label3.Location = New System.Drawing.Point(8, 8)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(664, 16)
        Me.label3.TabIndex = 46
        Me.label3.Text = "SEO Scores"
        Me.label2.BackColor = System.Drawing.Color.Transparent
        Me.label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.ForeColor = System.Drawing.Color.Blue
        Me.label2.Location = New System.Drawing.Point(392, 56)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(224, 16)
        Me.label2.TabIndex = 35
        Me.label2.Text = "Keywords:"
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(16, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(232, 16)
        Me.Label8.TabIndex = 34
        Me.Label8.Text = "Projects:"
        Me.listBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.listBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listBox1.ItemHeight = 14
        Me.listBox1.Items.AddRange(New Object() {"dsrsfsdfdfd"})
        Me.listBox1.Location = New System.Drawing.Point(21, 80)
        Me.listBox1.Name = "listBox1"
        Me.listBox1.Size = New System.Drawing.Size(347, 326)
        Me.listBox1.TabIndex = 33
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.GroupBox4.Location = New System.Drawing.Point(8, 37)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(368, 384)
        Me.GroupBox4.TabIndex = 37
        Me.GroupBox4.TabStop = False
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.listBox2)
        Me.GroupBox5.Location = New System.Drawing.Point(384, 37)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(288, 384)
        Me.GroupBox5.TabIndex = 38
        Me.GroupBox5.TabStop = False
        Me.listBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.listBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listBox2.ItemHeight = 14
        Me.listBox2.Location = New System.Drawing.Point(8, 40)
        Me.listBox2.Name = "listBox2"
        Me.listBox2.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.listBox2.Size = New System.Drawing.Size(272, 326)
        Me.listBox2.TabIndex = 16
        Me.btndone.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btndone.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btndone.Location = New System.Drawing.Point(576, 472)
        Me.btndone.Name = "btndone"
        Me.btndone.Size = New System.Drawing.Size(80, 24)
        Me.btndone.TabIndex = 40
        Me.btndone.Text = "Done"
        Me.ToolTip1.SetToolTip(Me.btndone, "Click to Exit")
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Location = New System.Drawing.Point(8, 8)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 376)
        Me.Panel2.TabIndex = 2
        Me.GroupBox3.Controls.Add(Me.btnexit)
        Me.GroupBox3.Controls.Add(Me.btnhelp)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(8, 264)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(184, 96)
        Me.GroupBox3.TabIndex = 50
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Others Option:"
        Me.btnexit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnexit.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnexit.Location = New System.Drawing.Point(8, 60)
        Me.btnexit.Name = "btnexit"
        Me.btnexit.Size = New System.Drawing.Size(168, 24)
        Me.btnexit.TabIndex = 47
        Me.btnexit.Text = "E&xit"
        Me.ToolTip1.SetToolTip(Me.btnexit, "Click here to Exit")
        Me.btnhelp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnhelp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnhelp.Location = New System.Drawing.Point(8, 23)
        Me.btnhelp.Name = "btnhelp"
        Me.btnhelp.Size = New System.Drawing.Size(168, 24)
        Me.btnhelp.TabIndex = 46
        Me.btnhelp.Text = "&Help"
        Me.ToolTip1.SetToolTip(Me.btnhelp, "Click to view Help")
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.btnckrank)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(8, 152)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(184, 96)
        Me.GroupBox2.TabIndex = 49
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "SEO Scores :"
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(8, 59)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(168, 29)
        Me.Button3.TabIndex = 44
        Me.Button3.Text = "Export/Import &Database"
        Me.ToolTip1.SetToolTip(Me.Button3, "Click here to Export/Import Database")
        Me.btnckrank.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnckrank.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnckrank.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnckrank.Location = New System.Drawing.Point(6, 22)
        Me.btnckrank.Name = "btnckrank"
        Me.btnckrank.Size = New System.Drawing.Size(173, 24)
        Me.btnckrank.TabIndex = 43
        Me.btnckrank.Text = "Check &Ranks"
        Me.ToolTip1.SetToolTip(Me.btnckrank, "Click to Check Ranks")
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.AddProjectButton)
        Me.GroupBox1.Controls.Add(Me.ButtonViewProject)
        Me.GroupBox1.Controls.Add(Me.btneditpro)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(184, 120)
        Me.GroupBox1.TabIndex = 48
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select Project Options:"
        Me.AddProjectButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.AddProjectButton.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddProjectButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.AddProjectButton.Location = New System.Drawing.Point(8, 24)
        Me.AddProjectButton.Name = "AddProjectButton"
        Me.AddProjectButton.Size = New System.Drawing.Size(166, 24)
        Me.AddProjectButton.TabIndex = 48
        Me.AddProjectButton.Text = "&Add New Project"
        Me.ToolTip1.SetToolTip(Me.AddProjectButton, "Click here to Add New Project")
        Me.ButtonViewProject.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonViewProject.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonViewProject.Location = New System.Drawing.Point(8, 88)
        Me.ButtonViewProject.Name = "ButtonViewProject"
        Me.ButtonViewProject.Size = New System.Drawing.Size(166, 24)
        Me.ButtonViewProject.TabIndex = 49
        Me.ButtonViewProject.Text = "&View Projects"
        Me.ToolTip1.SetToolTip(Me.ButtonViewProject, "Click here to  View Projects")
        Me.btneditpro.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btneditpro.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btneditpro.Location = New System.Drawing.Point(8, 55)
        Me.btneditpro.Name = "btneditpro"
        Me.btneditpro.Size = New System.Drawing.Size(166, 24)
        Me.btneditpro.TabIndex = 50
        Me.btneditpro.Text = "&Edit Project"
        Me.ToolTip1.SetToolTip(Me.btneditpro, "Click here to Edit Project")
        Me.imageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.imageList1.ImageStream = CType(resources.GetObject("imageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.pnlviewproject.Controls.Add(Me.ListView1)
        Me.pnlviewproject.Controls.Add(Me.ListView2)
        Me.pnlviewproject.Controls.Add(Me.Button18)
        Me.pnlviewproject.Controls.Add(Me.Label9)
        Me.pnlviewproject.Location = New System.Drawing.Point(24, 408)
        Me.pnlviewproject.Name = "pnlviewproject"
        Me.pnlviewproject.Size = New System.Drawing.Size(24, 16)
        Me.pnlviewproject.TabIndex = 3
        Me.pnlviewproject.Visible = False
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.ListView1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.LabelWrap = False
        Me.ListView1.Location = New System.Drawing.Point(3, 48)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Scrollable = False
        Me.ListView1.Size = New System.Drawing.Size(421, 288)
        Me.ListView1.TabIndex = 9
        Me.ListView1.View = System.Windows.Forms.View.Details
        Me.ColumnHeader1.Text = "Project Urls"
        Me.ColumnHeader1.Width = 460
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2})
        Me.ListView2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.LabelWrap = False
        Me.ListView2.Location = New System.Drawing.Point(427, 48)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(221, 288)
        Me.ListView2.TabIndex = 7
        Me.ListView2.View = System.Windows.Forms.View.Details
        Me.ColumnHeader2.Text = "Keywords"
        Me.ColumnHeader2.Width = 215
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.Location = New System.Drawing.Point(520, 344)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(104, 24)
        Me.Button18.TabIndex = 6
        Me.Button18.Text = "&Exit"
        Me.ToolTip1.SetToolTip(Me.Button18, "Click to Exit")
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(544, 24)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Select a Project to view the Keywords of particular Project."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.pnlhelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.pnlhelp.Controls.Add(Me.btnhelpcancel)
        Me.pnlhelp.Controls.Add(Me.btnhelpnext)
        Me.pnlhelp.Controls.Add(Me.btnhelpback)
        Me.pnlhelp.Controls.Add(Me.TextBox1)
        Me.pnlhelp.Controls.Add(Me.lbltit)
        Me.pnlhelp.Controls.Add(Me.ListBox3)
        Me.pnlhelp.Controls.Add(Me.Label10)
        Me.pnlhelp.Location = New System.Drawing.Point(152, 424)
        Me.pnlhelp.Name = "pnlhelp"
        Me.pnlhelp.Size = New System.Drawing.Size(40, 24)
        Me.pnlhelp.TabIndex = 4
        Me.pnlhelp.Visible = False
        Me.btnhelpcancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnhelpcancel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnhelpcancel.Location = New System.Drawing.Point(424, 264)
        Me.btnhelpcancel.Name = "btnhelpcancel"
        Me.btnhelpcancel.Size = New System.Drawing.Size(72, 21)
        Me.btnhelpcancel.TabIndex = 13
        Me.btnhelpcancel.Text = "Cancel"
        Me.btnhelpnext.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnhelpnext.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnhelpnext.Location = New System.Drawing.Point(344, 264)
        Me.btnhelpnext.Name = "btnhelpnext"
        Me.btnhelpnext.Size = New System.Drawing.Size(72, 21)
        Me.btnhelpnext.TabIndex = 12
        Me.btnhelpnext.Text = "Next "
        Me.btnhelpback.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnhelpback.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnhelpback.Location = New System.Drawing.Point(264, 264)
        Me.btnhelpback.Name = "btnhelpback"
        Me.btnhelpback.Size = New System.Drawing.Size(72, 21)
        Me.btnhelpback.TabIndex = 11
        Me.btnhelpback.Text = "Back"
        Me.TextBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(153, 48)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox1.Size = New System.Drawing.Size(352, 212)
        Me.TextBox1.TabIndex = 10
        Me.TextBox1.Text = ""
        Me.lbltit.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.lbltit.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltit.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbltit.Location = New System.Drawing.Point(160, 16)
        Me.lbltit.Name = "lbltit"
        Me.lbltit.Size = New System.Drawing.Size(344, 24)
        Me.lbltit.TabIndex = 9
        Me.lbltit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ListBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox3.HorizontalScrollbar = True
        Me.ListBox3.Items.AddRange(New Object() {"About Us", "Help", "Add New Project", "Edit Project", "View Project", "Check Rank", "Export/Import database", "Exit"})
        Me.ListBox3.Location = New System.Drawing.Point(9, 48)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(136, 212)
        Me.ListBox3.TabIndex = 8
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(24, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 17)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "Help Index"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.pnlautostart.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.pnlautostart.Controls.Add(Me.BrowseCheckPanel)
        Me.pnlautostart.Controls.Add(Me.CheckBox1)
        Me.pnlautostart.Controls.Add(Me.Label11)
        Me.pnlautostart.Controls.Add(Me.ListView3)
        Me.pnlautostart.Controls.Add(Me.btncloxauto)
        Me.pnlautostart.Controls.Add(Me.Panel1)
        Me.pnlautostart.Controls.Add(Me.btnokauto)
        Me.pnlautostart.Location = New System.Drawing.Point(128, 400)
        Me.pnlautostart.Name = "pnlautostart"
        Me.pnlautostart.Size = New System.Drawing.Size(8, 8)
        Me.pnlautostart.TabIndex = 5
        Me.pnlautostart.Visible = False
        Me.BrowseCheckPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.BrowseCheckPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BrowseCheckPanel.Controls.Add(Me.Label36)
        Me.BrowseCheckPanel.Controls.Add(Me.Panel3)
        Me.BrowseCheckPanel.Location = New System.Drawing.Point(27, 104)
        Me.BrowseCheckPanel.Name = "BrowseCheckPanel"
        Me.BrowseCheckPanel.Size = New System.Drawing.Size(424, 176)
        Me.BrowseCheckPanel.TabIndex = 14
        Me.BrowseCheckPanel.Visible = False
        Me.Label36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Blue
        Me.Label36.Location = New System.Drawing.Point(8, 6)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(336, 16)
        Me.Label36.TabIndex = 33
        Me.Label36.Text = "Please Specify the Report Path:"
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Panel6)
        Me.Panel3.Controls.Add(Me.Button6)
        Me.Panel3.Controls.Add(Me.Button7)
        Me.Panel3.Controls.Add(Me.TextBox5)
        Me.Panel3.Controls.Add(Me.RadioButton5)
        Me.Panel3.Controls.Add(Me.Button10)
        Me.Panel3.Controls.Add(Me.Label30)
        Me.Panel3.Controls.Add(Me.RadioButton7)
        Me.Panel3.Controls.Add(Me.RadioButton8)
        Me.Panel3.Location = New System.Drawing.Point(8, 24)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(408, 144)
        Me.Panel3.TabIndex = 32
        Me.Panel6.Controls.Add(Me.RadioButton11)
        Me.Panel6.Controls.Add(Me.RadioButton12)
        Me.Panel6.Location = New System.Drawing.Point(136, 56)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(128, 64)
        Me.Panel6.TabIndex = 11
        Me.RadioButton11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton11.Location = New System.Drawing.Point(8, 38)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(112, 16)
        Me.RadioButton11.TabIndex = 10
        Me.RadioButton11.Text = "Detailed Report"
        Me.RadioButton12.Checked = True
        Me.RadioButton12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton12.Location = New System.Drawing.Point(8, 8)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(96, 16)
        Me.RadioButton12.TabIndex = 11
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Text = "Brief Report"
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(338, 88)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(64, 24)
        Me.Button6.TabIndex = 7
        Me.Button6.Text = "Cancel"
        Me.ToolTip1.SetToolTip(Me.Button6, "Click to Exit")
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(269, 88)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(64, 24)
        Me.Button7.TabIndex = 6
        Me.Button7.Text = "GO"
        Me.ToolTip1.SetToolTip(Me.Button7, "Click to start")
        Me.TextBox5.BackColor = System.Drawing.SystemColors.HighlightText
        Me.TextBox5.Enabled = False
        Me.TextBox5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(8, 8)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(288, 22)
        Me.TextBox5.TabIndex = 5
        Me.TextBox5.Text = ""
        Me.RadioButton5.Checked = True
        Me.RadioButton5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton5.Location = New System.Drawing.Point(16, 64)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(112, 24)
        Me.RadioButton5.TabIndex = 4
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "HTML"
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(320, 8)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(80, 23)
        Me.Button10.TabIndex = 3
        Me.Button10.Text = "Browse"
        Me.ToolTip1.SetToolTip(Me.Button10, "Click to specify the report path")
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(8, 40)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(94, 14)
        Me.Label30.TabIndex = 2
        Me.Label30.Text = "Select Format"
        Me.RadioButton7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton7.Location = New System.Drawing.Point(16, 88)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(112, 24)
        Me.RadioButton7.TabIndex = 8
        Me.RadioButton7.Text = "Excel Sheet"
        Me.RadioButton8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton8.Location = New System.Drawing.Point(16, 112)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(112, 32)
        Me.RadioButton8.TabIndex = 6
        Me.RadioButton8.Text = "Word Document"
        Me.CheckBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(88, 344)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(96, 29)
        Me.CheckBox1.TabIndex = 9
        Me.CheckBox1.Text = "Select All"
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "Click to select all URL's")
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(16, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(408, 24)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "Select Projects with the help of CTRL key"
        Me.ListView3.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.ListView3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3})
        Me.ListView3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView3.FullRowSelect = True
        Me.ListView3.GridLines = True
        Me.ListView3.LabelWrap = False
        Me.ListView3.Location = New System.Drawing.Point(14, 40)
        Me.ListView3.Name = "ListView3"
        Me.ListView3.Size = New System.Drawing.Size(448, 296)
        Me.ListView3.TabIndex = 7
        Me.ListView3.View = System.Windows.Forms.View.Details
        Me.ColumnHeader3.Text = "Project Urls"
        Me.ColumnHeader3.Width = 438
        Me.btncloxauto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btncloxauto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncloxauto.Location = New System.Drawing.Point(296, 344)
        Me.btncloxauto.Name = "btncloxauto"
        Me.btncloxauto.Size = New System.Drawing.Size(72, 24)
        Me.btncloxauto.TabIndex = 10
        Me.btncloxauto.Text = "CANCEL"
        Me.ToolTip1.SetToolTip(Me.btncloxauto, "Click to cancel")
        Me.Panel1.BackColor = System.Drawing.SystemColors.Info
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Button14)
        Me.Panel1.Controls.Add(Me.TextBox2)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Button19)
        Me.Panel1.Controls.Add(Me.Button20)
        Me.Panel1.Location = New System.Drawing.Point(32, 152)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(432, 176)
        Me.Panel1.TabIndex = 12
        Me.Panel1.Visible = False
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(24, 104)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(94, 14)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "Select Format"
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button14.Location = New System.Drawing.Point(312, 48)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(112, 24)
        Me.Button14.TabIndex = 3
        Me.Button14.Text = "Browse"
        Me.TextBox2.BackColor = System.Drawing.SystemColors.HighlightText
        Me.TextBox2.Location = New System.Drawing.Point(16, 48)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(264, 20)
        Me.TextBox2.TabIndex = 2
        Me.TextBox2.Text = ""
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.IndianRed
        Me.Label13.Location = New System.Drawing.Point(16, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(384, 16)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Specify the location where you want to export Reports"
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button19.Location = New System.Drawing.Point(288, 120)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(64, 32)
        Me.Button19.TabIndex = 0
        Me.Button19.Text = "GO"
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button20.Location = New System.Drawing.Point(360, 120)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(64, 32)
        Me.Button20.TabIndex = 0
        Me.Button20.Text = "Cancel"
        Me.btnokauto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnokauto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnokauto.Location = New System.Drawing.Point(200, 344)
        Me.btnokauto.Name = "btnokauto"
        Me.btnokauto.Size = New System.Drawing.Size(72, 24)
        Me.btnokauto.TabIndex = 11
        Me.btnokauto.Text = "OK"
        Me.ToolTip1.SetToolTip(Me.btnokauto, "Click to continue ")
        Me.BrowseCheckPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.BrowseCheckPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BrowseCheckPanel2.Controls.Add(Me.Label38)
        Me.BrowseCheckPanel2.Controls.Add(Me.Panel5)
        Me.BrowseCheckPanel2.Location = New System.Drawing.Point(32, 160)
        Me.BrowseCheckPanel2.Name = "BrowseCheckPanel2"
        Me.BrowseCheckPanel2.Size = New System.Drawing.Size(416, 200)
        Me.BrowseCheckPanel2.TabIndex = 6
        Me.BrowseCheckPanel2.Visible = False
        Me.Label38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Blue
        Me.Label38.Location = New System.Drawing.Point(8, 7)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(288, 16)
        Me.Label38.TabIndex = 33
        Me.Label38.Text = "Please specify the Report Path:"
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    End Sub

#End Region

End Class
