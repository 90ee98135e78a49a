' Finds where a site first appears among the links of Google result pages for a keyword and
' records the outcome in outside lists. CALL_GOOGLE fetches pages one at a time, GET_RANK
' downloads each page with retries, and GETGOOGLEURL scans its links and compares hosts.
' GOOGLE_COUNTER carries the running link position across pages, so only CALL_GOOGLE resets it.
' Each keyword that completes adds exactly one entry to GOOGLERANK, GPAGE and GURL.
Option Explicit On
Namespace RankingLib
Public Class GoogleRankChecker
    Dim GOOGLE_URL As String
    Dim GOOGLE_COUNT As Integer = 1
    Dim GOOGLE_y As Integer
    Dim GOOGLE_PAGE As Integer
    Dim GOOGLE_x As Integer
    Dim GOOGLE_RANK As Integer
    ''' <summary>
    ''' Counts result links across all pages fetched for the keyword, so a rank is the overall
    ''' position: the third counted link on page two gives 13.
    ''' </summary>
    Dim GOOGLE_COUNTER As Integer
    Public Sub CALL_GOOGLE(ByVal KEYWORD As String, ByVal URL As String)
        Dim intGpages As Integer
        ' One page is fetched before the loop, so intGpages is the number of further pages. With
        ' TPAGES of 3, the loop fetches start=10 and start=20 and then stops.
        intGpages = TPAGES
        intGpages = intGpages - 1

        Dim intGoogleY As Integer = 0
        Dim GOOGLE_RESULT As Integer = 0

        GOOGLE_RANK = 0
        GOOGLE_COUNT = 1
        GOOGLE_COUNTER = 0

        ' Encoded for the query string: a space becomes "+", and "&", "#", "+" or a non-ASCII
        ' letter becomes %xx.
        KEYWORD = System.Net.WebUtility.UrlEncode(KEYWORD)

        GOOGLE_URL = "http://www.google.com/search?sourceid=navclient&ie=UTF-8&rls=GGLG,GGLG:2006-20,GGLG:en&q=" & KEYWORD

        GOOGLE_PAGE = GOOGLE_COUNT

        GOOGLE_RESULT = GET_RANK(GOOGLE_URL, URL)

        ' Exits on a hit (positive) or on -5 after failed retries, as well as when pages run out.
        While GOOGLE_RESULT = 0

            If GOOGLE_COUNT > intGpages Then
                Exit While
            End If

            ' GOOGLE_COUNT holds the number of pages already fetched, so a value of 1 gives
            ' start=10, which is the second page.
            Dim pages As Integer = GOOGLE_COUNT * 10
            GOOGLE_URL = "http://www.google.com/search?q=" & KEYWORD & "&hl=en&lr=&rls=GGLG,GGLG:2006-20,GGLG:en&start=" & pages.ToString() & "&sa=N"
            ' The missed page's GURL entry gives way, so the keyword keeps one entry in GURL.
            GURL.RemoveAt(GURL.Count - 1)
            GOOGLE_RESULT = GET_RANK(GOOGLE_URL, URL)
            ' Incremented after the fetch, so on a hit it equals the 1-based page number stored in
            ' GPAGE.
            GOOGLE_COUNT = GOOGLE_COUNT + 1

        End While
        ' 0 means no page matched, and -5 means a request failed three times.
        If GOOGLE_RESULT = 0 Then
            GOOGLERANK.Add("-")
            GPAGE.Add("-")
        ElseIf GOOGLE_RESULT = -5 Then
            GOOGLERANK.Add("NC")
            GPAGE.Add("NC")
        ElseIf GOOGLE_RESULT > 0 Then
            GOOGLERANK.Add(GOOGLE_RESULT.ToString())
            GPAGE.Add(GOOGLE_COUNT)
        End If

    End Sub

    ''' <summary>
    ''' Returns the rank from GETGOOGLEURL, 0 for no match, or -5 when three tries in a row throw a
    ''' WebException. Other exceptions reach the caller, and the response is read as ASCII.
    ''' </summary>
    Public Function GET_RANK(ByVal GOOGLE_URL As String, ByVal URL As String) As Integer

        Dim reading As System.IO.StreamReader

        Dim RANK_COUNTER As Integer = 0

        Dim web As System.Net.WebRequest

        Dim STR As String

