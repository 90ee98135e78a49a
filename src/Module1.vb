Imports Microsoft.Win32

''' <summary>
''' The program-wide values that the forms and RankingLib share, and the start of the program.
''' The per-keyword lists are filled by the rank checkers and read by the report writers.
''' </summary>
Public Module Module1
    ''' <summary>The program's own folder: Ranking.mdb, check.jpg, the report images and the help file.</summary>
    Public DBPATH As String = Application.StartupPath
    Public REPPATH As String
    Public TURL As New ArrayList
    Public GOOGLEKEY As New ArrayList
    Public MSNKEY As New ArrayList
    Public YahooKeywords As New ArrayList
    Public GOOGLERANK As New ArrayList
    Public YAHOORANK As New ArrayList
    Public MSNRANK As New ArrayList
    Public GPAGE As New ArrayList
    Public YPAGE As New ArrayList
    Public MPAGE As New ArrayList
    Public GURL As New ArrayList
    Public YahooUrls As New ArrayList
    Public MURL As New ArrayList
    Public GOOGLEDIFF As New ArrayList
    Public YahooDifferences As New ArrayList
    Public MSNDIFF As New ArrayList
    Public TPAGES As Integer
    Public SearchEngines As String
    Public PAGESEL As String
    Public REPMODE As String
    Public REPFORMAT As String
    Public Trial_Bool As Boolean
    Public REGTIME As String
    Public NEW_TIME As Integer
    ''' <summary>The scratch file each report writer builds its report in, then moves into the report folder.</summary>
    Public ReadOnly ScratchReportFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "p45rac.txt")

    ''' <summary>
    ''' Hands a URL, file or folder (its backslashes made slashes) to the desktop's opener, xdg-open.
    ''' Mono's own shell execute finds xdg-open but never runs it: Process.Start(target) throws.
    ''' </summary>
    Public Sub ShellOpen(ByVal target As String)
        Process.Start(New ProcessStartInfo("xdg-open", """" & target.Replace("\", "/") & """") With {.UseShellExecute = False})
    End Sub

    Public Sub Main()
        ' On the first start the trial's key is made as the installer would; an existing one stays.
        If Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\RenvaTro") Is Nothing Then
            Dim regkey As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\RenvaTro")
            regkey.SetValue("FirstDate", Now.ToShortDateString)
            regkey.SetValue("NewTime", "0")
            regkey.SetValue("Version", "1.1")
            regkey.Close()
        End If
        Application.Run(New FormLicence)
    End Sub
End Module
