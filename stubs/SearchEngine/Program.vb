' STAND-IN for the Google, Yahoo and MSN search servers, used because those servers cannot be
' reached here. A small HTTP server on 127.0.0.1 that the program reaches through http_proxy:
' each request arrives as "GET http://www.google.com/search?q=... HTTP/1.1". It searches a pages
' file (one page a line: URL <TAB> title <TAB> text, read again at each request) and answers each
' engine's result pages in the markup that src/RankingLib parses.
' Usage: mono SearchEngine.exe <port> <pagesfile>
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module Program

    Sub Main(ByVal args() As String)
        If args.Length < 2 Then
            Console.WriteLine("usage: SearchEngine.exe <port> <pagesfile>")
            Return
        End If
        Dim pagesFile As String = args(1)
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("Search stand-in on 127.0.0.1:" & args(0) & ", pages from " & pagesFile)
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Try
                    Answer(client.GetStream(), pagesFile)
                Catch ex As Exception
                    Console.WriteLine("error: " & ex.Message)
                End Try
            End Using
        Loop
    End Sub

    Sub Answer(ByVal stream As NetworkStream, ByVal pagesFile As String)
        stream.ReadTimeout = 5000
        Dim reader As New StreamReader(stream, Encoding.ASCII)
        Dim requestLine As String = reader.ReadLine()
        If requestLine Is Nothing Then Return
        Dim line As String
        Do
            line = reader.ReadLine()
        Loop Until line Is Nothing OrElse line = ""

        Dim parts() As String = requestLine.Split(" "c)
        Dim method As String = parts(0)
        Dim target As String = If(parts.Length > 1, parts(1), "")
        Dim status As String = "200 OK"
        Dim body As String
        Dim note As String
        Dim url As Uri = Nothing

        If method <> "GET" OrElse Not Uri.TryCreate(target, UriKind.Absolute, url) Then
            status = "502 Bad Gateway"
            body = "<html><body>Only GET of an absolute URL is served here.</body></html>"
            note = "502"
        Else
            Dim host As String = url.Host.ToLower()
            Dim path As String = url.AbsolutePath.ToLower()
            Dim query As Dictionary(Of String, String) = ParseQuery(url.Query)
            Dim engine As String = ""
            Dim words As String = ""
            Dim offset As Integer = 0
            If host = "www.google.com" AndAlso path = "/search" Then
                engine = "google"
                words = Param(query, "q")
                offset = CInt(Val(Param(query, "start")))
            ElseIf host = "search.yahoo.com" AndAlso path = "/search" Then
                engine = "yahoo"
                words = Param(query, "p")
                offset = Math.Max(CInt(Val(Param(query, "b"))) - 1, 0)
            ElseIf host = "search.msn.com" AndAlso path = "/results.aspx" Then
                engine = "msn"
                words = Param(query, "q")
                offset = Math.Max(CInt(Val(Param(query, "first"))) - 1, 0)
            End If

            If engine <> "" Then
                Dim results As List(Of String()) = Search(pagesFile, words)
                body = ResultPage(engine, words, results, offset)
                note = results.Count & " results, from " & (offset + 1)
            ElseIf host = "www.google.com" Then
                body = "<html><body><h1>Google</h1><p>Search the web.</p></body></html>"
                note = "plain page"
            Else
                status = "502 Bad Gateway"
                body = "<html><body>" & host & " is not served by the search stand-in.</body></html>"
                note = "502"
            End If
        End If

        Console.WriteLine(method & " " & target & " -> " & note)
        Dim bytes() As Byte = Encoding.ASCII.GetBytes(body)
        ' HTTP/1.0 with no Content-Length: the body ends when the connection closes, so Mono lets go
        ' of the connection even when the caller never closes its WebResponse.
        Dim head As String = "HTTP/1.0 " & status & vbCrLf & "Content-Type: text/html" & vbCrLf & _
            "Connection: close" & vbCrLf & vbCrLf
        Dim headBytes() As Byte = Encoding.ASCII.GetBytes(head)
        stream.Write(headBytes, 0, headBytes.Length)
        stream.Write(bytes, 0, bytes.Length)
        stream.Flush()
    End Sub

    ' Query string to names and values: "+" is a space and %xx is decoded.
    Function ParseQuery(ByVal query As String) As Dictionary(Of String, String)
        Dim values As New Dictionary(Of String, String)
        For Each pair As String In query.TrimStart("?"c).Split("&"c)
            Dim eq As Integer = pair.IndexOf("="c)
            If eq > 0 Then
                values(pair.Substring(0, eq)) = Uri.UnescapeDataString(pair.Substring(eq + 1).Replace("+", " "))
            End If
        Next
        Return values
    End Function

    Function Param(ByVal query As Dictionary(Of String, String), ByVal name As String) As String
        If query.ContainsKey(name) Then Return query(name)
        Return ""
    End Function

    ' The pages that contain any of the words (in URL, title or text, case-insensitive), best first
    ' by how many of the words they contain, ties in file order.
    Function Search(ByVal pagesFile As String, ByVal query As String) As List(Of String())
        Dim words() As String = query.ToLower().Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        Dim pages As New List(Of String())
        Dim counts As New List(Of Integer)
        For Each line As String In File.ReadAllLines(pagesFile)
            If line.Trim() = "" Then Continue For
            Dim fields() As String = (line & vbTab & vbTab).Split(vbTab(0))
            Dim page As String = (fields(0) & " " & fields(1) & " " & fields(2)).ToLower()
            Dim count As Integer = 0
            For Each word As String In words
                If page.Contains(word) Then count = count + 1
            Next
            If count > 0 Then
                pages.Add(fields)
                counts.Add(count)
            End If
        Next
        Dim results As New List(Of String())
        For n As Integer = words.Length To 1 Step -1
            For i As Integer = 0 To pages.Count - 1
                If counts(i) = n Then results.Add(pages(i))
            Next
        Next
        Return results
    End Function

    ' Ten results from offset, in the markup each ranker reads:
    ' Google  <a href="URL">   (GoogleRankChecker.GETGOOGLEURL)
    ' Yahoo   <a class=yschttl  href="URL">   (YahooRanker.GETYAHOOURL: two spaces, fixed offsets)
    ' MSN     <a href="URL"> after a ">Results<" heading   (MsnRanker.GETMSNURL)
    Function ResultPage(ByVal engine As String, ByVal query As String, ByVal results As List(Of String()), ByVal offset As Integer) As String
        Dim sb As New StringBuilder
        ' The page must not start with "<html><h": GETGOOGLEURL reads 30 characters at offset 7
        ' once no link is left.
        sb.Append("<html><body>" & vbCrLf)
        sb.Append("<p>Results " & (offset + 1) & " - " & Math.Min(offset + 10, results.Count) & " of " & results.Count & " for " & Html(query) & "</p>" & vbCrLf)
        If engine = "msn" Then sb.Append("<h2>Results</h2>" & vbCrLf)
        For i As Integer = offset To Math.Min(offset + 10, results.Count) - 1
            Dim link As String = results(i)(0)
            ' A home page's link ends in "/", as the engines print it.
            If link.IndexOf("/"c, link.IndexOf("//") + 2) = -1 Then link = link & "/"
            Dim title As String = Html(results(i)(1))
            Dim text As String = Html(results(i)(2))
            If engine = "yahoo" Then
                sb.Append("<div><a class=yschttl  href=""" & link & """>" & title & "</a><p>" & text & "</p></div>" & vbCrLf)
            Else
                sb.Append("<div><a href=""" & link & """>" & title & "</a><p>" & text & "</p></div>" & vbCrLf)
            End If
        Next
        ' Padding so the fixed-width reads after the last link stay inside the page.
        sb.Append("<p>" & New String("-"c, 40) & "</p>" & vbCrLf & "</body></html>" & vbCrLf)
        Return sb.ToString()
    End Function

    Function Html(ByVal s As String) As String
        Return s.Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;").Replace("""", "&quot;")
    End Function

End Module