RetryRequest:
        Try
            web = System.Net.WebRequest.Create(GOOGLE_URL)
            Using response As System.Net.WebResponse = web.GetResponse()
                reading = New System.IO.StreamReader(response.GetResponseStream(), System.Text.Encoding.ASCII)

                STR = reading.ReadToEnd
                reading.Close()
            End Using
        Catch ex As System.Net.WebException
            ' An error page holds its connection until it is closed.
            ex.Response?.Close()
            RANK_COUNTER = RANK_COUNTER + 1
            ' On the third failure, the target URL is recorded in GURL just as a miss would be.
            If RANK_COUNTER >= 3 Then
                GURL.Add(URL)
                Return -5
            Else
                GoTo RetryRequest
            End If

        End Try
        Return GETGOOGLEURL(STR, URL)
    End Function

    ''' <summary>
    ''' Walks the tags that follow GOOGLE_y, skipping links to Google, blogger.com and orkut.com and
    ''' links not starting with "h". It counts the rest and stops after ten counted links per page.
    ''' </summary>
    Public Function GETGOOGLEURL(ByVal html As String, ByVal URL As String) As Integer
        Dim TPCHECK As String
        Dim TPURL As Integer
        GOOGLE_x = 0
        GOOGLE_y = 0
        Dim chck As String
        Dim cs As Integer = 0
        While GOOGLE_x >= 0
            Dim fg As Boolean = False

            GOOGLE_x = html.IndexOf("<a href=""", GOOGLE_y + 1)
            ' Index x+8 is the opening quote, so these 30 characters are the start of the link
            ' address.
            TPCHECK = html.Substring(GOOGLE_x + 8, 30)
            TPCHECK = TPCHECK.Replace("""", "")

            If TPCHECK.ToLower.IndexOf(".google") > -1 Then
                GOOGLE_y = GOOGLE_x
                fg = False
            ElseIf TPCHECK.ToLower.IndexOf("blogger.com") > -1 Then
                GOOGLE_y = GOOGLE_x
                fg = False

            ElseIf TPCHECK.ToLower.IndexOf("orkut.com") > -1 Then
                GOOGLE_y = GOOGLE_x
                fg = False
            ElseIf TPCHECK.ToLower.StartsWith("h") = False Then
                GOOGLE_y = GOOGLE_x
                fg = False
            Else
                TPURL = GOOGLE_x
                fg = True
            End If
            If fg = True Then
                cs = cs + 1
                GOOGLE_COUNTER = GOOGLE_COUNTER + 1
                ' The closing quote ends the address taken from TPURL+9 and becomes the next
                ' search start.
                GOOGLE_y = html.IndexOf(""""c, TPURL + 10)
                Dim GGL As String
                Dim url1 As String
                GGL = html.Substring(TPURL + 9, GOOGLE_y - TPURL - 9)
                GGL = GGL.Replace(Chr(34), "")
                chck = GGL
                Dim findex As Integer
                findex = URL.IndexOf("/", Math.Min(8, URL.Length))
                If findex = -1 Then
                    url1 = URL
                Else
                    url1 = URL.Substring(0, findex)

                End If
                If url1.StartsWith("http://www.") Then
                    url1 = url1.Replace("http://www.", "")

                ElseIf url1.StartsWith("www.") Then
                    url1 = url1.Replace("www.", "")

                ElseIf url1.StartsWith("http://") Then
                    url1 = url1.Replace("http://", "")
                End If
                If GGL.StartsWith("http://www.") Then
                    GGL = GGL.Replace("http://www.", "")

                ElseIf GGL.StartsWith("www.") Then
                    GGL = GGL.Replace("www.", "")

                ElseIf GGL.StartsWith("http://") Then
                    GGL = GGL.Replace("http://", "")
                End If

                ' This is a case-sensitive prefix match, so "example.com/a" matches but
                ' "blog.example.com" does not.
                If GGL.StartsWith(url1) Then
                    GOOGLE_RANK = GOOGLE_COUNTER

                    ' Records the full link as found, before prefix stripping.
                    GURL.Add(chck)
                    Return GOOGLE_RANK
                End If
            End If
            If cs >= 10 Then
                Exit While
            End If
        End While
        ' On a miss, the target URL goes into GURL, and CALL_GOOGLE removes it again if it fetches
        ' another page.
        GURL.Add(URL)
        Return 0
    End Function

End Class
End Namespace
