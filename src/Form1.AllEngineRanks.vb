' For each keyword in GOOGLEKEY, this looks up the Google, Yahoo and MSN ranks of MYURL, adds one
' ListView5 row per keyword and passes the ranks to the INSERT_TO_ methods. Every control change
' goes through Me.Invoke, so the method can run on a worker thread. The rank lists are read at
' index i after the ranker calls, so each must hold an entry for every keyword. RunCounter lives
' outside the method, so the pacing count carries over between calls.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub FetchAllEngineRanks(ByVal MYURL As String)
        Me.Invoke(New MethodInvoker(Sub() lblkey1.Text = GOOGLEKEY.Count.ToString))
        Me.Invoke(New MethodInvoker(Sub() ListView5.Columns.Clear()))
        Me.Invoke(New MethodInvoker(Sub() ListView5.View = View.Details))
        Me.Invoke(New MethodInvoker(Sub() ListView5.Activation = ItemActivation.TwoClick))
        Me.Invoke(New MethodInvoker(Sub() ListView5.Columns.Add("Keywords", 326, HorizontalAlignment.Center)))
        Me.Invoke(New MethodInvoker(Sub() ListView5.Columns.Add("GOOGLE", 110, HorizontalAlignment.Center)))



        Me.Invoke(New MethodInvoker(Sub() ListView5.Columns.Add("YAHOO", 110, HorizontalAlignment.Center)))
        Me.Invoke(New MethodInvoker(Sub() ListView5.Columns.Add("MSN", 111, HorizontalAlignment.Center)))

        Dim NR As New RankingLib.YahooRanker
        Dim GR As New RankingLib.GoogleRankChecker
        Dim MR As New RankingLib.MsnRanker


        Dim i As Integer

        ' With no keywords, only the column headers are built.
        For i = 0 To GOOGLEKEY.Count - 1


            GR.CALL_GOOGLE(GOOGLEKEY.Item(i), MYURL)
            NR.CALL_YAHOO(GOOGLEKEY.Item(i), MYURL)


            RunCounter = RunCounter + 1
            ' On every sixth keyword the thread sleeps 5 × 60 × 1 s = 300 s before the MSN query.
            ' Starting from 0, the pause comes after the sixth keyword's Google and Yahoo calls.
            If RunCounter >= 6 Then
                RunCounter = 0


                Dim x, j As Integer
                For x = 1 To 5
                    For j = 1 To 60

                        System.Threading.Thread.Sleep(1000)
                    Next

                Next
            End If


            MR.CALL_MSN(GOOGLEKEY.Item(i), MYURL)



            Dim itm As ListViewItem
            Dim subitm As ListViewItem.ListViewSubItem
            Dim subitm1 As ListViewItem.ListViewSubItem
            Dim subitm2 As ListViewItem.ListViewSubItem

            itm = New ListViewItem(Convert.ToString(GOOGLEKEY.Item(i)))
            subitm = New ListViewItem.ListViewSubItem(itm, CType(GOOGLERANK.Item(i), String))
            subitm1 = New ListViewItem.ListViewSubItem(itm, CType(YAHOORANK.Item(i), String))

            subitm2 = New ListViewItem.ListViewSubItem(itm, CType(MSNRANK.Item(i), String))

            itm.SubItems.Add(subitm)
            itm.SubItems.Add(subitm1)


            itm.SubItems.Add(subitm2)
            Me.Invoke(New MethodInvoker(Sub() ListView5.Items.Add(itm)))


            INSERT_TO_GOOGLE(GOOGLERANK.Item(i), GOOGLEKEY.Item(i), MYURL)
            ' The Yahoo insert takes its keyword and URL from YahooKeywords and YahooUrls at the
            ' same index, not from GOOGLEKEY and MYURL.
            INSERT_TO_YAHOO(YAHOORANK.Item(i), YahooKeywords.Item(i), YahooUrls.Item(i))
            INSERT_TO_MSN(MSNRANK.Item(i), MSNKEY.Item(i), MYURL)


            ' Shows how many keywords have been processed so far, counting from 1.
            Me.Invoke(New MethodInvoker(Sub() lblyrank.Text = (i + 1).ToString))
        Next

    End Sub

End Class
