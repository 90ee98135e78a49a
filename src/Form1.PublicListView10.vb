' Adds one list view control field to the form so that handler methods can receive its events.
Imports System
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports System.Xml.XPath
Imports MySql.Data.MySqlClient
Imports System.Web

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "


    ''' <summary>
    ''' Because of WithEvents, any Handles ListView10 clauses follow this field when it is
    ''' reassigned.
    ''' </summary>
    Public WithEvents ListView10 As System.Windows.Forms.ListView
#End Region

End Class
