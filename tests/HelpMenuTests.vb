Imports System.IO
Imports System.Reflection
Imports NewRankingSoftware

''' <summary>
''' Tell a friend (checks, then the invitation to the mail stand-in) and the Help menu's update
''' check against the update-server stand-in (MariaDB, database of stubs/updateserver.sql).
''' </summary>
Public Class HelpMenuTests

    Private Shared Function Shown() As Email
        Dim mail As New Email
        mail.Show()
        Application.DoEvents()
        Return mail
    End Function

    ''' <summary>
    ''' Types the four boxes, clicks Submit and waits until the worker thread is done. The boxes,
    ''' the wait indicator, the buttons and the window must change on the window's own thread.
    ''' </summary>
    Private Shared Function Submit(ByVal mail As Email, ByVal w As ModalWatcher, ByVal ParamArray boxes() As String) As Email
        ' The first two values fill the sender's name and address, the last two the friend's name
        ' and address, so at least four values must be passed.
        mail.txtyname.Text = boxes(0) : mail.txtyemail.Text = boxes(1)
        mail.txtmainname.Text = boxes(2) : mail.txtmainemail.Text = boxes(3)
        ' The caller's thread is taken as the window's thread; any watched change raised on
        ' another thread is added to offThread, which must be empty at the end.
        Dim ui As Threading.Thread = Threading.Thread.CurrentThread, offThread As New List(Of String)
        Dim watch As Action(Of String) = Sub(change) If Threading.Thread.CurrentThread IsNot ui Then offThread.Add(change)
        ' Text and focus changes on the four boxes are watched because a refused submission
        ' empties one box and focuses it, as the first test checks.
        For Each c As Control In {mail.txtyname, mail.txtyemail, mail.txtmainname, mail.txtmainemail}
            AddHandler c.TextChanged, Sub() watch(c.Name & ".Text")
            AddHandler c.GotFocus, Sub() watch(c.Name & ".Focus")
        Next
        ' Visibility and enabled changes on the label, the picture box and both buttons are
        ' watched, covering each control the submit path may show, hide, enable or disable.
        For Each c As Control In {mail.Label2, mail.PictureBox1, mail.Button1, mail.Button5}
            AddHandler c.VisibleChanged, Sub() watch(c.Name & ".Visible")
            AddHandler c.EnabledChanged, Sub() watch(c.Name & ".Enabled")
        Next
        ' Closing the window counts as a change too, so a close made from the worker thread would
        ' also fail the check.
        AddHandler mail.FormClosed, Sub() watch("Close")
        mail.Button5.PerformClick()
        ' The click leaves its work on a thread the test can only reach through Email's non-public
        ' instance field th, read here by reflection.
        Dim th As Threading.Thread = CType(GetType(Email).GetField("th", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(mail), Threading.Thread)
        ' Messages are pumped every 20 ms while the worker lives, for at most 60 seconds, so calls
        ' it sends back to this thread with Invoke or BeginInvoke can run; without pumping, an
        ' Invoke would block the worker.
        Dim until As Date = Now.AddSeconds(60)
        Do While th.IsAlive AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        ' One more pump runs any call posted just before the thread ended, and only then is the
        ' record of off-thread changes checked.
        Application.DoEvents()
        Assert.Empty(offThread)
        Return mail
    End Function

    <Fact>
    Public Sub TellAFriendRefusesAnEmptyBoxOrAMalformedAddress()
        ' boxes typed, message, the box that gets the focus, and what is left in it
        For Each c As String() In {
                New String() {"", "me@site.com", "Friend", "friend@site.com", "Please Enter your  Name", "txtyname", ""},
                New String() {"Me", "me@site", "Friend", "friend@site.com", "Please Enter Correct 'Email Address'", "txtyemail", ""},
                New String() {"Me", "me@site.com", "", "friend@site.com", "Please Enter Name", "txtmainname", ""},
                New String() {"Me", "me@site.com", "Friend", "friend at site.com", "Please Enter Correct 'Email Address'", "txtmainemail", ""}}
            ' Each case gets a new window and watcher, so exactly one message is expected; in
            ' order the cases refuse a blank sender name, a sender address with no dot after the
            ' @, a blank friend name and a friend address with no @.
            Using mail As Email = Shown(), w As New ModalWatcher
                Submit(mail, w, c(0), c(1), c(2), c(3))
                Assert.Equal({c(4)}, w.Texts)
                ' Find with True also searches nested containers, and the first match is the box
                ' named in the case.
                Dim box As TextBox = CType(mail.Controls.Find(c(5), True)(0), TextBox)
                Assert.Same(box, mail.ActiveControl)
                Assert.Equal(c(6), box.Text)
                ' After a refusal both buttons must be enabled again, so the user can correct the
                ' box and resubmit.
                Assert.True(mail.Button5.Enabled AndAlso mail.Button1.Enabled)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub TellAFriendMailsTheInvitationAndOpensTheConfirmation()
        Dim log As String = "/tmp/smtpd.log"
        ' Only what the mail log gains during this test is read: its length now, then a seek to
        ' that point afterwards.
        Dim before As Long = New FileInfo(log).Length
        ' Now.Ticks makes the friend's address differ on each run, so a matching To line can only
        ' come from this test.
        Dim friendAddress As String = "pal" & Now.Ticks & "@friends.com"
        Using mail As Email = Shown(), w As New ModalWatcher
            ' The sender name is typed with outer spaces; the From and greeting lines checked
            ' below expect it trimmed.
            Submit(mail, w, " Ann Sender ", "ann@sender.com", "Pal", friendAddress)
            Assert.Empty(w.Texts)
            ' No message box may appear, and the only window opened must be an Emil.
            Assert.IsType(Of Emil)(Assert.Single(w.Forms))
        End Using
        ' Half a second gives the mail server time to write the message to its log before it is
        ' read.
        Threading.Thread.Sleep(500)
        Dim received As String
        ' FileShare.ReadWrite lets the log be opened while the mail server still has it open for
        ' writing.
        Using r As New StreamReader(New FileStream(log, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            r.BaseStream.Seek(before, SeekOrigin.Begin)
            received = r.ReadToEnd()
        End Using
        Assert.Contains("To: <" & friendAddress & ">", received)
        Assert.Contains("From: ""Ann Sender"" <info@rankingproduct.example>", received)
        Assert.Contains("Hi!!  Ann Sender has invited you", received)
    End Sub

    <Fact>
    Public Sub TellAFriendWithTheMailServerDownSaysNotSentAndGivesTheButtonsBack()
        ' Ending the process whose command line matches the debugging mail server makes the send
        ' fail; WithoutServer starts the servers again afterwards.
        WithoutServer("pkill -f 'smtpd -n -c DebuggingServer'",
            Sub()
                Using mail As Email = Shown(), w As New ModalWatcher
                    Submit(mail, w, "Ann", "ann@sender.com", "Pal", "pal@friends.com")
                    ' Both messages must appear in this order, and no confirmation window may
                    ' open.
                    Assert.Equal({"Please Check the connection", "Message Not Sent"}, w.Texts)
                    Assert.Empty(w.Forms)
                    Assert.True(mail.Button5.Enabled AndAlso mail.Button1.Enabled)
                End Using
            End Sub)
    End Sub

    ''' <summary>Stops a stand-in server for the time of a check, then starts it again with stubs/standins.sh.</summary>
    Private Shared Sub WithoutServer(ByVal stopCommand As String, ByVal check As Action)
        Bash(stopCommand)
        Try
            ' The check runs inside Try so that the Finally block starts the servers again even
            ' when an assertion throws, leaving them up for later tests.
            check()
        Finally
            ' The script is found four folders above the test assembly's base directory, and the
            ' leading dot sources it in the bash that Bash starts.
            Bash(". " & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/standins.sh"))
        End Try
    End Sub

    Private Shared Sub Bash(ByVal command As String)
        ' The command runs through bash -c and this call blocks until bash exits, so the server is
        ' stopped or started before the test goes on.
        Using p As Process = Process.Start(New ProcessStartInfo("bash", "-c """ & command & """") With {.UseShellExecute = False})
            p.WaitForExit()
        End Using
    End Sub

    ''' <summary>Runs statements on the update-server stand-in as its administrator.</summary>
    Private Shared Sub UpdateServer(ByVal statements As String)
        ' This call blocks until the mysql client exits, so the version row is changed before the
        ' menu item reads it.
        Using p As Process = Process.Start(New ProcessStartInfo("mysql", "-e """ & statements & """") With {.UseShellExecute = False})
            p.WaitForExit()
        End Using
    End Sub

    ''' <summary>Help > Check for New Version; returns the message boxes it showed.</summary>
    Private Shared Function CheckForNewVersion(ByVal f As Form1, ByVal ParamArray answers() As DialogResult) As List(Of String)
        ' The answers go to the watcher for the prompts the check shows; the texts are returned
        ' before the watcher is disposed.
        Using w As New ModalWatcher(answers)
            f.MenuItem8.PerformClick()
            Return w.Texts
        End Using
    End Function

    <Fact>
    Public Sub CheckForNewVersionComparesTheUpdateServerWithTheRegistry()
        ' XDG_OPEN_LOG names an empty temporary file; it must stay empty after No and hold the
        ' download address and a line feed after Yes.
        Dim opened As String = Path.GetTempFileName()
        Environment.SetEnvironmentVariable("XDG_OPEN_LOG", opened)
        Using f As Form1 = OpenMainWindow()
            Try
                ' With the server at version 1.1 no update is offered, and at 1.2 one is.
                UpdateServer("update rankupdate.version set ver='1.1'")
                Assert.Equal({"You already have an updated version!!"}, CheckForNewVersion(f))
                UpdateServer("update rankupdate.version set ver='1.2'")
                Assert.Equal({"Yes New Version Available Do you want to Download it?"}, CheckForNewVersion(f, DialogResult.No))
                Assert.Equal("", File.ReadAllText(opened))
                CheckForNewVersion(f, DialogResult.Yes)
                ' The file is polled every 50 ms for up to 5 seconds, since the address may be
                ' written after the click returns.
                Dim until As Date = Now.AddSeconds(5)
                Do While New FileInfo(opened).Length = 0 AndAlso Now < until
                    Threading.Thread.Sleep(50)
                Loop
                Assert.Equal("http://www.rankingtool.example/download/" & vbLf, File.ReadAllText(opened))
                ' Stopping the database service turns the check into a connection message.
                WithoutServer("service mariadb stop", Sub() Assert.Equal({"Please Check Your Connection"}, CheckForNewVersion(f)))
            Finally
                ' Finally puts the server back to 1.1 and removes the variable and the temporary
                ' file, so later tests start from the same state.
                UpdateServer("update rankupdate.version set ver='1.1'")
                Environment.SetEnvironmentVariable("XDG_OPEN_LOG", Nothing)
                File.Delete(opened)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub LicenseAgreementOpensTheLicenceDialogThatRefusesAWrongKey()
        Using f As Form1 = OpenMainWindow(), w As New ModalWatcher
            Dim days As String = Nothing
            ' The dialog is worked after the watcher's tick, so that the watcher answers its message box.
            w.OnForm = Sub(d) d.BeginInvoke(New MethodInvoker(
                Sub()
                    ' The days label is read before any click, then five 'ABCDE' parts are
                    ' entered, OK is pressed and the dialog is closed so that MenuItem11's click
                    ' can return.
                    Dim lic As FormLicence = CType(d, FormLicence)
                    days = lic.lbltime.Text
                    lic.Button1.PerformClick()
                    For Each box As TextBox In {lic.KeyPart1Box, lic.KeyPart2Box, lic.KeyPart3Box, lic.KeyPart4Box, lic.KeyPart5Box}
                        box.Text = "ABCDE"
                    Next
                    lic.OkButton.PerformClick()
                    lic.Close()
                End Sub))
            f.MenuItem11.PerformClick()
            ' The label text captured inside the dialog is checked only after the menu click has
            ' returned.
            Assert.Equal("15 Evaluation Days Remaining", days)
            Assert.Equal({"Invalid Key"}, w.Texts)
        End Using
    End Sub
End Class
