Imports NewRankingSoftware

''' <summary>The licence screen as the program starts it: the trial days, Continue, the key.</summary>
Public Class LicenceTests

    ''' <summary>
    ''' The window is shown and messages are pumped once, so its load runs and fills the days label
    ''' before the test reads it.
    ''' </summary>
    Private Shared Function Opened() As FormLicence
        Dim f As New FormLicence
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub ShowsTheTrialDaysLeft()
        ' The trial state is set before Opened, so the window loads with it.
        SetTrial(DaysAgo(3), "2")
        Using f As FormLicence = Opened()
            Assert.Equal("10 Evaluation Days Remaining", f.lbltime.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ContinueIsRefusedOnceTheTrialHasExpired()
        ' Sixteen days back gives no days left, and Continue then shows only a message and opens
        ' no window.
        SetTrial(DaysAgo(16), "0")
        Using f As FormLicence = Opened(), w As New ModalWatcher
            Assert.Equal("0 Evaluation Days Remaining", f.lbltime.Text)
            f.Button2.PerformClick()
            Assert.Equal({"Please Register the software"}, w.Texts)
            Assert.Empty(w.Forms)
        End Using
    End Sub

    <Fact>
    Public Sub AWrongKeyIsRefused()
        SetTrial(DaysAgo(0), "0")
        Using f As FormLicence = Opened(), w As New ModalWatcher
            f.Button1.PerformClick()
            For Each box As TextBox In {f.KeyPart1Box, f.KeyPart2Box, f.KeyPart3Box, f.KeyPart4Box, f.KeyPart5Box}
                box.Text = "ABCDE"
            Next
            f.OkButton.PerformClick()
            Assert.Equal({"Invalid Key"}, w.Texts)
            ' A refused key empties the first key box.
            Assert.Equal("", f.KeyPart1Box.Text)
            Assert.Empty(w.Forms)
        End Using
        ' The refused key must not have set the registry's FirstDate to D4E5F6.
        Assert.NotEqual("D4E5F6", Microsoft.Win32.Registry.LocalMachine.OpenSubKey(TrialKey).GetValue("FirstDate"))
    End Sub
End Class
