' Collects the sender's name and address and a friend's name and address, checks them, tests the
' internet connection, and mails the friend an HTML invitation over SMTP. The Submit handler
' disables both buttons, shows a wait label and picture, and starts CheckAndSend on a new thread.
' That thread reads and changes controls only through FormText and OnFormThread. CheckAndSend
' stops at the first failed check and calls ResetWaitState. Otherwise it runs Web_Request, whose
' result is left in net_status, and then SendInvitation, which closes the form on success and
' shows a confirmation dialog.
Imports System.Web.Mail
Imports System
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports System.Threading
Imports System.Net
Imports System.Text.RegularExpressions
Public Class Email
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Worker thread started by CALL_THREAD. The failure paths abort it, and on the Submit path
    ''' that is the very thread running them.
    ''' </summary>
    Dim th As Thread
    Public FriendName As String
    ''' <summary>
    ''' Trimmed sender name, copied from the form just before sending so that SendInvitation can use
    ''' it in the From header and in the body.
    ''' </summary>
    Dim yname As String
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        CALL_THREAD()
    End Sub
    ''' <summary>
    ''' Sets up the wait state that ResetWaitState undoes, then hands checking and sending to a new
    ''' thread so the window keeps painting during the network calls.
    ''' </summary>
    Private Sub CALL_THREAD()
        Label2.Visible = True
        PictureBox1.Visible = True
        Button1.Enabled = False
        Button5.Enabled = False
        th = New System.Threading.Thread(AddressOf CheckAndSend)
        th.Start()
    End Sub
    ''' <summary>
    ''' Undoes exactly the four changes made by CALL_THREAD; every early exit from CheckAndSend calls it,
    ''' otherwise both buttons would stay disabled.
    ''' </summary>
    Private Sub ResetWaitState()
        OnFormThread(Sub() Label2.Visible = False)
        OnFormThread(Sub() PictureBox1.Visible = False)
        OnFormThread(Sub() Button1.Enabled = True)
        OnFormThread(Sub() Button5.Enabled = True)
    End Sub
    ''' <summary>
    ''' Changes the form's controls, or shows a message over them, on the form's own thread, as
    ''' CheckAndSend runs on a worker thread; once the window is closed it has no thread to ask, and the
    ''' change is made here.
    ''' </summary>
    Private Sub OnFormThread(ByVal change As MethodInvoker)
        ' Invoke blocks until the change has run, so a message box shown this way holds the worker
        ' until the user dismisses it. The focus change and reset that follow therefore come after
        ' it.
        If IsHandleCreated Then Me.Invoke(change) Else change()
    End Sub
    ''' <summary>Reads a box's text on the form's own thread, as OnFormThread changes one.</summary>
    Private Function FormText(ByVal box As TextBox) As String
        If IsHandleCreated Then Return CStr(Me.Invoke(New Func(Of String)(Function() box.Text)))
        Return box.Text
    End Function
    ''' <summary>
    ''' Checks run in the order sender name, sender address, its format, friend name, friend
    ''' address, its format, and only the first failure is reported. Empty tests compare untrimmed
    ''' text, so a name of only spaces passes here and yname can still end up empty after Trim.
    ''' </summary>
    Private Sub CheckAndSend()
        If FormText(txtyname) = "" Then
            OnFormThread(Sub() MsgBox("Please Enter your  Name", MsgBoxStyle.OkOnly, "Seo Scores Version 1.1"))
            OnFormThread(Sub() txtyname.Focus())
            ResetWaitState()
            Exit Sub
        End If
        If FormText(txtyemail) = "" Then
            OnFormThread(Sub() MsgBox("Please Enter your 'Email Address'", MsgBoxStyle.Information, "Seo Scores Version 1.1"))
            OnFormThread(Sub() txtyemail.Focus())
            ResetWaitState()
            Exit Sub
        End If
        If Not IsValidEmail(FormText(txtyemail)) Then
            OnFormThread(Sub() MsgBox("Please Enter Correct 'Email Address'", MsgBoxStyle.Information, "Seo Scores Version 1.1"))
            OnFormThread(Sub() txtyemail.Text = "")
            OnFormThread(Sub() txtyemail.Focus())
            ResetWaitState()
            Exit Sub
        End If

        If FormText(txtmainname) = "" Then
            OnFormThread(Sub() MsgBox("Please Enter Name", MsgBoxStyle.OkOnly, "Seo Scores Version 1.1"))
            OnFormThread(Sub() txtmainname.Focus())
            ResetWaitState()
            Exit Sub
        End If
        If FormText(txtmainemail) = "" Then
            OnFormThread(Sub() MsgBox("Please Enter 'Email Address'", MsgBoxStyle.Information, "Seo Scores Version 1.1"))
            OnFormThread(Sub() txtmainemail.Focus())
            ResetWaitState()
            Exit Sub
        End If
        If Not IsValidEmail(FormText(txtmainemail)) Then
            OnFormThread(Sub() MsgBox("Please Enter Correct 'Email Address'", MsgBoxStyle.Information, "Seo Scores Version 1.1"))
            OnFormThread(Sub() txtmainemail.Clear())
            OnFormThread(Sub() txtmainemail.Focus())
            ResetWaitState()
            Exit Sub
        End If
        Web_Request()

        ' Applies the same four resets as ResetWaitState, then aborts th. When the send was
        ' started from Submit, th is this thread, so the abort ends it here.
        If Not net_status Then
            OnFormThread(Sub() MsgBox("You should be connected to internet before submitting the form", MsgBoxStyle.OkOnly, "Seo Scores Version 1.1"))
            OnFormThread(Sub() Label2.Visible = False)
            OnFormThread(Sub() PictureBox1.Visible = False)
            OnFormThread(Sub() Button1.Enabled = True)
            OnFormThread(Sub() Button5.Enabled = True)
            If Not th Is Nothing Then th.Abort()
            Return
        Else
            ' Both names are read only after every check has passed.
            yname = FormText(txtyname).Trim
            FriendName = FormText(txtmainname)
            SendInvitation()
        End If

    End Sub


    Public Sub SendInvitation()
        Dim msg As MailMessage
        Try
            msg = New MailMessage
            With msg
                ' A value of "1" selects basic authentication with the user name and password
                ' of the MailUserName and MailPassword settings.
                .Fields.Add("http://schemas.microsoft.com/cdo/configuration/smtpauthenticate", "1")
                .Fields.Add("http://schemas.microsoft.com/cdo/configuration/sendusername", System.Configuration.ConfigurationManager.AppSettings("MailUserName"))
                .Fields.Add("http://schemas.microsoft.com/cdo/configuration/sendpassword", System.Configuration.ConfigurationManager.AppSettings("MailPassword"))
                ' Port 25 without SSL, and the connection attempt gives up after 60 seconds.
                .Fields.Add("http://schemas.microsoft.com/cdo/configuration/smtpserverport", 25)
                .Fields.Add("http://schemas.microsoft.com/cdo/configuration/smtpusessl", False)
                .Fields.Add("http://schemas.microsoft.com/cdo/configuration/smtpconnectiontimeout", 60)
                .To = FormText(txtmainemail)
                ' The sender name becomes the display name in front of the fixed address. An empty
                ' yname leaves only the address.
                .From = yname + "<info@rankingproduct.example>"
                .Subject = "Free Seo Scores software for you"
                ' yname is concatenated into the HTML exactly as typed.
                .Body = "<style type=text/css><!--.style1 {font-family: Arial, Helvetica, sans-serif;font-size: 12px;color: #000033;}--></style><p class=style1> Hi!!  " & yname & " has invited you to download this software and try it for free.<br><br>To accept this invitation and and download the software please click on the following link:<br><br><a href=http://www.rankingproduct.example/download/><a href=http://www.rankingproduct.example/download/>http://www.rankingproduct.example/download/</a><br><br>If you haven't already heard about SeoScores, it's new ranking search based software service that offers:<br><br>- Check Ranking of various sites for different keywords on all search engines Yahoo, MSN and Google simultaneously.<br> - You can enter same keywords for different Sites.<br> - SEO Scores Report shows the comparison among previous and latest report.<br> - Compatible with Yahoo, MSN and Google Searching techniques.<br> - SEO Scores provides auto start facility that enables you to select more than one site, one after another in just one Go.<br> - Easy Export/Import Database facility.</p><p class=style1>To learn more about SeoScores and its functionality, visit:<a href=http://www.rankingproduct.example/>http://www.rankingproduct.example/</a></p><p class=style1>And, to see how easy it can be to switch to a new Ranking Software services,check out our support guide: <br><br><a href=http://www.rankingproduct.example/support.htm>http://www.rankingproduct.example/support.htm</a></p><p class=style1>We're still working every day to improve this software, so we might ask for your comments and suggestions periodically.  We hope you'll like SeoScores.We do.  And, it's only going to get better and better.</p><p class=style1>Thanks,</p><p class=style1>The SeoScores Team</p><p class=style1>&nbsp;</p><p class=style1>(If clicking the URLs in this message does not work, copy and paste them into the address bar of your browser).</pre></p>"
                .BodyFormat = MailFormat.Html
            End With
            ' SmtpServer is shared by every send in the process, so it is set from the MailServer
            ' setting just before Send.
            SmtpMail.SmtpServer = System.Configuration.ConfigurationManager.AppSettings("MailServer") 'your server
            SmtpMail.Send(msg)
            ' On success the friend boxes are cleared and the wait indicators hidden. The buttons
            ' stay disabled because the form is closed next.
            OnFormThread(Sub() txtmainname.Text = "")
            OnFormThread(Sub() txtmainemail.Text = "")
            OnFormThread(Sub() Label2.Visible = False)
            OnFormThread(Sub() PictureBox1.Visible = False)
            OnFormThread(Sub() Me.Close())
            ' The confirmation runs its own modal loop on this thread: the form just closed may
            ' have no window left to run it on.
            Dim confirmation As New Emil
            confirmation.ShowDialog()
        Catch
            ' Any exception from building or sending the message lands here. It shows the two
            ' messages one after the other, restores the buttons, and aborts the worker.
            OnFormThread(Sub() MsgBox("Please Check the connection", MsgBoxStyle.Critical, "Seo Scores v1.1"))
            OnFormThread(Sub() MsgBox("Message Not Sent", MsgBoxStyle.Information, "SEO Scores v1.1"))
            OnFormThread(Sub() Label2.Visible = False)
            OnFormThread(Sub() PictureBox1.Visible = False)
            OnFormThread(Sub() Button1.Enabled = True)
            OnFormThread(Sub() Button5.Enabled = True)
            If Not th Is Nothing Then th.Abort()
        End Try
    End Sub



    ''' <summary>
    ''' Treats the network as up only when a response to a request for a well-known site is
    ''' obtained. The response is closed at once and its content is ignored.
    ''' </summary>
    Public Sub Web_Request()
        Dim WebReq As WebRequest
        Dim WebResp As WebResponse
        Try
            WebReq = HttpWebRequest.Create("http://www.google.com")
            WebResp = WebReq.GetResponse
            WebResp.Close()
            net_status = True
        Catch
            net_status = False
        End Try
        ' Overrides the Try result. A successful GetResponse leaves WebResp set and yields True;
        ' if Create or GetResponse throws, WebResp stays Nothing and yields False.
        If WebResp Is Nothing Then net_status = False Else net_status = True
    End Sub
    Private Function IsValidEmail(ByVal email As String) As Boolean
        On Error Resume Next
        Return Regex.IsMatch(email, "^\w+([-+.]\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*$")
    End Function
    ''' <summary>
    ''' Written by Web_Request and read by CheckAndSend straight after the call.
    ''' </summary>
    Public net_status As Boolean
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Closes the form. A send already running on the worker carries on, and OnFormThread then
        ' applies its changes directly.
        Me.Close()
    End Sub
    Private Sub txtmainemail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtmainemail.TextChanged

    End Sub

    Private Sub txtmainemail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtmainemail.KeyDown
        ' Enter calls CheckAndSend directly without disabling Submit or
        ' Cancel; while a Submit-started send runs (Submit disabled) Enter does nothing.
        If e.KeyValue = Keys.Enter AndAlso Button5.Enabled Then
            ' Here CheckAndSend runs on the form's own thread, so FormText and OnFormThread invoke
            ' onto that same thread, and the window stays busy until checking and sending finish.
            Label2.Visible = True
            Call CheckAndSend()
            Label2.Visible = False
        End If

    End Sub

    Private Sub Email_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
