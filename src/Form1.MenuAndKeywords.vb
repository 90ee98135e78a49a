' Provides the menu-driven main window for a URL and keyword ranking tool backed by an Access
' database. Loading opens the shared OleDb connection and seeds the logo path; each menu button
' resizes the form, hides the other panels, shows its own panel and locks the menu. URL and
' keyword pairs live in RankingTable and can be imported from an Excel sheet, listed, added,
' edited or deleted. Deleting a keyword also removes its rows from the Google, YAHOO and MSN
' tables. Every query reuses the shared cmd, _dataAdapter and dataset fields, so each routine sets
' the command text, and usually the connection, before running it.
Imports System.Data.OleDb
Imports Microsoft.Win32


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Startup, Excel import and report logo "

    ''' <summary>
    ''' Reads a fixed registry value under LocalMachine to set Trial_Bool, sets the small menu
    ''' layout, then opens Conn on Ranking.mdb in DBPATH. Conn has to be open before LOADIMAGE runs,
    ''' because LOADIMAGE queries it at once.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim regkey As RegistryKey
        Dim temp As String
        ' Expects SOFTWARE\Microsoft\RenvaTro to exist, since each OpenSubKey result is used
        ' directly by the next call.
        regkey = Registry.LocalMachine.OpenSubKey("SOFTWARE", True)
        regkey = regkey.OpenSubKey("Microsoft", True)
        regkey = regkey.OpenSubKey("RenvaTro")
        temp = regkey.GetValue("FirstDate")
        ' Trial_Bool is True only on an exact match; a missing value comes back as Nothing, which
        ' compares unequal and gives False.
        If temp = "D4E5F6" Then
            Trial_Bool = True
        Else
            Trial_Bool = False
        End If
        Me.Location = New Point(400, 190)
        Me.Size = New Size(224, 445)
        Panel2.Visible = True
        Me.ControlBox = True
        Conn.ConnectionString = "Provider=Microsoft.Jet.OleDB.4.0; Data Source=" + DBPATH + "\Ranking.mdb"
        ' Closing first means the Open below never runs on a connection that is already open.
        If Conn.State = ConnectionState.Open Then
            Conn.Close()
        End If
        Conn.Open()
        LOADIMAGE()


    End Sub
    'Insert into the table from excel sheet
    Private Sub GETEXCEL()
        Dim mydb As DataSet
        Dim i, s As Integer
        Dim strurl, strkeyword As String
        Dim strsheet As String
        strsheet = TextBox4.Text.Trim
        con.ConnectionString = "Provider=Microsoft.Jet.OleDB.4.0;Data Source= '" + fname.Trim + "';Extended Properties=Excel 8.0"
        If con.State = ConnectionState.Open Then con.Close()
        con.Open()
        ' cmd is shared, so it is pointed at the workbook connection con here and switched back to
        ' Conn for each insert below.
        cmd.Dispose()
        cmd.Connection = con
        ' The Jet Excel provider names a worksheet table with a trailing $ in brackets, so Sheet1
        ' becomes [Sheet1$]. Dropping ] keeps the name from closing the bracket early.
        cmd.CommandText = "select * from [" + strsheet.Replace("]", "") + "$]"
        _dataAdapter.SelectCommand = cmd
        mydb = New DataSet
        _dataAdapter.Fill(mydb)
        ' Loops column by column, then row by row, so all keywords under one header are inserted
        ' before the next URL.
        For i = 0 To mydb.Tables(0).Columns.Count - 1
            For s = 0 To mydb.Tables(0).Rows.Count - 1
                If Not IsDBNull(mydb.Tables(0).Rows(s)(i)) Then
                    strurl = mydb.Tables(0).Columns(i).ToString
                    ' A secure address is stored as its http form.
                    If strurl.StartsWith("https://") Then strurl = strurl.Substring(8)
                    If Not strurl.StartsWith("http://") Then strurl = "http://" + strurl
                    ' The Jet Excel provider reports a period in a column header as #, so this
                    ' puts the dots back.
                    strurl = strurl.Replace("#", ".")
                    strurl = EscapeQuotes(strurl)
                    ' URLs are stored lower-cased, so headers that differ only in case map to one
                    ' URL.
                    strurl = strurl.ToLower
                    strkeyword = mydb.Tables(0).Rows(s)(i).ToString
                    strkeyword = EscapeQuotes(strkeyword)
                    cmd.Dispose()
                    cmd.Connection = Conn
                    cmd.CommandText = "insert into RankingTable values('" & strurl & "','" & strkeyword & "')"
                    ' A failed insert shows its message, and the loop goes on with the next cell.
                    Try
                        cmd.ExecuteNonQuery()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                End If
            Next
        Next
        ' This message appears after the loop even if some inserts failed above.
        MessageBox.Show("Inserted")
        con.Close()
        LoadData()
    End Sub
    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a '...' SQL literal, for example
    ''' O'Neil becomes O''Neil. Nothing is returned unchanged.
    ''' </summary>
    Private Function EscapeQuotes(ByVal SS As String) As String
        If SS Is Nothing Then Return SS
        SS = SS.Replace("'", "''")
        Return SS
    End Function
    'check the image path in the database
    'if not avaliable means insert the exe stored path of image
    Private Sub LOADIMAGE()
        Dim pic As String
        pic = DBPATH + "\check.jpg"
        PREIMG = pic
        cmd.Dispose()
        cmd.Connection = Conn
        cmd.CommandText = "select logopath from Logo"
        ' ExecuteScalar returns the first column of the first Logo row. The text 1 marks that no
        ' image path has been stored yet.
        Dim logopath As String = cmd.ExecuteScalar
        If logopath = "1" Then
            cmd.Dispose()
            cmd.Connection = Conn
            ' The update has no WHERE clause, so it writes the path into every Logo row. PREIMG
            ' was already set above, whether or not this update runs.
            cmd.CommandText = "update Logo set Logopath='" & EscapeQuotes(pic.Trim) & "'"
            cmd.ExecuteNonQuery()
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Locks the menu while a feature panel is open; EnableMenuButtons sets the same six buttons
    ''' back.
    ''' </summary>
    Private Sub DisableMenuButtons()
        AddProjectButton.Enabled = False
        btneditpro.Enabled = False
        ButtonViewProject.Enabled = False
        btnckrank.Enabled = False
        btnhelp.Enabled = False
        btnexit.Enabled = False
    End Sub
    Private Sub EnableMenuButtons()
        AddProjectButton.Enabled = True
        btneditpro.Enabled = True
        ButtonViewProject.Enabled = True
        btnckrank.Enabled = True
        btnhelp.Enabled = True
        btnexit.Enabled = True
    End Sub
    ''' <summary>
    ''' Hides every feature panel so that only the panel a caller shows next is visible. Panel2 is
    ''' not hidden here; callers hide it themselves.
    ''' </summary>
    Private Sub VISIBLEFALSE()

        pnlviewproject.Hide()
        pnladdproject.Hide()
        pnlhelp.Hide()
        pnlautostart.Hide()
        pnlcheckrank.Hide()
        Panel7.Hide()
    End Sub


