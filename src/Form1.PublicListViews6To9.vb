' Exposes four list views as public form fields; WithEvents lets Handles clauses on methods
' subscribe to their events.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public WithEvents ListView6 As System.Windows.Forms.ListView
    Public WithEvents ListView7 As System.Windows.Forms.ListView
    Public WithEvents ListView8 As System.Windows.Forms.ListView
    Public WithEvents ListView9 As System.Windows.Forms.ListView

#End Region

End Class
