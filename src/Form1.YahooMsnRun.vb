' Runs Yahoo and MSN rank checks for a list of keywords and lets the user stop the run.
' GETYAHOOMSN builds the ListView7 columns, then for each keyword queries both rankers, adds a
' result row, stores both ranks and updates the progress labels. It changes controls only through
' Me.Invoke. Both button handlers abort ymthread and restore the compact main layout; the second
' one also exports HTML reports from the rows gathered so far.
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " STOP RANK CHECKING "

    Private Sub btnstYM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YahooMsnActionButton.Click
        Dim RESYM As New MsgBoxResult
        RESYM = MsgBox("Do you want to Close SEO Scores?", MsgBoxStyle.YesNo, "SEO Scores")
        If RESYM = vbNo Then

        ElseIf RESYM = vbYes Then
            ' Abort is skipped once the thread has already reached the Aborted state.
            If ymthread.ThreadState <> System.Threading.ThreadState.Aborted Then
                ymthread.Abort()
            End If

            GroupBox11.Visible = False
            ' Returns the form to its compact layout, with the results group hidden and Panel2
            ' shown.
            Me.Location = New Point(400, 190)
            Me.Size = New Size(224, 445)
            Panel2.Visible = True
            Me.ControlBox = True

            ' Re-enables the project and navigation buttons so the user can start another action.
            AddProjectButton.Enabled = True
            btneditpro.Enabled = True
            ButtonViewProject.Enabled = True
            btnckrank.Enabled = True
            btnhelp.Enabled = True
            btnexit.Enabled = True
        End If

    End Sub


    Private Sub btnst1YM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YahooMsnSecondaryButton.Click
        Dim RESYM As New MsgBoxResult
        RESYM = MsgBox("Do you want to Stop SEO Scores & wants to Generate Report?", MsgBoxStyle.YesNo, "SEO Scores")
        If RESYM = vbNo Then

        ElseIf RESYM = vbYes Then
            ' The thread is aborted and ended before exporting, so the report only covers the rows
            ' added so far.
            If ymthread.ThreadState <> System.Threading.ThreadState.Aborted Then
                ymthread.Abort()
                ' Join blocks until the abort finishes, so no row can be added while the export
                ' reads ListView7.
                ymthread.Join()
            End If
            ' The second argument is the last row index: 12 rows pass 11, and an empty list passes
            ' -1.
            HTMLEXPORTYM(lblym.Text.Trim, ListView7.Items.Count - 1)
            HTMLEXPORT_ExternalYM(lblym.Text.Trim, ListView7.Items.Count - 1)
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


    Private Sub GETYAHOOMSN(ByVal MYURL As String)
        Dim I As Integer
        Dim X1, X2 As Integer
        ' Me.Invoke runs each control change on the UI thread and waits for it to finish.
        Me.Invoke(New MethodInvoker(Sub() lblkeyYM.Text = YahooKeywords.Count.ToString))
        Me.Invoke(New MethodInvoker(Sub() ListView7.View = View.Details))
        Me.Invoke(New MethodInvoker(Sub() ListView7.Columns.Clear()))
        Me.Invoke(New MethodInvoker(Sub() ListView7.Activation = System.Windows.Forms.ItemActivation.TwoClick))
        Me.Invoke(New MethodInvoker(Sub() ListView7.Columns.Add("Keywords", 302, HorizontalAlignment.Center)))
        Me.Invoke(New MethodInvoker(Sub() ListView7.Columns.Add("YAHOO", 188, HorizontalAlignment.Center)))
        Me.Invoke(New MethodInvoker(Sub() ListView7.Columns.Add("MSN", 167, HorizontalAlignment.Center)))
        Dim CY As New RankingLib.YahooRanker
        Dim CM As New RankingLib.MsnRanker

        For I = 0 To YahooKeywords.Count - 1

            CY.CALL_YAHOO(YahooKeywords(I), MYURL)
            RunCounter = RunCounter + 1

            ' After every sixth Yahoo call the loop sleeps 5 × 60 one-second steps, five minutes
            ' in total. RunCounter is not reset here, so the count carries over between runs.
            If RunCounter >= 6 Then
                RunCounter = 0
                For X1 = 1 To 5

                    For X2 = 1 To 60
                        System.Threading.Thread.Sleep(1000)
                    Next X2
                Next X1
            End If
            CM.CALL_MSN(YahooKeywords(I), MYURL)
            ' The row holds the keyword, then the Yahoo rank, then the MSN rank, matching the
            ' three columns.
            Dim lvi As New ListViewItem(Convert.ToString(YahooKeywords(I)))
            Dim lvi1 As New ListViewItem.ListViewSubItem(lvi, YAHOORANK(I))
            Dim lvi2 As New ListViewItem.ListViewSubItem(lvi, MSNRANK(I))
            lvi.SubItems.Add(lvi1)
            lvi.SubItems.Add(lvi2)
            Me.Invoke(New MethodInvoker(Sub() ListView7.Items.Add(lvi)))
            ' YahooUrls and MSNKEY are also indexed by I, so they need an entry for every
            ' keyword.
            INSERT_TO_YAHOO(YAHOORANK(I), YahooKeywords(I), YahooUrls(I))
            INSERT_TO_MSN(MSNRANK(I), MSNKEY(I), MYURL)
            ' Shows how many keywords are done, I + 1.
            Me.Invoke(New MethodInvoker(Sub() lblrankYM.Text = (I + 1).ToString))


        Next I

    End Sub


End Class
