''' <summary>
''' The confirmation window that Email shows once the invitation has been sent.
''' </summary>
Public Class Emil
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Builds a small fixed-size dialog entirely in code: a message label and an OK button, where
    ''' clicking OK or pressing Enter closes the window.
    ''' </summary>
    Friend WithEvents Label1 As New System.Windows.Forms.Label
    Friend WithEvents OkButton As New System.Windows.Forms.Button

    Public Sub New()
        Me.Text = "SEO Scores v1.1"
        Me.ClientSize = New System.Drawing.Size(300, 100)
        ' The fixed border keeps the user from resizing, so the hard-coded control positions stay
        ' in place.
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterScreen
        Label1.Text = "Your invitation has been sent."
        Label1.Location = New System.Drawing.Point(20, 20)
        Label1.Size = New System.Drawing.Size(260, 20)
        OkButton.Text = "OK"
        OkButton.Location = New System.Drawing.Point(110, 60)
        Me.Controls.Add(Label1)
        Me.Controls.Add(OkButton)
        ' With AcceptButton set, Enter raises OkButton.Click, which runs the Close handler below.
        Me.AcceptButton = OkButton
    End Sub

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        Me.Close()
    End Sub
End Class
