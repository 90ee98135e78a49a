Imports System.Text.RegularExpressions
Imports NewRankingSoftware
Imports NewRankingSoftware.Module1

''' <summary>
''' Check Ranks and Auto start through Form1 against the search stand-in, whose pages file (named
''' by SEARCH_PAGES, read again at each request) the tests rewrite and restore.
''' </summary>
Public Class RankCheckTests
    Implements IDisposable

    ''' <summary>
    ''' The site that every project is stored under. Pages puts its own page for keyword kw at this
    ''' address plus "/kw.html", so a rank is the place of that line among the keyword's lines.
    ''' </summary>
    Private Const Site As String = "http://www.mysite.com"
    ''' <summary>
    ''' Field initializers run in order before the body of New. This path is therefore known before
    ''' the saved copy is taken and before the constructor first rewrites the file.
    ''' </summary>
    Private ReadOnly pagesFile As String = Environment.GetEnvironmentVariable("SEARCH_PAGES")
    ''' <summary>
    ''' The pages file as it stood before this instance touched it. Dispose writes it back, so each
    ''' test starts from the same content, whatever Pages calls the last one made.
    ''' </summary>
    Private ReadOnly saved As String = IO.File.ReadAllText(pagesFile)
    ''' <summary>
    ''' A folder name unique to this test instance. Several runs never share or see each other's
    ''' reports, and Dispose can delete the whole tree.
    ''' </summary>
    Private ReadOnly report As String = IO.Path.Combine(IO.Path.GetTempPath(), "rankrep-" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' This sits next to the report folder, not inside it. The tests read it once it ends in a line
    ''' feed and expect it to hold the report folder's path followed by "/RANKING REPORT".
    ''' </summary>
    Private ReadOnly opened As String = report & ".opened"
    ''' <summary>
    ''' Set through OpenMainWindow's ByRef parameter inside Open, so Stored only works after Open
    ''' has run.
    ''' </summary>
    Private folder As String

    Public Sub New()
        ' Default ranks: alpha is the 3rd line of its block, beta the 12th, and gamma has no page
        ' at all.
        Pages("alpha=3", "beta=12", "gamma=0")
        IO.Directory.CreateDirectory(report)
        ' Set on the process environment before any window exists, so it is already in place when
        ' a run later opens the report folder.
        Environment.SetEnvironmentVariable("XDG_OPEN_LOG", opened)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Restores the file first, so a later failure in Dispose still leaves the next test the
        ' original pages.
        IO.File.WriteAllText(pagesFile, saved)
        Environment.SetEnvironmentVariable("XDG_OPEN_LOG", Nothing)
        IO.Directory.Delete(report, True)
        ' File.Delete does nothing when the file is missing, as it is when no run got as far as
        ' opening the folder.
        IO.File.Delete(opened)
        ' This undoes the proxies that the tests aim at a dead or silent local port, so later
        ' requests go through http_proxy again.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy(Environment.GetEnvironmentVariable("http_proxy"))
        ' Undoes the theory's cross-thread check, which would otherwise stay on for every later
        ' test.
        Control.CheckForIllegalCrossThreadCalls = False
    End Sub

    ''' <summary>
    ''' For each "keyword=n", 14 pages of other sites about the keyword, and the site's own page at
    ''' place n among them (0: the site has no such page).
    ''' </summary>
    Private Sub Pages(ByVal ParamArray places() As String)
        ' Worked example: "alpha=3" yields other1, other2, the site's page, then other3 to
        ' other14, which is 15 lines. "gamma=0" matches no i and yields 14 lines. A place above 14
        ' also leaves the site's page out.
        Dim lines As New List(Of String)
        For Each p As String In places
            ' Each entry must be "keyword=integer". A missing "=" or a non-number throws here.
            Dim kw As String = p.Split("="c)(0), place As Integer = CInt(p.Split("="c)(1))
            For i As Integer = 1 To 14
                ' Each line holds the URL, title and text, separated by tabs. The site's line is
                ' added before other i, so it takes place i and pushes the others down by one.
                If i = place Then lines.Add(Site & "/" & kw & ".html" & vbTab & "Our " & kw & vbTab & "All about " & kw)
                lines.Add("http://www.other" & i & ".org/" & kw & vbTab & kw & " " & i & vbTab & "About " & kw)
            Next
        Next
        ' WriteAllLines replaces the whole file. Earlier keyword blocks from a previous call do
        ' not survive.
        IO.File.WriteAllLines(pagesFile, lines)
    End Sub

    ''' <summary>The main window on a fresh database holding the projects "url=kw,kw".</summary>
    Private Function Open(ByVal ParamArray projects() As String) As Form1
        ' Gives a fresh database and folder on each call, so rows inserted by an earlier Open
        ' never show up here.
        Dim f As Form1 = OpenMainWindow(folder)
        Dim c As New OleDb.OleDbConnection With {.ConnectionString = "Provider=Microsoft.Jet.OleDB.4.0; Data Source=" & folder & "\Ranking.mdb"}
        c.Open()
        For Each p As String In projects
            ' "u=alpha,beta" inserts two rows, (u, alpha) and (u, beta). A keyword may hold spaces
            ' but not a comma.
            For Each k As String In p.Split("="c)(1).Split(","c)
                ' OleDb binds "?" markers by position and ignores the parameter names. The URL
                ' must therefore be added before the keyword, matching the table's column order.
                Dim cmd As New OleDb.OleDbCommand With {.Connection = c, .CommandText = "insert into RankingTable values(?,?)"}
                cmd.Parameters.AddWithValue("@u", p.Split("="c)(0))
                cmd.Parameters.AddWithValue("@k", k)
                cmd.ExecuteNonQuery()
            Next
        Next
        c.Close()
        Return f
    End Function

    ''' <summary>The URLs that a rank table's rows are stored under, in the fresh database.</summary>
    Private Function Stored(ByVal table As String) As String()
        Dim d As New DataSet
        Dim c As New OleDb.OleDbConnection With {.ConnectionString = "Provider=Microsoft.Jet.OleDB.4.0; Data Source=" & folder & "\Ranking.mdb"}
        ' The table name is spliced into the SQL. The tests pass only Google, Yahoo or MSN.
        ' DISTINCT makes each URL appear once however many keyword rows it has.
        Dim a As New OleDb.OleDbDataAdapter With {.SelectCommand = New OleDb.OleDbCommand With {.Connection = c, .CommandText = "select distinct Url from " & table}}
        ' Fill opens the closed connection itself and closes it again afterwards.
        a.Fill(d)
        Return d.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray
    End Function

    ''' <summary>Clicks a Browse button; the folder dialog opens on the folder and is answered OK.</summary>
    Private Shared Sub Browse(ByVal f As Form1, ByVal button As Button, ByVal path As String)
        ' Set before the click, so the dialog opens on this path and answering OK hands it back
        ' unchanged.
        f.FolderBrowserDialog1.SelectedPath = path
        ' PerformClick blocks inside the dialog's modal loop. The watcher's timer still ticks
        ' there and clicks the dialog's OK button, which lets PerformClick return.
        Using w As New ModalWatcher
            ' First throws when the new window has no button whose text is exactly "OK".
            w.OnForm = Sub(d) d.Controls.Cast(Of Control).OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
            button.PerformClick()
        End Using
    End Sub

    ''' <summary>The run panel's status label, its list and its two buttons for an engine selection.</summary>
    Private Shared Function Panel(ByVal f As Form1, ByVal engines As String) As Tuple(Of Label, ListView, Button, Button)
        ' Letters must come in G, Y, M order: "YG" would fall to Case Else. "GYM", like any other
        ' unmatched string, selects the all-engines panel.
        Select Case engines
            Case "G" : Return Tuple.Create(f.Label65, f.ListView8, f.GoogleOnlyActionButton, f.GoogleOnlySecondaryButton)
            Case "Y" : Return Tuple.Create(f.Label73, f.ListView9, f.YahooOnlyActionButton, f.YahooOnlySecondaryButton)
            Case "M" : Return Tuple.Create(f.Label81, f.ListView10, f.MsnOnlyActionButton, f.MsnOnlySecondaryButton)
            Case "GY" : Return Tuple.Create(f.Label50, f.ListView6, f.GoogleYahooActionButton, f.GoogleYahooSecondaryButton)
            Case "GM" : Return Tuple.Create(f.Label24, f.ListView4, f.GoogleMsnActionButton, f.GoogleMsnSecondaryButton)
            Case "YM" : Return Tuple.Create(f.Label57, f.ListView7, f.YahooMsnActionButton, f.YahooMsnSecondaryButton)
            Case Else : Return Tuple.Create(f.Label34, f.ListView5, f.AllEnginesActionButton, f.AllEnginesSecondaryButton)
        End Select
    End Function

    ''' <summary>
    ''' Check Ranks from the main menu: all keywords, the engines (letters G, Y, M), the pages, the
    ''' format radio and the mode radio, Browse, Check Ranks. Unless told not to, waits for "Finished" and
    ''' the stop button hidden, the last change the worker makes to the window.
    ''' </summary>
    Private Sub Check(ByVal f As Form1, ByVal engines As String, ByVal pages As Integer, Optional ByVal format As RadioButton = Nothing, Optional ByVal detailed As Boolean = False, Optional ByVal wait As Boolean = True)
        ' The order of these steps follows the screens. btnchkrnks moves on to the screen where
        ' the format and mode radios and the report Browse button are set, so those come after it.
        f.btnckrank.PerformClick()
        f.btnallkeys.PerformClick()
        ' The number of result pages to search. With 2, beta at place 12 is found. With 1 it is
        ' not, as RankAndPageComeFromLaterPagesAndDashPastThePagesSearched shows.
        f.ComboBox2.Text = pages.ToString
        f.chkgoogle.Checked = engines.Contains("G")
        f.YahooCheck.Checked = engines.Contains("Y")
        f.MsnCheck.Checked = engines.Contains("M")
        f.btnchkrnks.PerformClick()
        If format IsNot Nothing Then format.Checked = True
        If detailed Then f.RadioButton10.Checked = True
        ' Without a report path, btnchkgo refuses to start, as
        ' CheckRanksRefusesAMissingReportFolder checks.
        Browse(f, f.btnbrowse, report)
        f.btnchkgo.PerformClick()
        ' The label alone is not enough to wait on. The wait also needs the secondary button
        ' hidden, so the reports are written before any assertion reads them.
        If wait Then Until(Function() Panel(f, engines).Item1.Text = "Finished" AndAlso Not Panel(f, engines).Item4.Visible)
    End Sub

    ''' <summary>
    ''' Polls on the test thread and pumps its messages with DoEvents, so handlers and the worker's
    ''' updates marshalled to the window actually run. It fails the test once 60 seconds pass
    ''' without done() turning true.
    ''' </summary>
    Private Shared Sub Until(ByVal done As Func(Of Boolean))
        Dim limit As Date = Now.AddSeconds(60)
        While Not done()
            Assert.True(Now < limit, "timed out")
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>The list's rows as "keyword rank rank".</summary>
    Private Shared Function Rows(ByVal list As ListView) As String()
        ' The first subitem is the item's own text. A row with alpha and ranks 3 and 3 reads
        ' "alpha 3 3".
        Return list.Items.Cast(Of ListViewItem).Select(Function(r) String.Join(" ", r.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToArray
    End Function

    ''' <summary>A report's text without markup, one space between words.</summary>
    Private Function ReportText(ByVal kind As String, ByVal name As String) As String
        Dim html As String = IO.File.ReadAllText(IO.Path.Combine(report, "RANKING REPORT", kind, name))
        Assert.True(IO.File.Exists(IO.Path.Combine(report, "RANKING REPORT", kind, "Images", "plus.jpg")))
        ' VB strings keep backslashes literally, so the pattern matches two backslashes in the
        ' src. For example <img src="Images\\minus.jpg"> becomes " minus ", which is where "(
        ' minus 2)" in the change tests comes from.
        html = Regex.Replace(html, "<img src=""Images\\\\(\w+)\.jpg"">", " $1 ")
        ' Tags become spaces before whitespace is collapsed, so text from adjacent cells never
        ' runs together.
        Return Regex.Replace(Regex.Replace(html, "<[^>]*>", " "), "\s+", " ")
    End Function

    ''' <summary>
    ''' One column per selected engine. gamma shows "-" in each column because the pages file holds
    ''' no page of the site for it.
    ''' </summary>
    <Theory>
    <InlineData("G", "alpha 3 beta 12 gamma -", "htm")>
    <InlineData("Y", "alpha 3 beta 12 gamma -", "doc")>
    <InlineData("M", "alpha 3 beta 12 gamma -", "xls")>
    <InlineData("GY", "alpha 3 3 beta 12 12 gamma - -", "htm")>
    <InlineData("GM", "alpha 3 3 beta 12 12 gamma - -", "doc")>
    <InlineData("YM", "alpha 3 3 beta 12 12 gamma - -", "xls")>
    <InlineData("GYM", "alpha 3 3 3 beta 12 12 12 gamma - - -", "htm")>
    Public Sub CheckRanksShowsAndReportsEachRank(ByVal engines As String, ByVal ranks As String, ByVal ext As String)
        ' The worker changes the panel's labels and buttons on the window's thread.
        Control.CheckForIllegalCrossThreadCalls = True
        Using f As Form1 = Open(Site & "=alpha,beta,gamma")
            ' doc pairs with RadioButton3, xls with RadioButton2, and htm with RadioButton1. The
            ' doc cases also use the detailed mode.
            Dim format As RadioButton = If(ext = "doc", f.RadioButton3, If(ext = "xls", f.RadioButton2, f.RadioButton1))
            Check(f, engines, 2, format, detailed:=(ext = "doc"))
            Assert.Equal(ranks, String.Join(" ", Rows(Panel(f, engines).Item2)))
            For Each kind As String In {"Internal", "External"}
                Assert.Contains("Brief Ranking Report", ReportText(kind, "mysite." & ext))
                Assert.Contains(ranks, ReportText(kind, "mysite." & ext))
            Next
            ' Opening the folder happens after the run finishes, so the log must be polled for
            ' before it is read.
            Until(Function() IO.File.Exists(opened) AndAlso IO.File.ReadAllText(opened).EndsWith(vbLf))
            ' Trim drops the trailing line feed. The Replace tolerates the path arriving with a
            ' doubled separator.
            Assert.Equal(report & "/RANKING REPORT", IO.File.ReadAllText(opened).Trim.Replace("//", "/"))
            Assert.Equal("Exit", Panel(f, engines).Item3.Text)
        End Using
        ' The run leaves the settings readable (System.Web's HtmlEncode swapped Mono's configuration).
        Assert.NotNull(Configuration.ConfigurationManager.AppSettings("MailServer"))
    End Sub

    ''' <summary>A site stored without "www." or without a dot: both reports named after its host.</summary>
    <Fact>
    Public Sub EachEngineSelectionNamesTheReportsAfterTheHost()
        For Each url As String In {"http://mysite.com", "http://mysite"}
            For Each engines As String In {"G", "Y", "M", "GY", "GM", "YM", "GYM"}
                Using f As Form1 = Open(url & "=alpha")
                    Check(f, engines, 1, f.RadioButton1)
                End Using
                For Each kind As String In {"Internal", "External"}
                    Dim name As String = IO.Path.Combine(report, "RANKING REPORT", kind, "mysite.htm")
                    Assert.True(IO.File.Exists(name), url & " " & engines & " " & kind)
                    ' Deleted at once, so the next selection must write its own file for the
                    ' Exists check to pass.
                    IO.File.Delete(name)
                Next
            Next
        Next
    End Sub

    <Fact>
    Public Sub RankAndPageComeFromLaterPagesAndDashPastThePagesSearched()
        ' The checkers append to these shared module lists, so they are cleared to make index 0
        ' this test's first result.
        For Each l As ArrayList In {GOOGLERANK, GPAGE, GURL, YAHOORANK, YPAGE, YahooUrls, MSNRANK, MPAGE, MURL}
            l.Clear()
        Next
        ' With no As clause, the loop variable is Module1's TPAGES. The first pass searches 2
        ' pages and the second 1, so each list gets two entries, in that order.
        For Each TPAGES In {2, 1}
            Call New RankingLib.GoogleRankChecker().CALL_GOOGLE("beta", Site)
            Call New RankingLib.YahooRanker().CALL_YAHOO("beta", Site)
            Call New RankingLib.MsnRanker().CALL_MSN("beta", Site)
        Next
        For Each l As ArrayList In {GOOGLERANK, YAHOORANK, MSNRANK}
            ' beta sits at place 12, which is found with 2 pages and shown as "-" with 1.
            Assert.Equal({"12", "-"}, l.Cast(Of Object).Select(Function(x) x.ToString))
        Next
        For Each l As ArrayList In {GPAGE, YPAGE, MPAGE}
            ' Place 12 lies on page 2 under 2 pages. It is "-" once only 1 page is searched.
            Assert.Equal({"2", "-"}, l.Cast(Of Object).Select(Function(x) x.ToString))
        Next
        ' One found link or the site per keyword, whatever the pages searched.
        Assert.Equal({Site & "/beta.html", Site}, GURL.Cast(Of String))
        ' MSN cuts the found link at its host.
        Assert.Equal({Site, Site}, MURL.Cast(Of String))
    End Sub

    ''' <summary>
    ''' A keyword with "&" is searched as typed, and a short bare domain (as Edit Project stores
    ''' it) is ranked: the site's page has all three words, the other page only "fish".
    ''' </summary>
    <Fact>
    Public Sub AKeywordIsSearchedAsTypedForAShortDomain()
        ' Two lines only. other1 matches just "fish", while the ab.com page has "fish", "&" and
        ' "chips". The site is expected at rank 1 on every engine.
        IO.File.WriteAllLines(pagesFile, {"http://www.other1.org/fish" & vbTab & "Fish" & vbTab & "Fresh fish", "http://ab.com/chips.html" & vbTab & "Fish & chips" & vbTab & "Our fish and chips"})
        TPAGES = 1
        ' The page and URL lists are not read here, so only the rank lists are cleared.
        GOOGLERANK.Clear() : YAHOORANK.Clear() : MSNRANK.Clear()
        Call New RankingLib.GoogleRankChecker().CALL_GOOGLE("fish & chips", "ab.com")
        Call New RankingLib.YahooRanker().CALL_YAHOO("fish & chips", "ab.com")
        Call New RankingLib.MsnRanker().CALL_MSN("fish & chips", "ab.com")
        Assert.Equal({"1", "1", "1"}, {GOOGLERANK(0), YAHOORANK(0), MSNRANK(0)})
    End Sub

    <Fact>
    Public Sub AnEngineThatCannotBeReachedGivesNC()
        ' A loopback proxy that refuses or drops requests. Dispose puts back the proxy from
        ' http_proxy.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:9")
        TPAGES = 2
        GOOGLERANK.Clear() : YAHOORANK.Clear() : MSNRANK.Clear()
        Call New RankingLib.GoogleRankChecker().CALL_GOOGLE("alpha", Site)
        Call New RankingLib.YahooRanker().CALL_YAHOO("alpha", Site)
        Call New RankingLib.MsnRanker().CALL_MSN("alpha", Site)
        Assert.Equal({"NC", "NC", "NC"}, {GOOGLERANK(0), YAHOORANK(0), MSNRANK(0)})
    End Sub

    ''' <summary>
    ''' A second run after the pages changed: down, up, NEW, OMIT and FIRST in both reports, for a
    ''' project stored with a trailing "/", whose rows stay under its URL.
    ''' </summary>
    <Fact>
    Public Sub ASecondRunReportsEachRankChange()
        ' First run: alpha 3, beta 12, gamma none, delta 4, omega 2.
        Pages("alpha=3", "beta=12", "gamma=0", "delta=4", "omega=2")
        Using f As Form1 = Open(Site & "/=alpha,beta,gamma,delta,omega"), w As New ModalWatcher
            Check(f, "GYM", 2)
            ' Returns to the main menu (Panel2) before the second run starts from it.
            f.AllEnginesActionButton.PerformClick()
            Assert.True(f.Panel2.Visible)
            ' Changes from the first run: alpha 3→5 is a fall of 2, beta 12→2 a rise of 10, gamma
            ' absent→7 new, delta 4→absent omitted, and omega 2→2 unchanged.
            Pages("alpha=5", "beta=2", "gamma=7", "delta=0", "omega=2")
            Check(f, "GYM", 2)
            ' Over both runs the watcher saw exactly one message box.
            Assert.Equal({"Do you want to Close SEO Scores?"}, w.Texts)
            Assert.Contains("alpha 5 ( minus 2) 5 ( minus 2) 5 ( minus 2) beta 2 ( plus 10) 2 ( plus 10) 2 ( plus 10) " &
                            "gamma 7 ( add ) 7 ( add ) 7 ( add ) delta - ( cross ) - ( cross ) - ( cross ) omega 2 2 2 Clear", ReportText("Internal", "mysite.htm"))
            ' The external report shows a rise and a new rank, not a fall or an omission.
            Assert.Contains("alpha 5 5 5 beta 2 ( plus 10) 2 ( plus 10) 2 ( plus 10) gamma 7 ( add ) 7 ( add ) 7 ( add ) delta - - - omega 2 2 2 Clear", ReportText("External", "mysite.htm"))
            For Each table As String In {"Google", "Yahoo", "MSN"}
                ' Only the URL with its "/" is stored. The trailing slash was neither stripped nor
                ' added as a second URL.
                Assert.Equal({Site & "/"}, Stored(table))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub StopAndGenerateReportWritesWhatWasFound()
        ' beta is left out of the pages file, and gamma has no page of the site.
        Pages("alpha=3", "gamma=0")
        ' Port 0 gives a free port. The listener accepts connections but never answers them, so
        ' requests through it hang rather than fail.
        Dim hole As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        hole.Start()
        Using f As Form1 = Open(Site & "=alpha,gamma,beta"), w As New ModalWatcher
            ' 100 pages and no waiting, so the run is still going when the Stop button is clicked.
            Check(f, "GM", 100, wait:=False)
            ' Waits until alpha, the first keyword, has its row, and no further.
            Until(Function() f.ListView4.Items.Count = 1)
            ' From here on the engines do not answer, so the run waits on gamma.
            Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & CType(hole.LocalEndpoint, Net.IPEndPoint).Port)
            f.GoogleMsnSecondaryButton.PerformClick()
            Assert.Equal({"Do you want to Stop SEO Scores & wants to Generate Report?"}, w.Texts)
            Assert.True(f.Panel2.Visible)
            For Each kind As String In {"Internal", "External"}
                ' Only alpha appears, with Google 3 and MSN 3. The report still states the 100
                ' pages requested.
                Assert.EndsWith("Brief Ranking Report Keyword GOOGLE MSN alpha 3 3 Clear Keywords1End KStartalphaKEND GRankStart3GRankEnd MRankStart3MRankEnd --> Searched for 100 Pages ", ReportText(kind, "mysite.htm"))
            Next
            Until(Function() IO.File.Exists(opened) AndAlso IO.File.ReadAllText(opened).EndsWith(vbLf))
            Assert.Equal(report & "/RANKING REPORT", IO.File.ReadAllText(opened).Trim.Replace("//", "/"))
        End Using
        ' Stopped after the window is disposed, so no request is still waiting on the listener
        ' when it goes.
        hole.Stop()
    End Sub

    <Fact>
    Public Sub AutoStartChecksEveryKeywordOfEachSelectedUrl()
        ' Three projects, of which the third is never selected and must get no report.
        Using f As Form1 = Open(Site & "=alpha,beta", "http://www.other5.org=alpha,beta,gamma", "http://www.unpicked.com=alpha"), w As New ModalWatcher
            f.btnckrank.PerformClick()
            ' MSN is added to the Google check, giving the Google-MSN panel that the wait below
            ' uses.
            f.MsnCheck.Checked = True
            f.ComboBox2.Text = "2"
            f.btnchkauto.PerformClick()
            Assert.Equal({Site, "http://www.other5.org", "http://www.unpicked.com"}, f.ListView3.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            f.ListView3.Items(0).Selected = True
            f.ListView3.Items(1).Selected = True
            f.btnokauto.PerformClick()
            f.RadioButton8.Checked = True
            ' The first click, with no path, only sets the error and leaves GroupBox11 hidden.
            f.Button7.PerformClick()
            Assert.Equal("Please Specify the Report Path:", f.ErrorProvider1.GetError(f.TextBox5))
            Assert.False(f.GroupBox11.Visible)
            Browse(f, f.Button10, report)
            f.Button7.PerformClick()
            Until(Function() f.Label24.Text = "Finished" AndAlso Not f.GoogleMsnSecondaryButton.Visible)
            Assert.Contains("alpha 3 3 beta 12 12 Clear", ReportText("Internal", "mysite.doc"))
            ' In the default pages, other5 is the 6th line for alpha (the site's page comes before
            ' it) but the 5th for beta and gamma.
            Assert.Contains("alpha 6 6 beta 5 5 gamma 5 5 Clear", ReportText("External", "other5.doc"))
            ' Exactly the two selected URLs got reports, so the third project was skipped.
            Assert.Equal({"mysite.doc", "other5.doc"}, IO.Directory.GetFiles(IO.Path.Combine(report, "RANKING REPORT", "Internal")).Select(Function(p) IO.Path.GetFileName(p)).OrderBy(Function(n) n))
        End Using
    End Sub

    ''' <summary>A Yahoo check keeps the rows of a URL that holds the checked one.</summary>
    <Fact>
    Public Sub AutoStartKeepsTheYahooRowsOfEachUrl()
        ' The first URL contains the second, so a check of the second must not drop the first
        ' one's rows.
        Using f As Form1 = Open(Site & "/shop=alpha", Site & "=alpha"), w As New ModalWatcher
            f.btnckrank.PerformClick()
            f.chkgoogle.Checked = False
            f.YahooCheck.Checked = True
            f.ComboBox2.Text = "2"
            f.btnchkauto.PerformClick()
            f.CheckBox1.Checked = True
            f.btnokauto.PerformClick()
            Browse(f, f.Button10, report)
            f.Button7.PerformClick()
            Until(Function() f.Label73.Text = "Finished" AndAlso Not f.YahooOnlySecondaryButton.Visible)
            ' Both URLs still hold rows in the Yahoo table after the run.
            Assert.Equal({Site, Site & "/shop"}, Stored("Yahoo").OrderBy(Function(u) u))
        End Using
    End Sub

    <Fact>
    Public Sub TheKeywordsSelectedAtTheClickMoveEachWay()
        ' Keywords with spaces, so moving must keep each whole.
        Using f As Form1 = Open(Site & "=red boots,yellow socks,green hats,blue caps")
            f.btnckrank.PerformClick()
            Dim pick = Sub(list As ListBox, names() As String)
                           For Each n As String In names
                               ' IndexOf returns -1 for an unknown name, and SetSelected then
                               ' throws.
                               list.SetSelected(list.Items.IndexOf(n), True)
                           Next
                       End Sub
            ' Sorted copies make the checks independent of where a moved keyword lands in its
            ' list.
            Dim sorted = Function(list As ListBox) list.Items.Cast(Of Object).Select(Function(x) x.ToString).OrderBy(Function(x) x).ToArray
            pick(f.ListBox4, {"red boots", "green hats", "blue caps"})
            f.btnkey.PerformClick()
            Assert.Equal({"blue caps", "green hats", "red boots"}, sorted(f.ListBox5))
            Assert.Equal({"yellow socks"}, sorted(f.ListBox4))
            ' Starts from no selection, so only the two keywords picked next are removed.
            f.ListBox5.ClearSelected()
            pick(f.ListBox5, {"red boots", "blue caps"})
            f.btnkeydel.PerformClick()
            Assert.Equal({"green hats"}, sorted(f.ListBox5))
        End Using
    End Sub

    <Fact>
    Public Sub CheckRanksRefusesAMissingReportFolder()
        Using f As Form1 = Open(Site & "=alpha")
            f.btnckrank.PerformClick()
            f.btnallkeys.PerformClick()
            f.btnchkrnks.PerformClick()
            ' Clicked with no report path set.
            f.btnchkgo.PerformClick()
            Assert.Equal("Please Specify the Report Path", f.ErrorProvider1.GetError(f.TextBox3))
            Assert.True(f.pnlcheckrank.Visible)
            Assert.False(f.GroupBox11.Visible)
        End Using
    End Sub
End Class
