' Runs MSN rank checks on a background thread and shows their progress on the form. StartMsnRun
' resets the shared lists and labels, then starts RunMsn on Mmthread. For each URL in TURL, RunMsn
' loads that URL's keywords into MSNKEY, ranks them in GETMSNRANK and exports two HTML reports.
' Every control change from the worker goes through Me.Invoke, which blocks until the UI thread
' applies it. Both button handlers stop Mmthread; one only restores the main layout, while the
' other first writes reports from the rows ranked so far.
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports Microsoft.Win32
Imports System.Threading
Imports System.Web.Mail
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Drawing.Color
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "DumpRanking"

#Region "MSNRANK"
    Private Sub StartMsnRun()

        ' Results from any earlier run are dropped before the worker starts, so the rows and
        ' reports hold only this run.
        MPAGE.Clear()
        MURL.Clear()
        MSNRANK.Clear()
        MSNDIFF.Clear()
        lblMSRE.Text = "Selected Search Engine:  " & SearchEngines
        MessageLabel.Text = ""
        ListView10.Items.Clear()
        Label81.Visible = True
        Label81.Text = "Searching the Results......"
        Mmthread = New Thread(AddressOf RunMsn)
        Mmthread.Priority = ThreadPriority.Highest
        ' As a background thread, it does not keep the process alive after the form closes.
        Mmthread.IsBackground = True
        Mmthread.Start()
    End Sub
    Private Sub RunMsn()
        _startTime = Now.ToShortTimeString

        Dim i As Integer = 0
        For i = 0 To TURL.Count - 1
            Me.Invoke(New MethodInvoker(Sub() ListView10.Items.Clear()))
            ' Each URL starts from empty lists, so GETMSNRANK's index I2 counts from zero for that
            ' URL alone.
            MURL.Clear()
            MPAGE.Clear()
            MSNRANK.Clear()
            MSNDIFF.Clear()
            ' A PAGESEL of AUTO loads every keyword for the URL; any other value loads only the
            ' chosen ones.
            If PAGESEL = "AUTO" Then
                LoadAllKeywords(TURL.Item(i))
            Else
                LoadChosenKeywords(TURL.Item(i))
            End If
            Me.Invoke(New MethodInvoker(Sub() CurrentUrlLabel2.Text = TURL.Item(i).ToString))
            Me.Invoke(New MethodInvoker(Sub() lblrankM.Text = "0"))
            Me.Invoke(New MethodInvoker(Sub() lblkeyM.Text = MSNKEY.Count))
            GETMSNRANK(TURL.Item(i))
            ' The second argument is the last keyword index: with 3 keywords it is 2.
            HTMLEXPORTMSN(TURL.Item(i), MSNKEY.Count - 1)
            HTMLEXPORT_ExternalMSN(TURL.Item(i), MSNKEY.Count - 1)

        Next
        Me.Invoke(New MethodInvoker(Sub() Label81.Text = "Finished"))
        Me.Invoke(New MethodInvoker(Sub() MsnOnlyActionButton.Text = "Exit"))
        Me.Invoke(New MethodInvoker(Sub() MsnOnlySecondaryButton.Visible = False))
        ' The report folder opens once, after all URLs are done; the Abort that follows ends this
        ' worker thread itself.
        ShellOpen(REPPATH & "\RANKING REPORT")
        Mmthread.Abort()
    End Sub

    Private Sub GETMSNRANK(ByVal MYURL As String)
        Me.Invoke(New MethodInvoker(Sub() lblkeyM.Text = MSNKEY.Count.ToString))
        Me.Invoke(New MethodInvoker(Sub() ListView10.View = View.Details))
        ' Columns are cleared before being added, so ranking several URLs does not stack duplicate
        ' columns.
        Me.Invoke(New MethodInvoker(Sub() ListView10.Columns.Clear()))
        Me.Invoke(New MethodInvoker(Sub() ListView10.Activation = ItemActivation.TwoClick))
        Me.Invoke(New MethodInvoker(Sub() ListView10.Columns.Add("Keywords", 343, HorizontalAlignment.Center)))
        Me.Invoke(New MethodInvoker(Sub() ListView10.Columns.Add("MSN", 219, HorizontalAlignment.Center)))
        Dim msn As New RankingLib.MsnRanker
        Dim I2 As Integer = 0

        For I2 = 0 To MSNKEY.Count - 1
            msn.CALL_MSN(MSNKEY.Item(I2), MYURL)
            Dim lvi As New ListViewItem(Convert.ToString(MSNKEY.Item(I2)))
            ' The row reads MSNRANK, and the report MURL, at index I2, so both lists must gain exactly one
            ' entry per keyword, in keyword order.
            Dim lvisb As New ListViewItem.ListViewSubItem(lvi, MSNRANK.Item(I2))

            lvi.SubItems.Add(lvisb)
            ' Invoke is synchronous, so lvi and I2 are read before the loop moves on to the next
            ' keyword.
            Me.Invoke(New MethodInvoker(Sub() ListView10.Items.Add(lvi)))
            ' Each keyword's rank is stored as soon as it is found, before the counter marks that
            ' keyword done.
            INSERT_TO_MSN(MSNRANK.Item(I2), MSNKEY.Item(I2), MYURL)
            Me.Invoke(New MethodInvoker(Sub() lblrankM.Text = (I2 + 1).ToString))
        Next
    End Sub
#End Region

    Private Sub btnstM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MsnOnlyActionButton.Click
        Dim MA As MsgBoxResult
        MA = MsgBox("Do you want to Close SEO Scores?", MsgBoxStyle.YesNo, "SEO Scores")
        If MA = MsgBoxResult.No Then Exit Sub
        If MA = MsgBoxResult.Yes Then

            ' Abort is skipped only when the worker is already aborted, as it is after RunMsn
            ' finishes.
            If Mmthread.ThreadState = System.Threading.ThreadState.Aborted Then
            Else
                Mmthread.Abort()
            End If

            GroupBox11.Visible = False

            ' The form shrinks back to the main panel, and the project buttons are enabled again.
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

    Private Sub btnst1M_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MsnOnlySecondaryButton.Click
        Dim MA As MsgBoxResult
        MA = MsgBox("Do you want to Stop SEO Scores & wants to Generate Report?", MsgBoxStyle.YesNo, "SEO Scores")
        If MA = MsgBoxResult.No Then Exit Sub
        If MA = MsgBoxResult.Yes Then

            If Mmthread.ThreadState = System.Threading.ThreadState.Aborted Then
            Else
                Mmthread.Abort()
                ' The worker has ended before the report reads its lists.
                Mmthread.Join()
            End If

            ' The URL comes from the label and the last index from the row count, so with 4 rows
            ' the report covers indexes 0 to 3, which are the keywords ranked before the stop.
            HTMLEXPORTMSN(CurrentUrlLabel2.Text.Trim, ListView10.Items.Count - 1)
            HTMLEXPORT_ExternalMSN(CurrentUrlLabel2.Text.Trim, ListView10.Items.Count - 1)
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
