' Stand-in for the update server at http://software.example/, which this machine cannot reach:
' it serves the files of one folder over HTTP on 127.0.0.1. NorroDex reaches it unchanged when
' http_proxy points at it, so each request names the whole URL and only its file name counts.
' Usage: UpdateServer <folder> <port>
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Class FolderServer
    Private ReadOnly folder As String
    Private ReadOnly listener As TcpListener

    Public Sub New(folder As String, port As Integer)
        Me.folder = folder
        listener = New TcpListener(IPAddress.Loopback, port)
        listener.Server.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, True)
    End Sub

    Public ReadOnly Property Port As Integer
        Get
            Return CType(listener.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    Public Sub Start()
        listener.Start()
        Dim accepting As New Thread(AddressOf Accept) With {.IsBackground = True}
        accepting.Start()
    End Sub

    Public Sub [Stop]()
        listener.Stop()
    End Sub

    Private Sub Accept()
        Try
            Do
                Dim client As TcpClient = listener.AcceptTcpClient()
                ThreadPool.QueueUserWorkItem(Sub() Answer(client))
            Loop
        Catch ex As SocketException
            ' Stop closes the listener and ends the loop.
        End Try
    End Sub

    ''' <summary>Answers one GET with the named file, or 404 where the folder lacks it.</summary>
    Private Sub Answer(client As TcpClient)
        Using stream As NetworkStream = client.GetStream(), reader As New StreamReader(stream, Encoding.ASCII)
            Dim target As String = reader.ReadLine().Split(" "c)(1)
            Do While reader.ReadLine() <> ""
            Loop
            Dim name As String = Path.GetFileName(New Uri(New Uri("http://localhost/"), target).AbsolutePath)
            Dim file As String = Path.Combine(folder, name)
            Dim body As Byte() = If(name <> "" AndAlso IO.File.Exists(file), IO.File.ReadAllBytes(file), Nothing)
            Dim head As String = If(body Is Nothing, "HTTP/1.1 404 Not Found", "HTTP/1.1 200 OK") & vbCrLf &
                "Content-Type: application/octet-stream" & vbCrLf &
                "Content-Length: " & If(body Is Nothing, 0, body.Length) & vbCrLf &
                "Connection: close" & vbCrLf & vbCrLf
            Dim headBytes As Byte() = Encoding.ASCII.GetBytes(head)
            stream.Write(headBytes, 0, headBytes.Length)
            If body IsNot Nothing Then stream.Write(body, 0, body.Length)
        End Using
        client.Close()
    End Sub
End Class

Module Program
    Sub Main(args As String())
        Dim server As New FolderServer(args(0), CInt(args(1)))
        server.Start()
        Console.WriteLine("Serving " & args(0) & " on 127.0.0.1:" & server.Port)
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module
