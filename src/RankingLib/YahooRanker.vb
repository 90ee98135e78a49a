' Finds where a site ranks for a keyword in Yahoo web search: CALL_YAHOO pages through results,
' GET_RANK downloads a page with three tries, and GETYAHOOURL scans it for title links.
' YAHOO_COUNTER runs across all pages of one search, so ranks are cumulative and CALL_YAHOO zeroes
' it first. The outcome goes to YAHOORANK and YPAGE, and each page fetched adds one entry to
' YahooUrls.
Option Strict On
Option Explicit On 

Imports System.IO
Imports System.Net
Imports System.Text
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing

Namespace RankingLib
Public Class YahooRanker

#Region ""

    Private YAHOO_URL As String
    Private YAHOO_COUNT As Integer = 1
    Private YAHOO_y As Integer
    Private YAHOO_x As Integer
    Private YAHOO_PAGE As Integer
    Private YAHOO_RANK As Integer
    Private YAHOO_COUNTER As Integer

#End Region

#Region ""

    Public Sub CALL_YAHOO(ByVal KEYWORD As String, ByVal URL As String)

        Dim TEMPPAGE As Integer
        ' With TPAGES = 2 the loop runs once, fetching b=11 after the first page; YAHOO_COUNT is
        ' bumped after each fetch so a hit records its 1-based page in YPAGE.
        TEMPPAGE = TPAGES - 1

        Dim rtn_variable As Integer
        rtn_variable = 0
        YAHOO_RANK = 0
        YAHOO_COUNT = 1

        YAHOO_COUNTER = 0

        KEYWORD = WebUtility.UrlEncode(KEYWORD)

        YAHOO_URL = "http://search.yahoo.com/search?p=" & KEYWORD & "&fr=FP-tab-web-t&toggle=1&cop=&ei=UTF-8"
        YAHOO_PAGE = YAHOO_COUNT

        rtn_variable = GET_RANK(YAHOO_URL, URL)

        While rtn_variable = 0

            If YAHOO_COUNT > TEMPPAGE Then
                Exit While
            End If
            Dim YAHOO_CALCULATION As Integer = (YAHOO_COUNT * 10) + 1

            YAHOO_URL = "http://search.yahoo.com/search?p=" & KEYWORD & "&sm=Yahoo%21+Search&toggle=1&ei=UTF-8&fr=FP-tab-web-t&b=" & YAHOO_CALCULATION.ToString
            rtn_variable = GET_RANK(YAHOO_URL, URL)

            YAHOO_COUNT = YAHOO_COUNT + 1

        End While

        If rtn_variable = 0 Then
            YAHOORANK.Add("-")
            YPAGE.Add("-")
        ElseIf rtn_variable = -5 Then
            YAHOORANK.Add("NC")
            YPAGE.Add("NC")
        ElseIf rtn_variable > 0 Then
            YAHOORANK.Add(CStr(rtn_variable))
            YPAGE.Add(YAHOO_COUNT)
        End If

    End Sub

    ''' <summary>
    ''' A failed request is retried until three attempts have failed; then the site URL goes into
    ''' YahooUrls and -5 marks the keyword NC.
    ''' </summary>
    Public Function GET_RANK(ByVal YAHOO_URL As String, ByVal URL As String) As Integer

        Dim COUNTER As Integer = 0
        Dim rtn_yahoo1 As String

Retry:
        Try
            Dim yahoo As System.Net.WebRequest
            yahoo = System.Net.WebRequest.Create(YAHOO_URL)

            Using yahooResp As WebResponse = yahoo.GetResponse

                Dim sr As StreamReader
                sr = New StreamReader(yahooResp.GetResponseStream, System.Text.Encoding.ASCII)

                rtn_yahoo1 = sr.ReadToEnd
                sr.Close()
            End Using
        Catch ex As Exception
            ' An error page holds its connection until it is closed.
            TryCast(ex, WebException)?.Response?.Close()

            COUNTER = COUNTER + 1

            If COUNTER < 3 Then

                GoTo Retry

            Else

                YahooUrls.Add(URL)
                Return -5

            End If

        End Try

        Return GETYAHOOURL(rtn_yahoo1, URL)

    End Function

    ''' <summary>
    ''' Every title link counts and there is no ten-link cap; the scan ends at a hit or when no
    ''' marker remains.
    ''' </summary>
    Public Function GETYAHOOURL(ByVal html As String, ByVal URL As String) As Integer

        YAHOO_x = 0
        YAHOO_y = 0

        While YAHOO_x >= 0
            YAHOO_x = html.IndexOf("a class=yschttl", YAHOO_y + 1)
            If YAHOO_x <> -1 Then
                YAHOO_COUNTER = YAHOO_COUNTER + 1
         
                YAHOO_y = html.IndexOf(">", YAHOO_x)

                ' Fixed offsets take the link from a set distance after the marker up to, but not
                ' including, the character before '>', so they hold only while the markup keeps
                ' that layout.
                Dim rtn_url As String = html.Substring(YAHOO_x + 23, YAHOO_y - YAHOO_x - 24)
                Dim ERRORCHECKURL As String = rtn_url

                Dim NURL As String
                Dim Slash As Integer = URL.Trim.IndexOf("/", Math.Min(8, URL.Trim.Length))
                If Slash = -1 Then
                    NURL = URL.Trim
                Else
                    NURL = URL.Trim.Substring(0, Slash)
                End If

                NURL = NURL.Trim

                If NURL.StartsWith("http://www.") Then
                    NURL = NURL.Replace("http://www.", "")
                ElseIf NURL.StartsWith("www.") Then
                    NURL = NURL.Replace("www.", "")
                ElseIf NURL.StartsWith("http://") Then
                    NURL = NURL.Replace("http://", "")
                End If

                If rtn_url.StartsWith("http://www.") Then
                    rtn_url = rtn_url.Replace("http://www.", "")
                ElseIf rtn_url.StartsWith("www.") Then
                    rtn_url = rtn_url.Replace("www.", "")
                ElseIf rtn_url.StartsWith("http://") Then
                    rtn_url = rtn_url.Replace("http://", "")
                End If

                If rtn_url.IndexOf(NURL) <> -1 Then
                    YAHOO_RANK = YAHOO_COUNTER
                    ' A hit records the site URL passed in, not the link found.
                    YahooUrls.Add(URL)
                    Return YAHOO_RANK
                End If

            End If
        End While

        YahooUrls.Add(URL)

        Return 0

    End Function

#End Region

End Class
End Namespace
