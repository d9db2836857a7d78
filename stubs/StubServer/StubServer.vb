' Stand-in for the maker's update server (and, later, its user server), which cannot be had here.
' A small local web server: it serves the files of a folder, so that the splash's update check
' fetches a real UpdateList.xml. Usage: StubServer.exe [port] [folder] (8310 and www beside it).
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
        If IO.File.Exists(file) Then
            Dim data() As Byte = IO.File.ReadAllBytes(file)
            context.Response.OutputStream.Write(data, 0, data.Length)
        Else
            context.Response.StatusCode = 404
        End If
    End Sub
End Module