#Region "View Project Starts"
    'This region holds all the viewproject operations....
    Private Sub btnviewpro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonViewProject.Click
        ' Enlarges the form to fit the project list, then fills ListView1 with the distinct URLs.
        Me.Location = New Point(200, 200)
        Me.Size = New Size(656, 425)
        VISIBLEFALSE()
        DisableMenuButtons()
        pnlviewproject.Location = New Point(0, 0)
        pnlviewproject.Size = New Size(656, 425)
        Panel2.Visible = False
        pnlviewproject.Visible = True
        pnlviewproject.Show()
        ListView1.Items.Clear()
        VIEWPROJECT()
    End Sub
#End Region

#Region "Add Project Starts"
    'Handles buttonclick events of AddProject
    Private Sub btnaddpro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddProjectButton.Click
        ' Shares pnladdproject with the edit button, but enables the opposite buttons: add,
        ' keyword add, Button1 and Excel import are on, and the two edit buttons are off.
        Me.Location = New Point(200, 100)
        Me.Size = New Size(690, 580)
        VISIBLEFALSE()
        DisableMenuButtons()
        pnladdproject.Location = New Point(0, 0)
        pnladdproject.Size = New Size(680, 570)
        pnladdproject.Visible = True
        pnladdproject.Show()
        btnurladd.Enabled = True
        btnkeyadd.Enabled = True
        Button1.Enabled = True
        btnexcel.Enabled = True
        btnurledit.Enabled = False
        btneditkey.Enabled = False
        Panel2.Visible = False
        pnlmultiple.Visible = False
        listBox1.Items.Clear()
        LoadData()
    End Sub
#End Region

