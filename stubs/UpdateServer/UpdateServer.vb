' Stand-in for the plug-in's update server: a small HTTP server on 127.0.0.1 that serves one file
' as ACTupdate.exe, with the Last-Modified date given at its start, whatever host name the request
' names. The plug-in reaches it as a proxy, through the http_proxy environment setting.
'   mono UpdateServer.exe FILE LAST-MODIFIED [PORT]      (LAST-MODIFIED as yyyy-MM-dd, PORT 8080)
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Class UpdateServer

    Private ReadOnly _file As String
    Private ReadOnly _lastModified As Date
    Private ReadOnly _listener As TcpListener

    Public Sub New(ByVal file As String, ByVal lastModified As Date, ByVal port As Integer)
        _file = file
        _lastModified = lastModified
        _listener = New TcpListener(IPAddress.Loopback, port)
    End Sub

    ''' <summary>The port it listens on; with port 0 at its start, the one the system gave.</summary>
    Public ReadOnly Property Port As Integer
        Get
            Return CType(_listener.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    Public Sub Start()
        _listener.Start()
        Dim accepting As New Thread(AddressOf Accept)
        accepting.IsBackground = True
        accepting.Start()
    End Sub

    Public Sub [Stop]()
        _listener.Stop()
    End Sub

    Private Sub Accept()
        Try
            Do
                Dim client As TcpClient = _listener.AcceptTcpClient()
                Dim answering As New Thread(Sub() Answer(client))
                answering.IsBackground = True
                answering.Start()
            Loop
        Catch ex As Exception When TypeOf ex Is SocketException OrElse TypeOf ex Is ObjectDisposedException
            ' Stopped.
        End Try
    End Sub

    ''' <summary>Answers one request: the file for a path that ends in /ACTupdate.exe, else 404.</summary>
    Private Sub Answer(ByVal client As TcpClient)
        Using client
            Dim stream As NetworkStream = client.GetStream()
            Dim reader As New StreamReader(stream, Encoding.ASCII)
            Dim target As String = reader.ReadLine().Split(" "c)(1)
            Do While reader.ReadLine() <> String.Empty
            Loop
            If target.Contains("://") Then target = New Uri(target).AbsolutePath

            Dim body() As Byte = New Byte() {}
            Dim head As String
            If target.EndsWith("/ACTupdate.exe", StringComparison.OrdinalIgnoreCase) Then
                body = File.ReadAllBytes(_file)
                head = "HTTP/1.1 200 OK" & vbCrLf &
                    "Content-Type: application/octet-stream" & vbCrLf &
                    "Last-Modified: " & _lastModified.ToUniversalTime.ToString("R", CultureInfo.InvariantCulture) & vbCrLf
            Else
                head = "HTTP/1.1 404 Not Found" & vbCrLf
            End If
            Dim headBytes() As Byte = Encoding.ASCII.GetBytes(head & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
            Try
                stream.Write(headBytes, 0, headBytes.Length)
                stream.Write(body, 0, body.Length)
            Catch ex As IOException
                ' The client went away.
            End Try
        End Using
    End Sub

    Public Shared Sub Main(ByVal args() As String)
        If args.Length < 2 Then
            Console.WriteLine("Usage: mono UpdateServer.exe FILE LAST-MODIFIED(yyyy-MM-dd) [PORT]")
            Return
        End If
        Dim server As New UpdateServer(args(0), Date.ParseExact(args(1), "yyyy-MM-dd", CultureInfo.InvariantCulture), If(args.Length > 2, CInt(args(2)), 8080))
        server.Start()
        Console.WriteLine("Serving " & args(0) & " as ACTupdate.exe, last modified " & args(1) & ", on 127.0.0.1:" & server.Port & "; Ctrl+C stops it.")
        Thread.Sleep(Timeout.Infinite)
    End Sub

End Class
