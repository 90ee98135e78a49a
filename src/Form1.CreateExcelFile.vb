Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub CREATEEXCELFILE()

    End Sub

End Class
