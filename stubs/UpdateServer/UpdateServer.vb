' Stand-in for the program's update server, which can't be had here: a small HTTP proxy on this
' machine that answers every request, whatever host it names, with the text of the version file
' it is given. The program reaches it through the http_proxy environment variable.
' It answers each connection on a thread of its own.
' Start: mono UpdateServer.exe <version file> [port, 8080 if none]
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Module UpdateServer

    Public Sub Main(args As String())
        Dim listener As New TcpListener(IPAddress.Loopback, If(args.Length > 1, CInt(args(1)), 8080))
        listener.Start()
        Do
            Dim client = listener.AcceptTcpClient()
            Dim answer As New Thread(Sub() Serve(client, args(0))) With {.IsBackground = True}
            answer.Start()
        Loop
    End Sub

    Private Sub Serve(client As TcpClient, versionFile As String)
        Using client
            Dim stream = client.GetStream()
            Dim reader As New StreamReader(stream, Encoding.ASCII)
            ' The request line and its headers end at the first empty line.
            Do
            Loop Until String.IsNullOrEmpty(reader.ReadLine())
            Dim body = Encoding.UTF8.GetBytes(File.ReadAllText(versionFile).Trim())
            Dim head = Encoding.ASCII.GetBytes("HTTP/1.1 200 OK" & vbCrLf & "Content-Type: text/plain" & vbCrLf &
                                               "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
            stream.Write(head, 0, head.Length)
            stream.Write(body, 0, body.Length)
        End Using
    End Sub
End Module
