' Sends one HTTP request and returns the whole response body as a string. Send maps the HTTPMethod
' value to the request verb and writes an ASCII-encoded body only for a POST with non-empty data.
' It then reads the response, choosing the charset from the content type. Web failures come back
' as text starting with "Exception:" instead of being thrown, so callers must check for that
' prefix.
Option Explicit On

Imports System.Net
Imports System.IO
Imports System.Text

Public Class EasyHttp
    Enum HTTPMethod As Short
        HTTP_GET
        HTTP_POST
    End Enum

    'GET或POST模式提交数据
    Shared Function Send(ByVal URL As String, Optional ByVal PostData As String = "", Optional ByVal Method As HTTPMethod = HTTPMethod.HTTP_GET, Optional ByVal ContentType As String = "") As String
        Dim http As HttpWebRequest = HttpWebRequest.Create(URL)
        Dim resp As HttpWebResponse = Nothing
        Dim sr As StreamReader = Nothing
        Dim rs As Stream = Nothing
        Dim res As String = Nothing
        Dim ascii As ASCIIEncoding = New ASCIIEncoding, arrPost As Byte() = Nothing

        With http
            ' This drops the "HTTP_" prefix from the enum name: HTTP_POST becomes POST and
            ' HTTP_GET becomes GET.
            .Method = Method.ToString.Substring(5) ' POST oder GET
            .UserAgent = "Mozilla/4.0 (compatible; MSIE 7.0; Windows NT 6.0; GoogleT5; User-agent: Mozilla/4.0 (compatible; MSIE 6.0; Windows NT 5.1; SV1; http://bsalsa.com) ; SLCC1; .NET CLR 2.0.50727; .NET CLR 3.0.04506; MAXTHON 2.0)"
        End With

        ' A GET, or a POST with empty PostData, sends no body, and PostData is then ignored.
        If Method = HTTPMethod.HTTP_POST Then ' Daten übertragen
            If PostData <> "" Then
                ' Form encoding is the fallback content type, and it is applied only when a POST
                ' body is actually sent.
                If ContentType = "" Then
                    ContentType = "application/x-www-form-urlencoded"
                End If
                ' Daten als ASCII interpretieren
                arrPost = ascii.GetBytes(PostData)
                ' Übergabeparameter der Webseite anpassen
                With http
                    .ContentType = ContentType
                    .ContentLength = arrPost.Length
                End With

                ' Daten senden
                Try
                    rs = http.GetRequestStream
                    rs.Write(arrPost, 0, arrPost.Length)
                    rs.Close()
                Catch ex As Exception
                    ' A failed upload returns the error text at once, and Finally still closes the
                    ' request stream.
                    Return "Exception:" + ex.Message
                Finally
                    If Not (rs Is Nothing) Then
                        rs.Close()
                    End If
                End Try
            End If
        End If
        ' abrufen der Antwort
        Try
            resp = CType(http.GetResponse(), HttpWebResponse)
            ' A charset named in the content type is used; True lets a byte-order mark decide.
            sr = New StreamReader(resp.GetResponseStream, If(resp.ContentType.ToLower.Contains("charset="), Encoding.GetEncoding(resp.CharacterSet), Encoding.UTF8), True)
            res = sr.ReadToEnd
        Catch ex As WebException
            ' An error status carries a response too; closing it frees its connection.
            If ex.Response IsNot Nothing Then ex.Response.Close()
            Return "Exception:" + ex.Message
        Finally
            If Not (sr Is Nothing) Then sr.Close()
        End Try
        ' On success res holds the full body; Finally has already closed the reader by the time
        ' this returns.
        Return res
    End Function


End Class
