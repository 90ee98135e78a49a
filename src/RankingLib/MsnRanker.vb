' Finds where a site ranks for a keyword in MSN web search by counting result links page by page
' until one's host matches the site. CALL_MSN drives the paging, GET_RANK downloads one page with
' retries, and GETMSNURL scans it. The class fields carry the running rank between pages, so
' CALL_MSN zeroes them first. Each keyword ends with one entry each in MSNRANK, MPAGE and MURL.
Option Strict On
Imports System.IO
Imports System.Net
Imports System.Text
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports NewRankingSoftware.RankingLib

Namespace RankingLib
Public Class MsnRanker

#Region ""
    Private MSN_URL As String
    Private MSN_COUNT As Integer = 1
    Private MSN_y As Integer
    Private MSN_PAGE As Integer
    Private MSN_x As Integer
    Private MSN_RANK As Integer
    Private MSN_COUNTER As Integer
    Private MSN_RANKCOUNTER As Integer

#End Region

#Region ""

    Public Sub CALL_MSN(ByVal KEYWORD As String, ByVal URL As String)

        Dim TEMPPAGE As Integer
        ' The first page is fetched before the loop, so the loop fetches at most TPAGES-1 more;
        ' with TPAGES = 3 it requests first=11 and first=21.
        TEMPPAGE = TPAGES - 1

        Dim rtn_variable As Integer
        rtn_variable = 0

        MSN_RANK = 0
        MSN_COUNTER = 0
        MSN_RANKCOUNTER = 0
        MSN_COUNT = 1

        KEYWORD = WebUtility.UrlEncode(KEYWORD)

        MSN_URL = "http://search.msn.com/results.aspx?q=" & KEYWORD & "&autoredir=0&FORM=OPTOUT"

        rtn_variable = GET_RANK(MSN_URL, URL)

        ' Only a 0 result loops, and every return path of GET_RANK adds to MURL, so RemoveAt below
        ' always has an entry.
        While rtn_variable = 0
            If MSN_COUNT > TEMPPAGE Then
                Exit While
            End If
            Dim MSN_CALCULATION As Integer = (MSN_COUNT * 10) + 1

            MSN_URL = "http://search.msn.com/results.aspx?q=" & KEYWORD & "&first=" & MSN_CALCULATION.ToString & "&FORM=PERE"
            ' The missed page's MURL entry gives way, so the keyword keeps one entry in MURL.
            MURL.RemoveAt(MURL.Count - 1)
            rtn_variable = GET_RANK(MSN_URL, URL)
            ' Counting up after the fetch keeps MSN_COUNT equal to the 1-based number of the page
            ' just fetched, which MPAGE records on a hit.
            MSN_COUNT = MSN_COUNT + 1

            MSN_PAGE = MSN_PAGE + 1
        End While

        If rtn_variable = 0 Then
            MSNRANK.Add("-")
            MPAGE.Add("-")
        ElseIf rtn_variable = -5 Then
            MSNRANK.Add("NC")
            MPAGE.Add("NC")
        ElseIf rtn_variable > 0 Then
            MSNRANK.Add(CStr(rtn_variable))
            MPAGE.Add(MSN_COUNT)
        End If



    End Sub

    ''' <summary>
    ''' Up to three attempts are made; after the third failure the site URL goes into MURL and -5 is
    ''' returned, which CALL_MSN records as NC.
    ''' </summary>
    Public Function GET_RANK(ByVal MSN_URL As String, ByVal URL As String) As Integer

        Dim COUNTER As Integer
        COUNTER = 0
        Dim rtn_MSN As String

Retry:
        Try
            Dim MSN As System.Net.WebRequest
            MSN = System.Net.WebRequest.Create(MSN_URL)
            Using MSNResp As WebResponse = MSN.GetResponse

                Dim sr As StreamReader
                sr = New StreamReader(MSNResp.GetResponseStream, System.Text.Encoding.ASCII)

                rtn_MSN = sr.ReadToEnd
                sr.Close()
            End Using
        Catch ex As Exception
            ' An error page holds its connection until it is closed.
            TryCast(ex, WebException)?.Response?.Close()

            COUNTER = COUNTER + 1

            If COUNTER < 3 Then
                GoTo Retry
            Else
                MURL.Add(URL)

                Return -5
            End If

        End Try

        Return GETMSNURL(rtn_MSN, URL)

    End Function

    ''' <summary>
    ''' Returns the cumulative rank of the first link whose host starts with the site's host, or 0
    ''' when the links run out or ten counted links pass with no hit.
    ''' </summary>
    Public Function GETMSNURL(ByVal html As String, ByVal URL As String) As Integer

        MSN_x = 0
        MSN_y = 0
        MSN_COUNTER = 0

        Dim RemovableUrl As String = "http://g.msn.com/9SE/1?"
        html = html.Replace(RemovableUrl, "")

        Dim NURL As String

        Dim ResultIndex As Integer = html.IndexOf(">Results<")

        While MSN_x >= 0
            MSN_x = html.IndexOf("<a href=" & Chr(34), ResultIndex + 5)
            If MSN_x <> -1 Then

                MSN_y = html.IndexOf("/", MSN_x + 17)
                If MSN_y = -1 Then
                    MSN_y = html.IndexOf(Chr(34), MSN_x + 15)
                End If

                Dim rtn_url As String = html.Substring(MSN_x + 9, MSN_y - MSN_x - 9)

                Dim ERRORCHECKURL As String = rtn_url

                ' Math.Min keeps the start index valid for short URLs; an empty URL gives an empty
                ' NURL, which every link starts with.
                Dim Slash As Integer = URL.IndexOf("/", Math.Min(8, URL.Length))
                If Slash = -1 Then
                    NURL = URL
                Else
                    NURL = URL.Substring(0, Slash)
                End If

                ResultIndex = MSN_y + 1

                ' Links with these three prefixes aren't counted, though they can still match
                ' below.
                If rtn_url.StartsWith("http://cc") Then
                ElseIf rtn_url.StartsWith("http://results.aspx") Then
                ElseIf rtn_url.StartsWith("results.aspx") Then
                Else
                    ' MSN_RANKCOUNTER is reset only by CALL_MSN, so after ten counted links on
                    ' page one the first counted link on page two ranks 11.
                    MSN_RANKCOUNTER = MSN_RANKCOUNTER + 1
                    MSN_COUNTER = MSN_COUNTER + 1

                End If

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

                If rtn_url.StartsWith(NURL) Then
                    MSN_RANK = MSN_RANKCOUNTER
                    MURL.Add(ERRORCHECKURL)
                    Return MSN_RANK
                End If

                ' At ten counted links without a hit the page is treated as a miss and the caller
                ' fetches the next page.
                If MSN_COUNTER >= 10 Then
                    MURL.Add(URL)
                    Return 0
                End If

            End If

        End While

        MURL.Add(URL)

        Return 0

    End Function

#End Region

End Class
End Namespace
