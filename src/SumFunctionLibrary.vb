Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Page fetching and marker cutting shared by the forms and the collection runs.
''' </summary>
Public Class SumFunctionLibrary

    ''' <summary>
    ''' The page's text, or "" when it cannot be had after TautologyNum retries. Charset "Default" (or
    ''' "") takes the charset from the response header, else from the page's meta tag. Cookies go out
    ''' as the Cookie header, Reptile_Name as the User-Agent.
    ''' </summary>
    Public Function GetPageCode(ByVal Url As String, ByVal Charset As String, ByVal Cookies As String, ByVal TimeOut As Integer,
                                ByVal UseProxy As Boolean, ByVal ProxyAddress As String, ByVal ProxyPort As Integer,
                                ByVal ProxyUser As String, ByVal ProxyPassword As String, ByVal ProxyDomain As String) As String
        For attempt As Integer = 0 To Math.Max(0, TautologyNum)
            Try
                Dim request As HttpWebRequest = CType(WebRequest.Create(Url), HttpWebRequest)
                If TimeOut > 0 Then request.Timeout = TimeOut
                If Reptile_Name <> "" Then request.UserAgent = Reptile_Name
                If Cookies <> "" Then request.Headers(HttpRequestHeader.Cookie) = Cookies
                If UseProxy AndAlso ProxyAddress <> "" Then
                    Dim proxy As New WebProxy(ProxyAddress, ProxyPort)
                    If ProxyUser <> "" Then proxy.Credentials = New NetworkCredential(ProxyUser, ProxyPassword, ProxyDomain)
                    request.Proxy = proxy
                End If
                Using response As HttpWebResponse = CType(request.GetResponse(), HttpWebResponse)
                    Dim data() As Byte
                    Using ms As New IO.MemoryStream
                        response.GetResponseStream().CopyTo(ms)
                        data = ms.ToArray()
                    End Using
                    Return Decode(data, Charset, response.CharacterSet)
                End Using
            Catch
            End Try
        Next
        Return ""
    End Function

    Private Function Decode(ByVal data() As Byte, ByVal Charset As String, ByVal HeaderCharset As String) As String
        Dim name As String = Charset
        If name = "" Or name = "Default" Then
            name = HeaderCharset
            Dim head As String = Encoding.ASCII.GetString(data, 0, Math.Min(data.Length, 4096))
            Dim meta As Match = Regex.Match(head, "<meta[^>]+charset\s*=\s*[""']?([\w-]+)", RegexOptions.IgnoreCase)
            If meta.Success And (name = "" Or LCase(name) = "iso-8859-1") Then name = meta.Groups(1).Value
        End If
        Dim enc As Encoding = Encoding.UTF8
        Try
            If name <> "" Then enc = Encoding.GetEncoding(name)
        Catch
        End Try
        Return enc.GetString(data)
    End Function

    ''' <summary>
    ''' The text between the first Left marker and the next Right marker; mode 0 leaves the markers
    ''' out, any other mode keeps them. "" when either marker is missing.
    ''' </summary>
    Public Function GetContent(ByVal Str As String, ByVal Left As String, ByVal Right As String, ByVal Mode As Integer) As String
        If Str Is Nothing Or Left = "" Or Right = "" Then Return ""
        Dim i As Integer = Str.IndexOf(Left, StringComparison.Ordinal)
        If i < 0 Then Return ""
        Dim j As Integer = Str.IndexOf(Right, i + Left.Length, StringComparison.Ordinal)
        If j < 0 Then Return ""
        If Mode = 0 Then Return Str.Substring(i + Left.Length, j - i - Left.Length)
        Return Str.Substring(i, j + Right.Length - i)
    End Function

    ''' <summary>
    ''' Posts Data as a form to Url and returns the answer's text, or "" on failure.
    ''' </summary>
    Public Function PostHttpPage(ByVal Url As String, ByVal Referer As String, ByVal Data As String) As String
        Try
            Using client As New WebClient
                client.Encoding = Encoding.UTF8
                client.Headers(HttpRequestHeader.ContentType) = "application/x-www-form-urlencoded"
                client.Headers(HttpRequestHeader.Referer) = Referer
                Return client.UploadString(Url, Data)
            End Using
        Catch
            Return ""
        End Try
    End Function
End Class
