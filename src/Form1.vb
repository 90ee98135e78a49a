Imports System
Imports System.Windows
Imports System.Data
Imports System.Web
Imports System.Web.Mail
Imports System.Data.OleDb
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Threading
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' WithEvents lets methods attach to these controls through Handles clauses. Renaming a field
    ''' means renaming it in every Handles clause as well. Assigning a different control to the
    ''' field moves those handlers onto the new control.
    ''' </summary>
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The digit suffixes on these MenuItem fields do not set menu order. An item's place comes
    ''' from its position, its Index, in the parent's MenuItems collection.
    ''' </summary>
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A ColumnHeader's position in its ListView's Columns collection, not its name, decides which
    ''' SubItem index it shows. Columns appear only while the owning ListView's View is Details.
    ''' </summary>
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Click runs for a mouse click, for PerformClick, and for Enter when this button is the form's
    ''' AcceptButton. A handler can therefore run without the user pressing this button.
    ''' </summary>
    Friend WithEvents MsnOnlyActionButton As System.Windows.Forms.Button
    Friend WithEvents MsnOnlySecondaryButton As System.Windows.Forms.Button
    ''' <summary>
    ''' A control's Visible getter returns False while any parent container is hidden, even if the
    ''' control itself was set Visible. Test the panel that is actually shown to the user.
    ''' </summary>
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents btndone As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents btnokauto As System.Windows.Forms.Button
    Friend WithEvents btncloxauto As System.Windows.Forms.Button
    Friend WithEvents MessageLabel As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lblrank As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    ''' <summary>
    ''' The same mnemonic rule for &amp; applies to this Label. Text with an ampersand needs
    ''' &amp;&amp; or UseMnemonic set to False.
    ''' </summary>
    Friend WithEvents GoogleMsnUrlLabel As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    ''' <summary>
    ''' RadioButtons exclude each other only within the same parent container. Moving one into or
    ''' out of a GroupBox or Panel changes which buttons it unchecks.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents pnlkeywd As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents lblkey As System.Windows.Forms.Label
    Friend WithEvents GoogleMsnPanel As System.Windows.Forms.Panel
    Friend WithEvents btnallkeys As System.Windows.Forms.Button
    Friend WithEvents btnkey As System.Windows.Forms.Button
    Friend WithEvents btnkeydel As System.Windows.Forms.Button
    Friend WithEvents lblrankM As System.Windows.Forms.Label
    Friend WithEvents btnallkeydel As System.Windows.Forms.Button
    ''' <summary>
    ''' SelectedIndex is -1 and SelectedItem is Nothing when nothing is chosen. With the DropDown
    ''' style, Text can also hold typed text that matches no item, and SelectedIndex then stays -1.
    ''' </summary>
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents btnchkauto As System.Windows.Forms.Button
    Friend WithEvents btnchkrnks As System.Windows.Forms.Button
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents CurrentUrlLabel2 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents lblkeyM As System.Windows.Forms.Label
    Friend WithEvents txtked As System.Windows.Forms.TextBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents lblMSRE As System.Windows.Forms.Label
    Friend WithEvents pnlMmrnkfund As System.Windows.Forms.Panel
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents YahooOnlyActionButton As System.Windows.Forms.Button
    Friend WithEvents YahooOnlySecondaryButton As System.Windows.Forms.Button
    ''' <summary>
    ''' A PictureBox does not dispose an Image it replaces. An image loaded with Image.FromFile
    ''' keeps its file locked until that Image is disposed.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblrankY As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label74 As System.Windows.Forms.Label
    ''' <summary>
    ''' VB names are case-insensitive, so a new field named Label2 or Label3 would collide with
    ''' label2 and label3. The same applies to ListBox1 and ListBox2 against listBox1 and listBox2.
    ''' </summary>
    Friend WithEvents label3 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents CurrentUrlLabel3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents lblkeyY As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents SearchEngineLabel As System.Windows.Forms.Label
    Friend WithEvents YahooOnlyPanel As System.Windows.Forms.Panel
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnok As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GoogleOnlyActionButton As System.Windows.Forms.Button
    Friend WithEvents GoogleOnlySecondaryButton As System.Windows.Forms.Button
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents lblrankG As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    ''' <summary>
    ''' Any &amp; in text assigned to this Label is read as a mnemonic marker while UseMnemonic is
    ''' True, which is the default. The &amp; itself is hidden and the next character is underlined,
    ''' so a literal ampersand must be written as &amp;&amp; or UseMnemonic turned off.
    ''' </summary>
    Friend WithEvents CurrentUrlLabel As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents lblkeyG As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents lblGSRE As System.Windows.Forms.Label
    Friend WithEvents pnlGgrnkfund As System.Windows.Forms.Panel
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents YahooMsnActionButton As System.Windows.Forms.Button
    Friend WithEvents YahooMsnSecondaryButton As System.Windows.Forms.Button
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents txturled As System.Windows.Forms.TextBox
    Friend WithEvents btncan As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' Removing items inside a forward loop over indexes shifts later items down, so every other
    ''' item is skipped. Loop backwards or collect the items first. SelectedIndex is -1 when nothing
    ''' is selected.
    ''' </summary>
    Friend WithEvents listBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents lblrankYM As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblym As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents lblkeyYM As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents lblymSRE As System.Windows.Forms.Label
    Friend WithEvents pnlYMrnkfund As System.Windows.Forms.Panel
    Friend WithEvents GoogleYahooUrlLabel As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GoogleYahooActionButton As System.Windows.Forms.Button
    Friend WithEvents GoogleYahooSecondaryButton As System.Windows.Forms.Button
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents lblrankGY As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents lblkeyGY As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GoogleYahooPanel As System.Windows.Forms.Panel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The selection rule for listBox1 applies here too. SelectedItem returns the stored object,
    ''' which is Nothing with no selection, so guard before reading its text.
    ''' </summary>
    Friend WithEvents ListBox5 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    ''' <summary>
    ''' CheckedChanged fires when code sets Checked as well as on user clicks. Handlers bound to it
    ''' also run when the form restores saved choices.
    ''' </summary>
    Friend WithEvents MsnCheck As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents AllEnginesPanel As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents pnlcheckrank As System.Windows.Forms.Panel
    Friend WithEvents BrowseCheckPanel2 As System.Windows.Forms.Panel
    Friend WithEvents btnhelpback As System.Windows.Forms.Button
    Friend WithEvents btnhelpnext As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents listBox2 As System.Windows.Forms.ListBox
    ''' <summary>
    ''' Controls refer to these images by index, through ImageIndex or ImageList lookups. Inserting
    ''' or removing an image shifts the index of every image after it.
    ''' </summary>
    Friend WithEvents imageList1 As System.Windows.Forms.ImageList
    Friend WithEvents pnladdproject As System.Windows.Forms.Panel
    Friend WithEvents YahooCheck As System.Windows.Forms.CheckBox
    Friend WithEvents btnhelpcancel As System.Windows.Forms.Button
    Friend WithEvents pnlurledit As System.Windows.Forms.Panel
    Friend WithEvents btnurladd As System.Windows.Forms.Button
    Friend WithEvents btnurledit As System.Windows.Forms.Button
    ''' <summary>
    ''' Setting Checked from code raises CheckedChanged just as YahooCheck and MsnCheck do. The
    ''' handler cannot tell a user click from a programmatic change.
    ''' </summary>
    Friend WithEvents chkgoogle As System.Windows.Forms.CheckBox
    Friend WithEvents txtpathDB As System.Windows.Forms.TextBox
    ''' <summary>
    ''' After Cancel, FileName keeps whatever value it held before. Read it only when ShowDialog
    ''' returns DialogResult.OK.
    ''' </summary>
    Friend WithEvents OpenFileDialog3 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents pnlDB As System.Windows.Forms.Panel
    Friend WithEvents pnlNone As System.Windows.Forms.Panel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents DatabasePathTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents btnurlrem As System.Windows.Forms.Button
    ''' <summary>
    ''' Checking a RadioButton raises CheckedChanged on the button being checked and on the one
    ''' being unchecked. A shared handler should test Checked before acting.
    ''' </summary>
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A MainMenu is displayed only once it is assigned to the form's Menu property. Its MenuItems
    ''' collection sets the top-level order.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents pnlviewproject As System.Windows.Forms.Panel
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents btnfinish As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents txturls As System.Windows.Forms.TextBox
    ''' <summary>
    ''' SetError with an empty string removes the icon for that control. A message stays visible
    ''' until code clears it in this way.
    ''' </summary>
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents btnccl As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' The same container rule as for the GroupBoxes decides which of these radio buttons exclude
    ''' each other. Their names do not group them.
    ''' </summary>
    Friend WithEvents rbcomma As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents rbbreak As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents KeyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents NextButton As System.Windows.Forms.Button
    Friend WithEvents pnladdurl As System.Windows.Forms.Panel
    Friend WithEvents btnkeyok As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents btnkeycancel As System.Windows.Forms.Button
    Friend WithEvents btnkeyadd As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents btneditkey As System.Windows.Forms.Button
    Friend WithEvents btnkeyremove As System.Windows.Forms.Button
    Friend WithEvents txtkeyword As System.Windows.Forms.TextBox
    Friend WithEvents btncancel As System.Windows.Forms.Button
    Friend WithEvents txturl1 As System.Windows.Forms.TextBox
    Friend WithEvents lblurl As System.Windows.Forms.Label
    Friend WithEvents btnurl As System.Windows.Forms.Button
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents btnchkgo As System.Windows.Forms.Button
    Friend WithEvents btnchkclox As System.Windows.Forms.Button
    Friend WithEvents Label29 As System.Windows.Forms.Label
    ''' <summary>
    ''' Like the file dialogs, SelectedPath keeps its previous value when the user cancels. Check
    ''' that ShowDialog returned DialogResult.OK first.
    ''' </summary>
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents btnbrowse As System.Windows.Forms.Button
    Friend WithEvents btnckrank As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' SelectedItems is empty when nothing is selected, and indexing it with 0 then throws. Check
    ''' Count first. Subitem values line up with the column order in Columns.
    ''' </summary>
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents pnlautostart As System.Windows.Forms.Panel
    Friend WithEvents btnexit As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents lbltit As System.Windows.Forms.Label
    Friend WithEvents pnlhelp As System.Windows.Forms.Panel
    Friend WithEvents btneditpro As System.Windows.Forms.Button
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents AddProjectButton As System.Windows.Forms.Button
    Friend WithEvents ButtonViewProject As System.Windows.Forms.Button
    Friend WithEvents btnhelp As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button18 As System.Windows.Forms.Button
    ''' <summary>
    ''' The same selection and column-order rules as ListView3 apply here. Items added before the
    ''' columns still index their SubItems by position.
    ''' </summary>
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents pnlmultiple As System.Windows.Forms.Panel
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblkey1 As System.Windows.Forms.Label
    Friend WithEvents lblyrank As System.Windows.Forms.Label
    Friend WithEvents BrowseCheckPanel As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents rdcomma As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents LogoPathBox As System.Windows.Forms.TextBox
    Friend WithEvents rdlbreak As System.Windows.Forms.RadioButton
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    ''' <summary>
    ''' The same Cancel rule applies as for OpenFileDialog3. Filter and InitialDirectory persist
    ''' between uses of this one instance.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents btnchkcloxe As System.Windows.Forms.Button
    Friend WithEvents btnexcel As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents pnlbrowse As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents GoogleMsnSecondaryButton As System.Windows.Forms.Button
    Friend WithEvents GoogleMsnActionButton As System.Windows.Forms.Button
    Friend WithEvents AllEnginesSecondaryButton As System.Windows.Forms.Button
    Friend WithEvents AllEnginesActionButton As System.Windows.Forms.Button
    ''' <summary>
    ''' One ToolTip serves many controls. Each control's text is set separately with SetToolTip, and
    ''' passing an empty string removes it.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents BrowseOkButton As System.Windows.Forms.Button
    ''' <summary>
    ''' Like the other control fields, this one stays Nothing until InitializeComponent assigns it.
    ''' Code that runs before that call cannot use it.
    ''' </summary>
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
#End Region

    ''' <summary>
    ''' Conn and con are distinct fields and can hold different connections. Check which one a
    ''' command's Connection refers to before opening or closing it. A class-level Dim is Private to
    ''' Form1.
    ''' </summary>
    Dim Conn As OleDb.OleDbConnection
    ''' <summary>
    ''' Parameters added to this command stay in its collection until cleared. Because OleDb binds
    ''' them by position, leftover ones would shift onto the placeholders of the next CommandText.
    ''' </summary>
    Dim cmd As OleDb.OleDbCommand
    ''' <summary>
    ''' OleDb uses positional ? placeholders, so parameters must be added in the same order the
    ''' placeholders appear in the SQL text. Executing a command whose Connection is unset or closed
    ''' throws InvalidOperationException.
    ''' </summary>
    Dim _yahooCommand As OleDb.OleDbCommand
    ''' <summary>
    ''' Fill opens the SelectCommand's connection when it is closed and closes it again afterwards.
    ''' An already open connection is left open.
    ''' </summary>
    Dim _dataAdapter As OleDb.OleDbDataAdapter
    ''' <summary>
    ''' _dataSet, viewds and VDS are separate DataSet fields. Filling into an existing table appends
    ''' rows, or merges them by primary key if the table has one, unless the table is cleared first.
    ''' </summary>
    Dim _dataSet As DataSet
    ''' <summary>
    ''' New creates this connection with no ConnectionString. Open throws InvalidOperationException
    ''' until a connection string is assigned.
    ''' </summary>
    Dim con As OleDb.OleDbConnection
    Dim PREIMG As String
    ''' <summary>
    ''' New creates this DataSet empty. Tables(0) throws IndexOutOfRangeException until a Fill or an
    ''' Add creates a table.
    ''' </summary>
    Dim viewds As DataSet
    ''' <summary>
    ''' With the default Option Compare Binary, comparing this string with = is case-sensitive. A
    ''' mode string that differs only in letter case will not match.
    ''' </summary>
    Dim KeywordPanelMode As String
    Dim COMPARE_URL As String
    Dim COMPARE_KEY As String
    ''' <summary>
    ''' A Thread object runs only once, and calling Start on one that has already started throws
    ''' ThreadStateException. Every new run therefore needs a fresh Thread assigned to this field.
    ''' Code running on it must not touch controls directly, since Windows Forms controls belong to
    ''' the thread that created them, so use Invoke or BeginInvoke.
    ''' </summary>
    Dim gmthread As System.Threading.Thread
    Dim gythread As System.Threading.Thread
    Dim gymthread As System.Threading.Thread
    ''' <summary>
    ''' String fields declared here start as Nothing until assigned. VB's &amp; operator and =
    ''' comparison treat Nothing as an empty string, but calling a member such as Length or Trim on
    ''' it throws NullReferenceException.
    ''' </summary>
    Dim _startTime As String
    Dim ExportOption As String
    Dim Trial_str As String
    Dim GOOGLEDIFF1 As String
    Dim MSNDIFF1 As String
    Dim _yahooDiff As String
    ''' <summary>
    ''' Integer fields start at 0 and keep their value between calls and runs, so they are not reset
    ''' unless code assigns them.
    ''' </summary>
    Dim _autoStartIndex As Integer
    ''' <summary>
    ''' New does not assign VDS, unlike _dataSet and viewds, so it stays Nothing. Reading VDS.Tables
    ''' before some code assigns a DataSet throws NullReferenceException.
    ''' </summary>
    Dim VDS As DataSet
    Dim kk As Integer
    ''' <summary>
    ''' VB checks integer overflow by default. Incrementing past Integer.MaxValue, 2,147,483,647,
    ''' throws OverflowException unless the project removes integer checks.
    ''' </summary>
    Dim RunCounter As Integer
    Dim GOOGLECOMMENT As String
    Dim MSNCOMMENT As String
    Dim YAHOOCOMMENT As String
    Dim KEYCOMMENT As String
    ''' <summary>
    ''' The same overflow check applies to sums kept in this Integer. Adding 1 to 2,147,483,647
    ''' throws instead of wrapping to a negative number.
    ''' </summary>
    Dim KEYTOTALCOMMENT As Integer
    Dim fname As String
    ''' <summary>
    ''' The single-start and cross-thread rules above apply to these four thread fields too.
    ''' </summary>
    Dim ymthread As System.Threading.Thread
    Dim Ggthread As System.Threading.Thread
    Dim Yythread As System.Threading.Thread
    Dim Mmthread As System.Threading.Thread
    Dim iconstring As String

    ''' <summary>
    ''' The data-access objects are created only after InitializeComponent returns. A Handles-bound
    ''' event raised while the designer sets properties, such as Checked or SelectedIndex, runs
    ''' while Conn, cmd and the DataSets are still Nothing.
    ''' </summary>
    Public Sub New()
        ' A VB constructor must call the base constructor as its first statement. The Form is
        ' therefore fully constructed before any control is created.
        MyBase.New()
        InitializeComponent()
        ' Conn gets no ConnectionString here. Like con, it cannot be opened until one is set, and
        ' the two objects are separate even though both start the same way.
        Conn = New OleDb.OleDbConnection
        ' cmd has no Connection or CommandText yet. Both must be assigned before ExecuteReader,
        ' ExecuteNonQuery or ExecuteScalar.
        cmd = New OleDb.OleDbCommand
        _yahooCommand = New OleDb.OleDbCommand
        ' The adapter has no SelectCommand yet. Fill throws InvalidOperationException until one
        ' with a Connection is assigned.
        _dataAdapter = New OleDb.OleDbDataAdapter
        ' The DataSet starts with no tables. Fill(_dataSet, name) creates the named table on first
        ' use and adds to it on later calls.
        _dataSet = New DataSet
        viewds = New DataSet
        ' con is created after Conn but shares nothing with it. Setting the connection string on
        ' one leaves the other unconfigured.
        con = New OleDb.OleDbConnection
    End Sub
End Class
