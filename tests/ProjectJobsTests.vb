Imports NewRankingSoftware

''' <summary>
''' The project jobs of the main window on Ranking.mdb through the Jet stand-in: add (one URL, several
''' URLs, an Excel sheet), edit, remove, view, the report logo, and export/import of the database.
''' </summary>
Public Class ProjectJobsTests

    ''' <summary>The first value of one statement run on the folder's Ranking.mdb.</summary>
    Private Shared Function Sql(ByVal folder As String, ByVal text As String) As Object
        ' Each statement opens and closes its own connection in Finally, so the test does not keep
        ' the database open while the window uses it.
        Dim c As New OleDb.OleDbConnection With {.ConnectionString = "Provider=Microsoft.Jet.OleDB.4.0; Data Source=" & folder & "\Ranking.mdb"}
        c.Open()
        Try
            ' ExecuteScalar gives the first column of the first row, so inserts and deletes return
            ' Nothing, and the counts are compared with Long values below.
            Return New OleDb.OleDbCommand With {.Connection = c, .CommandText = text}.ExecuteScalar()
        Finally
            c.Close()
        End Try
    End Function

    Private Shared Function Items(ByVal list As ListBox) As String()
        ' The texts are sorted so the asserts do not depend on the order in which the window fills
        ' the list.
        Return list.Items.Cast(Of Object).Select(Function(x) x.ToString).OrderBy(Function(x) x).ToArray
    End Function

    ''' <summary>Answers a file dialog as a user does: types the path as the file name, clicks Open.</summary>
    Private Shared Function PickFile(ByVal path As String) As Action(Of Form)
        ' Every editable combo box (exactly ComboBox, DropDown style) gets the path, then the
        ' button labelled Open is clicked; First throws if the dialog has no such button.
        Return Sub(d)
                   For Each c As Control In d.Controls
                       If c.GetType() Is GetType(ComboBox) AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then c.Text = path
                   Next
                   d.Controls.Cast(Of Control).OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
               End Sub
    End Function

    ''' <summary>Add New Project, Add: the URL, Next, the keywords (line breaks unless comma), Finish.</summary>
    Private Shared Sub AddProject(ByVal f As Form1, ByVal url As String, ByVal keywords As String, Optional ByVal comma As Boolean = False)
        ' The Add Project button is clicked only while it is enabled, so one test can call
        ' AddProject several times.
        If f.AddProjectButton.Enabled Then f.AddProjectButton.PerformClick()
        f.btnurladd.PerformClick()
        f.txturl1.Text = url
        f.btnurl.PerformClick()
        f.txtkeyword.Text = keywords
        ' rdcomma is set on every call, so the split mode of an earlier call does not carry over.
        f.rdcomma.Checked = comma
        f.btnfinish.PerformClick()
    End Sub

    ''' <summary>The close box off the main menu goes back to it (on the menu it ends the program).</summary>
    Private Shared Sub Back(ByVal f As Form1)
        ' The call fails while Panel2 is visible, because closing there would end the program
        ' instead of going back.
        Assert.False(f.Panel2.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub ContinueEvaluationOpensTheMainWindow()
        Dim folder As String = NewDatabaseFolder()
        Using lic As New FormLicence
            lic.Show()
            Application.DoEvents()
            Using w As New ModalWatcher
                w.OnForm = Sub(f) f.Hide() ' ends ShowDialog; Close would ask to end the program
                lic.Button2.PerformClick()
                ' Continue shows the main window modally; it must be the only form seen and no
                ' message may appear, and it is disposed here because it was only hidden.
                Assert.IsType(Of Form1)(Assert.Single(w.Forms))
                Assert.Empty(w.Texts)
                w.Forms(0).Dispose()
            End Using
        End Using
        ' Form1_Load replaced the marker row with the placeholder logo beside the database.
        Assert.Equal(folder & "\check.jpg", Sql(folder, "select logopath from Logo"))
    End Sub

    <Fact>
    Public Sub AddProjectStoresTheUrlAsHttpWwwWithItsNonBlankKeywords()
        Using f As Form1 = OpenMainWindow(), w As New ModalWatcher
            ' Enter in a text box gives LF alone under Mono; CR LF is the Windows line break.
            AddProject(f, "  Example.com ", "seo tools" & vbLf & "  " & vbLf & vbLf & " rank checker" & vbCrLf & "seo tools")
            Assert.Equal({"http://www.example.com"}, Items(f.listBox1))
            Assert.Equal({"rank checker", "seo tools"}, Items(f.listBox2))
            ' In comma mode the empty pieces from ',,' and the trailing comma are dropped, ' c '
            ' becomes 'c', and the upper-case URL is lower-cased.
            AddProject(f, "HTTP://WWW.Second.org", "a, b,,c ,", comma:=True)
            ' Selecting a URL makes listBox2 show that URL's keywords.
            f.listBox1.SelectedItem = "http://www.second.org"
            Assert.Equal({"a", "b", "c"}, Items(f.listBox2))
            ' A keyword containing an apostrophe is stored and read back unchanged.
            AddProject(f, "www.third.net", "men's shoes")
            f.listBox1.SelectedItem = "http://www.third.net"
            Assert.Equal({"men's shoes"}, Items(f.listBox2))
            AddProject(f, "https://www.fourth.com", "seo")
            Assert.Equal({"http://www.example.com", "http://www.fourth.com", "http://www.second.org", "http://www.third.net"}, Items(f.listBox1))
            Assert.Empty(w.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub AddProjectRefusesAnExistingUrlAndNoKeywords()
        Dim folder As String = Nothing
        Using f As Form1 = OpenMainWindow(folder), w As New ModalWatcher
            AddProject(f, "example.com", "seo")
            ' Any spelling of a stored URL is refused at Next, and the keyword step does not open.
            For Each url As String In {"http://www.example.com", "www.example.com", "example.com", "https://www.example.com"}
                f.btnurladd.PerformClick()
                f.txturl1.Text = url
                f.btnurl.PerformClick()
                ' The keyword box stays hidden, which shows the add stopped at the URL step.
                Assert.False(f.txtkeyword.Visible)
            Next
            AddProject(f, "empty.com", "  ")
            Assert.Equal({"This url already Exists", "This url already Exists", "This url already Exists", "This url already Exists", "You must enter some keywords to add url"}, w.Texts)
            ' Only the first project's single row reached the table.
            Assert.Equal(1L, Sql(folder, "select count(*) from RankingTable"))
        End Using
    End Sub

    <Fact>
    Public Sub SeveralUrlsWithTheSameKeywordsGetOneRowPerPair()
        Dim folder As String = Nothing
        Using f As Form1 = OpenMainWindow(folder), w As New ModalWatcher
            ' Button1 opens the several-URL entry, NextButton takes the URL list, and Button5
            ' stores the keywords.
            f.AddProjectButton.PerformClick()
            f.Button1.PerformClick()
            f.txturls.Text = "one.com" & vbLf & "www.two.com" & vbLf & "https://three.com"
            f.NextButton.PerformClick()
            f.KeyTextBox.Text = "seo" & vbLf & vbLf & "links"
            f.Button5.PerformClick()
            Assert.Equal({"http://www.one.com", "http://www.three.com", "http://www.two.com"}, Items(f.listBox1))
            Assert.Equal({"links", "seo"}, Items(f.listBox2))
            ' Three URLs times two keywords gives 6 rows, one per pair; the blank line adds none.
            Assert.Equal(6L, Sql(folder, "select count(*) from RankingTable"))
            Assert.Equal(1L, Sql(folder, "select count(*) from RankingTable where Url='http://www.two.com' and Keyword='links'"))
            Assert.False(f.pnlmultiple.Visible)
            ' Comma mode drops the blank piece after a trailing comma.
            f.Button1.PerformClick()
            f.txturls.Text = "four.com"
            f.NextButton.PerformClick()
            f.KeyTextBox.Text = "seo, links,"
            f.rbcomma.Checked = True
            f.Button5.PerformClick()
            ' four.com with 'seo' and 'links' adds 2 rows, 8 in all.
            Assert.Equal(8L, Sql(folder, "select count(*) from RankingTable"))
            ' No keywords: the warning comes and no row is added.
            f.Button1.PerformClick()
            f.txturls.Text = "five.com"
            f.NextButton.PerformClick()
            f.KeyTextBox.Text = "  "
            f.Button5.PerformClick()
            Assert.Equal({"You must enter some keywords to add url"}, w.Texts)
            Assert.Equal(8L, Sql(folder, "select count(*) from RankingTable"))
        End Using
    End Sub

    <Fact>
    Public Sub ImportExcelAddsEachColumnsKeywordsToTheUrlAtItsHead()
        Dim folder As String = Nothing
        Using f As Form1 = OpenMainWindow(folder), w As New ModalWatcher
            Dim xls As String = IO.Path.Combine(folder, "projects.xls")
            ' python3 and xlwt write the sheet: row 0 of each column holds a URL and the rows
            ' below it hold that URL's keywords, so alpha gets two keywords and beta and gamma one
            ' each.
            Dim py As Process = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-c ""import xlwt,sys; b=xlwt.Workbook(); s=b.add_sheet('Sites')" &
                "; [s.write(r, c, v) for r, c, v in [(0,0,'www.alpha.com'),(1,0,'seo'),(2,0,'links'),(0,1,'http://www.beta.com'),(1,1,'ranks'),(0,2,'https://www.gamma.com'),(1,2,'seo')]]; b.save(sys.argv[1])"" " & xls) With {.UseShellExecute = False})
            py.WaitForExit()
            f.AddProjectButton.PerformClick()
            f.btnexcel.PerformClick()
            ' The sheet name box starts as 'sheet1' and is changed to the name of the sheet
            ' written above.
            Assert.Equal("sheet1", f.TextBox4.Text)
            f.TextBox4.Text = "Sites"
            ' The watcher answers the file dialog by typing the workbook's path.
            w.OnForm = PickFile(xls)
            f.BrowseOkButton.PerformClick()
            Assert.Equal({"Inserted"}, w.Texts)
            Assert.Equal({"http://www.alpha.com", "http://www.beta.com", "http://www.gamma.com"}, Items(f.listBox1))
            ' The four keyword cells give 4 rows.
            Assert.Equal(4L, Sql(folder, "select count(*) from RankingTable"))
            Assert.Equal(1L, Sql(folder, "select count(*) from RankingTable where Url='http://www.alpha.com' and Keyword='links'"))
            ' Browsing again and cancelling loads nothing (a new watcher: the dialog's window is reused).
            Using w2 As New ModalWatcher With {.OnForm = Sub(d) d.Controls.Cast(Of Control).OfType(Of Button).First(Function(b) b.Text = "Cancel").PerformClick()}
                f.btnexcel.PerformClick()
                f.TextBox4.Text = "Sites"
                f.BrowseOkButton.PerformClick()
                ' The dialog appeared once and was cancelled, so no new message appears and the
                ' count stays at 4.
                Assert.Single(w2.Forms)
            End Using
            Assert.Equal({"Inserted"}, w.Texts)
            Assert.Equal(4L, Sql(folder, "select count(*) from RankingTable"))
        End Using
    End Sub

    <Fact>
    Public Sub EditProjectRenamesTheUrlAndAddsAndEditsKeywordsRefusingDuplicates()
        Dim folder As String = Nothing
        Using f As Form1 = OpenMainWindow(folder), w As New ModalWatcher
            ' Rows are inserted directly into the table before the screen lists them.
            Sql(folder, "insert into RankingTable values('http://www.a.com','seo')")
            Sql(folder, "insert into RankingTable values('http://www.a.com','links')")
            Sql(folder, "insert into RankingTable values('http://www.b.com','web')")
            ' Keywords are added to a stored URL on the Add New Project screen.
            f.AddProjectButton.PerformClick()
            f.listBox1.SelectedItem = "http://www.a.com"
            ' 'ranks' is added, while 'seo' already belongs to a.com and gives the first message.
            For Each kw As String In {"ranks", "seo"}
                f.btnkeyadd.PerformClick()
                f.txtked.Text = kw
                f.btnkeyok.PerformClick()
            Next
            Back(f)
            f.btneditpro.PerformClick()
            f.listBox1.SelectedItem = "http://www.a.com"
            f.btnurledit.PerformClick()
            ' The first rename to b.com clashes with a stored URL and gives the second message;
            ' the second rename moves a.com to c.com.
            f.txturled.Text = "http://www.b.com"
            f.btnok.PerformClick()
            f.txturled.Text = "http://www.c.com"
            f.btnok.PerformClick()
            Assert.Equal({"http://www.b.com", "http://www.c.com"}, Items(f.listBox1))
            f.listBox1.SelectedItem = "http://www.c.com"
            ' Renaming links to backlinks works, while renaming seo to ranks clashes with the
            ' ranks added earlier and gives the third message.
            For Each edit As String() In {New String() {"links", "backlinks"}, New String() {"seo", "ranks"}}
                ' The selection is cleared first, so the keyword being edited is the only one
                ' selected.
                f.listBox2.ClearSelected()
                f.listBox2.SelectedItem = edit(0)
                f.btneditkey.PerformClick()
                f.txtked.Text = edit(1)
                f.btnkeyok.PerformClick()
            Next
            Assert.Equal({"backlinks", "ranks", "seo"}, Items(f.listBox2))
            Assert.Equal({"This Keyword Already Exists", "This URL already Exists", "This Keyword already exists with this Url."}, w.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub RemovingKeywordsOrTheUrlAlsoRemovesTheirGoogleYahooAndMsnRows()
        Dim folder As String = Nothing
        Using f As Form1 = OpenMainWindow(folder), w As New ModalWatcher
            For Each pair As String In {"a.com','seo", "a.com','links", "a.com','web", "b.com','seo"}
                For Each table As String In {"RankingTable", "Google", "Yahoo", "MSN"}
                    ' Each pair goes into RankingTable as a URL and a keyword, and into each of
                    ' the other three tables with an extra value of '3'.
                    Sql(folder, "insert into " & table & " values('http://www." & pair & "'" & If(table = "RankingTable", "", ",'3'") & ")")
                Next
            Next
            f.btneditpro.PerformClick()
            f.listBox1.SelectedItem = "http://www.a.com"
            f.listBox2.ClearSelected()
            f.listBox2.SetSelected(f.listBox2.Items.IndexOf("seo"), True)
            f.listBox2.SetSelected(f.listBox2.Items.IndexOf("links"), True)
            f.btnkeyremove.PerformClick()
            Assert.Equal({"web"}, Items(f.listBox2))
            For Each table As String In {"RankingTable", "Google", "Yahoo", "MSN"}
                ' a.com keeps only web, so each table holds a.com's web row and b.com's seo row, 2
                ' rows.
                Assert.Equal(2L, Sql(folder, "select count(*) from " & table))
            Next
            f.listBox1.SelectedItem = "http://www.a.com"
            f.btnurlrem.PerformClick()
            Assert.Equal({"http://www.b.com"}, Items(f.listBox1))
            For Each table As String In {"RankingTable", "Google", "Yahoo", "MSN"}
                ' Removing the URL also removed a.com's web row from each table.
                Assert.Equal("http://www.b.com|seo", Sql(folder, "select Url || '|' || Keyword from " & table))
            Next
            ' Each removal gives one message; their text is not checked.
            Assert.Equal(2, w.Texts.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ViewProjectsListsTheUrlsAndTheKeywordsOfTheClickedOne()
        Dim folder As String = Nothing
        Using f As Form1 = OpenMainWindow(folder)
            Sql(folder, "insert into RankingTable values('http://www.a.com','seo')")
            Sql(folder, "insert into RankingTable values('http://www.a.com','links')")
            Sql(folder, "insert into RankingTable values('http://www.b.com','web')")
            f.ButtonViewProject.PerformClick()
            Dim urls = f.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).OrderBy(Function(x) x).ToArray
            Assert.Equal({"http://www.a.com", "http://www.b.com"}, urls)
            Dim a As ListViewItem = f.ListView1.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "http://www.a.com")
            ' Focusing and selecting the item is what fills ListView2 with its keywords.
            a.Focused = True
            a.Selected = True
            Assert.Equal({"links", "seo"}, f.ListView2.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).OrderBy(Function(x) x).ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub TheReportLogoIsPickedWithPlusAndStoredByUpdate()
        Dim folder As String = Nothing
        Using f As Form1 = OpenMainWindow(folder), w As New ModalWatcher
            Dim logo As String = IO.Path.Combine(folder, "mylogo.jpg")
            IO.File.Copy(IO.Path.Combine(folder, "check.jpg"), logo)
            f.btnckrank.PerformClick()
            ' The logo box shows the stored path, the check.jpg that loading put beside the
            ' database.
            Assert.Equal(folder & "\check.jpg", f.LogoPathBox.Text)
            w.OnForm = PickFile(logo)
            ' Button2 opens the file dialog, which the watcher answers with the copied logo.
            f.Button2.PerformClick()
            Assert.Equal(logo, f.LogoPathBox.Text)
            ' Button12 writes the box's path to the Logo table.
            f.Button12.PerformClick()
            Assert.Equal({"Updated"}, w.Texts)
            Assert.Equal(logo, Sql(folder, "select logopath from Logo"))
        End Using
    End Sub

    <Fact>
    Public Sub ExportThenImportRestoresTheEarlierDataAndAnEmptyPathDoesNothing()
        Dim folder As String = Nothing
        Using f As Form1 = OpenMainWindow(folder), w As New ModalWatcher
            Dim target As String = IO.Path.Combine(folder, "backup")
            AddProject(f, "kept.com", "seo")
            Back(f)
            f.Button3.PerformClick()
            ' With an empty path Button13 does nothing and shows no message; the second click
            ' exports to the folder typed in.
            f.Button13.PerformClick()
            f.DatabasePathTextBox.Text = target
            f.Button13.PerformClick()
            ' The export creates a 'Ranking Database' folder under the target, holding
            ' Ranking.cpt.
            Dim backup As String = target & "/Ranking Database/Ranking.cpt"
            Assert.True(IO.File.Exists(backup))
            ' The table is emptied after the export, so only the import can bring kept.com back.
            Sql(folder, "delete from RankingTable")
            f.Button3.PerformClick()
            f.RadioButton14.PerformClick()
            ' Button16 with no file chosen yet gives no message; Button17 picks the backup, then
            ' Button16 imports it.
            f.Button16.PerformClick()
            w.OnForm = PickFile(backup)
            f.Button17.PerformClick()
            f.Button16.PerformClick()
            ' Only the export and import messages may appear.
            Assert.Equal({"DataBase Exported", "DataBase Imported"}, w.Texts)
            f.btneditpro.PerformClick()
            Assert.Equal({"http://www.kept.com"}, Items(f.listBox1))
            Assert.Equal({"seo"}, Items(f.listBox2))
        End Using
    End Sub
End Class
