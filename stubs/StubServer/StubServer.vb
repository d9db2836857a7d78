' Stand-in for the maker's update server and its user (sign-in) server, which cannot be had here.
' A small local web server: it serves the files of a folder, so that the splash's update check
' fetches a real UpdateList.xml, and answers renvonor_userinfo.asp?username=..&password=.. from the
' folder's users.xml (user name and the first 16 hex digits of the password's MD5): the user's
' details in <userclass>, <LinkMan>, ... tags, or <userclass>Err</userclass> for a wrong name or
' password. Usage: StubServer.exe [port] [folder] (8310 and www beside it).
Imports System.Net

Module StubServer
    Sub Main(args As String())
        Dim port As String = If(args.Length > 0, args(0), "8310")
        Dim root As String = If(args.Length > 1, args(1), IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "www"))
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("serving " & root & " on 127.0.0.1:" & port)
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Try
                Answer(context, root)
            Catch ex As Exception
                Console.WriteLine(ex.Message)
            End Try
            context.Response.Close()
        Loop
    End Sub

    Private Sub Answer(ByVal context As HttpListenerContext, ByVal root As String)
        Dim file As String = IO.Path.Combine(root, Uri.UnescapeDataString(context.Request.Url.AbsolutePath).TrimStart("/"c))
        If IO.Path.GetFileName(file).ToLower() = "renvonor_userinfo.asp" Then
            Dim data() As Byte = Text.Encoding.UTF8.GetBytes(UserInfo(IO.Path.Combine(root, "users.xml"), context.Request.QueryString))
            context.Response.ContentType = "text/html; charset=utf-8"
            context.Response.OutputStream.Write(data, 0, data.Length)
        ElseIf IO.File.Exists(file) Then
            Dim data() As Byte = IO.File.ReadAllBytes(file)
            context.Response.OutputStream.Write(data, 0, data.Length)
        Else
            context.Response.StatusCode = 404
        End If
    End Sub

    ' The user whose name and password hash match, with every element but the password; else Err.
    Private Function UserInfo(ByVal usersFile As String, ByVal query As Specialized.NameValueCollection) As String
        Dim doc As New Xml.XmlDocument
        doc.Load(usersFile)
        Dim body As String = "<userclass>Err</userclass>" & vbCrLf
        For Each user As Xml.XmlNode In doc.SelectNodes("Users/User")
            If user("username").InnerText = query("username") AndAlso user("password").InnerText = query("password") Then
                body = ""
                For Each item As Xml.XmlNode In user.ChildNodes
                    If item.Name <> "password" Then body &= item.OuterXml & vbCrLf
                Next
            End If
        Next
        Return "<html><body>" & vbCrLf & body & "</body></html>"
    End Function
End Module
