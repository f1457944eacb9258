' A stand-in for the update server that ItemEditor.CheckUpdate asks, which cannot be had here. It
' answers Info=Version with the version and Info=Download with the address it was started with, on
' 127.0.0.1 and the port it is given. The program reaches it as its HTTP proxy (http_proxy), so a
' request line holds the whole address: GET http://updates.example/Ruby/?...&Info=Version HTTP/1.1
' Usage: UpdateServer PORT VERSION DOWNLOAD
Public Module UpdateServer
    Sub Main(Args As String())
        Start(CInt(Args(0)), Args(1), Args(2))
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ''' <summary>
    ''' Listens at once and answers on a background thread until the process ends.
    ''' </summary>
    Public Sub Start(Port As Integer, Version As String, Download As String)
        Dim Listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, Port)
        Listener.Start()
        Dim Server As New Threading.Thread(
            Sub()
                Do
                    Using Client As Net.Sockets.TcpClient = Listener.AcceptTcpClient()
                        Dim Reader As New IO.StreamReader(Client.GetStream())
                        Dim Target As String = Reader.ReadLine().Split(" "c)(1)
                        Do Until String.IsNullOrEmpty(Reader.ReadLine())
                        Loop
                        Dim Answer As String = ""
                        For Each Pair As String In New Uri(New Uri("http://localhost/"), Target).Query.TrimStart("?"c).Split("&"c)
                            If Pair = "Info=Version" Then Answer = Version
                            If Pair = "Info=Download" Then Answer = Download
                        Next
                        Dim Body As Byte() = Text.Encoding.UTF8.GetBytes(Answer)
                        Dim Head As Byte() = Text.Encoding.ASCII.GetBytes("HTTP/1.1 200 OK" & vbCrLf & "Content-Type: text/plain; charset=utf-8" & vbCrLf & "Content-Length: " & Body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                        Client.GetStream().Write(Head, 0, Head.Length)
                        Client.GetStream().Write(Body, 0, Body.Length)
                    End Using
                Loop
            End Sub)
        Server.IsBackground = True
        Server.Start()
    End Sub
End Module
