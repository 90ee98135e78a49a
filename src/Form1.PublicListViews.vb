' Declares three list view controls on Form1 that other code can reach directly.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' WithEvents lets Form1's methods handle these controls' events with Handles clauses.
    ''' </summary>
    Public WithEvents ListView1 As System.Windows.Forms.ListView
    Public WithEvents ListView4 As System.Windows.Forms.ListView
    Public WithEvents ListView5 As System.Windows.Forms.ListView
#End Region

End Class
