' Runs the Google ranking check on a background thread. The start routine resets the shared result
' lists and launches a worker. The worker walks every URL in TURL, loads that URL's keywords and
' fetches a rank for each one. It fills ListView8, stores each result through INSERT_TO_GOOGLE and
' writes two HTML reports per URL. The shared lists are cleared before each URL, so rank entries
' line up with GOOGLEKEY by position. Two buttons abort the worker: one closes the screen, and the
' other first exports a report from the rows collected so far.
Imports MySql.Data.MySqlClient
Imports NewRankingSoftware.RankingLib
Imports System.Web.Mail

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region "GOOGLE"
#Region "Google Rankings"
    ''' <summary>
    ''' Runs on the UI thread and resets the lists and labels before the worker exists, so the
    ''' worker starts from empty results.
    ''' </summary>
    Private Sub StartGoogleRun()
        GPAGE.Clear()
        GURL.Clear()
        GOOGLERANK.Clear()
        GOOGLEDIFF.Clear()
        lblGSRE.Text = "Selected Search Engine:  " & SearchEngines
        MessageLabel.Text = ""
        ListView8.Items.Clear()
        Label65.Visible = True
        Label65.Text = "Searching the Results......"
        ' As a background thread, the worker does not keep the process alive if the form closes
        ' while ranks are still being fetched.
        Ggthread = New Threading.Thread(AddressOf RunGoogle)
        Ggthread.Priority = Threading.ThreadPriority.Highest
        Ggthread.IsBackground = True
        Ggthread.Start()
    End Sub
#End Region
#Region "btnstart"
    Private Sub RunGoogle()
        Dim I As Integer
        _startTime = Now.ToShortTimeString
        For I = 0 To TURL.Count - 1
            Me.Invoke(New MethodInvoker(Sub() ListView8.Items.Clear()))
            GPAGE.Clear()
            GURL.Clear()
            GOOGLERANK.Clear()
            GOOGLEDIFF.Clear()
            ' A PAGESEL of AUTO loads every keyword for the URL, and any other value loads only
            ' the chosen set.
            If PAGESEL = "AUTO" Then
                LoadAllKeywords(TURL(I))
            Else : LoadChosenKeywords(TURL(I))
            End If
            Me.Invoke(New MethodInvoker(Sub() CurrentUrlLabel.Text = TURL(I).ToString))
            Me.Invoke(New MethodInvoker(Sub() lblrankG.Text = "0"))
            Me.Invoke(New MethodInvoker(Sub() lblkeyG.Text = GOOGLEKEY.Count))
            GETGOOGLERANK(TURL(I))
            ' The second argument is the last keyword index, so 5 keywords pass 4.
            HTMLEXPORTGOOGLE(TURL(I), GOOGLEKEY.Count - 1)
            HTMLEXPORT_ExternalGOOGLE(TURL(I), GOOGLEKEY.Count - 1)
        Next
        Me.Invoke(New MethodInvoker(Sub() Label65.Text = "Finished"))
        Me.Invoke(New MethodInvoker(Sub() GoogleOnlyActionButton.Text = "Exit"))
        Me.Invoke(New MethodInvoker(Sub() GoogleOnlySecondaryButton.Visible = False))
        ShellOpen(REPPATH & "\RANKING REPORT")
        ' Calling Abort on the worker's own thread raises ThreadAbortException here, which ends
        ' the worker after the report folder has opened.
        Ggthread.Abort()
    End Sub
#End Region
#Region " GET GOOGLE RANK "
    Private Sub GETGOOGLERANK(ByVal MYURL As String)
        Me.Invoke(New MethodInvoker(Sub() lblkeyG.Text = GOOGLEKEY.Count.ToString))
        Me.Invoke(New MethodInvoker(Sub() ListView8.View = View.Details))
        Me.Invoke(New MethodInvoker(Sub() ListView8.Columns.Clear()))
        Me.Invoke(New MethodInvoker(Sub() ListView8.Activation = ItemActivation.TwoClick))
        Me.Invoke(New MethodInvoker(Sub() ListView8.Columns.Add("Keywords", 343, HorizontalAlignment.Center)))
        Me.Invoke(New MethodInvoker(Sub() ListView8.Columns.Add("GOOGLE", 219, HorizontalAlignment.Center)))

        Dim Gclass As New GoogleRankChecker
        Dim I As Integer
        For I = 0 To GOOGLEKEY.Count - 1
            Gclass.CALL_GOOGLE(GOOGLEKEY.Item(I), MYURL)
            Dim lst As New ListViewItem(Convert.ToString(GOOGLEKEY.Item(I)))
            Dim subitem As New ListViewItem.ListViewSubItem(lst, GOOGLERANK.Item(I))
            lst.SubItems.Add(subitem)
            Me.Invoke(New MethodInvoker(Sub() ListView8.Items.Add(lst)))
            INSERT_TO_GOOGLE(GOOGLERANK(I), GOOGLEKEY(I), MYURL)
            Me.Invoke(New MethodInvoker(Sub() lblrankG.Text = (I + 1).ToString))
        Next
    End Sub
#End Region
    Private Sub btnstG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoogleOnlyActionButton.Click
        Dim Resp As MsgBoxResult
        Resp = MsgBox("Do you want to Close SEO Scores?", MsgBoxStyle.YesNo, "SEO Scores")
        If Resp = MsgBoxResult.No Then
            Exit Sub
        ElseIf Resp = MsgBoxResult.Yes Then
            ' A thread that is already aborted is left alone. Afterwards the screen shrinks back
            ' to its compact size and the main buttons are enabled again.
            If Not Ggthread.ThreadState = Threading.ThreadState.Aborted Then
                Ggthread.Abort()
            End If
            GroupBox11.Visible = False
            Me.Location = New System.Drawing.Point(400, 190)
            Me.Size = New System.Drawing.Size(224, 445)
            Panel2.Visible = True
            ControlBox = True
            AddProjectButton.Enabled = True
            btneditpro.Enabled = True
            ButtonViewProject.Enabled = True
            btnckrank.Enabled = True
            btnhelp.Enabled = True
            btnexit.Enabled = True
        End If
    End Sub
    Private Sub btnst1G_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoogleOnlySecondaryButton.Click
        Dim Resp As MsgBoxResult
        Resp = MsgBox("Do you want to Stop SEO Scores & wants to Generate Report?", MsgBoxStyle.YesNo, "SEO Scores")
        If Resp = MsgBoxResult.No Then
            Exit Sub
        ElseIf Resp = MsgBoxResult.Yes Then
            If Not Ggthread.ThreadState = Threading.ThreadState.Aborted Then
                Ggthread.Abort()
                ' The worker has ended before the report reads its lists.
                Ggthread.Join()
            End If

            ' The report covers only the rows that reached ListView8, for the URL shown in
            ' CurrentUrlLabel. With 3 listed rows, the last index passed is 2.
            HTMLEXPORTGOOGLE(CurrentUrlLabel.Text.Trim, ListView8.Items.Count - 1)
            HTMLEXPORT_ExternalGOOGLE(CurrentUrlLabel.Text.Trim, ListView8.Items.Count - 1)
            ShellOpen(REPPATH & "\RANKING REPORT")
            GroupBox11.Visible = False
            Me.Location = New System.Drawing.Point(400, 190)
            Me.Size = New System.Drawing.Size(224, 445)
            Panel2.Visible = True
            ControlBox = True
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
