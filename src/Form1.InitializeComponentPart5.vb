Imports System
Imports System.Array
Imports System.IO
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.AllEnginesPanel.Controls.Add(Me.Label35)
        Me.AllEnginesPanel.Controls.Add(Me.lblyrank)
        Me.AllEnginesPanel.Controls.Add(Me.Label37)
        Me.AllEnginesPanel.Location = New System.Drawing.Point(256, 24)
        Me.AllEnginesPanel.Name = "AllEnginesPanel"
        Me.AllEnginesPanel.Size = New System.Drawing.Size(40, 32)
        Me.AllEnginesPanel.TabIndex = 12
        '
        'AllEnginesSecondaryButton
        '
        Me.AllEnginesSecondaryButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.AllEnginesSecondaryButton.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AllEnginesSecondaryButton.Location = New System.Drawing.Point(448, 557)
        Me.AllEnginesSecondaryButton.Name = "AllEnginesSecondaryButton"
        Me.AllEnginesSecondaryButton.Size = New System.Drawing.Size(168, 24)
        Me.AllEnginesSecondaryButton.TabIndex = 56
        Me.AllEnginesSecondaryButton.Text = "Stop && Generate Report"
        '
        'AllEnginesActionButton
        '
        Me.AllEnginesActionButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.AllEnginesActionButton.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AllEnginesActionButton.Location = New System.Drawing.Point(336, 557)
        Me.AllEnginesActionButton.Name = "AllEnginesActionButton"
        Me.AllEnginesActionButton.Size = New System.Drawing.Size(96, 24)
        Me.AllEnginesActionButton.TabIndex = 55
        Me.AllEnginesActionButton.Text = "Stop"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(16, 51)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(520, 24)
        Me.Label20.TabIndex = 54
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Firebrick
        Me.Label29.Location = New System.Drawing.Point(25, 537)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(632, 16)
        Me.Label29.TabIndex = 53
        '
        'lblkey1
        '
        Me.lblkey1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblkey1.Location = New System.Drawing.Point(136, 82)
        Me.lblkey1.Name = "lblkey1"
        Me.lblkey1.Size = New System.Drawing.Size(96, 24)
        Me.lblkey1.TabIndex = 52
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(16, 82)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(144, 24)
        Me.Label31.TabIndex = 50
        Me.Label31.Text = "Total Keywords"
        '
        'ListView5
        '
        Me.ListView5.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7})
        Me.ListView5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView5.FullRowSelect = True
        Me.ListView5.GridLines = True
        Me.ListView5.Location = New System.Drawing.Point(8, 120)
        Me.ListView5.Name = "ListView5"
        Me.ListView5.Size = New System.Drawing.Size(664, 411)
        Me.ListView5.TabIndex = 48
        Me.ListView5.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "keyword"
        Me.ColumnHeader4.Width = 326
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Google"
        Me.ColumnHeader5.Width = 110
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Yahoo"
        Me.ColumnHeader6.Width = 110
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Msn"
        Me.ColumnHeader7.Width = 112
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(16, 26)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(520, 24)
        Me.Label32.TabIndex = 47
        Me.Label32.Text = "Description: This report shows the postion of your website in the search engine."
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(56, 9)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(408, 16)
        Me.Label33.TabIndex = 46
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Blue
        Me.Label34.Location = New System.Drawing.Point(96, 558)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(200, 22)
        Me.Label34.TabIndex = 44
        Me.Label34.Text = "Searching the Results......"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label34.Visible = False
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(8, 9)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(40, 16)
        Me.Label35.TabIndex = 42
        Me.Label35.Text = "URL"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblyrank
        '
        Me.lblyrank.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblyrank.Location = New System.Drawing.Point(568, 82)
        Me.lblyrank.Name = "lblyrank"
        Me.lblyrank.Size = New System.Drawing.Size(96, 24)
        Me.lblyrank.TabIndex = 51
        Me.lblyrank.Text = "0"
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(400, 82)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(184, 24)
        Me.Label37.TabIndex = 49
        Me.Label37.Text = "Ranking Found So Far"
        '
        'Button9
        '
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(690, 9)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(30, 24)
        Me.Button9.TabIndex = 10
        Me.Button9.Text = "-"
        Me.ToolTip1.SetToolTip(Me.Button9, "Click to minimize CheckRank")
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "jpegs|*.jpg|gifs|*.gif|Bitmaps|*.bmp"
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.Filter = "*.Excel files|*.xls"
        '
        'ToolTip1
        '
        Me.ToolTip1.ShowAlways = True
        '
        'Button13
        '
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.Location = New System.Drawing.Point(80, 72)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(48, 24)
        Me.Button13.TabIndex = 8
        Me.Button13.Text = "OK"
        Me.ToolTip1.SetToolTip(Me.Button13, "Click to OK")
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(312, 38)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(80, 24)
        Me.Button4.TabIndex = 6
        Me.Button4.Text = "Browse"
        Me.ToolTip1.SetToolTip(Me.Button4, "Click to specify the path")
        '
        'Button15
        '
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.Location = New System.Drawing.Point(176, 72)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(72, 24)
        Me.Button15.TabIndex = 7
        Me.Button15.Text = "Cancel"
        Me.ToolTip1.SetToolTip(Me.Button15, "Click to Exit")
        '
        'RadioButton13
        '
        Me.RadioButton13.Checked = True
        Me.RadioButton13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton13.Location = New System.Drawing.Point(48, 24)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(80, 32)
        Me.RadioButton13.TabIndex = 4
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Text = "Export"
        Me.ToolTip1.SetToolTip(Me.RadioButton13, "Select Export")
        '
        'RadioButton14
        '
        Me.RadioButton14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton14.Location = New System.Drawing.Point(216, 24)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(80, 32)
        Me.RadioButton14.TabIndex = 4
        Me.RadioButton14.Text = "Import"
        Me.ToolTip1.SetToolTip(Me.RadioButton14, "Select Import")
        '
        'Button16
        '
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.Location = New System.Drawing.Point(88, 72)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(48, 24)
        Me.Button16.TabIndex = 8
        Me.Button16.Text = "OK"
        Me.ToolTip1.SetToolTip(Me.Button16, "Click to OK")
        '
        'Button17
        '
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.Location = New System.Drawing.Point(316, 37)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(80, 24)
        Me.Button17.TabIndex = 6
        Me.Button17.Text = "Browse"
        Me.ToolTip1.SetToolTip(Me.Button17, "Click to specify th Database path")
        '
        'Button21
        '
        Me.Button21.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button21.Location = New System.Drawing.Point(176, 72)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(72, 24)
        Me.Button21.TabIndex = 7
        Me.Button21.Text = "Cancel"
        Me.ToolTip1.SetToolTip(Me.Button21, "Click to Exit")
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem3, Me.MenuItem4, Me.MenuItem5, Me.MenuItem6, Me.MenuItem7, Me.MenuItem8, Me.MenuItem9, Me.MenuItem10, Me.MenuItem11, Me.MenuItem12, Me.MenuItem13})
        Me.MenuItem1.Text = "Help"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 0
        Me.MenuItem3.Text = "Contents"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 1
        Me.MenuItem4.Text = "Keyboard Shortcuts"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 2
        Me.MenuItem5.Text = "Tip Of The Day"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 3
        Me.MenuItem6.Text = "SEO Scores Web Site"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 4
        Me.MenuItem7.Text = "Buy SEO Scores"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 5
        Me.MenuItem8.Text = "Check for New Version       "
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 6
        Me.MenuItem9.Text = "Technical Support"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 7
        Me.MenuItem10.Text = "Feedback"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 8
        Me.MenuItem11.Text = "License Agreement"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 9
        Me.MenuItem12.Text = "About SEO Scores..."
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 10
        Me.MenuItem13.Text = "Tell a friend"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = ""
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel7.Controls.Add(Me.pnlNone)
        Me.Panel7.Controls.Add(Me.RadioButton13)
        Me.Panel7.Controls.Add(Me.RadioButton14)
        Me.Panel7.Controls.Add(Me.pnlDB)
        Me.Panel7.Location = New System.Drawing.Point(232, 376)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(32, 8)
        Me.Panel7.TabIndex = 48
        '
        'pnlNone
        '
        Me.pnlNone.Controls.Add(Me.Button13)
        Me.pnlNone.Controls.Add(Me.Button4)
        Me.pnlNone.Controls.Add(Me.DatabasePathTextBox)
        Me.pnlNone.Controls.Add(Me.Label43)
        Me.pnlNone.Controls.Add(Me.Button15)
        Me.pnlNone.Location = New System.Drawing.Point(16, 160)
        Me.pnlNone.Name = "pnlNone"
        Me.pnlNone.Size = New System.Drawing.Size(432, 112)
        Me.pnlNone.TabIndex = 5
        '
        'DatabasePathTextBox
        '
        Me.DatabasePathTextBox.Location = New System.Drawing.Point(32, 40)
        Me.DatabasePathTextBox.Name = "DatabasePathTextBox"
        Me.DatabasePathTextBox.Size = New System.Drawing.Size(272, 20)
        Me.DatabasePathTextBox.TabIndex = 5
        Me.DatabasePathTextBox.Text = ""
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Brown
        Me.Label43.Location = New System.Drawing.Point(32, 8)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(216, 24)
        Me.Label43.TabIndex = 4
        Me.Label43.Text = "Please Specify Path"
        '
        'pnlDB
        '
        Me.pnlDB.Controls.Add(Me.Button16)
        Me.pnlDB.Controls.Add(Me.Button17)
        Me.pnlDB.Controls.Add(Me.txtpathDB)
        Me.pnlDB.Controls.Add(Me.Label44)
        Me.pnlDB.Controls.Add(Me.Button21)
        Me.pnlDB.Location = New System.Drawing.Point(8, 64)
        Me.pnlDB.Name = "pnlDB"
        Me.pnlDB.Size = New System.Drawing.Size(432, 112)
        Me.pnlDB.TabIndex = 5
        '
        'txtpathDB
        '
        Me.txtpathDB.Location = New System.Drawing.Point(32, 40)
        Me.txtpathDB.Name = "txtpathDB"
        Me.txtpathDB.Size = New System.Drawing.Size(272, 20)
        Me.txtpathDB.TabIndex = 5
        Me.txtpathDB.Text = ""
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Brown
        Me.Label44.Location = New System.Drawing.Point(32, 8)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(216, 24)
        Me.Label44.TabIndex = 4
        Me.Label44.Text = "Please Specify DB Path"
        '
        'OpenFileDialog3
        '
        Me.OpenFileDialog3.Filter = "DataBase Files(*.cpt)|*.cpt"
        '
        'Form1
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(197, Byte), CType(204, Byte), CType(204, Byte))
        Me.ClientSize = New System.Drawing.Size(814, 639)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.pnlautostart)
        Me.Controls.Add(Me.pnlhelp)
        Me.Controls.Add(Me.pnlcheckrank)
        Me.Controls.Add(Me.GroupBox11)
        Me.Controls.Add(Me.pnladdproject)
        Me.Controls.Add(Me.pnlviewproject)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(400, 190)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "SEO Scores  v1.1"
        Me.pnladdproject.ResumeLayout(False)
        Me.pnlmultiple.ResumeLayout(False)
        Me.pnladdurl.ResumeLayout(False)
        Me.pnlbrowse.ResumeLayout(False)
        Me.pnlkeywd.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.pnlurledit.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.pnlviewproject.ResumeLayout(False)
        Me.pnlhelp.ResumeLayout(False)
        Me.pnlautostart.ResumeLayout(False)
        Me.BrowseCheckPanel.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.BrowseCheckPanel2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.pnlcheckrank.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GoogleMsnPanel.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.pnlMmrnkfund.ResumeLayout(False)
        Me.YahooOnlyPanel.ResumeLayout(False)
        Me.pnlGgrnkfund.ResumeLayout(False)
        Me.pnlYMrnkfund.ResumeLayout(False)
        Me.GoogleYahooPanel.ResumeLayout(False)
        Me.AllEnginesPanel.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.pnlNone.ResumeLayout(False)
        Me.pnlDB.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
