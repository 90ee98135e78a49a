' Holds the main form's Help menu handlers. Most items either open a modal dialog or pass a help
' file or web address to ShellOpen. The update check reads the latest version string from a MySQL
' server named in the app settings and compares it with the version stored in the registry,
' offering the download page when they differ. A separate button handler lists the machine's own
' IP addresses.
Imports Microsoft.VisualBasic
Imports System
Imports System.IO.File
Imports System.Security
Imports System.Security.Permissions
Imports System.Net
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Drawing
Imports MySql.Data.MySqlClient

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Code for every button,menu item etc"

    Private Sub RadioButton7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton7.CheckedChanged

    End Sub

    Private Sub ListView3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView3.SelectedIndexChanged

    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click

    End Sub

    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        ' ShowDialog blocks the main form until the about box closes; the other dialog items below
        ' work the same way.
        Dim A As New about
        A.ShowDialog()
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        ' The compiled help file is expected in the folder held in DBPATH, so moving that folder
        ' also moves where help is looked up.
        ShellOpen(DBPATH + "\prac.chm")

    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Dim tip As New tipofday
        tip.ShowDialog()
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        ShellOpen("http://www.rankingtool.example/buy-now.htm")
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        ShellOpen("http://www.rankingtool.example")
    End Sub

    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        ShellOpen("http://www.rankingtool.example/support.htm")
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Dim A As New Keyshortcuts
        A.ShowDialog()
    End Sub

    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        Dim Mail As New Email
        Mail.ShowDialog()
    End Sub

    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        Dim LicenseForm As New FormLicence
        LicenseForm.ShowDialog()
    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        ShellOpen("http://www.rankingtool.example/support.htm")
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        Dim conn As New MySql.Data.MySqlClient.MySqlConnection
        Dim cmd As New MySql.Data.MySqlClient.MySqlCommand
        Dim i As String
        Dim j As String
        cmd.Dispose()
        Try
            ' The server address and credentials come only from the "UpdateServer" app setting; if
            ' it is missing or the server can't be reached, Open throws and the user just sees the
            ' connection message.
            conn.ConnectionString = System.Configuration.ConfigurationManager.AppSettings("UpdateServer")
            conn.Open()

        Catch ex As Exception
            MessageBox.Show("Please Check Your Connection", "Seo Scores v1.1")

            Exit Sub
        End Try

        cmd.Connection = conn

        cmd.CommandText = "select ver from version"
        ' ExecuteScalar returns the first column of the first row, so only one row of the version
        ' table is ever read.
        i = CStr(cmd.ExecuteScalar)
        ' The connection is closed before the registry read and the prompt, so it is not held open
        ' while a message box waits for the user.
        conn.Close()
        ' The installed version comes from the Version value under
        ' HKLM\SOFTWARE\Microsoft\RenvaTro, opened read-only as it is only read.
        j = CStr(Registry.LocalMachine.OpenSubKey("SOFTWARE").OpenSubKey("Microsoft").OpenSubKey("RenvaTro").GetValue("Version"))

        ' This is a plain string inequality, not a version ordering: "1.1" against "1.10" counts
        ' as different, and so does a server value older than the installed one.
        If i <> j Then
            Select Case MessageBox.Show("Yes New Version Available Do you want to Download it?", "Seo Scores V 1.1", MessageBoxButtons.YesNo)
                Case Windows.Forms.DialogResult.Yes
                    ShellOpen("http://www.rankingtool.example/download/")
                ' Choosing No leaves without any further message.
                Case Windows.Forms.DialogResult.No
                    Exit Sub

            End Select
        Else
            MessageBox.Show("You already have an updated version!!", "Thank you")

        End If

    End Sub

    Private Sub pnlhelp_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlhelp.Paint

    End Sub


    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ipaddress() As System.Net.IPAddress

        Dim GetIPHostentry As System.Net.IPHostEntry

        Dim host As String

        ' The machine's own host name is resolved back to its address list, and each address is
        ' then shown in its own message box, one after another.
        host = System.Net.Dns.GetHostName
        GetIPHostentry = System.Net.Dns.GetHostByName(host)
        ipaddress = GetIPHostentry.AddressList
        Dim i As Integer
        For i = 0 To ipaddress.Length - 1
            MsgBox(ipaddress(i).ToString)
        Next

    End Sub



#End Region
End Class
