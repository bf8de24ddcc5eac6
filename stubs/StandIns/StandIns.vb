' Stand-ins for what the browser talks to on the network:
' - GameServer: a game server's query port on 127.0.0.1, answering the two queries the browser
'   sends (FE FD 00 <4 id bytes> ... and \status\) from its line of servers.txt;
' - WebServer: the update and list web servers at the browser's fixed addresses, reached through
'   http_proxy; it serves bf2l/all_servers.txt and bf2l/s_populated_ipp.txt from servers.txt and
'   every other path from the files under stubs/web (runchecks/v10.txt is the version file).
' Usage: StandIns.exe <servers.txt> <web folder> <proxy port>
Imports System.Collections.Generic
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Class GameServer
    Private ReadOnly server As StubServer
    Private ReadOnly socket As UdpClient

    Public Sub New(ByVal server As StubServer)
        Me.server = server
        socket = New UdpClient(New IPEndPoint(IPAddress.Loopback, server.Port))
        Dim listener As New Thread(AddressOf Answer)
        listener.IsBackground = True
        listener.Start()
    End Sub

    Public Sub [Stop]()
        socket.Close()
    End Sub

    Private Sub Answer()
        Dim sender As New IPEndPoint(IPAddress.Any, 0)
        Do
            Dim query() As Byte
            Try
                query = socket.Receive(sender)
            Catch
                Return
            End Try
            Dim reply As New List(Of Byte)
            ' Bytes after the four id bytes are ignored, so every FE FD 00 query gets the same
            ' reply of key/value pairs only, with no player or team sections as a real game
            ' server's reply may carry.
            If query.Length >= 7 AndAlso query(0) = &HFE AndAlso query(1) = &HFD AndAlso query(2) = 0 Then
                reply.Add(0)
                For i As Integer = 3 To 6
                    reply.Add(query(i))
                Next
                For i As Integer = 0 To server.Keys.Count - 1
                    reply.AddRange(Encoding.ASCII.GetBytes(server.Keys(i)))
                    reply.Add(0)
                    reply.AddRange(Encoding.ASCII.GetBytes(server.Values(i)))
                    reply.Add(0)
                Next
            ElseIf Encoding.ASCII.GetString(query).StartsWith("\status\") Then
                Dim text As New StringBuilder
                For i As Integer = 0 To server.Keys.Count - 1
                    text.Append("\" & server.Keys(i) & "\" & server.Values(i))
                Next
                reply.AddRange(Encoding.ASCII.GetBytes(text.ToString() & "\final\"))
            Else
                Continue Do
            End If
            Try
                socket.Send(reply.ToArray(), reply.Count, sender)
            Catch
                Return
            End Try
        Loop
    End Sub
End Class

Public Class WebServer
    Private ReadOnly servers As List(Of StubServer)
    Private ReadOnly web_folder As String
    Private ReadOnly listener As TcpListener

    Public Sub New(ByVal servers As List(Of StubServer), ByVal web_folder As String, ByVal port As Integer)
        Me.servers = servers
        Me.web_folder = web_folder
        listener = New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Dim acceptor As New Thread(AddressOf Accept)
        acceptor.IsBackground = True
        acceptor.Start()
    End Sub

    Private Sub Accept()
        Do
            Dim client As TcpClient
            Try
                client = listener.AcceptTcpClient()
            Catch
                Return
            End Try
            Dim worker As New Thread(Sub() Serve(client))
            worker.IsBackground = True
            worker.Start()
        Loop
    End Sub

    Private Sub Serve(ByVal client As TcpClient)
        Using client
            Dim stream As NetworkStream = client.GetStream()
            Dim reader As New StreamReader(stream, Encoding.ASCII)
            Dim request_line As String = reader.ReadLine()
            ' The method and every header are read and thrown away, so any method, not just GET,
            ' gets the same page.
            Dim header As String = reader.ReadLine()
            Do While header IsNot Nothing AndAlso header <> ""
                header = reader.ReadLine()
            Loop
            If request_line Is Nothing Then Return
            ' Through a proxy the request line holds the whole address; only its path is used.
            Dim target As String = request_line.Split(" "c)(1)
            If target.StartsWith("http://") Then target = New Uri(target).AbsolutePath
            Dim body As String = Page(target.TrimStart("/"c))
            Dim status As String = If(body Is Nothing, "404 Not Found", "200 OK")
            If body Is Nothing Then body = ""
            Dim content() As Byte = Encoding.ASCII.GetBytes(body)
            ' Every reply is HTTP/1.0 typed text/plain, whatever the file, and the connection is
            ' closed after each request.
            Dim head() As Byte = Encoding.ASCII.GetBytes("HTTP/1.0 " & status & vbCrLf & "Content-Type: text/plain" & vbCrLf & "Content-Length: " & content.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
            stream.Write(head, 0, head.Length)
            stream.Write(content, 0, content.Length)
        End Using
    End Sub

    Private Function Page(ByVal path As String) As String
        If path = "bf2l/all_servers.txt" OrElse path = "bf2l/s_populated_ipp.txt" Then
            Dim lines As New StringBuilder
            For Each server As StubServer In servers
                If path = "bf2l/all_servers.txt" OrElse ServerList.Passes(server, "(numplayers > 0)") Then lines.Append(server.Address & vbCrLf)
            Next
            Return lines.ToString()
        End If
        If path.StartsWith("bf2l/") OrElse path.Contains("..") Then Return Nothing
        Dim file_path As String = IO.Path.Combine(web_folder, path)
        If Not File.Exists(file_path) Then Return Nothing
        Return File.ReadAllText(file_path)
    End Function
End Class

Public Module StandIns

    ''' <summary>Starts one GameServer for each line of servers.txt.</summary>
    Public Function StartGameServers(ByVal servers As List(Of StubServer)) As List(Of GameServer)
        Dim started As New List(Of GameServer)
        For Each server As StubServer In servers
            started.Add(New GameServer(server))
        Next
        Return started
    End Function

    Sub Main(ByVal args() As String)
        Dim servers As List(Of StubServer) = ServerList.Load(args(0))
        StartGameServers(servers)
        Dim web As New WebServer(servers, args(1), CInt(args(2)))
        Console.WriteLine("Stand-ins ready: " & servers.Count & " game servers, web proxy on 127.0.0.1:" & args(2))
        Thread.Sleep(Timeout.Infinite)
    End Sub

End Module
