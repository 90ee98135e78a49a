Imports System.Data.OleDb
Imports System.IO
Imports MySql.Data.MySqlClient


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnladdproject = New System.Windows.Forms.Panel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.pnlmultiple = New System.Windows.Forms.Panel()
        Me.rbbreak = New System.Windows.Forms.RadioButton()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.NextButton = New System.Windows.Forms.Button()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txturls = New System.Windows.Forms.TextBox()
        Me.btnccl = New System.Windows.Forms.Button()
        Me.KeyTextBox = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.rbcomma = New System.Windows.Forms.RadioButton()
        Me.pnladdurl = New System.Windows.Forms.Panel()
        Me.rdlbreak = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnurl = New System.Windows.Forms.Button()
        Me.lblurl = New System.Windows.Forms.Label()
        Me.txturl1 = New System.Windows.Forms.TextBox()
        Me.btncancel = New System.Windows.Forms.Button()
        Me.txtkeyword = New System.Windows.Forms.TextBox()
        Me.btnfinish = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.rdcomma = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.pnlbrowse = New System.Windows.Forms.GroupBox()
        Me.BrowseOkButton = New System.Windows.Forms.Button()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.btnexcel = New System.Windows.Forms.Button()
        Me.pnlkeywd = New System.Windows.Forms.Panel()
        Me.btnkeycancel = New System.Windows.Forms.Button()
        Me.btnkeyok = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtked = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.btnkeyremove = New System.Windows.Forms.Button()
        Me.btneditkey = New System.Windows.Forms.Button()
        Me.btnkeyadd = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.btnurlrem = New System.Windows.Forms.Button()
        Me.btnurledit = New System.Windows.Forms.Button()
        Me.btnurladd = New System.Windows.Forms.Button()
        Me.pnlurledit = New System.Windows.Forms.Panel()
        Me.btnok = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txturled = New System.Windows.Forms.TextBox()
        Me.btncan = New System.Windows.Forms.Button()
        Me.label3 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.listBox1 = New System.Windows.Forms.ListBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.listBox2 = New System.Windows.Forms.ListBox()
        Me.btndone = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnexit = New System.Windows.Forms.Button()
        Me.btnhelp = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.btnckrank = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.AddProjectButton = New System.Windows.Forms.Button()
        Me.ButtonViewProject = New System.Windows.Forms.Button()
        Me.btneditpro = New System.Windows.Forms.Button()
        Me.imageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlviewproject = New System.Windows.Forms.Panel()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.pnlhelp = New System.Windows.Forms.Panel()
        Me.btnhelpcancel = New System.Windows.Forms.Button()
        Me.btnhelpnext = New System.Windows.Forms.Button()
        Me.btnhelpback = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.lbltit = New System.Windows.Forms.Label()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.pnlautostart = New System.Windows.Forms.Panel()
        Me.BrowseCheckPanel = New System.Windows.Forms.Panel()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ListView3 = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btncloxauto = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.btnokauto = New System.Windows.Forms.Button()
        Me.BrowseCheckPanel2 = New System.Windows.Forms.Panel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnchkclox = New System.Windows.Forms.Button()
        Me.btnchkgo = New System.Windows.Forms.Button()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.btnbrowse = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.pnlcheckrank = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.LogoPathBox = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ListBox4 = New System.Windows.Forms.ListBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ListBox5 = New System.Windows.Forms.ListBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.btnchkauto = New System.Windows.Forms.Button()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.btnchkrnks = New System.Windows.Forms.Button()
        Me.btnchkcloxe = New System.Windows.Forms.Button()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.btnallkeydel = New System.Windows.Forms.Button()
        Me.btnkeydel = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.btnkey = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.btnallkeys = New System.Windows.Forms.Button()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.MsnCheck = New System.Windows.Forms.CheckBox()
        Me.YahooCheck = New System.Windows.Forms.CheckBox()
        Me.chkgoogle = New System.Windows.Forms.CheckBox()
        Me.GoogleMsnPanel = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.MessageLabel = New System.Windows.Forms.Label()
        Me.lblkey = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ListView4 = New System.Windows.Forms.ListView()
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GoogleMsnUrlLabel = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblrank = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.GoogleMsnSecondaryButton = New System.Windows.Forms.Button()
        Me.GoogleMsnActionButton = New System.Windows.Forms.Button()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.pnlMmrnkfund = New System.Windows.Forms.Panel()
        Me.lblMSRE = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.lblkeyM = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.ListView10 = New System.Windows.Forms.ListView()
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label80 = New System.Windows.Forms.Label()
        Me.CurrentUrlLabel2 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.lblrankM = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.MsnOnlySecondaryButton = New System.Windows.Forms.Button()
        Me.MsnOnlyActionButton = New System.Windows.Forms.Button()
        Me.YahooOnlyPanel = New System.Windows.Forms.Panel()
        Me.SearchEngineLabel = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.lblkeyY = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.ListView9 = New System.Windows.Forms.ListView()
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label72 = New System.Windows.Forms.Label()
        Me.CurrentUrlLabel3 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.lblrankY = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.YahooOnlySecondaryButton = New System.Windows.Forms.Button()
        Me.YahooOnlyActionButton = New System.Windows.Forms.Button()
        Me.pnlGgrnkfund = New System.Windows.Forms.Panel()
        Me.lblGSRE = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.lblkeyG = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.ListView8 = New System.Windows.Forms.ListView()
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label64 = New System.Windows.Forms.Label()
        Me.CurrentUrlLabel = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.lblrankG = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.GoogleOnlySecondaryButton = New System.Windows.Forms.Button()
        Me.GoogleOnlyActionButton = New System.Windows.Forms.Button()
        Me.pnlYMrnkfund = New System.Windows.Forms.Panel()
        Me.lblymSRE = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.lblkeyYM = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.ListView7 = New System.Windows.Forms.ListView()
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label56 = New System.Windows.Forms.Label()
        Me.lblym = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.lblrankYM = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.YahooMsnSecondaryButton = New System.Windows.Forms.Button()
        Me.YahooMsnActionButton = New System.Windows.Forms.Button()
        Me.GoogleYahooPanel = New System.Windows.Forms.Panel()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.lblkeyGY = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.ListView6 = New System.Windows.Forms.ListView()
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label48 = New System.Windows.Forms.Label()
        Me.GoogleYahooUrlLabel = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.lblrankGY = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.GoogleYahooSecondaryButton = New System.Windows.Forms.Button()
        Me.GoogleYahooActionButton = New System.Windows.Forms.Button()
        Me.AllEnginesPanel = New System.Windows.Forms.Panel()
        Me.AllEnginesSecondaryButton = New System.Windows.Forms.Button()
        Me.AllEnginesActionButton = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblkey1 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ListView5 = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.lblyrank = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.MenuItem9 = New System.Windows.Forms.MenuItem()
        Me.MenuItem10 = New System.Windows.Forms.MenuItem()
        Me.MenuItem11 = New System.Windows.Forms.MenuItem()
        Me.MenuItem12 = New System.Windows.Forms.MenuItem()
        Me.MenuItem13 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.pnlNone = New System.Windows.Forms.Panel()
        Me.DatabasePathTextBox = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.pnlDB = New System.Windows.Forms.Panel()
        Me.txtpathDB = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.OpenFileDialog3 = New System.Windows.Forms.OpenFileDialog()
        Me.pnladdproject.SuspendLayout()
        Me.pnlmultiple.SuspendLayout()
        Me.pnladdurl.SuspendLayout()
        Me.pnlbrowse.SuspendLayout()
        Me.pnlkeywd.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.pnlurledit.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnlviewproject.SuspendLayout()
        Me.pnlhelp.SuspendLayout()
        Me.pnlautostart.SuspendLayout()
        Me.BrowseCheckPanel.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.BrowseCheckPanel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pnlcheckrank.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GoogleMsnPanel.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.pnlMmrnkfund.SuspendLayout()
        Me.YahooOnlyPanel.SuspendLayout()
        Me.pnlGgrnkfund.SuspendLayout()
        Me.pnlYMrnkfund.SuspendLayout()
        Me.GoogleYahooPanel.SuspendLayout()
        Me.AllEnginesPanel.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.pnlNone.SuspendLayout()
        Me.pnlDB.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnladdproject
        '
        Me.pnladdproject.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.pnladdproject.Controls.Add(Me.Label42)
        Me.pnladdproject.Controls.Add(Me.pnlmultiple)
        Me.pnladdproject.Controls.Add(Me.pnladdurl)
        Me.pnladdproject.Controls.Add(Me.Button1)
        Me.pnladdproject.Controls.Add(Me.pnlbrowse)
        Me.pnladdproject.Controls.Add(Me.btnexcel)
        Me.pnladdproject.Controls.Add(Me.pnlkeywd)
        Me.pnladdproject.Controls.Add(Me.GroupBox7)
        Me.pnladdproject.Controls.Add(Me.GroupBox6)
        Me.pnladdproject.Controls.Add(Me.pnlurledit)
        Me.pnladdproject.Controls.Add(Me.label3)
        Me.pnladdproject.Controls.Add(Me.label2)
        Me.pnladdproject.Controls.Add(Me.Label8)
        Me.pnladdproject.Controls.Add(Me.listBox1)
        Me.pnladdproject.Controls.Add(Me.GroupBox4)
        Me.pnladdproject.Controls.Add(Me.GroupBox5)
        Me.pnladdproject.Controls.Add(Me.btndone)
        Me.pnladdproject.Location = New System.Drawing.Point(24, 528)
        Me.pnladdproject.Name = "pnladdproject"
        Me.pnladdproject.Size = New System.Drawing.Size(8, 24)
        Me.pnladdproject.TabIndex = 1
        Me.pnladdproject.Visible = False
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.IndianRed
        Me.Label42.Location = New System.Drawing.Point(375, 500)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(176, 24)
        Me.Label42.TabIndex = 59
        Me.Label42.Text = "(with same keywords)"
        '
        'pnlmultiple
        '
        Me.pnlmultiple.BackColor = System.Drawing.Color.Transparent
        Me.pnlmultiple.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlmultiple.Controls.Add(Me.rbbreak)
        Me.pnlmultiple.Controls.Add(Me.Label39)
        Me.pnlmultiple.Controls.Add(Me.Label40)
        Me.pnlmultiple.Controls.Add(Me.NextButton)
        Me.pnlmultiple.Controls.Add(Me.Label41)
        Me.pnlmultiple.Controls.Add(Me.txturls)
        Me.pnlmultiple.Controls.Add(Me.btnccl)
        Me.pnlmultiple.Controls.Add(Me.KeyTextBox)
        Me.pnlmultiple.Controls.Add(Me.Button5)
        Me.pnlmultiple.Controls.Add(Me.Button8)
        Me.pnlmultiple.Controls.Add(Me.rbcomma)
        Me.pnlmultiple.Location = New System.Drawing.Point(24, 96)
        Me.pnlmultiple.Name = "pnlmultiple"
        Me.pnlmultiple.Size = New System.Drawing.Size(392, 312)
        Me.pnlmultiple.TabIndex = 58
        Me.pnlmultiple.Visible = False
        '
        'rbbreak
        '
        Me.rbbreak.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbbreak.Location = New System.Drawing.Point(211, 8)
        Me.rbbreak.Name = "rbbreak"
        Me.rbbreak.Size = New System.Drawing.Size(96, 16)
        Me.rbbreak.TabIndex = 1004
        Me.rbbreak.Text = "Line Break"
        Me.ToolTip1.SetToolTip(Me.rbbreak, "Select Linebreak")
        Me.rbbreak.Visible = False
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Brown
        Me.Label39.Location = New System.Drawing.Point(8, 224)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(368, 24)
        Me.Label39.TabIndex = 7
        Me.Label39.Text = "Enter one keyword per line or seprated by comma"
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Brown
        Me.Label40.Location = New System.Drawing.Point(24, 184)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(120, 16)
        Me.Label40.TabIndex = 6
        Me.Label40.Text = "e.g. www.google.com"
        '
        'NextButton
        '
        Me.NextButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.NextButton.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NextButton.Location = New System.Drawing.Point(192, 184)
        Me.NextButton.Name = "btnnxt"
        Me.NextButton.Size = New System.Drawing.Size(72, 24)
        Me.NextButton.TabIndex = 2
        Me.NextButton.TabStop = False
        Me.NextButton.Text = "&Next"
        Me.ToolTip1.SetToolTip(Me.NextButton, "Click to Enter ")
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(8, 8)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(200, 24)
        Me.Label41.TabIndex = 1
        Me.Label41.Text = "Enter URL"
        '
        'txturls
        '
        Me.txturls.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txturls.Location = New System.Drawing.Point(8, 32)
        Me.txturls.Multiline = True
        Me.txturls.Name = "txturls"
        Me.txturls.Size = New System.Drawing.Size(360, 144)
        Me.txturls.TabIndex = 0
        Me.txturls.Text = ""
        '
        'btnccl
        '
        Me.btnccl.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnccl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnccl.Location = New System.Drawing.Point(272, 184)
        Me.btnccl.Name = "btnccl"
        Me.btnccl.Size = New System.Drawing.Size(72, 24)
        Me.btnccl.TabIndex = 2
        Me.btnccl.TabStop = False
        Me.btnccl.Text = "&Cancel"
        Me.ToolTip1.SetToolTip(Me.btnccl, "Click to Exit")
        '
        'KeyTextBox
        '
        Me.KeyTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.KeyTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.KeyTextBox.Location = New System.Drawing.Point(8, 32)
        Me.KeyTextBox.Multiline = True
        Me.KeyTextBox.Name = "txtkey"
        Me.KeyTextBox.Size = New System.Drawing.Size(368, 184)
        Me.KeyTextBox.TabIndex = 1001
        Me.KeyTextBox.Text = ""
        Me.KeyTextBox.Visible = False
        '
        'Button5
        '
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(188, 256)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(72, 24)
        Me.Button5.TabIndex = 1002
        Me.Button5.Text = "&Finish"
        Me.ToolTip1.SetToolTip(Me.Button5, "Click to Finish")
        Me.Button5.Visible = False
        '
        'Button8
        '
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(272, 256)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(72, 24)
        Me.Button8.TabIndex = 1003
        Me.Button8.Text = "&Cancel"
        Me.ToolTip1.SetToolTip(Me.Button8, "Click to Cancel")
        Me.Button8.Visible = False
        '
        'rbcomma
        '
        Me.rbcomma.Checked = True
        Me.rbcomma.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbcomma.Location = New System.Drawing.Point(311, 8)
        Me.rbcomma.Name = "rbcomma"
        Me.rbcomma.Size = New System.Drawing.Size(72, 16)
        Me.rbcomma.TabIndex = 1004
        Me.rbcomma.TabStop = True
        Me.rbcomma.Text = "Comma"
        Me.ToolTip1.SetToolTip(Me.rbcomma, "Select Comma")
        Me.rbcomma.Visible = False
        '
        'pnladdurl
        '
        Me.pnladdurl.BackColor = System.Drawing.Color.Transparent
        Me.pnladdurl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnladdurl.Controls.Add(Me.rdlbreak)
        Me.pnladdurl.Controls.Add(Me.Label7)
        Me.pnladdurl.Controls.Add(Me.Label6)
        Me.pnladdurl.Controls.Add(Me.btnurl)
        Me.pnladdurl.Controls.Add(Me.lblurl)
        Me.pnladdurl.Controls.Add(Me.txturl1)
        Me.pnladdurl.Controls.Add(Me.btncancel)
        Me.pnladdurl.Controls.Add(Me.txtkeyword)
        Me.pnladdurl.Controls.Add(Me.btnfinish)
        Me.pnladdurl.Controls.Add(Me.Button11)
        Me.pnladdurl.Controls.Add(Me.rdcomma)
        Me.pnladdurl.Location = New System.Drawing.Point(464, 160)
        Me.pnladdurl.Name = "pnladdurl"
        Me.pnladdurl.Size = New System.Drawing.Size(88, 88)
        Me.pnladdurl.TabIndex = 53
        Me.pnladdurl.Visible = False
        '
        'rdlbreak
        '
        Me.rdlbreak.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdlbreak.Location = New System.Drawing.Point(211, 8)
        Me.rdlbreak.Name = "rdlbreak"
        Me.rdlbreak.Size = New System.Drawing.Size(96, 16)
        Me.rdlbreak.TabIndex = 1004
        Me.rdlbreak.Text = "Line Break"
        Me.ToolTip1.SetToolTip(Me.rdlbreak, "Select Linebreak")
        Me.rdlbreak.Visible = False
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Brown
        Me.Label7.Location = New System.Drawing.Point(8, 224)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(368, 24)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Enter one keyword per line or seprated by comma"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Brown
        Me.Label6.Location = New System.Drawing.Point(8, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(360, 16)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "e.g. www.google.com"
        '
        'btnurl
        '
        Me.btnurl.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnurl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnurl.Location = New System.Drawing.Point(184, 80)
        Me.btnurl.Name = "btnurl"
        Me.btnurl.Size = New System.Drawing.Size(80, 24)
        Me.btnurl.TabIndex = 2
        Me.btnurl.TabStop = False
        Me.btnurl.Text = "&Next"
        Me.ToolTip1.SetToolTip(Me.btnurl, "Click to Next")
        '
        'lblurl
        '
        Me.lblurl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblurl.Location = New System.Drawing.Point(8, 8)
        Me.lblurl.Name = "lblurl"
        Me.lblurl.Size = New System.Drawing.Size(200, 24)
        Me.lblurl.TabIndex = 1
        Me.lblurl.Text = "Enter URL"
        '
        'txturl1
        '
        Me.txturl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txturl1.Location = New System.Drawing.Point(8, 32)
        Me.txturl1.Name = "txturl1"
        Me.txturl1.Size = New System.Drawing.Size(360, 20)
        Me.txturl1.TabIndex = 0
        Me.txturl1.Text = ""
        '
        'btncancel
        '
        Me.btncancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btncancel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncancel.Location = New System.Drawing.Point(272, 80)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(80, 24)
        Me.btncancel.TabIndex = 2
        Me.btncancel.TabStop = False
        Me.btncancel.Text = "&Cancel"
        Me.ToolTip1.SetToolTip(Me.btncancel, "Click to Cancel")
        '
        'txtkeyword
        '
        Me.txtkeyword.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtkeyword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtkeyword.Location = New System.Drawing.Point(0, 32)
        Me.txtkeyword.Multiline = True
        Me.txtkeyword.Name = "txtkeyword"
        Me.txtkeyword.Size = New System.Drawing.Size(368, 184)
        Me.txtkeyword.TabIndex = 1001
        Me.txtkeyword.Text = ""
        Me.txtkeyword.Visible = False
        '
        'btnfinish
        '
        Me.btnfinish.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnfinish.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfinish.Location = New System.Drawing.Point(168, 256)
        Me.btnfinish.Name = "btnfinish"
        Me.btnfinish.Size = New System.Drawing.Size(88, 24)
        Me.btnfinish.TabIndex = 1002
        Me.btnfinish.Text = "&Finish"
        Me.ToolTip1.SetToolTip(Me.btnfinish, "Click to Finish")
        Me.btnfinish.Visible = False
        '
        'Button11
        '
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(272, 256)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(88, 24)
        Me.Button11.TabIndex = 1003
        Me.Button11.Text = "&Cancel"
        Me.ToolTip1.SetToolTip(Me.Button11, "Click to Cancel")
        Me.Button11.Visible = False
        '
        'rdcomma
        '
        Me.rdcomma.Checked = True
        Me.rdcomma.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdcomma.Location = New System.Drawing.Point(311, 8)
        Me.rdcomma.Name = "rdcomma"
        Me.rdcomma.Size = New System.Drawing.Size(72, 16)
        Me.rdcomma.TabIndex = 1004
        Me.rdcomma.TabStop = True
        Me.rdcomma.Text = "Comma"
        Me.ToolTip1.SetToolTip(Me.rdcomma, "Select Comma")
        Me.rdcomma.Visible = False
        '
        'Button1
        '
        Me.Button1.Enabled = False
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(384, 472)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(144, 28)
        Me.Button1.TabIndex = 57
        Me.Button1.Text = "Multiple Urls"
        Me.ToolTip1.SetToolTip(Me.Button1, "Click to add multiple Url's")
        '
        'pnlbrowse
        '
        Me.pnlbrowse.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlbrowse.Controls.Add(Me.BrowseOkButton)
        Me.pnlbrowse.Controls.Add(Me.TextBox4)
        Me.pnlbrowse.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlbrowse.Location = New System.Drawing.Point(88, 16)
        Me.pnlbrowse.Name = "pnlbrowse"
        Me.pnlbrowse.Size = New System.Drawing.Size(192, 104)
        Me.pnlbrowse.TabIndex = 56
        Me.pnlbrowse.TabStop = False
        Me.pnlbrowse.Text = "Default Sheet Name is:"
        Me.pnlbrowse.Visible = False
        '
        'BrowseOkButton
        '
        Me.BrowseOkButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BrowseOkButton.Location = New System.Drawing.Point(44, 55)
        Me.BrowseOkButton.Name = "btnbrowseok"
        Me.BrowseOkButton.Size = New System.Drawing.Size(88, 24)
        Me.BrowseOkButton.TabIndex = 5
        Me.BrowseOkButton.Text = "OK"
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(5, 27)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(164, 23)
        Me.TextBox4.TabIndex = 4
        Me.TextBox4.Text = ""
        '
        'btnexcel
        '
        Me.btnexcel.Enabled = False
        Me.btnexcel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnexcel.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnexcel.Location = New System.Drawing.Point(80, 476)
        Me.btnexcel.Name = "btnexcel"
        Me.btnexcel.Size = New System.Drawing.Size(216, 28)
        Me.btnexcel.TabIndex = 54
        Me.btnexcel.Text = "Import From Excel File"
        Me.ToolTip1.SetToolTip(Me.btnexcel, "Click to Import Excel File")
        '
        'pnlkeywd
        '
        Me.pnlkeywd.BackColor = System.Drawing.Color.Transparent
        Me.pnlkeywd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlkeywd.Controls.Add(Me.btnkeycancel)
        Me.pnlkeywd.Controls.Add(Me.btnkeyok)
        Me.pnlkeywd.Controls.Add(Me.Label1)
        Me.pnlkeywd.Controls.Add(Me.txtked)
        Me.pnlkeywd.Location = New System.Drawing.Point(592, 32)
        Me.pnlkeywd.Name = "pnlkeywd"
        Me.pnlkeywd.Size = New System.Drawing.Size(24, 8)
        Me.pnlkeywd.TabIndex = 50
        Me.pnlkeywd.Visible = False
        '
        'btnkeycancel
        '
        Me.btnkeycancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnkeycancel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnkeycancel.Location = New System.Drawing.Point(168, 46)
        Me.btnkeycancel.Name = "btnkeycancel"
        Me.btnkeycancel.Size = New System.Drawing.Size(63, 22)
        Me.btnkeycancel.TabIndex = 27
        Me.btnkeycancel.Text = "&Cancel"
        Me.ToolTip1.SetToolTip(Me.btnkeycancel, "Click to cancel")
        '
        'btnkeyok
        '
        Me.btnkeyok.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnkeyok.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnkeyok.Location = New System.Drawing.Point(96, 46)
        Me.btnkeyok.Name = "btnkeyok"
        Me.btnkeyok.Size = New System.Drawing.Size(63, 22)
        Me.btnkeyok.TabIndex = 26
        Me.btnkeyok.Text = "&OK"
        Me.ToolTip1.SetToolTip(Me.btnkeyok, "Click to Edit Keyword")
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Keyword: "
        '
        'txtked
        '
        Me.txtked.Location = New System.Drawing.Point(8, 23)
        Me.txtked.Name = "txtked"
        Me.txtked.Size = New System.Drawing.Size(224, 20)
        Me.txtked.TabIndex = 0
        Me.txtked.Text = ""
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.btnkeyremove)
        Me.GroupBox7.Controls.Add(Me.btneditkey)
        Me.GroupBox7.Controls.Add(Me.btnkeyadd)
        Me.GroupBox7.Location = New System.Drawing.Point(384, 426)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(288, 46)
        Me.GroupBox7.TabIndex = 52
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Keyword Options:"
        '
        'btnkeyremove
        '
        Me.btnkeyremove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnkeyremove.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnkeyremove.Location = New System.Drawing.Point(208, 14)
        Me.btnkeyremove.Name = "btnkeyremove"
        Me.btnkeyremove.Size = New System.Drawing.Size(72, 22)
        Me.btnkeyremove.TabIndex = 48
        Me.btnkeyremove.Text = "Remove"
        Me.ToolTip1.SetToolTip(Me.btnkeyremove, "Click to remove Keywords")
        '
        'btneditkey
        '
        Me.btneditkey.Enabled = False
        Me.btneditkey.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btneditkey.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btneditkey.Location = New System.Drawing.Point(128, 14)
        Me.btneditkey.Name = "btneditkey"
        Me.btneditkey.Size = New System.Drawing.Size(72, 22)
        Me.btneditkey.TabIndex = 47
        Me.btneditkey.Text = "Edit"
        Me.ToolTip1.SetToolTip(Me.btneditkey, "Click to edit Keywords")
        '
        'btnkeyadd
        '
        Me.btnkeyadd.Enabled = False
        Me.btnkeyadd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnkeyadd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnkeyadd.Location = New System.Drawing.Point(56, 14)
        Me.btnkeyadd.Name = "btnkeyadd"
        Me.btnkeyadd.Size = New System.Drawing.Size(64, 22)
        Me.btnkeyadd.TabIndex = 46
        Me.btnkeyadd.Text = "Add"
        Me.ToolTip1.SetToolTip(Me.btnkeyadd, "Click to add Keywords")
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.btnurlrem)
        Me.GroupBox6.Controls.Add(Me.btnurledit)
        Me.GroupBox6.Controls.Add(Me.btnurladd)
        Me.GroupBox6.Location = New System.Drawing.Point(18, 425)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(336, 48)
        Me.GroupBox6.TabIndex = 51
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Project Options:"
        '
        'btnurlrem
        '
        Me.btnurlrem.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnurlrem.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnurlrem.Location = New System.Drawing.Point(240, 16)
        Me.btnurlrem.Name = "btnurlrem"
        Me.btnurlrem.Size = New System.Drawing.Size(80, 22)
        Me.btnurlrem.TabIndex = 45
        Me.btnurlrem.Text = "Remove"
        Me.ToolTip1.SetToolTip(Me.btnurlrem, "Click to remove Url")
        '
        'btnurledit
        '
        Me.btnurledit.Enabled = False
        Me.btnurledit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub

#End Region

End Class
