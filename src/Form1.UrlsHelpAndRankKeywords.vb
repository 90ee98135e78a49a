' Keeps the list of URLs and their keywords in RankingTable, shows the help panel, and sets up the
' keyword choice for a rank check. A URL is added in two steps: UrlExists rejects a duplicate,
' then btnfinish_Click splits the typed keywords and stores each new URL–keyword pair through
' insert_values, and LoadData refills listBox1 with the distinct URLs. Renaming or removing a URL
' also renames or deletes its rows in the Google, YAHOO and MSN tables. Every query reuses the
' shared cmd, Conn and _dataAdapter, so each method sets the command text and clears the
' parameters before running it. Chosen keywords move between ListBox4 (available) and ListBox5
' (chosen), and LoadChosenKeywords or LoadAllKeywords copy them into GOOGLEKEY, MSNKEY and, when
' YahooCheck is ticked, YahooKeywords.
Imports MySql.Data.MySqlClient
Imports System.Runtime.InteropServices
Imports System.Security.Principal
Imports System.Net.Mail
Imports Microsoft.Win32
Imports NewRankingSoftware.Module1
Imports System.Diagnostics
Imports System.Web.HttpUtility
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    Function UrlExists(ByVal url As String) As Boolean

        url = EscapeQuotes(url)
        ' A secure address is looked up as its http form.
        If url.StartsWith("https://") Then url = "http://" + url.Substring(8)
        If url.StartsWith("http://") Then url = url.Replace("http://", "")
        If url.StartsWith("www.") Then
            url = url.Replace("www.", "")
        End If
        url = "http://www." + url
        cmd.CommandText = "select count(*) from RankingTable where url=?"
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@url", url)
        ' count(*) always returns exactly one row, so the scalar is a number even when nothing
        ' matches.
        Dim count As Integer = cmd.ExecuteScalar
        cmd.Parameters.Clear()
        If count = 0 Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Runs the first step of adding a URL. For a new URL it turns the add panel into keyword
    ''' entry: it hides the URL field, shows the keyword box with the line-break separator
    ''' preselected, and shows Finish. A URL that already exists only shows a message and leaves the
    ''' panel in URL entry.
    ''' </summary>
    Private Sub BTNURLCLICK()
        If UrlExists(txturl1.Text.Trim) = False Then
            pnladdurl.Location = New System.Drawing.Point(160, 80)
            pnladdurl.Size = New System.Drawing.Size(384, 288)
            btnurl.Visible = False
            txturl1.Visible = False
            Label6.Visible = False
            btnfinish.Visible = True
            txtkeyword.Visible = True
            rdlbreak.Visible = True
            rdlbreak.Checked = True
            rdcomma.Visible = True
            btncancel.Visible = False
            Button11.Visible = True
            txtkeyword.Focus()
            lblurl.Text = "Enter Keywords Seprated By:"
        Else
            MsgBox("This url already Exists", MsgBoxStyle.Information, "SEO Scores")
        End If
    End Sub
    Private Sub btnurl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnurl.Click
        BTNURLCLICK()
    End Sub


    ''' <summary>
    ''' Button11 is shown only in the keyword step. Hiding the panel here stores nothing, because
    ''' rows are inserted only in btnfinish_Click.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        pnladdurl.Visible = False
    End Sub

    ''' <summary>
    ''' Cleans the URL with EscapeQuotes and ReturnURL, then inserts each non-blank keyword. In
    ''' comma mode "a, b,,c" gives a, b and c, and the empty piece is skipped. insert_values ignores
    ''' pairs that are already stored, so a keyword typed twice is stored once.
    ''' </summary>
    Private Sub btnfinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfinish.Click
        Dim u As String = txturl1.Text.Trim
        u = EscapeQuotes(u)
        u = ReturnURL(u)
        Panel1.Visible = False
        Dim i As Integer
        Dim arr() As String
        Dim st As String = txtkeyword.Text.Trim
        Dim ss As String
        If rdcomma.Checked = True Then
            arr = st.Split(",")
            For i = 0 To arr.Length - 1
                ss = arr(i).Trim
                If ss <> "" Then insert_values(u, ss)
            Next
        ElseIf rdlbreak.Checked = True Then
            ' Split on the line feed, which ends a line both in CR LF text and in Mono's text boxes
            ' (LF alone). With CR LF, every piece but the last ends with a carriage return.
            arr = st.Split(ControlChars.Lf)
            For i = 0 To arr.Length - 1
                Dim keyword As String = arr(i)
                ' This trim removes that carriage return as well as spaces. Without it, keywords
                ' would be stored with a control character at the end.
                keyword = keyword.Trim
                If keyword <> "" Then insert_values(u, keyword)
            Next

        End If

        ' This runs after the insert loops. An empty box inserts nothing and only keeps the panel
        ' open. A box holding nothing but commas or blank lines passes this check, inserts nothing
        ' and closes the panel.
        If Trim(txtkeyword.Text) = "" Then
            MsgBox("You must enter some keywords to add url", MsgBoxStyle.Information, "SEO Scores")
            Return
        Else
            listBox1.Items.Clear()
            ' The list is reloaded from the database so the new URL appears, and the first entry
            ' is then selected.
            LoadData()
            If listBox1.Items.Count > 0 Then
                listBox1.SelectedIndex = 0
            End If
            pnladdurl.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Refills listBox1 with each distinct URL in RankingTable, clears listBox2, and selects the
    ''' first URL.
    ''' </summary>
    Private Sub LoadData()
        listBox1.Items.Clear()
        listBox2.Items.Clear()

        cmd.Dispose()
        cmd.Connection = Conn
        cmd.CommandText = "Select distinct(Url) from RankingTable"
        Dim myDataSet As New System.Data.DataSet
        _dataAdapter.SelectCommand = cmd
        _dataAdapter.Fill(myDataSet)
        ' listBox1 was just cleared, so the inner test is always true and an empty table always
        ' returns here. Returning matters, because setting SelectedIndex to 0 on an empty list box
        ' throws ArgumentOutOfRangeException.
        If myDataSet.Tables(0).Rows.Count = 0 Then
            If listBox1.Items.Count = 0 Then
                listBox1.Items.Clear()
                listBox2.Items.Clear()
                Return
            End If
        End If
        Dim i As Integer = 0
        For i = 0 To myDataSet.Tables(0).Rows.Count - 1
            Me.listBox1.Items.Add(myDataSet.Tables(0).Rows(i)(0))
        Next
        listBox1.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Inserts the pair only if that exact URL–keyword row is not stored yet, so repeated calls
    ''' with the same pair leave one row.
    ''' </summary>
    Private Sub insert_values(ByVal url As String, ByVal keyword As String)
        Dim i As Integer
        cmd.Dispose()
        cmd.Connection = Conn
        cmd.CommandText = "select count(Keyword) from rankingTable where Keyword=? and Url=?"
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@Keyword", keyword)
        cmd.Parameters.AddWithValue("@Url", url.Trim())
        i = Convert.ToInt32(cmd.ExecuteScalar)
        cmd.Parameters.Clear()

        If i = 0 Then
            cmd.Dispose()
            cmd.Connection = Conn
            ' An INSERT without a column list must supply every column in table order, so this
            ' expects RankingTable to hold just the URL and then the keyword.
            cmd.CommandText = "insert into RankingTable values(?,?)"
            cmd.Parameters.AddWithValue("@Url", url)
            cmd.Parameters.AddWithValue("@Keyword", keyword)
            ' A failed insert only shows the error, and the caller's loop goes on to the next
            ' keyword.
            Try
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            cmd.Parameters.Clear()
        End If

    End Sub

    ''' <summary>
    ''' Opens the edit panel with the selected URL and saves it in COMPARE_KEY, so EDITURL can tell
    ''' an unchanged resubmission from a clash with another URL. With no selection SelectedItem is
    ''' Nothing, which VB's = treats as equal to "", so the message also covers that case.
    ''' </summary>
    Private Sub btnurledit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnurledit.Click
        If listBox1.Items.Count = 0 Then Exit Sub
        If listBox1.SelectedItem = "" Then
            MsgBox("Select an edit to Modify", MsgBoxStyle.Information, "SEO Scores")

            Exit Sub
        End If
        pnlurledit.Show()
        pnlurledit.Size = New System.Drawing.Size(376, 88)
        pnlurledit.Location = New System.Drawing.Point(128, 192)
        txturled.Text = listBox1.SelectedItem
        COMPARE_KEY = txturled.Text
        txturled.Focus()
    End Sub

    Private Sub btncan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncan.Click
        pnlurledit.Hide()
    End Sub
    ''' <summary>
    ''' Renames the selected URL to the text in txturled, first in RankingTable and then in each
    ''' result table. The new text is stored as typed, without the ReturnURL cleanup that
    ''' btnfinish_Click applies.
    ''' </summary>
    Private Sub EDITURL()
        ' The old URL is read before any update, because LoadData rebuilds listBox1 afterwards.
        Dim U As String = listBox1.SelectedItem
        If txturled.Text = "" Then
            MsgBox("Cannot edit a blank keyword", MsgBoxStyle.Information, "SEO Scores")
            Exit Sub
        End If
        ' UrlExists normalizes its argument, so typing a bare domain that matches a stored URL counts
        ' as existing. Resubmitting the unchanged URL passes, because it equals COMPARE_KEY.
        If UrlExists(txturled.Text) = True Then
            If txturled.Text <> COMPARE_KEY Then
                MsgBox("This URL already Exists", MsgBoxStyle.Information, "SEO Scores")
                Exit Sub
            End If
        End If

        cmd.Dispose()

        cmd.Connection = Conn
        cmd.CommandText = "Update RankingTable set Url=? where Url=?"
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@NewUrl", txturled.Text)
        cmd.Parameters.AddWithValue("@Url", U)
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()
        ' The URL's stored results in the Google, YAHOO and MSN tables are renamed with it.
        For Each table As String In New String() {"Google", "YAHOO", "MSN"}
            ' The table name is added to the SQL text, but it only ever comes from the fixed
            ' three-name array above.
            cmd.CommandText = "Update " & table & " set Url=? where Url=?"
            cmd.Parameters.AddWithValue("@NewUrl", txturled.Text)
            cmd.Parameters.AddWithValue("@Url", U)
            cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()
        Next
        ' The list is reloaded so the renamed URL replaces the old one.
        listBox1.Items.Clear()
        LoadData()
        pnlurledit.Hide()
    End Sub

    Private Sub btnok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnok.Click
        EDITURL()
    End Sub

    ''' <summary>
    ''' Deletes the selected URL after a Yes answer: all its keyword rows in RankingTable, then its
    ''' rows in Google, YAHOO and MSN, and then it reloads the list. Assigning a Nothing selection
    ''' to u makes u = "" true, so having no selection stops at the message.
    ''' </summary>
    Private Sub btnurlrem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnurlrem.Click
        If listBox1.Items.Count = 0 Then Exit Sub
        Dim msgRes As MsgBoxResult
        Dim u As String = listBox1.SelectedItem
        If u = "" Then
            MsgBox("First Select Keyword", MsgBoxStyle.Information, "SEO Scores")
            Exit Sub
        End If
        msgRes = MsgBox("Do you want to Delete  " + u, MsgBoxStyle.YesNoCancel, "SEO Scores")

        ' Cancel and No both abort, so only Yes deletes.
        If msgRes = MsgBoxResult.Cancel Or msgRes = MsgBoxResult.No Then Exit Sub
        cmd.Dispose()
        cmd.Connection = Conn
        cmd.CommandText = "Delete from RankingTable where Url=?"
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@Url", u)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        cmd.Connection = Conn
        cmd.CommandText = "Delete from Google where Url=?"
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@Url", u)
        cmd.ExecuteNonQuery()

        cmd.Dispose()
        cmd.Connection = Conn
        cmd.CommandText = "Delete from YAHOO where Url=?"
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@Url", u)
        cmd.ExecuteNonQuery()

        cmd.Dispose()
        cmd.Connection = Conn
        cmd.CommandText = "Delete from MSN where Url=?"
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@Url", u)
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()
        listBox1.Items.Clear()
        LoadData()
    End Sub

    ''' <summary>
    ''' Leaves help. It restores the form to its fixed small size and position, shows Panel2 again,
    ''' and re-enables the main buttons.
    ''' </summary>
    Private Sub btnhelpcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnhelpcancel.Click
        Me.Location = New System.Drawing.Point(400, 190)

        Me.Size = New System.Drawing.Size(224, 445)

        Panel2.Show()
        pnlhelp.Hide()
        AddProjectButton.Enabled = True
        btneditpro.Enabled = True
        ButtonViewProject.Enabled = True
        btnckrank.Enabled = True
        btnhelp.Enabled = True
        btnexit.Enabled = True

    End Sub

    ''' <summary>
    ''' Steps back one help topic and stops at 0. With no selection, SelectedIndex is -1, so i
    ''' becomes -2 and is clamped to 0.
    ''' </summary>
    Private Sub btnhelpback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnhelpback.Click
        Dim i As Integer
        i = ListBox3.SelectedIndex() - 1
        If i < 0 Then
            i = 0
        End If
        ' Changing SelectedIndex also raises SelectedIndexChanged, which calls SHOWHELP. The
        ' direct call still shows the text when the index stays the same, as it does at topic 0.
        ListBox3.SelectedIndex = i
        SHOWHELP(i)

    End Sub
    ''' <summary>
    ''' Sets the help title and text for topic indexes 0 through 7. Any other index leaves the panel
    ''' as it was. Topic 0 takes its title from the list item's own text.
    ''' </summary>
    Private Sub SHOWHELP(ByVal ch As Integer)
        Select Case ch
            Case 0
                lbltit.Text = ListBox3.SelectedItem
                TextBox1.Text = "Welcome to Prisalix Technology, India's premier web and software development company. The Company is owned and managed by a team of young computer professionals who have the global experience of harnessing people and technology in the web process." + Environment.NewLine + Environment.NewLine + "We develop innovative and creative products and services that provide total communication and information solutions." + Environment.NewLine + Environment.NewLine + "As a member of Software Technology Parks of India, Prisalix Technology is 100% Export Oriented Unit, committed to exporting quality software worldwide. STPI is an autonomous society under ministry of communications & information technology, Govt. of India."

            Case 1
                lbltit.Text = "Help(Launching Help)"
                TextBox1.Text = "Provides you the help about the functionality of the SEO Scores. To avoid malfunctioning and improper results, please refer to the Help. "

            Case 2
                lbltit.Text = "Add New Project"
                TextBox1.Text = " Add New Project Display Windows which show Project and Keyword Option Like:" + ControlChars.NewLine + "  a)Add Project/Keyword: User can add URL if click on the Add, then enter the URL in the field appears on the window and then click on the Next button to add keyword separated by Line Break or Comma, then click on finish display the particular URL in the window." + ControlChars.NewLine + "  b)Remove Project/Keyword: User can remove the selected URL/Keyword click on the Remove." + ControlChars.NewLine + "   c)Import Excel File: User also have option to imports URL and Keyword from Excel File." + ControlChars.NewLine + "  d)Multiple URL’s : User can also add multiple URL with same Keyword Using SEO Scores."
            Case 3
                lbltit.Text = "Edit Project"
                TextBox1.Text = " Edit New Project Display Windows which show also Show the Project and Keyword Options like:" + ControlChars.NewLine + "   - Edit Project/Keyword: SEO Scores have the facility to edit the URL /Keyword if wrongly entered by user." + ControlChars.NewLine + "  - Remove Project/Keyword: SEO Scores also have the facility to Remove URL/Keyword which user want to be removed from "
            Case 4
                lbltit.Text = "View Project"
                TextBox1.Text = " View Project Display the Windows through which user can easily navigate the Project and can get corresponding keywords to the particular Project URLs and also have Edit button to cone back to the main window."

            Case 5
                lbltit.Text = "Check Rank"
                TextBox1.Text = " Check Rank Display the window which shows the following Options:" + ControlChars.NewLine + "  - Select Project: User can select URL which he/she wants to navigate." + ControlChars.NewLine + "  - Select search Engine: User can also select search engine in which he/she wants to check ranks of the above selected URL." + ControlChars.NewLine + "   - Select pages: User can also select page options  as given(1 to 100)  page" + ControlChars.NewLine + "  - Check ranks: If User can navigate the Ranks of the above selected URL he/she firstly select the keywords ( All or Particular) keyword. Now, click  on the Check Ranks and then select the specific path by clicking on the Browse Button and also select the desired Format in which user wants to display the Report." + ControlChars.NewLine + "  - Auto start: Click on the Auto start display windows through which user can select all the user  which enter in ADD New Project and then select OK , in which user can select specific path by click on the Browse and select the Format ( EXCEL/HTML/DOC) in which user wants to see the report of SEO Scores." + ControlChars.NewLine + "  - Cancel: By Clicking on the cancel user can come back to the main window." + ControlChars.NewLine + "  - Add Logo (+): User can also add own choice image (jpg/gif/bmp) on the SEO Scores Report by clicking on the +." + ControlChars.NewLine + "  - Update logo: User can also update/ Change the Logo for Report by selecting the update."
            Case 6
                lbltit.Text = "Export/Import database"
                TextBox1.Text = " Export/Import database Options Display the Window have two options:" + ControlChars.NewLine + "  - Export: Through this export facility user can easily stored the database in his/her choice by clicking on the Browse button and then click on OK option if he/her wants to do it otherwise cancel the selection by selecting  the Cancel button." + ControlChars.NewLine + "  - Import: Through this import facility user can import database in the specific path in which he/her wants to be by selecting browse button and then click on OK option if he/her wants to do it otherwise cancel the selection by selecting the Cancel button."
            Case 7
                lbltit.Text = "Exit(Exiting the Application)"
                TextBox1.Text = "As suggests; exits from the application."

        End Select
    End Sub

    Private Sub ListBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox3.SelectedIndexChanged
        SHOWHELP(ListBox3.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Steps forward one topic in the same way as btnhelpback_Click, with the index clamped at 9.
    ''' </summary>
    Private Sub btnhelpnext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnhelpnext.Click
        Dim i As Integer
        i = ListBox3.SelectedIndex() + 1
        If i > 9 Then
            i = 9
        End If
        ListBox3.SelectedIndex = i
        SHOWHELP(i)
    End Sub

    ''' <summary>
    ''' Sets REPMODE to "Brief" before any check, then requires a project in ComboBox1 and at least
    ''' one chosen keyword in ListBox5. Only then does it open BrowseCheckPanel2 with the default
    ''' radio choices, an empty TextBox3 and no error mark on it.
    ''' </summary>
    Private Sub btnchkrnks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnchkrnks.Click
        REPMODE = "Brief"
        If ComboBox1.Items.Count = 0 Then Exit Sub
        If ListBox5.Items.Count = 0 Then
            MsgBox("First Select Keywords", MsgBoxStyle.Information, "SEO Scores")
            Exit Sub
        End If

        BrowseCheckPanel2.Visible = True
        BrowseCheckPanel2.Location = New System.Drawing.Point(32, 192)
        BrowseCheckPanel2.Size = New System.Drawing.Size(424, 168)
        BrowseCheckPanel2.BringToFront()
        RadioButton1.Checked = True
        RadioButton9.Checked = True
        TextBox3.Text = ""
        Me.ErrorProvider1.SetError(Me.TextBox3, "")
    End Sub

    ''' <summary>
    ''' Changing the project empties both keyword lists and reloads the available keywords, so the
    ''' chosen list only ever holds keywords of the current URL.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ListBox4.Items.Clear()
        ListBox5.Items.Clear()
        loadkeyword()
    End Sub
    ''' <summary>
    ''' Fills ListBox4 with every keyword stored for the URL in ComboBox1's text. Reset first drops
    ''' the tables of the previous fill, so Tables(0) holds only this query's rows instead of
    ''' growing with each call.
    ''' </summary>
    Sub loadkeyword()
        _dataSet.Reset()
        _dataSet.Clear()
        cmd.Connection = Conn
        cmd.CommandText = "select keyword from RankingTable where url=?"
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@url", ComboBox1.Text)
        _dataAdapter.SelectCommand = cmd
        _dataAdapter.Fill(_dataSet)
        cmd.Parameters.Clear()
        Dim i As Integer
        For i = 0 To _dataSet.Tables(0).Rows.Count - 1
            ListBox4.Items.Add(_dataSet.Tables(0).Rows(i).Item(0))
        Next
    End Sub

    ''' <summary>
    ''' Moves every available keyword to the chosen list. m is read before the loop because Count
    ''' shrinks with each removal, so taking item 0 m times empties ListBox4.
    ''' </summary>
    Private Sub btnallkeys_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnallkeys.Click, PictureBox3.Click
        Dim m As Integer = ListBox4.Items.Count
        Dim i As Integer
        For i = 0 To m - 1
            ListBox5.Items.Add(ListBox4.Items(0))
            ListBox4.Items.Remove(ListBox4.Items(0))
        Next

    End Sub

    ''' <summary>
    ''' Moves the selected keywords across. The selection is copied first, so the keywords selected
    ''' at the click move whether or not the list box's selection follows each removal.
    ''' </summary>
    Private Sub btnkey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkey.Click, PictureBox2.Click
        Dim m As Integer = ListBox4.SelectedItems.Count
        Dim sel As New ArrayList(ListBox4.SelectedItems)
        Dim i As Integer
        For i = 0 To m - 1
            ListBox5.Items.Add(sel(i))
            ListBox4.Items.Remove(sel(i))
        Next

    End Sub

    ''' <summary>
    ''' Works as btnkey_Click in reverse, returning the selected chosen keywords to ListBox4. It
    ''' copies the selection first for the same reason.
    ''' </summary>
    Private Sub btnkeydel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkeydel.Click, PictureBox4.Click
        Dim m As Integer = ListBox5.SelectedItems.Count
        Dim sel As New ArrayList(ListBox5.SelectedItems)
        Dim i As Integer
        For i = 0 To m - 1
            ListBox4.Items.Add(sel(i))
            ListBox5.Items.Remove(sel(i))
        Next

    End Sub

    ''' <summary>
    ''' Works as btnallkeys_Click in reverse. m is fixed first and item 0 is moved m times, which
    ''' empties ListBox5.
    ''' </summary>
    Private Sub btnallkeydel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnallkeydel.Click, PictureBox5.Click
        Dim m As Integer = ListBox5.Items.Count
        Dim i As Integer
        For i = 0 To m - 1
            ListBox4.Items.Add(ListBox5.Items(0))
            ListBox5.Items.Remove(ListBox5.Items(0))
        Next
    End Sub
    ''' <summary>
    ''' Clears the three engine keyword lists, then adds each keyword in ListBox5 to GOOGLEKEY and
    ''' MSNKEY, and to YahooKeywords only when YahooCheck is ticked. If the Fill throws, the message
    ''' is shown and all three lists stay empty, because they were cleared before the query.
    ''' </summary>
    Private Sub LoadChosenKeywords(ByVal MYURL As String)
        GOOGLEKEY.Clear()
        YahooKeywords.Clear()
        MSNKEY.Clear()

        Dim i As Integer
        Dim myDataSet As New System.Data.DataSet
        myDataSet.Clear()
        myDataSet.Reset()
        cmd.Dispose()
        cmd.Connection = Conn
        cmd.CommandText = "select keyword from RankingTable where URL=?"
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@URL", MYURL.ToString)
        _dataAdapter.SelectCommand = cmd
        Dim MYKEY As String
        Try
            _dataAdapter.Fill(myDataSet)
            cmd.Parameters.Clear()
            ' The keywords come from ListBox5 in list order, which is the order the user chose
            ' them in.
            For i = 0 To ListBox5.Items.Count - 1
                MYKEY = ListBox5.Items(i)
                GOOGLEKEY.Add(MYKEY)
                MSNKEY.Add(MYKEY)
                If YahooCheck.Checked = True Then
                    YahooKeywords.Add(MYKEY)
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Same as LoadChosenKeywords, except it uses every keyword stored for MYURL instead of only those
    ''' chosen in ListBox5.
    ''' </summary>
    Private Sub LoadAllKeywords(ByVal MYURL As String)
        GOOGLEKEY.Clear()
        YahooKeywords.Clear()
        MSNKEY.Clear()

        Dim i As Integer
        Dim myDataSet As New System.Data.DataSet
        myDataSet.Clear()
        myDataSet.Reset()
        cmd.Dispose()
        cmd.Connection = Conn
        cmd.CommandText = "select keyword from RankingTable where URL=?"
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@URL", MYURL.ToString)
        _dataAdapter.SelectCommand = cmd
        Dim MYKEY As String
        Try
            _dataAdapter.Fill(myDataSet)
            cmd.Parameters.Clear()
            ' Each row's first column is a keyword, taken in the order the query returns the rows.
            For i = 0 To myDataSet.Tables(0).Rows.Count - 1
                MYKEY = myDataSet.Tables(0).Rows(i)(0)
                GOOGLEKEY.Add(MYKEY)
                MSNKEY.Add(MYKEY)
                ' Google and MSN always get every keyword, while Yahoo gets them only when
                ' YahooCheck is ticked.
                If YahooCheck.Checked = True Then
                    YahooKeywords.Add(MYKEY)
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub

End Class
