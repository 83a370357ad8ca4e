' Stand-in for the documentation web server that Publishing Assistant names (docs.example and
' documentation.example), which cannot be had here. A small HTTP server on 127.0.0.1 that the
' program reaches as its proxy (http_proxy, so the program's addresses stay as they are): for any
' host, it answers with the file at the request's path under the folder it is given, such as
' www/Help/InfoDev_Tools/PubAssist/version.txt beside this file.
' Usage: mono DocsServer.exe PORT FOLDER
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Public Module DocsServer
    Sub Main(args As String())
        Console.WriteLine("Documentation server stand-in on 127.0.0.1:" & args(0) & ", serving " & args(1))
        Serve(New TcpListener(IPAddress.Loopback, CInt(args(0))), args(1))
    End Sub

    ''' <summary>Answers each request in turn with the file at its path under root, else 404.</summary>
    Public Sub Serve(listener As TcpListener, root As String)
        listener.Start()
        Do
            Using client = listener.AcceptTcpClient(), stream = client.GetStream()
                Dim reader As New StreamReader(stream, Encoding.ASCII)
                Dim target = reader.ReadLine().Split(" "c)(1)
                Do While reader.ReadLine() <> ""
                Loop
                Dim address As New Uri(New Uri("http://localhost"), target)
                Dim file = Path.Combine(root, Uri.UnescapeDataString(address.AbsolutePath).TrimStart("/"c))
                Dim found = IO.File.Exists(file)
                Dim body = If(found, IO.File.ReadAllBytes(file), Encoding.ASCII.GetBytes("Not found"))
                Dim type = If(file.EndsWith(".html"), "text/html", If(file.EndsWith(".txt") OrElse Not found, "text/plain", "application/octet-stream"))
                Dim head = If(found, "200 OK", "404 Not Found")
                Console.WriteLine(head & ": " & target)
                Dim header = Encoding.ASCII.GetBytes("HTTP/1.1 " & head & vbCrLf & "Content-Type: " & type & vbCrLf &
                                                     "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                stream.Write(header, 0, header.Length)
                stream.Write(body, 0, body.Length)
            End Using
        Loop
    End Sub
End Module
