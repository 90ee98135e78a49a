' Checks Yahoo rankings for every URL in TURL on a background thread and turns the results into
' reports. StartYahooRun resets the shared result lists and the UI, then starts Yythread on
' RunYahoo. For each URL, RunYahoo loads keywords, calls GETYAHOORANK to query and list each one,
' and then exports two HTML reports. Worker code changes controls only through Me.Invoke. The two
' button handlers abort the worker; one of them also writes reports for the current URL first.
Imports NewRankingSoftware.RankingLib
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "ONLY FOR YAHOO"
    Private Sub StartYahooRun()
        YPAGE.Clear()
        YahooUrls.Clear()
        YAHOORANK.Clear()
        YahooDifferences.Clear()
        SearchEngineLabel.Text = "Selected Search Engine:  " & SearchEngines
        MessageLabel.Text = ""
        ListView9.Items.Clear()
        Label73.Visible = True
        Label73.Text = "Searching the Results......"

        ' A background thread does not keep the process alive once the form closes.
        Yythread = New System.Threading.Thread(AddressOf RunYahoo)
        Yythread.Priority = ThreadPriority.Highest
        Yythread.IsBackground = True
        Yythread.Start()
    End Sub
    Private Sub RunYahoo()
        _startTime = Now.ToShortTimeString
        For m As Integer = 0 To TURL.Count - 1
            Me.Invoke(New MethodInvoker(Sub() ListView9.Items.Clear()))
            ' The lists are emptied for each URL, so that index i in GETYAHOORANK lines up with
            ' keyword i of this URL alone.
            YahooUrls.Clear()
            YPAGE.Clear()
            YAHOORANK.Clear()
            YahooDifferences.Clear()
            ' Any PAGESEL value other than "AUTO" loads only the chosen keywords. Either loader
            ' fills YahooKeywords, which the next lines read.
            If PAGESEL = "AUTO" Then
                LoadAllKeywords(TURL(m))
            Else
                LoadChosenKeywords(TURL(m))
            End If
            Me.Invoke(New MethodInvoker(Sub() CurrentUrlLabel3.Text = TURL(m).ToString))
            Me.Invoke(New MethodInvoker(Sub() lblrankY.Text = "0"))
            Me.Invoke(New MethodInvoker(Sub() lblkeyY.Text = YahooKeywords.Count))
            GETYAHOORANK(TURL(m))
            ' The last keyword index is passed, so an empty keyword list gives -1.
            HTMLEXPORTYAHOO(TURL(m), YahooKeywords.Count - 1)
            HTMLEXPORT_ExternalYAHOO(TURL(m), YahooKeywords.Count - 1)

        Next
        Me.Invoke(New MethodInvoker(Sub() Label73.Text = "Finished"))
        Me.Invoke(New MethodInvoker(Sub() YahooOnlyActionButton.Text = "Exit"))
        Me.Invoke(New MethodInvoker(Sub() YahooOnlySecondaryButton.Visible = False))

        ' The report folder opens only after every URL has been processed.
        ShellOpen(REPPATH & "\RANKING REPORT")
        Yythread.Abort()
    End Sub

    Private Sub GETYAHOORANK(ByVal MYURL As String)
        Me.Invoke(New MethodInvoker(Sub() lblkeyY.Text = YahooKeywords.Count.ToString))
        Me.Invoke(New MethodInvoker(Sub() ListView9.View = View.Details))
        Me.Invoke(New MethodInvoker(Sub() ListView9.Columns.Clear()))
        Me.Invoke(New MethodInvoker(Sub() ListView9.Activation = ItemActivation.TwoClick))
        Me.Invoke(New MethodInvoker(Sub() ListView9.Columns.Add("Keywords", 343, HorizontalAlignment.Center)))
        Me.Invoke(New MethodInvoker(Sub() ListView9.Columns.Add("YAHOO", 219, HorizontalAlignment.Center)))
        ' One ranker instance serves every keyword of this URL.
        Dim c1 As New YahooRanker

        ' After each CALL_YAHOO, entry i of YAHOORANK and YahooUrls is read, so each call must add
        ' exactly one entry to both lists.
        For i As Integer = 0 To YahooKeywords.Count - 1
            c1.CALL_YAHOO(YahooKeywords(i), MYURL)
            RunCounter = RunCounter + 1
            ' RunCounter is a field, so the count carries across URLs. After the 6th, 12th, and
            ' every later sixth query, the worker sleeps 5 × 60 one-second steps, which is 300
            ' seconds.
            If RunCounter >= 6 Then
                RunCounter = 0
                For k1 As Integer = 1 To 5
                    For k2 As Integer = 1 To 60
                        System.Threading.Thread.Sleep(1000)
                    Next
                Next
            End If
            ' The item is built on the worker thread; only adding it to the list is marshalled to
            ' the UI thread.
            Dim lvi As ListViewItem
            lvi = New ListViewItem(System.Convert.ToString(YahooKeywords(i)))
            Dim lvis5 As New ListViewItem.ListViewSubItem(lvi, YAHOORANK(i))
            lvi.SubItems.Add(lvis5)
            Me.Invoke(New MethodInvoker(Sub() ListView9.Items.Add(lvi)))
            INSERT_TO_YAHOO(YAHOORANK(i), YahooKeywords(i), YahooUrls(i))
            ' Shows how many keywords have been checked so far, e.g. "3" after index 2.
            Me.Invoke(New MethodInvoker(Sub() lblrankY.Text = (i + 1).ToString))

        Next
    End Sub

    Private Sub btnstY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YahooOnlyActionButton.Click
        Dim msg As MsgBoxResult
        msg = MsgBox("Do you want to Close SEO Scores?", MsgBoxStyle.YesNo, "SEO Scores")
        If msg = MsgBoxResult.No Then
            Return
        ElseIf msg = MsgBoxResult.Yes Then
            ' Aborts the worker only if it has not already been aborted. The form is then shrunk
            ' back to the main panel and the project buttons are enabled again.
            If Yythread.ThreadState <> System.Threading.ThreadState.Aborted Then Yythread.Abort()
            GroupBox11.Visible = False
            Me.Location = New Point(400, 190)
            Me.Size = New Size(224, 445)
            Panel2.Visible = True
            Me.ControlBox = True
            AddProjectButton.Enabled = True
            btneditpro.Enabled = True
            ButtonViewProject.Enabled = True
            btnckrank.Enabled = True
            btnhelp.Enabled = True
            btnexit.Enabled = True
        End If
    End Sub

    Private Sub btnst1Y_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YahooOnlySecondaryButton.Click
        Dim msg As MsgBoxResult
        msg = MsgBox("Do you want to Stop SEO Scores & wants to Generate Report?", MsgBoxStyle.YesNo, "SEO Scores")
        If msg = MsgBoxResult.No Then
            Return
        ElseIf msg = MsgBoxResult.Yes Then
            If Yythread.ThreadState <> System.Threading.ThreadState.Aborted Then Yythread.Abort()
            ' The worker has ended before the report reads its lists.
            Yythread.Join()

            ' The URL comes from the label and the last index from the list's row count, so the
            ' report covers only the keywords ranked before the stop.
            HTMLEXPORTYAHOO(CurrentUrlLabel3.Text.Trim, ListView9.Items.Count - 1)
            HTMLEXPORT_ExternalYAHOO(CurrentUrlLabel3.Text.Trim, ListView9.Items.Count - 1)
            ShellOpen(REPPATH & "\RANKING REPORT")
            GroupBox11.Visible = False
            Me.Location = New Point(400, 190)
            Me.Size = New Size(224, 445)
            Panel2.Visible = True
            Me.ControlBox = True
            AddProjectButton.Enabled = True
            btneditpro.Enabled = True
            ButtonViewProject.Enabled = True
            btnckrank.Enabled = True
            btnhelp.Enabled = True
            btnexit.Enabled = True
        End If
    End Sub
#End Region
End Class
