Imports Microsoft.Win32

''' <summary>
''' Lets the user into Form1 only during a fifteen-day evaluation or after a matching licence key is
''' entered, keeping all state under SOFTWARE\Microsoft\RenvaTro in HKLM. On load it reads FirstDate
''' and NewTime. It goes straight to Form1 when FirstDate holds the marker that OkButton writes.
''' Otherwise it adds the days elapsed since FirstDate into NewTime and resets FirstDate to today.
''' Button2 continues the trial only while NewTime stays below 15 and not negative. OkButton joins
''' the five key boxes, shifts each character and compares the result with the stored RegKey.
''' </summary>
Public Class FormLicence
    Inherits System.Windows.Forms.Form
    Dim count_TT As Double

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Windows.Forms.Application.EnableVisualStyles()

    End Sub

    ''' <summary>
    ''' Places the key panel at a fixed spot over the form and empties all five boxes, so each
    ''' attempt starts from the first box.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        pnllicense.Location = New System.Drawing.Point(110, 56)
        pnllicense.Size = New System.Drawing.Size(302, 150)
        pnllicense.Visible = True
        pnllicense.BringToFront()
        KeyPart1Box.Text = ""
        KeyPart2Box.Text = ""
        KeyPart3Box.Text = ""
        KeyPart4Box.Text = ""
        KeyPart5Box.Text = ""
        KeyPart1Box.Focus()
    End Sub


    Private Sub btnaccclo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnaccclo.Click
        pnllicense.Hide()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lblpid.Text += Registry.LocalMachine.OpenSubKey("SOFTWARE", True).OpenSubKey("Microsoft", True).OpenSubKey("RenvaTro").GetValue("PROKEY")
        REGTIME = Registry.LocalMachine.OpenSubKey("SOFTWARE", True).OpenSubKey("Microsoft", True).OpenSubKey("RenvaTro").GetValue("FirstDate")
        ' This marker is what OkButton writes after a matching key, so a registered install hides
        ' this form and opens Form1 modally.
        If REGTIME = "D4E5F6" Then
            Me.Hide()
            Dim f As New Form1
            f.ShowDialog()
            Exit Sub
        End If
        NEW_TIME = Registry.LocalMachine.OpenSubKey("SOFTWARE", True).OpenSubKey("Microsoft", True).OpenSubKey("RenvaTro").GetValue("NewTime")
        Dim getdiff As String

        ' Both sides are whole dates, so the difference counts calendar days only.
        getdiff = DateDiff(DateInterval.Day, CDate(REGTIME), CDate(Now.ToShortDateString))
        ' More than fifteen days since the last recorded run pins NewTime at 15, which Button2
        ' treats as expired.
        If Val(getdiff) > 15 Then
            Registry.LocalMachine.OpenSubKey("SOFTWARE", True).OpenSubKey("Microsoft", True).OpenSubKey("RenvaTro", True).SetValue("NewTime", "15")
            lbltime.Text = "0 Evaluation Days Remaining"
            Exit Sub
        End If
        ' Worked example: NewTime "3" and FirstDate two days ago give NewTime "5" and FirstDate
        ' today, so the next load only counts days after this one; the label then shows 15 - 2 - 3
        ' = 10.
        Registry.LocalMachine.OpenSubKey("SOFTWARE", True).OpenSubKey("Microsoft", True).OpenSubKey("RenvaTro", True).SetValue("NewTime", CStr(NEW_TIME + CInt(getdiff)))
        Registry.LocalMachine.OpenSubKey("SOFTWARE", True).OpenSubKey("Microsoft", True).OpenSubKey("RenvaTro", True).SetValue("FirstDate", Now.ToShortDateString)
        lbltime.Text = 15 - getdiff - NEW_TIME & " Evaluation Days Remaining"
        ' The first two characters of the label are read back as the count, so a result such as
        ' "-4" or one above 15 is shown as zero.
        If (Val((lbltime.Text.Substring(0, 2)) < 0) Or (lbltime.Text.Substring(0, 2) > 15)) Then
            lbltime.Text = "0 Evaluation Days Remaining"
        End If

    End Sub

    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        pnllicense.Hide()
    End Sub

    ''' <summary>
    ''' Any answer other than No ends the whole application through End.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim d As MsgBoxResult
        d = MessageBox.Show("Do you want to Exit?", "SEO SCORES", MessageBoxButtons.YesNo)
        If d = MsgBoxResult.No Then
        Else
            End
        End If
    End Sub


    ''' <summary>
    ''' Once this box already holds five characters, the typed character starts the next box and the
    ''' caret is put after it; the next three handlers repeat this chain.
    ''' </summary>
    Private Sub KeyPart1Box_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles KeyPart1Box.KeyPress
        If KeyPart1Box.Text.Length > 4 Then
            KeyPart2Box.Focus()
            KeyPart2Box.Text = e.KeyChar
            KeyPart2Box.SelectionStart = KeyPart2Box.Text.Length
        End If
    End Sub

    Private Sub KeyPart2Box_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles KeyPart2Box.KeyPress
        If KeyPart2Box.Text.Length > 4 Then
            KeyPart3Box.Focus()
            KeyPart3Box.Text = e.KeyChar
            KeyPart3Box.SelectionStart = KeyPart3Box.Text.Length
        End If
    End Sub

    Private Sub KeyPart3Box_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles KeyPart3Box.KeyPress
        If KeyPart3Box.Text.Length > 4 Then
            KeyPart4Box.Focus()
            KeyPart4Box.Text = e.KeyChar
            KeyPart4Box.SelectionStart = KeyPart4Box.Text.Length
        End If
    End Sub

    Private Sub KeyPart4Box_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles KeyPart4Box.KeyPress
        If KeyPart4Box.Text.Length > 4 Then
            KeyPart5Box.Focus()
            KeyPart5Box.Text = e.KeyChar
            KeyPart5Box.SelectionStart = KeyPart5Box.Text.Length
        End If
    End Sub

    ''' <summary>
    ''' The last box has no successor, so five characters move focus to OkButton instead.
    ''' </summary>
    Private Sub KeyPart5Box_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles KeyPart5Box.KeyPress
        If KeyPart5Box.Text.Length = 5 Then
            OkButton.Focus()
        End If
    End Sub

    ''' <summary>
    ''' On Error Resume Next lets any registry or conversion failure skip the failing statement
    ''' rather than raise.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        On Error Resume Next

        Dim s As String
        s = Registry.LocalMachine.OpenSubKey("SOFTWARE", True).OpenSubKey("Microsoft", True).OpenSubKey("RenvaTro").GetValue("NewTime")
        ' The string is converted for numeric comparison; 15 or more, or a negative count, refuses
        ' trial use.
        If s >= 15 Or s < 0 Then
            MsgBox("Please Register the software", , "SEO SCORES")
        Else
            Me.Hide()
            Dim f As New Form1
            f.ShowDialog()

        End If
    End Sub


    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        Dim rrr As String
        rrr = Registry.LocalMachine.OpenSubKey("SOFTWARE", True).OpenSubKey("Microsoft", True).OpenSubKey("RenvaTro").GetValue("RegKey")
        ' The key is rebuilt as five hyphen-separated groups, matching the layout of the stored
        ' RegKey.
        Dim pnn As String = KeyPart1Box.Text + "-" + KeyPart2Box.Text + "-" + KeyPart3Box.Text + "-" + KeyPart4Box.Text + "-" + KeyPart5Box.Text
        Dim c As String
        c = pnn
        Dim x As String
        x = ""
        Dim numArray() As Char
        numArray = c.ToCharArray
        Dim h As Integer
        ' Each character moves up two code points, so "AB-1" becomes "CD/3", with the hyphen (45)
        ' turning into "/" (47).
        For h = 0 To c.Length - 1
            x = x + Convert.ToChar(Convert.ToInt32(numArray(h)) + 2)
        Next
        If rrr = x Then

            ' Writing the marker into FirstDate makes every later Form1_Load skip the evaluation
            ' count.
            Registry.LocalMachine.OpenSubKey("SOFTWARE", True).OpenSubKey("Microsoft", True).OpenSubKey("RenvaTro", True).SetValue("FirstDate", "D4E5F6")
            pnllicense.Hide()
            Me.Hide()
            Dim f As New Form1
            f.ShowDialog()
        Else
            ' Style 16 shows the critical icon; the boxes are then cleared so the key can be typed
            ' again from the start.
            MsgBox("Invalid Key", 16, "SEO SCORES")

            KeyPart1Box.Text = ""
            KeyPart2Box.Text = ""
            KeyPart3Box.Text = ""
            KeyPart4Box.Text = ""
            KeyPart5Box.Text = ""
            KeyPart1Box.Focus()
        End If

    End Sub


    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Opens the purchase page through ShellOpen.
        ShellOpen("http://www.vendor.example/buy-now.htm")
    End Sub
End Class
