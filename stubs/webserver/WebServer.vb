' Stand-in for the web sites that B7 reads by itself (the update status page, the tools panel's
' pictures, the sites' icons), which can't be reached here: a server on this machine that B7 uses
' as its proxy (http_proxy=http://127.0.0.1:PORT). It answers each address with the bytes a caller
' has put in Pages for it, else with the file sites/<host>/<path> beside this program, else 404.
' Run: mono webserver.exe PORT
Imports System.IO
Imports System.Net
Imports System.Net.Sockets

Public Module WebServer
    Public ReadOnly Pages As New Dictionary(Of String, Byte())
    Private listener As TcpListener

    Sub Main(ByVal args As String())
        Console.WriteLine("Serving on port " & Listen(CInt(args(0))))
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ''' <summary>Starts serving on the port (0: any free one) and returns the port.</summary>
    Public Function Listen(ByVal port As Integer) As Integer
        listener = New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Dim serving As New Threading.Thread(AddressOf Serve) With {.IsBackground = True}
        serving.Start()
        Return CType(listener.LocalEndpoint, IPEndPoint).Port
    End Function

    Private Sub Serve()
        Do
            Try
                Using client As TcpClient = listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                    Dim reader As New StreamReader(stream, Text.Encoding.ASCII)
                    Dim address As String = reader.ReadLine().Split(" "c)(1)
                    While reader.ReadLine() <> ""
                    End While
                    Dim body As Byte() = Find(address)
                    Console.WriteLine(If(body Is Nothing, "404 ", "200 ") & address)
                    Dim head As String = If(body Is Nothing, "HTTP/1.0 404 Not Found", "HTTP/1.0 200 OK") & vbCrLf & _
                        "Content-Length: " & If(body Is Nothing, 0, body.Length) & vbCrLf & "Connection: close" & vbCrLf & vbCrLf
                    Dim bytes As Byte() = Text.Encoding.ASCII.GetBytes(head)
                    stream.Write(bytes, 0, bytes.Length)
                    If body IsNot Nothing Then stream.Write(body, 0, body.Length)
                End Using
            Catch ex As IOException
                ' A request cut short; the next one is served.
            End Try
        Loop
    End Sub

    Private Function Find(ByVal address As String) As Byte()
        Dim body As Byte() = Nothing
        SyncLock Pages
            If Pages.TryGetValue(address, body) Then Return body
        End SyncLock
        Dim site As Uri = Nothing
        If Not Uri.TryCreate(address, UriKind.Absolute, site) Then Return Nothing
        Dim file As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sites", site.Host & site.AbsolutePath)
        Return If(IO.File.Exists(file), IO.File.ReadAllBytes(file), Nothing)
    End Function
End Module
