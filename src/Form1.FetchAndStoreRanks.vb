' Gathers search ranks for each keyword in GOOGLEKEY against one site, shows them in a ListView
' and stores them in the MySQL tables GOOGLE, MSN and YAHOO, alongside handlers that switch the
' form between its panels. The two Fetch methods call the RankingLib checkers, read the results
' from the shared GOOGLERANK, MSNRANK and YAHOORANK lists at the loop index, and pass each result
' to an INSERT_TO method. Each INSERT_TO method compares the new rank with the stored one, appends
' a change marker to GOOGLEDIFF, MSNDIFF or YahooDifferences, then replaces the stored row over
' the shared connection Conn. Every control update in the Fetch methods goes through Me.Invoke, so
' those methods can run off the UI thread.
Imports MySql.Data.MySqlClient
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a three-column Google/MSN grid in ListView4, then for each keyword checks both
    ''' engines, adds a row and stores both ranks, updating lblrank as a running count.
    ''' </summary>
    Private Sub FetchGoogleMsnRanks(ByVal MYURL As String)
        Me.Invoke(New MethodInvoker(Sub() lblkey.Text = GOOGLEKEY.Count.ToString))

        Me.Invoke(New MethodInvoker(Sub() ListView4.View = View.Details))
        ' Clearing first keeps repeated runs from stacking a second set of columns.
        Me.Invoke(New MethodInvoker(Sub() ListView4.Columns.Clear()))
        Me.Invoke(New MethodInvoker(Sub() ListView4.Activation = ItemActivation.OneClick))
        Me.Invoke(New MethodInvoker(Sub() ListView4.Columns.Add("Keywords", 302, HorizontalAlignment.Center)))
        Me.Invoke(New MethodInvoker(Sub() ListView4.Columns.Add("GOOGLE", 188, HorizontalAlignment.Center)))
        Me.Invoke(New MethodInvoker(Sub() ListView4.Columns.Add("MSN", 167, HorizontalAlignment.Center)))

        Dim g As New RankingLib.GoogleRankChecker
        Dim MITEM As ListViewItem
        Dim COL2, COL3 As ListViewItem.ListViewSubItem

        Dim msn As New RankingLib.MsnRanker

        ' Index i of GOOGLERANK, MSNRANK and MSNKEY is read right after the two calls,
        ' so each of those lists must hold an entry at i by then.
        For i As Integer = 0 To GOOGLEKEY.Count - 1
            ' Both checkers run before any list is read, because index i of the rank lists is only
            ' read after these calls.
            g.CALL_GOOGLE(GOOGLEKEY.Item(i), MYURL)

            msn.CALL_MSN(GOOGLEKEY.Item(i), MYURL)

            MITEM = New ListViewItem(Convert.ToString(GOOGLEKEY.Item(i)))

            COL2 = New ListViewItem.ListViewSubItem(MITEM, GOOGLERANK.Item(i))
            COL3 = New ListViewItem.ListViewSubItem(MITEM, MSNRANK.Item(i))

            MITEM.SubItems.Add(COL2)
            MITEM.SubItems.Add(COL3)

            ' Invoke blocks until the UI thread has added the row, so the lambda sees this
            ' iteration's MITEM before the next pass reassigns it.
            Me.Invoke(New MethodInvoker(Sub() ListView4.Items.Add(MITEM)))

            ' Storing happens in keyword order, so the i-th entry appended to GOOGLEDIFF and
            ' MSNDIFF matches keyword i of this run.
            INSERT_TO_GOOGLE(GOOGLERANK.Item(i), GOOGLEKEY.Item(i), MYURL)
            INSERT_TO_MSN(MSNRANK.Item(i), MSNKEY.Item(i), MYURL)

            ' Shows a 1-based count, e.g. after the third keyword (i = 2) the label reads 3.
            Me.Invoke(New MethodInvoker(Sub() lblrank.Text = (i + 1).ToString))
        Next

    End Sub

    ''' <summary>
    ''' Same flow as FetchGoogleMsnRanks, but with Yahoo in place of MSN, output to ListView6 and
    ''' lblrankGY, plus a pause every six keywords.
    ''' </summary>
    Private Sub FetchGoogleYahooRanks(ByVal MYURL As String)
        Me.Invoke(New MethodInvoker(Sub() lblkeyGY.Text = GOOGLEKEY.Count.ToString))

        Me.Invoke(New MethodInvoker(Sub() ListView6.View = View.Details))
        Me.Invoke(New MethodInvoker(Sub() ListView6.Columns.Clear()))
        Me.Invoke(New MethodInvoker(Sub() ListView6.Activation = ItemActivation.OneClick))
        Me.Invoke(New MethodInvoker(Sub() ListView6.Columns.Add("Keywords", 302, HorizontalAlignment.Center)))
        Me.Invoke(New MethodInvoker(Sub() ListView6.Columns.Add("GOOGLE", 188, HorizontalAlignment.Center)))
        Me.Invoke(New MethodInvoker(Sub() ListView6.Columns.Add("YAHOO", 167, HorizontalAlignment.Center)))

        Dim W As New RankingLib.YahooRanker
        Dim g As New RankingLib.GoogleRankChecker
        Dim MITEM As ListViewItem
        Dim COL2, COL3 As ListViewItem.ListViewSubItem

        ' Index i of GOOGLERANK, YAHOORANK, YahooKeywords and YahooUrls is read after the
        ' calls, so each of those lists must hold an entry at i by then.
        For i As Integer = 0 To GOOGLEKEY.Count - 1
            g.CALL_GOOGLE(GOOGLEKEY.Item(i), MYURL)

            W.CALL_YAHOO(GOOGLEKEY.Item(i), MYURL)
            'SLEEP 5 MIN EACH 6 ITEMS
            RunCounter += 1
            ' RunCounter is a form field, so the count carries over between runs; on the sixth
            ' call it resets to 0 and the thread sleeps 5 × 60 × 1000 ms, i.e. 300 seconds, before
            ' the row is shown.
            If RunCounter >= 6 Then
                RunCounter = 0
                For i1 As Integer = 1 To 5
                    For i2 As Integer = 1 To 60 'min
                        Thread.Sleep(1000)
                    Next
                Next
            End If

            MITEM = New ListViewItem(Convert.ToString(GOOGLEKEY.Item(i)))

            COL2 = New ListViewItem.ListViewSubItem(MITEM, GOOGLERANK.Item(i))
            COL3 = New ListViewItem.ListViewSubItem(MITEM, YAHOORANK.Item(i))

            MITEM.SubItems.Add(COL2)
            MITEM.SubItems.Add(COL3)

            Me.Invoke(New MethodInvoker(Sub() ListView6.Items.Add(MITEM)))

            INSERT_TO_GOOGLE(GOOGLERANK.Item(i), GOOGLEKEY.Item(i), MYURL)
            ' The Yahoo row is stored under YahooKeywords(i) and YahooUrls(i), not GOOGLEKEY(i)
            ' and MYURL as the Google row is.
            INSERT_TO_YAHOO(YAHOORANK.Item(i), YahooKeywords.Item(i), YahooUrls.Item(i))

            Me.Invoke(New MethodInvoker(Sub() lblrankGY.Text = (i + 1).ToString))
        Next

    End Sub

    ''' <summary>
    ''' Looks up the stored Google rank for this URL and keyword, derives a change marker into
    ''' GOOGLEDIFF1, appends it to GOOGLEDIFF, deletes the old row and inserts the new rank. The
    ''' shared cmd is reused for every query.
    ''' </summary>
    Private Sub INSERT_TO_GOOGLE(ByVal RANK As String, ByVal KEYWORD As String, ByVal URL As String)
        Dim MUREL As String
        MUREL = URL
        MUREL = MUREL.Replace("'", "''")

        KEYWORD = EscapeQuotes(KEYWORD)
        cmd.Dispose()
        cmd.Connection = Conn
        ' A nonzero count decides whether there is an old rank to compare against.
        cmd.CommandText = "select count(RANK) from GOOGLE where Url=@url and keyword=@keyword"
        cmd.Parameters.AddWithValue("@url", MUREL)
        cmd.Parameters.AddWithValue("@keyword", KEYWORD)

        Dim ll As Integer
        ' The count comes back as an object and is narrowed to Integer by implicit conversion.
        ll = cmd.ExecuteScalar
        If ll <> 0 Then
            cmd.Dispose()
            cmd.Connection = Conn
            cmd.CommandText = "select RANK from GOOGLE where Url=@url and keyword = @keyword"
            cmd.Parameters.AddWithValue("@url", MUREL)
            cmd.Parameters.AddWithValue("@keyword", KEYWORD)

            Dim RANK1 As String
            RANK1 = cmd.ExecuteScalar()

            ' Checks run in order, so "NC" on either side wins over every other case; a "-" on
            ' only the stored side gives "NEW", on only the new side gives "OMIT", and on both
            ' sides gives "FIRST".
            If RANK = "NC" Or RANK1 = "NC" Then
                GOOGLEDIFF1 = "FIRST"
            ElseIf RANK1 = "-" And RANK <> "-" Then
                GOOGLEDIFF1 = "NEW"
            ElseIf RANK = "-" And RANK1 <> "-" Then
                GOOGLEDIFF1 = "OMIT"
            ElseIf RANK = "-" And RANK1 = "-" Then
                GOOGLEDIFF1 = "FIRST"
            ElseIf RANK <> "-" And RANK1 <> "-" Then
                ' Stored minus new: stored 12 and new 5 gives "7", stored 3 and new 8 gives "-5".
                ' Any text that is neither "NC", "-" nor an integer makes Convert.ToInt32 throw.
                GOOGLEDIFF1 = Convert.ToString((Convert.ToInt32(RANK1)) - (Convert.ToInt32(RANK)))
                ' An unchanged rank, e.g. 4 and 4, is reported as "FIRST" rather than "0".
                If Val(GOOGLEDIFF1) = 0 Then
                    GOOGLEDIFF1 = "FIRST"
                End If
            End If

            cmd.Dispose()
            cmd.Connection = Conn
            ' Removing the existing rows before the insert leaves this URL and keyword with only
            ' the rank written below.
            cmd.CommandText = "Delete from GOOGLE where Url=@url and keyword = @keyword"
            cmd.Parameters.AddWithValue("@url", MUREL)
            cmd.Parameters.AddWithValue("@keyword", KEYWORD)
            cmd.ExecuteNonQuery()
        Else
            ' No stored row, so the keyword is marked "FIRST".
            GOOGLEDIFF1 = "FIRST"
        End If
        ' Appended on every call, whichever branch ran, so the list gains one entry per stored
        ' keyword.
        GOOGLEDIFF.Add(GOOGLEDIFF1)


        cmd.Dispose()
        cmd.Connection = Conn
        RANK = RANK.Replace("'", "''")
        cmd.CommandText = "insert into Google values(@url,@keyword,@rank)"
        cmd.Parameters.Add("@url", MUREL)
        cmd.Parameters.Add("@keyword", KEYWORD)
        cmd.Parameters.Add("@rank", RANK)
        ' Only the insert is guarded: its error is shown in a message box and the method returns
        ' normally, while errors from the earlier queries propagate to the caller.
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Yahoo counterpart of INSERT_TO_GOOGLE, using the separate _yahooCommand, the _yahooDiff
    ''' field and the YahooDifferences list, with the same marker rules. No step here is caught, so
    ''' a failing insert propagates.
    ''' </summary>
    Private Sub INSERT_TO_YAHOO(ByVal RANKK As String, ByVal KEYWORD As String, ByVal URL As String)
        Dim MUREL As String
        MUREL = URL
        MUREL = MUREL.Replace("'", "''")
        KEYWORD = EscapeQuotes(KEYWORD)

        _yahooCommand.Dispose()
        _yahooCommand.Connection = Conn
        _yahooCommand.CommandText = "select count(RANK) from YAHOO where Url=@url and keyword=@keyword"
        _yahooCommand.Parameters.AddWithValue("@url", MUREL)
        _yahooCommand.Parameters.AddWithValue("@keyword", KEYWORD)
        Dim ll As Integer
        ' Convert.ToInt32 turns the boxed count into an Integer explicitly.
        ll = Convert.ToInt32(_yahooCommand.ExecuteScalar)

        If ll <> 0 Then
            _yahooCommand.Dispose()
            _yahooCommand.Connection = Conn
            _yahooCommand.CommandText = "select RANK from YAHOO where Url=@url and keyword = @keyword"
            _yahooCommand.Parameters.AddWithValue("@url", MUREL)
            _yahooCommand.Parameters.AddWithValue("@keyword", KEYWORD)

            Dim RANK1 As String
            RANK1 = _yahooCommand.ExecuteScalar()

            ' Same ordered cases as the Google version: "NC" first, then "NEW", "OMIT", "FIRST",
            ' then the numeric stored-minus-new difference.
            If RANKK = "NC" Or RANK1 = "NC" Then
                _yahooDiff = "FIRST"
            ElseIf RANK1 = "-" And RANKK <> "-" Then
                _yahooDiff = "NEW"
            ElseIf RANKK = "-" And RANK1 <> "-" Then
                _yahooDiff = "OMIT"
            ElseIf RANKK = "-" And RANK1 = "-" Then
                _yahooDiff = "FIRST"
            ElseIf RANKK <> "-" And RANK1 <> "-" Then
                _yahooDiff = Convert.ToString((Convert.ToInt32(RANK1)) - (Convert.ToInt32(RANKK)))
                If Val(_yahooDiff) = 0 Then
                    _yahooDiff = "FIRST"
                End If
            End If

            _yahooCommand.Dispose()
            _yahooCommand.Connection = Conn
            _yahooCommand.CommandText = "Delete from YAHOO where Url=@url and keyword = @keyword"
            _yahooCommand.Parameters.AddWithValue("@url", MUREL)
            _yahooCommand.Parameters.AddWithValue("@keyword", KEYWORD)
            _yahooCommand.ExecuteNonQuery()
        Else
            _yahooDiff = "FIRST"
        End If
        ' One entry per call, in the order the keywords are stored.
        YahooDifferences.Add(_yahooDiff)

        _yahooCommand.Dispose()
        _yahooCommand.Connection = Conn
        _yahooCommand.CommandText = "insert into Yahoo values(@url,@keyword,@rank)"
        RANKK = RANKK.Replace("'", "''")
        _yahooCommand.Parameters.Add("@url", MUREL)
        _yahooCommand.Parameters.Add("@keyword", KEYWORD)
        _yahooCommand.Parameters.Add("@rank", RANKK)
        _yahooCommand.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' MSN counterpart of INSERT_TO_GOOGLE, writing MSNDIFF1 and MSNDIFF through the shared cmd. As
    ''' in the Yahoo version, errors from any step, including the insert, propagate.
    ''' </summary>
    Private Sub INSERT_TO_MSN(ByVal RANKK As String, ByVal KEYWORD As String, ByVal URL As String)
        Dim MUREL As String
        MUREL = URL
        MUREL = MUREL.Replace("'", "''")

        KEYWORD = EscapeQuotes(KEYWORD)
        cmd.Dispose()
        cmd.Connection = Conn
        cmd.CommandText = "select count(RANK) from MSN where Url=@url and keyword = @keyword"
        cmd.Parameters.AddWithValue("@url", MUREL)
        cmd.Parameters.AddWithValue("@keyword", KEYWORD)

        Dim ll As Integer
        ll = cmd.ExecuteScalar()

        If ll <> 0 Then
            cmd.Dispose()
            cmd.Connection = Conn
            cmd.CommandText = "select RANK from MSN where Url=@url and keyword = @keyword"
            cmd.Parameters.AddWithValue("@url", MUREL)
            cmd.Parameters.AddWithValue("@keyword", KEYWORD)

            Dim RANK1 As String
            RANK1 = cmd.ExecuteScalar()


            ' Stored 20 and new 14 gives "6"; equal ranks become "FIRST".
            If RANKK = "NC" Or RANK1 = "NC" Then
                MSNDIFF1 = "FIRST"
            ElseIf RANK1 = "-" And RANKK <> "-" Then
                MSNDIFF1 = "NEW"
            ElseIf RANKK = "-" And RANK1 <> "-" Then
                MSNDIFF1 = "OMIT"
            ElseIf RANKK = "-" And RANK1 = "-" Then
                MSNDIFF1 = "FIRST"
            ElseIf RANKK <> "-" And RANK1 <> "-" Then
                MSNDIFF1 = Convert.ToString((Convert.ToInt32(RANK1)) - (Convert.ToInt32(RANKK)))
                If Val(MSNDIFF1) = 0 Then
                    MSNDIFF1 = "FIRST"
                End If
            End If

            cmd.Dispose()
            cmd.Connection = Conn
            cmd.CommandText = "Delete from MSN where Url= @url and keyword = @keyword"
            cmd.Parameters.AddWithValue("@url", MUREL)
            cmd.Parameters.AddWithValue("@keyword", KEYWORD)
            cmd.ExecuteNonQuery()
        Else
            MSNDIFF1 = "FIRST"
        End If
        MSNDIFF.Add(MSNDIFF1)

        cmd.Dispose()
        cmd.Connection = Conn
        cmd.CommandText = "insert into MSN values(@url,@keyword,@rank)"
        RANKK = RANKK.Replace("'", "''")

        cmd.Parameters.Add("@url", MUREL)
        cmd.Parameters.Add("@keyword", KEYWORD)
        cmd.Parameters.Add("@rank", RANKK)
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Opens the auto-start panel in brief mode with an empty engine list, then fills its URL list.
    ''' Nothing happens when ComboBox1 has no entries.
    ''' </summary>
    Private Sub btnchkauto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnchkauto.Click
        REPMODE = "Brief"
        SearchEngines = ""

        If ComboBox1.Items.Count = 0 Then
            Exit Sub
        End If

        ListView3.Items.Clear()
        BrowseCheckPanel.Hide()
        CheckBox1.Checked = False
        RadioButton12.Checked = True

        ' Val reads the leading number of the text and gives 0 when there is none.
        TPAGES = Val(ComboBox2.Text)
        pnlcheckrank.Hide()

        Me.Location = New Point(250, 170)
        Me.Size = New Size(486, 430)

        pnlautostart.Location = New Point(0, 0)
        pnlautostart.Size = New Size(486, 410)

        pnlautostart.Show()
        LOAD_AUTOSTART()
    End Sub

    ''' <summary>
    ''' Loads every distinct Url from RankingTable into ListView3 for the auto-start panel and
    ''' rewinds _autoStartIndex.
    ''' </summary>
    Private Sub LOAD_AUTOSTART()
        REPFORMAT = "HTML"


        cmd.Connection = Conn
        cmd.CommandText = "Select distinct(Url) from RankingTable"

        ' Clear and Reset drop both rows and schema, so Tables(0) below is the fresh result of
        ' this Fill.
        _dataSet.Clear()
        _dataSet.Reset()
        _dataAdapter.SelectCommand = cmd
        _dataAdapter.Fill(_dataSet)


        ' With no URLs the method returns early and leaves _autoStartIndex unchanged.
        If _dataSet.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If

        For i As Integer = 0 To _dataSet.Tables(0).Rows.Count - 1
            ' Values are trimmed before display.
            ListView3.Items.Add(Trim(_dataSet.Tables(0).Rows(i).Item(0)))
        Next

        _autoStartIndex = 0


    End Sub

    ''' <summary>
    ''' On each change of the box, whether checked or cleared, every row is selected; focusing the
    ''' list shows the selection.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        For i As Integer = 0 To ListView3.Items.Count - 1
            ListView3.Items.Item(i).Selected = True
        Next
        ListView3.Focus()
    End Sub

    ''' <summary>
    ''' Shows the browse panel at a fixed spot, resets both radio groups and clears TextBox5 and its
    ''' error mark for new input.
    ''' </summary>
    Private Sub btnokauto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnokauto.Click
        BrowseCheckPanel.Location = New Point(27, 104)
        BrowseCheckPanel.Size = New Size(424, 176)
        BrowseCheckPanel.Show()

        RadioButton5.Checked = True
        RadioButton12.Checked = True

        ErrorProvider1.SetError(TextBox5, "")
        TextBox5.Text = ""
        TextBox5.Focus()
    End Sub

    ''' <summary>
    ''' Closes the auto-start panel and restores the small main layout: form size and position,
    ''' Panel2, and the six main buttons enabled.
    ''' </summary>
    Private Sub btncloxauto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncloxauto.Click
        pnlautostart.Hide()

        Me.Location = New Point(400, 190)
        Me.Size = New Size(224, 445)

        Panel2.Show()
        AddProjectButton.Enabled = True
        btneditpro.Enabled = True
        ButtonViewProject.Enabled = True
        btnckrank.Enabled = True
        btnhelp.Enabled = True
        btnexit.Enabled = True

    End Sub

    ''' <summary>
    ''' Leaves the add-project panel and restores the same main layout as the other close handlers.
    ''' </summary>
    Private Sub btndone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndone.Click
        Me.Location = New Point(400, 190)
        Me.Size = New Size(224, 445)

        Panel2.Show()

        pnladdproject.Hide()

        AddProjectButton.Enabled = True
        btneditpro.Enabled = True
        ButtonViewProject.Enabled = True
        btnckrank.Enabled = True
        btnhelp.Enabled = True
        btnexit.Enabled = True
    End Sub

    ''' <summary>
    ''' Leaves the view-project panel and restores the main layout.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        pnlviewproject.Hide()

        Me.Location = New Point(400, 190)
        Me.Size = New Size(224, 445)

        Panel2.Show()
        AddProjectButton.Enabled = True
        btneditpro.Enabled = True
        ButtonViewProject.Enabled = True
        btnckrank.Enabled = True
        btnhelp.Enabled = True
        btnexit.Enabled = True
    End Sub

    ''' <summary>
    ''' Leaves the check-rank panel and restores the main layout.
    ''' </summary>
    Private Sub btnchkcloxe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnchkcloxe.Click
        Me.Location = New Point(400, 190)
        Me.Size = New Size(224, 445)

        Panel2.Show()

        pnlcheckrank.Hide()
        AddProjectButton.Enabled = True
        btneditpro.Enabled = True
        ButtonViewProject.Enabled = True
        btnckrank.Enabled = True
        btnhelp.Enabled = True
        btnexit.Enabled = True
    End Sub

    ''' <summary>
    ''' Minimizes the form.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Hides the browse panel without other changes.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        BrowseCheckPanel.Hide()
    End Sub

End Class
