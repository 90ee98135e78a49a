''' <summary>
''' Keyboard Shortcuts: the Alt+letter mnemonics of the main window's buttons.
''' </summary>
Public Class Keyshortcuts
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Builds a fixed-size dialog in code that lists seven Alt+letter shortcuts in one label. Its
    ''' Close button closes the form, and Enter presses that button too.
    ''' </summary>
    Friend WithEvents ShortcutsLabel As New System.Windows.Forms.Label
    Friend WithEvents CloseButton As New System.Windows.Forms.Button

    Public Sub New()
        Me.Text = "Keyboard Shortcuts"
        Me.ClientSize = New System.Drawing.Size(260, 200)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterScreen
        ' Each shortcut is joined with vbCrLf, so every one gets its own line within the single
        ' label.
        ShortcutsLabel.Text = "Alt+A    Add New Project" & vbCrLf & "Alt+E    Edit Project" & vbCrLf & _
            "Alt+V    View Projects" & vbCrLf & "Alt+R    Check Ranks" & vbCrLf & _
            "Alt+D    Export/Import Database" & vbCrLf & "Alt+H    Help" & vbCrLf & "Alt+X    Exit"
        ShortcutsLabel.Location = New System.Drawing.Point(20, 15)
        ShortcutsLabel.Size = New System.Drawing.Size(220, 130)
        CloseButton.Text = "Close"
        CloseButton.Location = New System.Drawing.Point(90, 160)
        Me.Controls.Add(ShortcutsLabel)
        Me.Controls.Add(CloseButton)
        ' As AcceptButton, Close is pressed by Enter as well as by a click, and either way
        ' CloseButton_Click runs.
        Me.AcceptButton = CloseButton
    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub
End Class
