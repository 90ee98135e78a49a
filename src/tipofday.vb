''' <summary>
''' Tip Of The Day: one tip a day, taken from the help texts.
''' </summary>
Public Class tipofday
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Shows one of eight fixed tips in a fixed-size dialog, picked from the day of the year, with
    ''' a Close button that closes the form. The tip is chosen once in the constructor, so a dialog
    ''' left open into the next day keeps the earlier tip.
    ''' </summary>
    Friend WithEvents TipLabel As New System.Windows.Forms.Label
    Friend WithEvents CloseButton As New System.Windows.Forms.Button

    Private Shared ReadOnly Tips() As String = { _
        "Add New Project: add a URL, then its keywords separated by Line Break or Comma.", _
        "You can import URLs and keywords from an Excel file.", _
        "You can add multiple URLs with the same keywords.", _
        "Edit Project lets you edit a URL or keyword that was wrongly entered.", _
        "View Project shows the keywords of each project URL.", _
        "Auto start checks the ranks of all keywords of the URLs you select.", _
        "Add your own logo (jpg/gif/bmp) to the report with the + button.", _
        "Export/Import database keeps a copy of your projects where you choose."}

    Public Sub New()
        Me.Text = "Tip Of The Day"
        Me.ClientSize = New System.Drawing.Size(360, 130)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterScreen
        ' DayOfYear runs from 1 to 366, and Mod Tips.Length (8) keeps the index in 0 to 7. Day 1
        ' gives index 1 and day 8 gives 0, so the tips repeat every eight days and the year's
        ' count restarts on January 1.
        TipLabel.Text = Tips(Now.DayOfYear Mod Tips.Length)
        TipLabel.Location = New System.Drawing.Point(20, 20)
        TipLabel.Size = New System.Drawing.Size(320, 60)
        CloseButton.Text = "Close"
        CloseButton.Location = New System.Drawing.Point(140, 90)
        Me.Controls.Add(TipLabel)
        Me.Controls.Add(CloseButton)
        ' Enter presses Close, since it is the AcceptButton, and that runs CloseButton_Click.
        Me.AcceptButton = CloseButton
    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub
End Class
