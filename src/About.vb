' A dialog that closes on its button and hands its mail and web links to ShellOpen.
Option Strict On
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports NewRankingSoftware.RankingLib

Public Class about

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Errors while marking or opening the mail link are skipped, so a failed open leaves the
        ' dialog as it was.
        On Error Resume Next
        LinkLabel1.LinkVisited = True

        ShellOpen("mailto:info@bluestonesoftware.example")
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        ShellOpen("http://www.bluestonesoftware.example")
    End Sub
End Class
