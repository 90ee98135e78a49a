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

    ''' <summary>Types the four boxes, clicks Submit and waits until the worker thread is done.</summary>
    Private Shared Function Submit(ByVal mail As Email, ByVal w As ModalWatcher, ByVal ParamArray boxes() As String) As Email
        mail.txtyname.Text = boxes(0) : mail.txtyemail.Text = boxes(1)
        mail.txtmainname.Text = boxes(2) : mail.txtmainemail.Text = boxes(3)
        mail.Button5.PerformClick()
        Dim th As Threading.Thread = CType(GetType(Email).GetField("th", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(mail), Threading.Thread)
        Dim until As Date = Now.AddSeconds(60)
        Do While th.IsAlive AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Application.DoEvents()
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
            Using mail As Email = Shown(), w As New ModalWatcher
                Submit(mail, w, c(0), c(1), c(2), c(3))
                Assert.Equal({c(4)}, w.Texts)
                Dim box As TextBox = CType(mail.Controls.Find(c(5), True)(0), TextBox)
                Assert.Same(box, mail.ActiveControl)
                Assert.Equal(c(6), box.Text)
                Assert.True(mail.Button5.Enabled AndAlso mail.Button1.Enabled)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub TellAFriendMailsTheInvitationAndOpensTheConfirmation()
        Dim log As String = "/tmp/smtpd.log"
        Dim before As Long = New FileInfo(log).Length
        Dim friendAddress As String = "pal" & Now.Ticks & "@friends.com"
        Using mail As Email = Shown(), w As New ModalWatcher
            Submit(mail, w, " Ann Sender ", "ann@sender.com", "Pal", friendAddress)
            Assert.Empty(w.Texts)
            Assert.IsType(Of Emil)(Assert.Single(w.Forms))
        End Using
        Threading.Thread.Sleep(500)
        Dim received As String
        Using r As New StreamReader(New FileStream(log, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            r.BaseStream.Seek(before, SeekOrigin.Begin)
            received = r.ReadToEnd()
        End Using
        Assert.Contains("To: <" & friendAddress & ">", received)
        Assert.Contains("From: ""Ann Sender"" <info@rankingproduct.example>", received)
        Assert.Contains("Hi!!  Ann Sender has invited you", received)
    End Sub
End Class
