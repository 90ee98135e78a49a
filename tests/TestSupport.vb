Imports System.Reflection
Imports Microsoft.Win32

''' <summary>
''' What the tests share: the trial's registry key, the handlers of a form, and the modal
''' windows (message boxes and dialogs) that open while a handler runs.
''' </summary>
Public Module TestSupport
    Public Const TrialKey As String = "SOFTWARE\Microsoft\RenvaTro"

    Public Sub SetTrial(ByVal firstDate As String, ByVal newTime As String)
        Dim key As RegistryKey = Registry.LocalMachine.CreateSubKey(TrialKey)
        key.SetValue("FirstDate", firstDate)
        key.SetValue("NewTime", newTime)
        key.SetValue("Version", "1.1")
        key.Close()
    End Sub

    Public Function DaysAgo(ByVal days As Integer) As String
        Return Now.AddDays(-days).ToShortDateString
    End Function

    ''' <summary>
    ''' A new temp folder holding a fresh copy of Ranking.mdb and the images, made the program's
    ''' DBPATH (where Form1 opens the database), with the trial started today. Returns the folder.
    ''' </summary>
    Public Function NewDatabaseFolder() As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "ranking-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        For Each name As String In {"Ranking.mdb", "check.jpg", "one.jpg", "add.jpg", "minus.jpg", "plus.jpg", "cross.jpg"}
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name), IO.Path.Combine(folder, name))
        Next
        NewRankingSoftware.Module1.DBPATH = folder
        SetTrial(DaysAgo(0), "0")
        Return folder
    End Function

    ''' <summary>
    ''' The main window as Continue Evaluation opens it, on NewDatabaseFolder (returned in folder),
    ''' shown so that Form1_Load has opened the database. Dispose it when done: Close on the main
    ''' menu asks "Do you want to close SEO Scores?" and a Yes ends the whole process.
    ''' </summary>
    Public Function OpenMainWindow(Optional ByRef folder As String = Nothing) As NewRankingSoftware.Form1
        folder = NewDatabaseFolder()
        Dim f As New NewRankingSoftware.Form1
        ' Mono's file dialog can deadlock when Open is clicked while it still makes thumbnails of
        ' the images in the folder it opened at, so the dialogs open at a folder without images.
        Dim start As String = IO.Directory.CreateDirectory(IO.Path.Combine(folder, "dialogs")).FullName
        For Each d As FileDialog In {f.OpenFileDialog1, f.OpenFileDialog2, f.OpenFileDialog3}
            d.InitialDirectory = start
        Next
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Calls a form's event handler by name, as a click on its control would.</summary>
    Public Sub Handle(ByVal target As Object, ByVal handler As String)
        Dim m As MethodInfo = target.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        m.Invoke(target, New Object() {target, EventArgs.Empty})
    End Sub
End Module

''' <summary>
''' Watches for modal windows while a handler runs. A message box's text is kept in Texts and it
''' is answered with the next of Answers (OK or Yes when none is left). Any other new window is
''' kept in Forms and handed to OnForm, which closes it unless told otherwise.
''' </summary>
Public Class ModalWatcher
    Implements IDisposable
    Public ReadOnly Texts As New List(Of String)
    Public ReadOnly Forms As New List(Of Form)
    Public ReadOnly Answers As New Queue(Of DialogResult)
    Public OnForm As Action(Of Form) = Sub(f) f.Close()
    Private ReadOnly known As New List(Of Form)
    Private WithEvents timer As New Timer With {.Interval = 100}

    Public Sub New(ByVal ParamArray answers() As DialogResult)
        For Each a As DialogResult In answers
            Me.Answers.Enqueue(a)
        Next
        For Each f As Form In Application.OpenForms
            known.Add(f)
        Next
        timer.Start()
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
            If known.Contains(f) OrElse Not f.Visible Then Continue For
            known.Add(f)
            If f.GetType().Name = "MessageBoxForm" Then
                Texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                Dim answer As DialogResult = DialogResult.OK
                If Answers.Count > 0 Then answer = Answers.Dequeue()
                If answer = DialogResult.OK AndAlso f.Controls.Count > 0 AndAlso HasButton(f, "Yes") Then answer = DialogResult.Yes
                f.DialogResult = answer
            Else
                Forms.Add(f)
                OnForm(f)
            End If
        Next
    End Sub

    Private Shared Function HasButton(ByVal f As Form, ByVal text As String) As Boolean
        For Each c As Control In f.Controls
            If c.Text.Replace("&", "") = text Then Return True
        Next
        Return False
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Stop()
        timer.Dispose()
    End Sub
End Class
