' Event handlers on the main form start a rank-checking run, choose the report folder and save a
' logo path to the database. The start handler validates the report path, then fills shared fields
' with the run settings: the selected URLs, the page count and an engine label. It then picks one
' progress panel from the checked engine boxes and hands control to the matching start routine.
' The folder handler fills the report path text box that the start handler checks, and the logo
' handler writes one value through the shared command and connection.
Option Explicit On
Imports System.Data.OleDb
Imports System.Math
Imports System.IO
Imports System.Web
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports System.ComponentModel
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

#End Region



    ''' <summary>
    ''' Starts a run; the chosen Start routine reads the shared fields set here, so all of them are
    ''' assigned before any branch calls it.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Resets the run counter so a new run does not carry over a count from an earlier one.
        RunCounter = 0
        ' Only the text box is checked, not REPPATH, so a path typed in by hand passes this test;
        ' whitespace alone counts as empty.
        If TextBox5.Text.Trim = "" Then
            ErrorProvider1.SetError(TextBox5, "Please Specify the Report Path:")
            TextBox5.Focus()
            Exit Sub
        End If
        ' Tells later code the run was started from this button rather than page by page.
        PAGESEL = "AUTO"
        ' TURL is cleared first so URLs from a previous run are not repeated; only highlighted
        ' rows are added, in list order, and with none selected it stays empty.
        TURL.Clear()

        For ik As Integer = 0 To ListView3.Items.Count - 1
            If ListView3.Items(ik).Selected = True Then TURL.Add(ListView3.Items(ik).Text)
        Next

        ' Val reads the leading number of the combo text, so "20 pages" gives 20 and text with no
        ' leading digits gives 0.
        TPAGES = Val(ComboBox2.Text)


        ' Combinations are tested from most to fewest engines, so each case is reached only when
        ' every wider case has failed; for example, Google and MSN checked without Yahoo fails the
        ' first two tests and lands in "GOOGLE MSN". If no box is checked, no branch runs and the
        ' settings above are stored without starting anything.
        If chkgoogle.Checked = True And YahooCheck.Checked = True And MsnCheck.Checked = True Then
            SearchEngines = "GOOGLE YAHOO MSN"

            BrowseCheckPanel2.Visible = False
            pnlcheckrank.Hide()
            GoogleMsnPanel.Hide()
            GoogleYahooPanel.Hide()
            pnlYMrnkfund.Hide()
            pnlGgrnkfund.Hide()
            YahooOnlyPanel.Hide()
            pnlMmrnkfund.Hide()
            Me.Location = New Point(150, 70)
            Me.Size = New Size(736, 660)
            Me.ControlBox = False
            AllEnginesPanel.Show()
            AllEnginesPanel.Location = New Point(8, 16)
            AllEnginesPanel.Size = New Size(680, 590)
            ' Each branch hides every other progress panel, fixes the form's size and position,
            ' removes the control box so the window cannot be closed mid-run, and sets its own
            ' panel's button to "Stop" before starting.
            Call VISIBLEFALSE()
            AllEnginesActionButton.Text = "Stop"
            AllEnginesSecondaryButton.Visible = True
            GroupBox11.Location = New Point(0, 0)
            GroupBox11.Size = New Size(725, 610)
            GroupBox11.Show()
            ' Called last, after the panel is visible, so progress can be shown as soon as the run
            ' begins.
            StartAllEnginesRun()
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
            Me.Location = New Point(150, 70)
            Me.Size = New Size(736, 660)
            Me.ControlBox = False
            Call VISIBLEFALSE()
            GoogleYahooPanel.Location = New Point(8, 16)
            GoogleYahooPanel.Size = New Size(680, 590)
            GoogleYahooPanel.Show()
            GoogleYahooActionButton.Text = "Stop"
            GoogleYahooSecondaryButton.Visible = True
            GroupBox11.Location = New Point(0, 0)
            GroupBox11.Size = New Size(725, 610)
            GroupBox11.Show()
            StartGoogleYahooRun()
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
            Me.Location = New Point(150, 70)
            Me.Size = New Size(736, 660)
            Me.ControlBox = False
            Call VISIBLEFALSE()
            GoogleMsnPanel.Location = New Point(8, 16)
            GoogleMsnPanel.Size = New Size(680, 592)
            GoogleMsnPanel.Show()
            GoogleMsnActionButton.Text = "Stop"
            GoogleMsnSecondaryButton.Visible = True
            GroupBox11.Location = New Point(0, 0)
            GroupBox11.Size = New Size(725, 610)
            GroupBox11.Show()
            StartGoogleMsnRun()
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
            Me.Location = New Point(150, 70)
            Me.Size = New Size(736, 660)
            Me.ControlBox = False
            Call VISIBLEFALSE()
            pnlYMrnkfund.Location = New Point(8, 16)
            pnlYMrnkfund.Size = New Size(680, 590)
            pnlYMrnkfund.Show()
            YahooMsnActionButton.Text = "Stop"
            YahooMsnSecondaryButton.Visible = True
            GroupBox11.Location = New Point(0, 0)
            GroupBox11.Size = New Size(725, 610)
            GroupBox11.Show()
            StartYahooMsnRun()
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
            Me.Location = New Point(150, 70)
            Me.Size = New Size(736, 660)
            Me.ControlBox = False
            Call VISIBLEFALSE()
            pnlGgrnkfund.Location = New Point(8, 16)
            pnlGgrnkfund.Size = New Size(680, 590)
            pnlGgrnkfund.Show()
            GoogleOnlyActionButton.Text = "Stop"
            GoogleOnlySecondaryButton.Visible = True
            GroupBox11.Location = New Point(0, 0)
            GroupBox11.Size = New Size(725, 610)
            GroupBox11.Show()
            StartGoogleRun()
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
            Me.Location = New Point(150, 70)
            Me.Size = New Size(736, 660)
            Me.ControlBox = False
            Call VISIBLEFALSE()
            YahooOnlyPanel.Location = New Point(8, 16)
            YahooOnlyPanel.Size = New Size(680, 590)
            YahooOnlyPanel.Show()
            YahooOnlyActionButton.Text = "Stop"
            YahooOnlySecondaryButton.Visible = True
            GroupBox11.Location = New Point(0, 0)
            GroupBox11.Size = New Size(725, 610)
            GroupBox11.Show()
            StartYahooRun()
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
            Me.Location = New Point(150, 70)
            Me.Size = New Size(736, 660)
            Me.ControlBox = False
            Call VISIBLEFALSE()
            pnlMmrnkfund.Location = New Point(8, 16)
            pnlMmrnkfund.Size = New Size(680, 590)
            pnlMmrnkfund.Show()
            MsnOnlyActionButton.Text = "Stop"
            MsnOnlySecondaryButton.Visible = True
            GroupBox11.Location = New Point(0, 0)
            GroupBox11.Size = New Size(725, 610)
            GroupBox11.Show()
            StartMsnRun()
        End If

    End Sub

    ''' <summary>
    ''' Clears any earlier "specify path" error before the user picks a new folder.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ErrorProvider1.SetError(TextBox5, "")
        ' The dialog result is not examined; the empty-path test below handles the case where
        ' nothing was chosen.
        FolderBrowserDialog1.ShowDialog()
        ' An empty selection also empties the text box, so the start handler will refuse to run
        ' until a folder is picked.
        If FolderBrowserDialog1.SelectedPath = "" Then
            TextBox5.Text = ""
            Exit Sub
        Else
            TextBox5.Text = FolderBrowserDialog1.SelectedPath
            ' REPPATH is updated only when a folder is returned, so it keeps its old value after
            ' an empty selection.
            REPPATH = TextBox5.Text

        End If

    End Sub

    ''' <summary>
    ''' Saves the logo path typed in the box through the shared command object and its open
    ''' connection.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click

        cmd.Dispose()
        cmd.Connection = Conn
        ' The statement has no WHERE clause, so every row in the logo table gets the new path.
        cmd.CommandText = "update logo set logopath=?"
        ' Parameters are cleared so values left over from an earlier use of the shared command are
        ' not sent with this update.
        cmd.Parameters.Clear()
        ' One value is bound, matching the single ? placeholder; the trimmed text is stored, and
        ' an empty box writes an empty string.
        cmd.Parameters.AddWithValue("@logopath", LogoPathBox.Text.Trim)
        cmd.ExecuteNonQuery()
        ' The message is shown only after ExecuteNonQuery returns; if it throws, this line is
        ' never reached.
        MsgBox("Updated")

    End Sub


End Class