#Region "Edit Project Starts"
    ''' <summary>
    ''' Same panel as Add Project with the button states reversed, so only the URL and keyword edit
    ''' buttons respond.
    ''' </summary>
    Private Sub btneditpro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btneditpro.Click
        Me.Location = New Point(200, 100)
        Me.Size = New Size(690, 580)
        VISIBLEFALSE()
        DisableMenuButtons()
        pnladdproject.Location = New Point(0, 0)
        pnladdproject.Size = New Size(680, 570)
        pnladdproject.Visible = True
        pnladdproject.Show()
        Panel2.Visible = False
        btnurladd.Enabled = False
        btnkeyadd.Enabled = False
        Button1.Enabled = False
        btnurledit.Enabled = True
        btnexcel.Enabled = False
        btneditkey.Enabled = True
        listBox1.Items.Clear()
        LoadData()
    End Sub
#End Region

#Region "Help Starts"
    Private Sub btnhelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnhelp.Click
        ' Looks for the help file in the same DBPATH folder as the database.
        ShellOpen(DBPATH + "\prac.chm")
    End Sub
#End Region

#Region "Exit button functionality"
    ''' <summary>
    ''' Only Yes reaches End, which stops the process at once without closing the form normally.
    ''' </summary>
    Private Sub btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexit.Click
        Dim confirmexit As MsgBoxResult
        confirmexit = MsgBox("Do you want to Exit?", MsgBoxStyle.YesNo, "SEO Scores")
        If (confirmexit = vbNo) Then
            Exit Sub
        Else
            End
        End If
    End Sub
#End Region

#Region "Autostart Disabled"
    Private Sub btnautostart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        VISIBLEFALSE()
        pnlautostart.Location = New Point(216, 8)
        pnlautostart.Size = New Size(680, 576)
        pnlautostart.Visible = True
        pnlautostart.Show()
    End Sub
#End Region

#Region "Check Ranking Starts"
    ''' <summary>
    ''' Opens the ranking panel with only Google ticked, shows the stored logo path in LogoPathBox,
    ''' and fills the URL combo box.
    ''' </summary>
    Private Sub btnckrank_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnckrank.Click
        Me.Location = New Point(150, 80)
        Me.Size = New Size(690, 620)
        chkgoogle.Checked = True
        YahooCheck.Checked = False
        MsnCheck.Checked = False
        ListBox4.Items.Clear()
        ListBox5.Items.Clear()
        DisableMenuButtons()
        cmd.Dispose()
        cmd.Connection = Conn
        cmd.CommandText = "select logopath from logo"
        ' Reads the Logo table again, so LogoPathBox shows the path LOADIMAGE may have written at
        ' startup.
        LogoPathBox.Text = cmd.ExecuteScalar
        AddProjectButton.Enabled = False
        btneditpro.Enabled = False
        ButtonViewProject.Enabled = False
        btnckrank.Enabled = False
        btnhelp.Enabled = False
        btnexit.Enabled = False
        pnlcheckrank.Show()
        ' VISIBLEFALSE hides pnlcheckrank as well, so the panel is shown again below; only the
        ' last Show keeps it on screen.
        VISIBLEFALSE()
        Panel2.Visible = False
        pnlcheckrank.Location = New Point(0, 0)
        pnlcheckrank.Size = New Size(690, 600)
        pnlcheckrank.Visible = True
        pnlcheckrank.Show()
        chkgoogle.Checked = True
        LOADURLCHK()
    End Sub
    'Fills the URLs in the combobox.

    Private Sub LOADURLCHK()

        ' Picks the first URL when there is one.
        LOAD_URL()
        If ComboBox1.Items.Count > 0 Then
            ComboBox1.SelectedIndex = 0
        End If
        ' Requires ComboBox2 to hold at least ten items, since index 9 is set whether or not any
        ' URLs were loaded.
        ComboBox2.SelectedIndex = 9

    End Sub

    ''' <summary>
    ''' Reset drops the tables from earlier fills, so Tables(0) holds only this query's distinct
    ''' URLs. cmd is not disposed here; its text and connection are simply replaced.
    ''' </summary>
    Public Sub LOAD_URL()

        _dataSet.Reset()
        cmd.CommandText = "Select distinct(Url) from RankingTable"
        cmd.Connection = Conn
        _dataAdapter.SelectCommand = cmd
        _dataAdapter.Fill(_dataSet)
        ComboBox1.Items.Clear()
        Dim k As Integer
        For k = 0 To _dataSet.Tables(0).Rows.Count - 1
            ComboBox1.Items.Add(_dataSet.Tables(0).Rows(k).Item(0))
        Next

    End Sub
    'to choose the directory for generate report

    'Button click function for Browse button
    Private Sub btnbrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbrowse.Click
        ErrorProvider1.SetError(Me.TextBox3, "")
        ' The dialog result is not checked: SelectedPath is empty only if no folder was ever
        ' chosen, so cancelling after an earlier choice applies that folder again.
        FolderBrowserDialog1.ShowDialog()
        If FolderBrowserDialog1.SelectedPath = "" Then
            TextBox3.Text = ""
            Exit Sub
        Else
            TextBox3.Text = FolderBrowserDialog1.SelectedPath
            REPPATH = TextBox3.Text
            Exit Sub
        End If
    End Sub

    'choose the format that you have to create report
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, RadioButton5.CheckedChanged
        ' Each handler serves a pair of radio buttons and sets REPFORMAT to one of HTML, WORD or
        ' EXCEL.
        REPFORMAT = "HTML"
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged, RadioButton8.CheckedChanged
        REPFORMAT = "WORD"
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged, RadioButton7.CheckedChanged
        REPFORMAT = "EXCEL"
    End Sub

    Private Sub btnchkclox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnchkclox.Click
        Me.BrowseCheckPanel2.Visible = False
    End Sub

#End Region

    'view project listing
    Private Sub VIEWPROJECT()
        ' Clear and Reset leave viewds with just this query's table, and the list stays empty when
        ' there are no URLs.
        ListView1.Items.Clear()
        cmd.Dispose()
        cmd.Connection = Conn
        cmd.CommandText = "Select distinct(Url) from RankingTable"
        viewds.Clear()
        viewds.Reset()
        _dataAdapter.SelectCommand = cmd
        _dataAdapter.Fill(viewds)
        If viewds.Tables(0).Rows.Count = 0 Then Exit Sub
        Dim i As Integer = 0
        For i = 0 To viewds.Tables(0).Rows.Count - 1
            ListView1.Items.Add(Trim(viewds.Tables(0).Rows(i).Item(0)))
        Next

    End Sub
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ListView2.Items.Clear()
        viewds.Reset()
        Dim i As Integer
        Dim strurl As String
        strurl = ListView1.FocusedItem.Text
        strurl = strurl.Replace("ListViewItem: {", "")
        strurl = Trim(strurl.Replace("}", ""))
        cmd.Dispose()
        cmd.Connection = Conn
        ' Shows the keywords of the focused URL in ListView2, reusing viewds after Reset.
        cmd.CommandText = "Select keyword from RankingTable where Url='" + EscapeQuotes(strurl) + "'"
        _dataAdapter.SelectCommand = cmd
        _dataAdapter.Fill(viewds)
        If viewds.Tables(0).Rows.Count = 0 Then Exit Sub
        For i = 0 To viewds.Tables(0).Rows.Count - 1
            ListView2.Items.Add(viewds.Tables(0).Rows(i).Item(0))
        Next
    End Sub
#Region "Create Project Starts"

    Private Sub btnkeyadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkeyadd.Click
        ' In VB an empty selection (Nothing) compares equal to an empty string, so having no URL
        ' selected shows the prompt.
        If listBox1.Items.Count = 0 Then Exit Sub
        If listBox1.SelectedItem = "" Then
            MsgBox("Please select a URL", MsgBoxStyle.Information, "SEO Scores")
        Else
            ' EDITKEY reads KeywordPanelMode: "add" inserts, any other value edits.
            KeywordPanelMode = "add"
            txtked.Text = ""
            pnlkeywd.Show()
            pnlkeywd.Size = New Size(240, 73)
            pnlkeywd.Location = New Point(158, 216)
            pnlkeywd.Visible = True
            txtked.Focus()
        End If
    End Sub
    'Add keyword... 
    'adds keyword to specified URL$
    Private Sub AddKeyword()
        Dim url, kw As String
        Dim count As Integer
        url = listBox1.SelectedItem
        kw = Trim(txtked.Text)
        kw = EscapeQuotes(kw)
        ' kw is trimmed and quote-escaped before the duplicate test, so shoes with extra spaces
        ' counts as a duplicate of shoes.
        cmd.CommandText = "Select count(*) from RankingTable where Url='" + EscapeQuotes(url) + "' and Keyword='" + kw + "'"
        count = cmd.ExecuteScalar
        If count <> 0 Then
            MsgBox("This Keyword Already Exists", MsgBoxStyle.Information, "SEO Scores")
            Exit Sub
        Else
            If txtked.Text = "" Then
                MsgBox("Cannot edit a blank keyword ", MsgBoxStyle.Information, "SEO Scores")
                Exit Sub
            Else
                cmd.CommandText = "Insert into RankingTable Values('" + EscapeQuotes(url) + "','" + kw + "')"
                cmd.ExecuteNonQuery()
                listBox2.Items.Clear()
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' Renames the keyword selected in listBox2 to the typed text for the selected URL. For
    ''' example, editing shoes to boots is rejected when boots already exists for that URL. Saving
    ''' shoes unchanged passes, and the update then rewrites the same value.
    ''' </summary>
    Private Sub UpdateKeyword()
        Dim count As Integer
        Dim url, kw, kwd2 As String
        url = listBox1.SelectedItem
        kwd2 = listBox2.SelectedItem
        kw = Trim(txtked.Text)
        kw = EscapeQuotes(kw)
        cmd.CommandText = "Select count(*) from RankingTable where Url='" + EscapeQuotes(url) + "' and Keyword='" + kw + "'"
        count = cmd.ExecuteScalar
        If count <> 0 Then
            ' A match is allowed when the text equals the keyword being edited, so saving it
            ' unchanged is not rejected. kw has its quotes doubled, so it is compared with the
            ' keyword quoted the same way.
            If kw = EscapeQuotes(COMPARE_KEY) Then
            Else
                MsgBox("This Keyword already exists with this Url.", MsgBoxStyle.Information, "SEO Scores")
                Exit Sub
            End If
        End If
        If txtked.Text = "" Then
            MsgBox("Can not add a blank keyword", MsgBoxStyle.Information, "SEO Scores")
            Exit Sub
        End If
        ' The WHERE clause uses the original selected keyword kwd2, so only that one pair is
        ' renamed.
        cmd.CommandText = "update RankingTable set Keyword='" + kw + "' where Url='" + EscapeQuotes(url) + "' and Keyword='" + EscapeQuotes(kwd2) + "'"
        cmd.ExecuteNonQuery()
        listBox2.Items.Clear()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Fills listBox2 with the keywords of the chosen URL. Like AddKeyword, it uses cmd with
    ''' whatever connection cmd already has.
    ''' </summary>
    Private Sub listBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listBox1.SelectedIndexChanged
        Dim strurl As String
        strurl = listBox1.SelectedItem
        Dim i As Integer
        Dim mydb As New DataSet
        cmd.CommandText = "Select Keyword from RankingTable where Url='" + EscapeQuotes(strurl) + "'"
        _dataAdapter.SelectCommand = cmd
        mydb.Reset()
        _dataAdapter.Fill(mydb)
        ' Cleared before the empty test, so a URL with no keywords shows none.
        listBox2.Items.Clear()
        If mydb.Tables(0).Rows.Count = 0 Then Exit Sub
        For i = 0 To mydb.Tables(0).Rows.Count - 1
            listBox2.Items.Add(mydb.Tables(0).Rows(i).Item(0))
        Next
    End Sub

    'creates the new keyword or edits the existing keyword..
    Private Sub EDITKEY()
        ' KeywordPanelMode is set by whichever button opened the panel: add from btnkeyadd and ed
        ' from btneditkey.
        If KeywordPanelMode = "add" Then
            AddKeyword()
        Else
            UpdateKeyword()
        End If
        Dim strurl As String
        strurl = listBox1.SelectedItem
        Dim i As Integer
        Dim mydb As New DataSet

        ' Reloads the keywords because AddKeyword and UpdateKeyword clear listBox2 after a
        ' successful change.
        cmd.CommandText = "Select Keyword from RankingTable where Url='" + EscapeQuotes(strurl) + "'"
        _dataAdapter.SelectCommand = cmd
        mydb.Reset()
        _dataAdapter.Fill(mydb)
        ' When the URL has no keywords this returns before the Hide below, so the panel stays
        ' open. Otherwise it closes, even after a rejected add or edit.
        If mydb.Tables(0).Rows.Count = 0 Then Exit Sub
        listBox2.Items.Clear()
        For i = 0 To mydb.Tables(0).Rows.Count - 1
            listBox2.Items.Add(mydb.Tables(0).Rows(i).Item(0))
        Next
        pnlkeywd.Hide()
    End Sub
    Private Sub btnkeyok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkeyok.Click
        EDITKEY()
    End Sub
    Private Sub btnkeycancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkeycancel.Click
        pnlkeywd.Hide()
    End Sub

    Private Sub btneditkey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btneditkey.Click
        If listBox2.Items.Count = 0 Then Exit Sub
        ' Having no keyword selected reads as an empty string, so the prompt appears.
        If listBox2.SelectedItem = "" Then
            MsgBox("First Select Keyword to Modify", MsgBoxStyle.Information, "SEO Scores")
        Else
            ' Any value other than add sends EDITKEY down the update path.
            KeywordPanelMode = "ed"
            pnlkeywd.Show()
            pnlkeywd.Size = New Size(240, 73)
            ' Shown further right than in add mode, and prefilled with the selected keyword.
            pnlkeywd.Location = New Point(208, 216)
            txtked.Text = listBox2.SelectedItem
            ' Keeps the original text for UpdateKeyword's unchanged-keyword test.
            COMPARE_KEY = txtked.Text
            txtked.Focus()
        End If
    End Sub

    Private Sub btnkeyremove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkeyremove.Click
        If listBox2.Items.Count = 0 Then Exit Sub
        If listBox2.SelectedItem = "" Then
            MsgBox("First Select Keyword to Delete", MsgBoxStyle.Information, "SEO Scores")
        Else
            Dim i As Integer
            Dim delkwds As MsgBoxResult
            delkwds = MsgBox("Do you want to Delete :" & listBox2.SelectedItem, MsgBoxStyle.YesNoCancel, "SEO Scores")
            ' Only Yes goes on to delete; No and Cancel both leave everything unchanged.
            If delkwds = vbCancel Or delkwds = vbNo Then Exit Sub
            ' Deletes every selected keyword, although the prompt names only the first one. Each
            ' is removed for the current URL from RankingTable and from the Google, YAHOO and MSN
            ' tables.
            For i = 0 To listBox2.Items.Count - 1
                If listBox2.GetSelected(i) Then
                    cmd.Dispose()
                    cmd.Connection = Conn
                    cmd.CommandText = "Delete from RankingTable where Url='" & EscapeQuotes(listBox1.SelectedItem) & "' and Keyword='" & EscapeQuotes(listBox2.Items(i)) & "'"
                    cmd.ExecuteNonQuery()
                    cmd.Dispose()
                    cmd.Connection = Conn
                    cmd.CommandText = "Delete from Google where Url='" & EscapeQuotes(listBox1.SelectedItem) & "' and Keyword='" & EscapeQuotes(listBox2.Items(i)) & "'"
                    cmd.ExecuteNonQuery()
                    cmd.Dispose()
                    cmd.Connection = Conn
                    cmd.CommandText = "Delete from YAHOO where Url='" & EscapeQuotes(listBox1.SelectedItem) & "' and Keyword='" & EscapeQuotes(listBox2.Items(i)) & "'"
                    cmd.ExecuteNonQuery()
                    cmd.Dispose()
                    cmd.Connection = Conn
                    cmd.CommandText = "Delete from MSN where Url='" & EscapeQuotes(listBox1.SelectedItem) & "' and Keyword='" & EscapeQuotes(listBox2.Items(i)) & "'"
                    cmd.ExecuteNonQuery()
                End If
            Next
            ' The list is cleared only after the loop, so the indexes read by GetSelected stay
            ' valid while deleting. The direct handler call then reloads what is left.
            listBox2.Items.Clear()
            listBox1_SelectedIndexChanged(sender, e)
        End If
    End Sub
#End Region


#Region "Url Creating"
    ''' <summary>
    ''' Puts pnladdurl into URL-entry mode: the URL label, box and buttons are shown, and the
    ''' keyword box, finish button and separator options are hidden. BringToFront keeps the panel
    ''' above the list boxes.
    ''' </summary>
    Private Sub btnurladd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnurladd.Click
        pnladdurl.Visible = True
        pnladdurl.Size = New Size(376, 108)
        pnladdurl.Location = New Point(80, 152)
        pnladdurl.BringToFront()
        txtkeyword.Visible = False
        btnfinish.Visible = False
        Me.Button11.Visible = False
        Me.rdlbreak.Visible = False
        Me.rdcomma.Visible = False
        Me.lblurl.Visible = True
        Me.txturl1.Visible = True
        Me.btnurl.Visible = True
        Me.btncancel.Visible = True
        txturl1.Focus()
        txtkeyword.Text = ""
        txturl1.Text = ""
        Me.lblurl.Text = "Enter URL"
    End Sub

    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        pnladdurl.Visible = False
    End Sub
#End Region

End Class
