' Handles the form's secondary actions: choosing a logo file, setting the report mode, stopping
' the three ranking worker threads with or without a report, adding many address and keyword pairs
' at once, and exporting or importing the Ranking.mdb database file. Each feature opens its panel
' by moving and resizing the form. The database and stop handlers finish by putting the form back
' at point 400,190 with the 224 by 445 menu layout and the menu buttons enabled. The stop handlers
' share one pattern: confirm, abort the worker unless it is already aborted, and in the report
' variants join it before the exports read its list view. The multi-add panel needs its steps in
' order: Button1 shows the address box, NextButton swaps in the keyword box, and Button5 inserts
' the pairs.
Imports MySql.Data.MySqlClient
Imports MySql.Data.Types
Imports System.Data.OleDb

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' An empty file name after the dialog puts PREIMG back in the logo box; otherwise the chosen
    ''' file's full path is shown.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName = "" Then
            LogoPathBox.Text = PREIMG
        Else
            LogoPathBox.Text = OpenFileDialog1.FileName

        End If
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Location = New System.Drawing.Point(400, 190)
        Me.Size = New System.Drawing.Size(224, 416)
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
    ''' KeyValue is compared with Keys.Enter, so only Enter triggers the call; other keys reach the
    ''' box as usual. The same pattern serves txturled and txtked below.
    ''' </summary>
    Private Sub txturl1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txturl1.KeyDown
        If e.KeyValue = Keys.Enter Then
            BTNURLCLICK()
        End If
    End Sub

    ''' <summary>
    ''' Shows the small panel for picking an Excel file and presets the sheet name box to sheet1.
    ''' BrowseOkButton or Enter in that box then goes on to BROWSEEXCEL.
    ''' </summary>
    Private Sub btnexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexcel.Click
        pnlbrowse.Location = New System.Drawing.Point(256, 184)
        pnlbrowse.Size = New System.Drawing.Size(176, 88)
        pnlbrowse.Visible = True


        TextBox4.Text = "sheet1"

    End Sub

    ''' <summary>
    ''' Closing is cancelled before anything else. From the menu, where Panel2 is visible, the user
    ''' is asked, and Yes ends the whole program with End; No returns with the form still open. From
    ''' any other screen the close box acts as a back button: VISIBLEFALSE runs and the menu layout
    ''' comes back.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        e.Cancel = True

        If Panel2.Visible = True Then
            Dim mMsg As Microsoft.VisualBasic.MsgBoxResult
            mMsg = MsgBox("Do you want to close SEO Scores?", MsgBoxStyle.YesNo, "SEO Scores")
            If mMsg = MsgBoxResult.Yes Then
                End
            ElseIf mMsg = MsgBoxResult.No Then
                Exit Sub
            End If
        Else
            VISIBLEFALSE()
            Me.Location = New System.Drawing.Point(400, 190)
            Me.Size = New System.Drawing.Size(224, 445)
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
    Private Sub txturled_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txturled.KeyDown
        If e.KeyValue = Keys.Enter Then
            EDITURL()
        End If
    End Sub

    Private Sub txtked_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtked.KeyDown
        If e.KeyValue = Keys.Enter Then
            EDITKEY()
        End If
    End Sub


    ''' <summary>
    ''' Each handler writes the shared REPMODE string. RadioButton9 and RadioButton12 set Brief, and
    ''' RadioButton10 and RadioButton11 set Detailed.
    ''' </summary>
    Private Sub RadioButton9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton9.CheckedChanged
        REPMODE = "Brief"
    End Sub

    Private Sub RadioButton10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton10.CheckedChanged
        REPMODE = "Detailed"
    End Sub

    Private Sub RadioButton12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton12.CheckedChanged
        REPMODE = "Brief"
    End Sub
    Private Sub RadioButton11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton11.CheckedChanged
        REPMODE = "Detailed"
    End Sub

    ''' <summary>
    ''' Stop without a report. After Yes, gmthread is aborted unless its state is already Aborted,
    ''' and the menu layout is restored at once without waiting for the thread to finish.
    ''' </summary>
    Private Sub btnst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoogleMsnActionButton.Click
        Dim msg As Microsoft.VisualBasic.MsgBoxResult
        msg = MsgBox("Do you want to Close " & "SEO Scores?", MsgBoxStyle.YesNo, "SEO Scores")
        If msg = MsgBoxResult.No Then
            Exit Sub
        ElseIf msg = MsgBoxResult.Yes Then
            If gmthread.ThreadState <> Threading.ThreadState.Aborted Then
                gmthread.Abort()
            End If
            GroupBox11.Visible = False
            Me.Location = New System.Drawing.Point(400, 190)
            Me.Size = New System.Drawing.Size(224, 445)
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

    ''' <summary>
    ''' Stop with a report. The Join after Abort waits until gmthread has ended, so the exports
    ''' below run only after the worker is gone. A thread already in the Aborted state is not waited
    ''' on.
    ''' </summary>
    Private Sub btnst1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoogleMsnSecondaryButton.Click
        Dim msg As Microsoft.VisualBasic.MsgBoxResult
        msg = MsgBox("Do you want to Stop SEO Scores & wants to Generate Report?", MsgBoxStyle.YesNo, "SEO Scores")
        If msg = MsgBoxResult.No Then
            Exit Sub
        ElseIf msg = MsgBoxResult.Yes Then
            If gmthread.ThreadState <> Threading.ThreadState.Aborted Then
                gmthread.Abort()
                gmthread.Join()
            End If

            ' Both exports get the trimmed site address and the last index of ListView4; with an
            ' empty list that index is -1.
            HTMLEXPORTGM(GoogleMsnUrlLabel.Text.Trim, ListView4.Items.Count - 1)
            HTMLEXPORT_ExternalGM(GoogleMsnUrlLabel.Text.Trim, ListView4.Items.Count - 1)

            ' Once the reports are written, the RANKING REPORT folder under REPPATH is passed to
            ' ShellOpen.
            ShellOpen(REPPATH & "\RANKING REPORT")
            GroupBox11.Visible = False
            Me.Location = New System.Drawing.Point(400, 190)
            Me.Size = New System.Drawing.Size(224, 445)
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


    ''' <summary>
    ''' Abort is not followed by Join here, so the menu comes back without waiting for gymthread to
    ''' end.
    ''' </summary>
    Private Sub btnstp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllEnginesActionButton.Click

        Dim msg As Microsoft.VisualBasic.MsgBoxResult
        msg = MsgBox("Do you want to Close " & "SEO Scores?", MsgBoxStyle.YesNo, "SEO Scores")
        If msg = MsgBoxResult.No Then
            Exit Sub
        ElseIf msg = MsgBoxResult.Yes Then
            ' This is the same stop sequence as for gmthread, applied to gymthread.
            If gymthread.ThreadState <> Threading.ThreadState.Aborted Then
                gymthread.Abort()
            End If
            GroupBox11.Visible = False
            Me.Location = New System.Drawing.Point(400, 190)
            Me.Size = New System.Drawing.Size(224, 445)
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

    ''' <summary>
    ''' Report variant for gymthread. The Join inside the If waits for the worker to end before
    ''' HTMLEXPORTALL and HTMLEXPORT_ExternalALL receive the last index of ListView5, which is -1
    ''' when the list is empty.
    ''' </summary>
    Private Sub btnstp1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllEnginesSecondaryButton.Click
        Dim msg As Microsoft.VisualBasic.MsgBoxResult
        msg = MsgBox("Do you want to Stop SEO Scores and wants to Generate Report?", MsgBoxStyle.YesNo, "SEO Scores")
        If msg = MsgBoxResult.No Then
            Exit Sub
        ElseIf msg = MsgBoxResult.Yes Then
            If gymthread.ThreadState <> Threading.ThreadState.Aborted Then
                gymthread.Abort()
                gymthread.Join()
            End If

            ' The gymthread results come from ListView5 and the site address from Label33.
            HTMLEXPORTALL(Label33.Text.Trim, ListView5.Items.Count - 1)
            HTMLEXPORT_ExternalALL(Label33.Text.Trim, ListView5.Items.Count - 1)

            ShellOpen(REPPATH & "\RANKING REPORT")
            GroupBox11.Visible = False
            Me.Location = New System.Drawing.Point(400, 190)
            Me.Size = New System.Drawing.Size(224, 445)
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
    ''' <summary>
    ''' Shared by the OK button and by Enter in TextBox4. The panel is hidden before the dialog
    ''' opens, and the picked path is stored in the shared fname. GETEXCEL runs only when a file was
    ''' chosen.
    ''' </summary>
    Private Sub BROWSEEXCEL()
        pnlbrowse.Hide()
        ' Cleared first, since a cancelled dialog keeps the file name of the previous pick.
        OpenFileDialog2.FileName = ""
        OpenFileDialog2.ShowDialog()
        fname = OpenFileDialog2.FileName
        If fname = "" Then
            Exit Sub
        Else
            GETEXCEL()
        End If


    End Sub
    Private Sub btnbrowseok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseOkButton.Click
        BROWSEEXCEL()
    End Sub

    Private Sub TextBox4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox4.KeyDown
        If e.KeyValue = Keys.Enter Then
            BROWSEEXCEL()
        End If
    End Sub

    ''' <summary>
    ''' First step of the multi-add panel. Only the address box is shown, and both boxes are cleared
    ''' so an earlier entry is not reused. The separator choice stays hidden until keywords are
    ''' asked for.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        pnlmultiple.Location = New System.Drawing.Point(160, 80)
        pnlmultiple.Size = New System.Drawing.Size(384, 224)
        pnlmultiple.Visible = True
        pnlmultiple.BringToFront()
        rbbreak.Visible = False
        rbcomma.Visible = False
        Label41.Text = "Enter Url's per line:"
        txturls.Visible = True
        KeyTextBox.Visible = False
        KeyTextBox.Text = ""
        txturls.Text = ""
        txturls.Focus()
        btnccl.Visible = True
        NextButton.Visible = True
    End Sub

    ''' <summary>
    ''' Second step. The panel grows from 224 to 288 high to fit the separator buttons. The address
    ''' box is hidden but keeps its text for Button5, and line breaks are preselected as the keyword
    ''' separator.
    ''' </summary>
    Private Sub btnnxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextButton.Click


        pnlmultiple.Location = New System.Drawing.Point(160, 80)
        pnlmultiple.Size = New System.Drawing.Size(384, 288)
        NextButton.Visible = False
        txturls.Visible = False

        Label40.Visible = False
        Button5.Visible = True
        KeyTextBox.Visible = True
        rbbreak.Visible = True
        rbbreak.Checked = True
        rbcomma.Visible = True
        btnccl.Visible = False

        Button8.Visible = True

        KeyTextBox.Focus()
        Label41.Text = "Enter Keywords Seprated By:"
    End Sub

    ''' <summary>
    ''' Cancel on the first step and Button8 on the second both just hide the panel. Nothing is
    ''' inserted, and the boxes keep their text until Button1 clears them.
    ''' </summary>
    Private Sub btnccl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnccl.Click
        pnlmultiple.Visible = False
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        pnlmultiple.Visible = False

    End Sub
    Private Function ReturnURL(ByVal url As String) As String
        url = url.Trim()
        url = EscapeQuotes(url)

        url = url.ToLower()
        ' A secure address is stored as its http form.
        If url.StartsWith("https://") Then url = "http://" & url.Substring(8)
        If url.StartsWith("http://www.") Then
            url = url.Replace("http://www.", "")
        ElseIf url.StartsWith("www.") Then
            url = url.Replace("www.", "")
        ElseIf url.StartsWith("http://") Then
            url = url.Replace("http://", "")
        End If

        url = "http://www." & url

        Return url.Trim()

    End Function
    ''' <summary>
    ''' Adds one row per pair of address and non-blank keyword. For example, 3 addresses and 2
    ''' keywords make 6 calls to insert_values.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim KeyWords() As String
        Dim I As Integer
        Dim j As Integer
        Dim k As Integer
        Dim keyword As String
        Dim url1 As String
        Dim tempurl As String
        Dim tempkeyword As String

        Dim st As String
        Dim urls1() As String

        ' The address box is trimmed as a whole, so blank lines at its start and end add no rows.
        st = txturls.Text.Trim

        ' Lines are split on the line feed, which ends a line in CR LF text and in Mono's text
        ' boxes alike. Each piece then goes through ReturnURL, whose Trim drops a leftover CR.
        urls1 = st.Split(Microsoft.VisualBasic.vbLf)

        tempkeyword = KeyTextBox.Text.Trim


        '-----------comma-------

        If rbcomma.Checked Then
            ' With commas, "a, b,,c" splits into four pieces. After Trim the empty piece is
            ' skipped, so three keywords are added for each address.
            KeyWords = tempkeyword.Split(","c)

            ' The address is normalized inside the keyword loop, once per pair, and the result is
            ' the same each time.
            For k = 0 To urls1.Length - 1
                For j = 0 To KeyWords.Length - 1
                    url1 = urls1(k)
                    url1 = ReturnURL(url1)
                    keyword = KeyWords(j).Trim
                    If keyword <> "" Then insert_values(url1.Trim, keyword)
                Next
            Next

            '----------New Line----------

        ElseIf rbbreak.Checked Then

            ' With line breaks, the keywords are split on the line feed just like the addresses,
            ' and the Trim on each keyword removes a trailing CR.
            KeyWords = tempkeyword.Split(Microsoft.VisualBasic.vbLf)


            For I = 0 To urls1.Length - 1
                For j = 0 To KeyWords.Length - 1

                    tempurl = urls1(I)

                    tempurl = ReturnURL(tempurl)
                    tempkeyword = KeyWords(j)
                    tempkeyword = tempkeyword.Trim

                    If tempkeyword <> "" Then insert_values(tempurl.Trim(), tempkeyword)


                Next
            Next
        End If

        ' This check comes after the insert loops, so it only decides whether the list is reloaded
        ' and the panel closed. An empty box inserted nothing, because blank keywords are skipped.
        If Trim(KeyTextBox.Text) = "" Then
            MsgBox("You must enter some keywords to add url", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "SEO Scores")
            Exit Sub
        End If

        ' The list is rebuilt by LoadData. The first entry is selected when there is one, and then
        ' the panel is closed.
        listBox1.Items.Clear()
        LoadData()
        If listBox1.Items.Count > 0 Then

            listBox1.SelectedIndex = 0


        End If
        pnlmultiple.Visible = False


    End Sub

    Private Sub Form1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click

    End Sub


    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click

    End Sub

    Private Sub pnlautostart_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlautostart.Paint

    End Sub

    ''' <summary>
    ''' Opens the database export and import panel. The form widens to 690, export through
    ''' RadioButton13 is preselected, and both path boxes are cleared. The menu buttons stay
    ''' disabled until a finish or cancel button calls EnableMenuButtons.
    ''' </summary>
    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Location = New System.Drawing.Point(150, 80)
        Me.Size = New System.Drawing.Size(690, 445)
        Panel7.Show()
        Panel7.Size = New System.Drawing.Size(424, 168)
        Panel7.Location = New System.Drawing.Point(232, 92)
        pnlNone.Location = New System.Drawing.Point(8, 64)
        ' Setting Checked raises RadioButton13_CheckedChanged only when the button was not already
        ' checked, so the path boxes are also cleared here directly.
        RadioButton13.Checked = True
        txtpathDB.Text = ""
        txtpathDB.Focus()
        DatabasePathTextBox.Text = ""
        DatabasePathTextBox.Focus()
        DisableMenuButtons()

    End Sub

    ''' <summary>
    ''' Export folder picker; an empty SelectedPath leaves the box as it was.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        FolderBrowserDialog1.ShowDialog()
        If FolderBrowserDialog1.SelectedPath = "" Then

        Else

            DatabasePathTextBox.Text = FolderBrowserDialog1.SelectedPath

        End If
    End Sub

    ''' <summary>
    ''' Export. A blank folder box only takes focus back. Otherwise a Ranking Database folder is
    ''' created if missing, and the live Ranking.mdb is copied into it as Ranking.cpt, overwriting
    ''' an earlier export. For example, C:\Backup gives C:\Backup\Ranking Database\Ranking.cpt.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        If DatabasePathTextBox.Text.Trim = "" Then
            DatabasePathTextBox.Focus()
            Exit Sub
        End If
        If IO.Directory.Exists(DatabasePathTextBox.Text + "\Ranking Database") = False Then
            IO.Directory.CreateDirectory(DatabasePathTextBox.Text + "\Ranking Database")
        End If

        IO.File.Copy(DBPATH & "\Ranking.mdb", DatabasePathTextBox.Text + "\Ranking Database\Ranking.cpt", True)
        Panel7.Hide()
        Me.Location = New System.Drawing.Point(400, 190)
        Me.Size = New System.Drawing.Size(224, 445)
        ' The message and the opening of the folder come only after the copy has succeeded, since
        ' a failed copy throws before the panel closes.
        MsgBox("DataBase Exported", MsgBoxStyle.OkOnly, "SEO Scores")
        ShellOpen(DatabasePathTextBox.Text + "\Ranking Database")
        EnableMenuButtons()
    End Sub

    ''' <summary>
    ''' Button15 and Button21 both close the database panel without copying and restore the menu
    ''' layout and buttons.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Panel7.Hide()
        Me.Location = New System.Drawing.Point(400, 190)
        Me.Size = New System.Drawing.Size(224, 445)
        EnableMenuButtons()
    End Sub

    ''' <summary>
    ''' Import file picker: the chosen file's full path goes into txtpathDB, and a cancelled pick
    ''' leaves the box unchanged.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        ' Cleared first, since a cancelled dialog keeps the file name of the previous pick.
        OpenFileDialog3.FileName = ""
        OpenFileDialog3.ShowDialog()
        If OpenFileDialog3.FileName = "" Then
            Exit Sub
        Else
            txtpathDB.Text = OpenFileDialog3.FileName

        End If
    End Sub

    ''' <summary>
    ''' Import overwrites Ranking.mdb in DBPATH with the chosen file. A blank path box only takes
    ''' focus back.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If txtpathDB.Text.Trim = "" Then
            txtpathDB.Focus()
            Exit Sub
        End If
        ' Jet locks the open database file, so an open connection is closed for the copy and then
        ' reopened, even when the copy fails, so later queries read the restored file. A closed
        ' connection is left as it is.
        Dim reopen As Boolean = Conn.State = ConnectionState.Open
        If reopen Then Conn.Close()
        Try
            IO.File.Copy(txtpathDB.Text, DBPATH & "\Ranking.mdb", True)
        Finally
            If reopen Then
                Conn.ConnectionString = "Provider=Microsoft.Jet.OleDB.4.0; Data Source=" & DBPATH & "\Ranking.mdb"
                Conn.Open()
            End If
        End Try
        ' If the copy throws, the exception leaves the method after the Finally block, so the
        ' panel stays open and no success message appears.
        Panel7.Hide()
        Me.Location = New System.Drawing.Point(400, 190)
        Me.Size = New System.Drawing.Size(224, 445)
        MsgBox("DataBase Imported", MsgBoxStyle.OkOnly, "SEO Scores")
        EnableMenuButtons()
    End Sub


    ''' <summary>
    ''' The two option buttons place their sub-panels at the same point, 8,64, and show one at a
    ''' time. Each clears the path box of the sub-panel it shows.
    ''' </summary>
    Private Sub RadioButton13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton13.CheckedChanged
        pnlDB.Hide()
        pnlNone.Show()
        pnlNone.Location = New System.Drawing.Point(8, 64)
        DatabasePathTextBox.Text = ""
        DatabasePathTextBox.Focus()
    End Sub

    Private Sub RadioButton14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton14.CheckedChanged
        pnlNone.Hide()
        pnlDB.Show()
        pnlDB.Location = New System.Drawing.Point(8, 64)
        txtpathDB.Text = ""
        txtpathDB.Focus()
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        Panel7.Hide()
        Me.Location = New System.Drawing.Point(400, 190)
        Me.Size = New System.Drawing.Size(224, 445)
        EnableMenuButtons()
    End Sub

    Private Sub RadioButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Stop without a report for gythread. As with the other workers, there is no Join, so the menu
    ''' returns without waiting.
    ''' </summary>
    Private Sub btnstGY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoogleYahooActionButton.Click
        Dim msg As Microsoft.VisualBasic.MsgBoxResult
        msg = MsgBox("Do you want to Close " & "SEO Scores?", MsgBoxStyle.YesNo, "SEO Scores")
        If msg = MsgBoxResult.No Then
            Exit Sub
        ElseIf msg = MsgBoxResult.Yes Then
            If gythread.ThreadState <> Threading.ThreadState.Aborted Then
                gythread.Abort()
            End If
            GroupBox11.Visible = False
            Me.Location = New System.Drawing.Point(400, 190)
            Me.Size = New System.Drawing.Size(224, 445)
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

    ''' <summary>
    ''' Report variant for gythread. The Join ensures the worker has ended before HTMLEXPORTGY and
    ''' HTMLEXPORT_ExternalGY receive the trimmed site address and the last index of ListView6,
    ''' which is -1 when the list is empty.
    ''' </summary>
    Private Sub btnst1GY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoogleYahooSecondaryButton.Click
        Dim msg As Microsoft.VisualBasic.MsgBoxResult
        msg = MsgBox("Do you want to Stop SEO Scores & wants to Generate Report?", MsgBoxStyle.YesNo, "SEO Scores")
        If msg = MsgBoxResult.No Then
            Exit Sub
        ElseIf msg = MsgBoxResult.Yes Then
            If gythread.ThreadState <> Threading.ThreadState.Aborted Then
                gythread.Abort()
                gythread.Join()
            End If

            HTMLEXPORTGY(GoogleYahooUrlLabel.Text.Trim, ListView6.Items.Count - 1)
            HTMLEXPORT_ExternalGY(GoogleYahooUrlLabel.Text.Trim, ListView6.Items.Count - 1)

            ShellOpen(REPPATH & "\RANKING REPORT")
            GroupBox11.Visible = False
            Me.Location = New System.Drawing.Point(400, 190)
            Me.Size = New System.Drawing.Size(224, 445)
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

End Class
