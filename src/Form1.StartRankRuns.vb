' Runs a keyword rank check for one URL against the engines ticked on the form, doing the work on
' a background thread. The click handler resets the shared run state, checks the report path,
' picks one of seven result panels from the ticked engines and calls the matching Start method.
' That method clears the shared page, URL, rank and difference lists and launches a worker thread.
' Each worker loops over TURL, clears those lists again, loads keywords, fetches ranks and writes
' two HTML exports per URL, then marks its panel finished, opens the report folder and aborts its
' own thread.
Imports System.Data.OleDb
Imports System.Threading
Imports System.Data.SqlClient
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the UI thread. Nothing here checks that ComboBox1 holds text. If no engine box is
    ''' ticked, none of the branches runs, so the handler ends after the resets with no panel shown
    ''' and no thread started.
    ''' </summary>
    Private Sub btnchkgo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnchkgo.Click
        RunCounter = 0
        ' PAGESEL is reset on every click, so an "AUTO" value from an earlier run does not carry
        ' into this one.
        PAGESEL = "NIL"
        SearchEngines = ""
        ' TURL is rebuilt with exactly one entry, the text of ComboBox1, so the worker loop
        ' started below runs once per click.
        TURL.Clear()
        TURL.Add(ComboBox1.Text)
        ' Only the report path is validated, and Trim means a box holding only spaces is rejected.
        ' The return comes after RunCounter, PAGESEL, SearchEngines and TURL have already been
        ' reset.
        If TextBox3.Text.Trim = "" Then
            ErrorProvider1.SetError(TextBox3, "Please Specify the Report Path")
            TextBox3.Focus()
            Return
        End If
        ' Val reads the leading number of the text and gives 0 when there is none. For example,
        ' "20" and "20 pages" both yield 20, and an empty box yields 0.
        TPAGES = Val(ComboBox2.Text)
        ' Branches are tested from three engines down to one, so ticking all three boxes takes
        ' this branch rather than any pair branch. And evaluates both operands, which has no side
        ' effect here because they are plain property reads.
        If chkgoogle.Checked = True And YahooCheck.Checked = True And MsnCheck.Checked = True Then
            ' StartAllEnginesRun puts this text into the panel's "Selected Search Engine" label.
            SearchEngines = "GOOGLE YAHOO MSN"
            ' Every branch hides BrowseCheckPanel2, pnlcheckrank and the six other result panels
            ' before showing its own, so only one result panel is visible at a time.
            BrowseCheckPanel2.Visible = False
            pnlcheckrank.Hide()
            GoogleMsnPanel.Hide()
            GoogleYahooPanel.Hide()
            pnlYMrnkfund.Hide()
            pnlGgrnkfund.Hide()
            YahooOnlyPanel.Hide()
            pnlMmrnkfund.Hide()
            ' All seven branches use the same geometry. The form moves to 150,70 at 736 by 660,
            ' the chosen panel sits at 8,16 at 680 by 590, and GroupBox11 fills the form at 725 by
            ' 610.
            Me.Location = New System.Drawing.Point(150, 70)
            Me.Size = New System.Drawing.Size(736, 660)
            ' ControlBox False removes the title-bar buttons, including close, while the run panel
            ' is up.
            Me.ControlBox = False
            AllEnginesPanel.Show()
            AllEnginesPanel.Location = New System.Drawing.Point(8, 16)
            AllEnginesPanel.Size = New System.Drawing.Size(680, 590)
            Call VISIBLEFALSE()
            ' The action button reads Stop while the worker runs, and the worker relabels it Exit
            ' when the loop ends.
            AllEnginesActionButton.Text = "Stop"
            AllEnginesSecondaryButton.Visible = True
            GroupBox11.Location = New System.Drawing.Point(0, 0)
            GroupBox11.Size = New System.Drawing.Size(725, 610)
            GroupBox11.Show()
            ' The three-engine run uses AllEnginesPanel, ListView5 and gymthread through
            ' StartAllEnginesRun and RunAllEngines.
            Call StartAllEnginesRun()
        ElseIf chkgoogle.Checked = True And YahooCheck.Checked = True Then
            SearchEngines = "GOOGLE YAHOO"
            BrowseCheckPanel2.Visible = False
            pnlcheckrank.Hide()
            GoogleMsnPanel.Hide()
            AllEnginesPanel.Hide()
            pnlYMrnkfund.Hide()
            pnlGgrnkfund.Hide()
            YahooOnlyPanel.Hide()
            pnlMmrnkfund.Hide()
            Me.Location = New System.Drawing.Point(150, 70)
            Me.Size = New System.Drawing.Size(736, 660)
            Me.ControlBox = False
            GoogleYahooPanel.Location = New System.Drawing.Point(8, 16)
            GoogleYahooPanel.Size = New System.Drawing.Size(680, 590)
            GoogleYahooPanel.Show()
            GoogleYahooActionButton.Text = "Stop"
            GoogleYahooSecondaryButton.Visible = True
            GroupBox11.Location = New System.Drawing.Point(0, 0)
            GroupBox11.Size = New System.Drawing.Size(725, 610)
            GroupBox11.Show()
            ' StartGoogleYahooRun returns as soon as gythread starts, so this handler ends while
            ' the search carries on in the background.
            Call StartGoogleYahooRun()
        ElseIf chkgoogle.Checked = True And MsnCheck.Checked = True Then
            SearchEngines = "GOOGLE MSN"
            BrowseCheckPanel2.Visible = False
            pnlcheckrank.Hide()
            AllEnginesPanel.Hide()
            GoogleYahooPanel.Hide()
            pnlYMrnkfund.Hide()
            pnlGgrnkfund.Hide()
            YahooOnlyPanel.Hide()
            pnlMmrnkfund.Hide()
            Me.Location = New System.Drawing.Point(150, 70)
            Me.Size = New System.Drawing.Size(736, 660)
            Me.ControlBox = False
            GoogleMsnPanel.Location = New System.Drawing.Point(8, 16)
            GoogleMsnPanel.Size = New System.Drawing.Size(680, 590)
            GoogleMsnPanel.Show()
            GoogleMsnActionButton.Text = "Stop"
            GoogleMsnSecondaryButton.Visible = True
            GroupBox11.Location = New System.Drawing.Point(0, 0)
            GroupBox11.Size = New System.Drawing.Size(725, 610)
            GroupBox11.Show()
            ' The Google+MSN run uses GoogleMsnPanel, ListView4 and gmthread through
            ' StartGoogleMsnRun.
            Call StartGoogleMsnRun()
        ElseIf YahooCheck.Checked = True And MsnCheck.Checked = True Then
            SearchEngines = "YAHOO MSN"
            BrowseCheckPanel2.Visible = False
            pnlcheckrank.Hide()
            GoogleMsnPanel.Hide()
            AllEnginesPanel.Hide()
            GoogleYahooPanel.Hide()
            pnlGgrnkfund.Hide()
            YahooOnlyPanel.Hide()
            pnlMmrnkfund.Hide()
            Me.Location = New System.Drawing.Point(150, 70)
            Me.Size = New System.Drawing.Size(736, 660)
            Me.ControlBox = False
            pnlYMrnkfund.Location = New System.Drawing.Point(8, 16)
            pnlYMrnkfund.Size = New System.Drawing.Size(680, 590)
            pnlYMrnkfund.Show()
            YahooMsnActionButton.Text = "Stop"
            YahooMsnSecondaryButton.Visible = True
            GroupBox11.Location = New System.Drawing.Point(0, 0)
            GroupBox11.Size = New System.Drawing.Size(725, 610)
            GroupBox11.Show()
            Call StartYahooMsnRun()
        ElseIf chkgoogle.Checked = True Then
            SearchEngines = "GOOGLE"
            BrowseCheckPanel2.Visible = False
            pnlcheckrank.Hide()
            GoogleMsnPanel.Hide()
            AllEnginesPanel.Hide()
            GoogleYahooPanel.Hide()
            pnlYMrnkfund.Hide()
            YahooOnlyPanel.Hide()
            pnlMmrnkfund.Hide()
            Me.Location = New System.Drawing.Point(150, 70)
            Me.Size = New System.Drawing.Size(736, 660)
            Me.ControlBox = False
            pnlGgrnkfund.Location = New System.Drawing.Point(8, 16)
            pnlGgrnkfund.Size = New System.Drawing.Size(680, 590)
            pnlGgrnkfund.Show()
            GoogleOnlyActionButton.Text = "Stop"
            GoogleOnlySecondaryButton.Visible = True
            GroupBox11.Location = New System.Drawing.Point(0, 0)
            GroupBox11.Size = New System.Drawing.Size(725, 610)
            GroupBox11.Show()
            Call StartGoogleRun()
        ElseIf YahooCheck.Checked = True Then
            SearchEngines = "YAHOO"
            BrowseCheckPanel2.Visible = False
            pnlcheckrank.Hide()
            GoogleMsnPanel.Hide()
            AllEnginesPanel.Hide()
            GoogleYahooPanel.Hide()
            pnlGgrnkfund.Hide()
            pnlYMrnkfund.Hide()
            pnlMmrnkfund.Hide()
            Me.Location = New System.Drawing.Point(150, 70)
            Me.Size = New System.Drawing.Size(736, 660)
            Me.ControlBox = False
            YahooOnlyPanel.Location = New System.Drawing.Point(8, 16)
            YahooOnlyPanel.Size = New System.Drawing.Size(680, 590)
            YahooOnlyPanel.Show()
            YahooOnlyActionButton.Text = "Stop"
            YahooOnlySecondaryButton.Visible = True
            GroupBox11.Location = New System.Drawing.Point(0, 0)
            GroupBox11.Size = New System.Drawing.Size(725, 610)
            GroupBox11.Show()
            Call StartYahooRun()
        ElseIf MsnCheck.Checked = True Then
            SearchEngines = "MSN"
            BrowseCheckPanel2.Visible = False
            pnlcheckrank.Hide()
            AllEnginesPanel.Hide()
            GoogleMsnPanel.Hide()
            GoogleYahooPanel.Hide()
            pnlYMrnkfund.Hide()
            pnlGgrnkfund.Hide()
            YahooOnlyPanel.Hide()
            Me.Location = New System.Drawing.Point(150, 70)
            Me.Size = New System.Drawing.Size(736, 660)
            Me.ControlBox = False
            pnlMmrnkfund.Location = New System.Drawing.Point(8, 16)
            pnlMmrnkfund.Size = New System.Drawing.Size(680, 590)
            pnlMmrnkfund.Show()
            MsnOnlyActionButton.Text = "Stop"
            MsnOnlySecondaryButton.Visible = True
            GroupBox11.Location = New System.Drawing.Point(0, 0)
            GroupBox11.Size = New System.Drawing.Size(725, 610)
            GroupBox11.Show()
            Call StartMsnRun()
        End If

    End Sub
    ''' <summary>
    ''' Prepares a Google+MSN run: clears only the Google and MSN lists, resets this panel's labels
    ''' and list, then starts RunGoogleMsn on its own thread.
    ''' </summary>
    Private Sub StartGoogleMsnRun()
        ' These clears run on the UI thread before the worker exists, so the lists start empty.
        ' The worker clears them again for each URL.
        MPAGE.Clear()
        GPAGE.Clear()
        MURL.Clear()
        GURL.Clear()
        MSNRANK.Clear()
        GOOGLERANK.Clear()
        GOOGLEDIFF.Clear()
        MSNDIFF.Clear()
        Label5.Text = "Selected Search Engine:  " & SearchEngines
        MessageLabel.Text = ""
        ListView4.Items.Clear()
        Label24.Visible = True
        Label24.Text = "Searching the Results......"
        ' The thread takes no arguments. RunGoogleMsn reads TURL, PAGESEL and the lists as shared
        ' form fields.
        gmthread = New System.Threading.Thread(AddressOf RunGoogleMsn)
        ' Highest priority asks the scheduler to favour this thread over normal-priority ones,
        ' including the UI thread. IsBackground True means it does not keep the process alive if
        ' the form closes mid-run.
        gmthread.Priority = ThreadPriority.Highest
        gmthread.IsBackground = True
        gmthread.Start()
    End Sub
    ''' <summary>
    ''' Google+Yahoo counterpart of StartGoogleMsnRun; starts RunGoogleYahoo.
    ''' </summary>
    Private Sub StartGoogleYahooRun()
        YPAGE.Clear()
        GPAGE.Clear()
        YahooUrls.Clear()
        GURL.Clear()
        YAHOORANK.Clear()
        GOOGLERANK.Clear()
        GOOGLEDIFF.Clear()
        YahooDifferences.Clear()
        Label45.Text = "Selected Search Engine:  " & SearchEngines
        MessageLabel.Text = ""
        ListView6.Items.Clear()
        Label50.Visible = True
        Label50.Text = "Searching the Results......"
        ' Same thread setup as StartGoogleMsnRun, held in gythread; RunGoogleYahoo aborts that
        ' field's thread when it finishes.
        gythread = New System.Threading.Thread(AddressOf RunGoogleYahoo)
        gythread.Priority = ThreadPriority.Highest
        gythread.IsBackground = True
        gythread.Start()
    End Sub
    ''' <summary>
    ''' Yahoo+MSN counterpart; starts RunYahooMsn.
    ''' </summary>
    Private Sub StartYahooMsnRun()
        YPAGE.Clear()
        MPAGE.Clear()
        YahooUrls.Clear()
        MURL.Clear()
        YAHOORANK.Clear()
        MSNRANK.Clear()
        MSNDIFF.Clear()
        YahooDifferences.Clear()
        lblymSRE.Text = "Selected Search Engine:  " & SearchEngines
        MessageLabel.Text = ""
        ListView7.Items.Clear()
        Label57.Visible = True
        Label57.Text = "Searching the Results......"
        ' ymthread must be assigned before Start, because RunYahooMsn calls ymthread.Abort at its
        ' end.
        ymthread = New System.Threading.Thread(AddressOf RunYahooMsn)
        ymthread.Priority = ThreadPriority.Highest
        ymthread.IsBackground = True
        ymthread.Start()
    End Sub
    ''' <summary>
    ''' All-engines counterpart; clears the lists of all three engines and starts RunAllEngines. Its
    ''' message label is Label29, not MessageLabel.
    ''' </summary>
    Private Sub StartAllEnginesRun()
        YPAGE.Clear()
        MPAGE.Clear()
        GPAGE.Clear()
        YahooUrls.Clear()
        MURL.Clear()
        GURL.Clear()
        YAHOORANK.Clear()
        MSNRANK.Clear()
        GOOGLERANK.Clear()
        YahooDifferences.Clear()
        GOOGLEDIFF.Clear()
        MSNDIFF.Clear()
        Label20.Text = "Selected Search Engine:  " & SearchEngines
        Label29.Text = ""
        ListView5.Items.Clear()
        Label34.Visible = True
        Label34.Text = "Searching the Results......"
        ' gymthread is the field RunAllEngines aborts when it finishes.
        gymthread = New System.Threading.Thread(AddressOf RunAllEngines)
        gymthread.Priority = ThreadPriority.Highest
        gymthread.IsBackground = True
        gymthread.Start()

    End Sub
    ''' <summary>
    ''' Worker for a Yahoo+MSN run on ymthread. For each URL it clears the lists, loads keywords,
    ''' resets the panel labels, fetches ranks with GETYAHOOMSN and writes the two Yahoo+MSN
    ''' exports, then finishes the panel and ends its thread.
    ''' </summary>
    Private Sub RunYahooMsn()
        ' _startTime is taken once per run as short time text, not once per URL.
        _startTime = Now.ToShortTimeString
        Dim ua, a As Integer
        ' a is the last index of TURL. An empty TURL gives -1, and the loop body then never runs.
        a = TURL.Count - 1
        For ua = 0 To a
            ' Controls belong to the UI thread, so every change goes through Me.Invoke, which runs
            ' the lambda there and waits for it. Because Invoke blocks, the lambdas that read ua
            ' see the current loop value.
            Me.Invoke(New MethodInvoker(Sub() ListView7.Items.Clear()))
            ' Clearing per URL keeps one URL's pages, ranks and differences out of the next URL's
            ' report.
            YahooUrls.Clear()
            MURL.Clear()
            YPAGE.Clear()
            MPAGE.Clear()
            YAHOORANK.Clear()
            MSNRANK.Clear()
            MSNDIFF.Clear()
            YahooDifferences.Clear()
            ' btnchkgo_Click sets PAGESEL to "NIL", so LoadChosenKeywords is used unless PAGESEL becomes
            ' "AUTO" before this line runs.
            If PAGESEL = "AUTO" Then
                LoadAllKeywords(TURL(ua))
            Else
                LoadChosenKeywords(TURL(ua))
            End If
            Me.Invoke(New MethodInvoker(Sub() lblym.Text = TURL(ua).ToString))
            Me.Invoke(New MethodInvoker(Sub() lblrankYM.Text = "0"))
            ' The count is read after the load call, so it reflects whatever that call left in
            ' YahooKeywords. Assigning the Integer to Text relies on implicit conversion.
            Me.Invoke(New MethodInvoker(Sub() lblkeyYM.Text = YahooKeywords.Count))
            ' The exports come after this call, so they read the lists it leaves for this URL.
            GETYAHOOMSN(TURL(ua))
            ' Count - 1 is passed as the last keyword index: 12 keywords give 11, and no keywords
            ' give -1.
            HTMLEXPORTYM(TURL(ua), YahooKeywords.Count - 1)
            HTMLEXPORT_ExternalYM(TURL(ua), YahooKeywords.Count - 1)

        Next
        ' These updates run once, after the last URL, not per URL.
        Me.Invoke(New MethodInvoker(Sub() Label57.Text = "Finished"))
        Me.Invoke(New MethodInvoker(Sub() YahooMsnActionButton.Text = "Exit"))
        Me.Invoke(New MethodInvoker(Sub() YahooMsnSecondaryButton.Visible = False))
        ' The path is REPPATH with \RANKING REPORT appended, the same folder in all four workers.
        ShellOpen(REPPATH & "\RANKING REPORT")
        ' Abort on the current thread raises ThreadAbortException here and ends the worker, so
        ' nothing placed after this call would run.
        ymthread.Abort()
    End Sub
    ''' <summary>
    ''' Worker for a Google+MSN run; same per-URL sequence as RunYahooMsn, with Google and MSN lists
    ''' and GOOGLEKEY for the keyword count.
    ''' </summary>
    Private Sub RunGoogleMsn()
        _startTime = Now.ToShortTimeString
        Dim a, ua As Integer
        a = TURL.Count - 1
        For ua = 0 To a

            ' ListView4 is emptied per URL, so the panel shows only the URL currently being
            ' checked.
            Me.Invoke(New MethodInvoker(Sub() ListView4.Items.Clear()))
            MURL.Clear()
            GURL.Clear()
            MPAGE.Clear()
            GPAGE.Clear()
            MSNRANK.Clear()
            GOOGLERANK.Clear()
            GOOGLEDIFF.Clear()
            MSNDIFF.Clear()
            If PAGESEL = "AUTO" Then
                LoadAllKeywords(TURL(ua))
            Else
                LoadChosenKeywords(TURL(ua))
            End If
            Me.Invoke(New MethodInvoker(Sub() GoogleMsnUrlLabel.Text = TURL(ua).ToString))
            Me.Invoke(New MethodInvoker(Sub() lblrank.Text = "0"))
            ' This panel counts GOOGLEKEY, not YahooKeywords, and both exports below take the same
            ' count minus one.
            Me.Invoke(New MethodInvoker(Sub() lblkey.Text = GOOGLEKEY.Count))
            ' FetchGoogleMsnRanks runs after the labels are reset, and the GM exports follow it
            ' for the same URL.
            FetchGoogleMsnRanks(TURL(ua))
            HTMLEXPORTGM(TURL(ua), GOOGLEKEY.Count - 1)
            HTMLEXPORT_ExternalGM(TURL(ua), GOOGLEKEY.Count - 1)
        Next

        Me.Invoke(New MethodInvoker(Sub() Label24.Text = "Finished"))
        Me.Invoke(New MethodInvoker(Sub() GoogleMsnActionButton.Text = "Exit"))
        Me.Invoke(New MethodInvoker(Sub() GoogleMsnSecondaryButton.Visible = False))
        ShellOpen(REPPATH & "\RANKING REPORT")
        ' gmthread is the thread running this method, so the abort ends the worker itself after
        ' the report folder opens.
        gmthread.Abort()


    End Sub
    ''' <summary>
    ''' Google+Yahoo worker on gythread. It follows the same per-URL sequence as RunYahooMsn, with
    ''' Google and Yahoo lists, FetchGoogleYahooRanks and the GY exports, and uses GOOGLEKEY for the
    ''' keyword count.
    ''' </summary>
    Private Sub RunGoogleYahoo()
        _startTime = Now.ToShortTimeString
        Dim ua, a As Integer
        a = TURL.Count - 1
        For ua = 0 To a
            Me.Invoke(New MethodInvoker(Sub() ListView6.Items.Clear()))
            YahooUrls.Clear()
            GURL.Clear()
            YPAGE.Clear()
            GPAGE.Clear()
            YAHOORANK.Clear()
            GOOGLERANK.Clear()
            GOOGLEDIFF.Clear()
            YahooDifferences.Clear()
            If PAGESEL = "AUTO" Then
                LoadAllKeywords(TURL(ua))
            Else
                LoadChosenKeywords(TURL(ua))
            End If
            Me.Invoke(New MethodInvoker(Sub() GoogleYahooUrlLabel.Text = TURL(ua).ToString))
            Me.Invoke(New MethodInvoker(Sub() lblrankGY.Text = "0"))
            ' The label takes GOOGLEKEY's count after the load call, matching the last index
            ' passed to both exports below.
            Me.Invoke(New MethodInvoker(Sub() lblkeyGY.Text = GOOGLEKEY.Count))
            FetchGoogleYahooRanks(TURL(ua))
            HTMLEXPORTGY(TURL(ua), GOOGLEKEY.Count - 1)
            HTMLEXPORT_ExternalGY(TURL(ua), GOOGLEKEY.Count - 1)
        Next

        Me.Invoke(New MethodInvoker(Sub() Label50.Text = "Finished"))
        Me.Invoke(New MethodInvoker(Sub() GoogleYahooActionButton.Text = "Exit"))
        Me.Invoke(New MethodInvoker(Sub() GoogleYahooSecondaryButton.Visible = False))
        ShellOpen(REPPATH & "\RANKING REPORT")
        ' As in the other workers, the thread aborts itself only after the finished labels and the
        ' folder open have run.
        gythread.Abort()

    End Sub
    ''' <summary>
    ''' Worker for the all-engines run. It clears every engine's page, URL, rank and difference list
    ''' per URL, because FetchAllEngineRanks fills all three.
    ''' </summary>
    Private Sub RunAllEngines()
        ' The start time is recorded once, before the first URL.
        _startTime = Now.ToShortTimeString
        Dim ua, a As Integer
        a = TURL.Count - 1
        For ua = 0 To a
            ' All twelve lists are cleared here, one more group than the two-engine workers clear.
            Me.Invoke(New MethodInvoker(Sub() ListView5.Items.Clear()))
            MPAGE.Clear()
            GPAGE.Clear()
            YPAGE.Clear()
            MSNRANK.Clear()
            GOOGLERANK.Clear()
            YAHOORANK.Clear()
            GOOGLEDIFF.Clear()
            MSNDIFF.Clear()
            YahooDifferences.Clear()
            YahooUrls.Clear()
            MURL.Clear()
            GURL.Clear()
            If PAGESEL = "AUTO" Then
                LoadAllKeywords(TURL(ua))
            Else
                LoadChosenKeywords(TURL(ua))
            End If
            Me.Invoke(New MethodInvoker(Sub() Label33.Text = TURL(ua).ToString))
            Me.Invoke(New MethodInvoker(Sub() lblyrank.Text = "0"))
            ' The keyword label and both exports use GOOGLEKEY, as in the two workers that include
            ' Google.
            Me.Invoke(New MethodInvoker(Sub() lblkey1.Text = GOOGLEKEY.Count))
            FetchAllEngineRanks(TURL(ua))
            ' Uses the HTMLEXPORTALL pair, which takes the same last-index argument as the other
            ' exports.
            HTMLEXPORTALL(TURL(ua), GOOGLEKEY.Count - 1)
            HTMLEXPORT_ExternalALL(TURL(ua), GOOGLEKEY.Count - 1)
        Next

        Me.Invoke(New MethodInvoker(Sub() Label34.Text = "Finished"))
        Me.Invoke(New MethodInvoker(Sub() AllEnginesActionButton.Text = "Exit"))
        Me.Invoke(New MethodInvoker(Sub() AllEnginesSecondaryButton.Visible = False))
        ShellOpen(REPPATH & "\RANKING REPORT")
        ' gymthread is this worker's own thread, so this abort is its last action.
        gymthread.Abort()


    End Sub

End Class
