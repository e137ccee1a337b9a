Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' A web server on this machine, set as the program's proxy, so every address the program asks
''' for comes here: it answers with the bytes put in Pages for that address, or 404, and keeps the
''' addresses asked for.
''' </summary>
Module WebServer
    Public ReadOnly Pages As New Dictionary(Of String, Byte())
    Public ReadOnly Asked As New List(Of String)
    Private listener As TcpListener

    Sub Listen()
        listener = New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & CType(listener.LocalEndpoint, IPEndPoint).Port)
        Dim serving As New Threading.Thread(AddressOf Serve) With {.IsBackground = True}
        serving.Start()
    End Sub

    Private Sub Serve()
        Do
            Try
                Using client As TcpClient = listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                    Dim reader As New IO.StreamReader(stream, Text.Encoding.ASCII)
                    Dim address As String = reader.ReadLine().Split(" "c)(1)
                    While reader.ReadLine() <> ""
                    End While
                    Dim body As Byte() = Nothing
                    SyncLock Pages
                        Asked.Add(address)
                        Pages.TryGetValue(address, body)
                    End SyncLock
                    Dim head As String = If(body Is Nothing, "HTTP/1.0 404 Not Found", "HTTP/1.0 200 OK") & vbCrLf & _
                        "Content-Length: " & If(body Is Nothing, 0, body.Length) & vbCrLf & "Connection: close" & vbCrLf & vbCrLf
                    Dim bytes As Byte() = Text.Encoding.ASCII.GetBytes(head)
                    stream.Write(bytes, 0, bytes.Length)
                    If body IsNot Nothing Then stream.Write(body, 0, body.Length)
                End Using
            Catch ex As IO.IOException
                ' A request cut short; the next one is served.
            End Try
        Loop
    End Sub

    ''' <summary>Serves an image of the given size, in PNG, at the address.</summary>
    Sub ServeImage(ByVal address As String, ByVal width As Integer, ByVal height As Integer)
        Using picture As New Bitmap(width, height), bytes As New IO.MemoryStream()
            picture.Save(bytes, Imaging.ImageFormat.Png)
            SyncLock Pages
                Pages(address) = bytes.ToArray()
            End SyncLock
        End Using
    End Sub
End Module
