' Stand-in for the ad server (an ad service, not rebuilt): listens on 127.0.0.1 at the port given
' first and answers the program's proxied requests: /160x600-banner.png with a blank grey 160x600 PNG,
' /160x600.txt with the click-through link given second, anything else with 404.
' Usage: ads.exe PORT LINK
Imports System.Net
Imports System.Net.Sockets

Module Program
    Sub Main(args As String())
        Dim listener As New TcpListener(IPAddress.Loopback, Integer.Parse(args(0)))
        listener.Start()
        Do
            Using client As TcpClient = listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                Dim reader As New IO.StreamReader(stream)
                Dim line As String = reader.ReadLine()
                If line Is Nothing Then Continue Do
                Dim requestLine() As String = line.Split(" "c)
                Do While reader.ReadLine() <> ""
                Loop
                Dim target As String = requestLine(1)
                If target.Contains("://") Then target = New Uri(target).AbsolutePath
                Dim status As String = "200 OK"
                Dim body As Byte()
                If requestLine(0) = "GET" AndAlso target = "/160x600-banner.png" Then
                    Using banner As New Drawing.Bitmap(160, 600), png As New IO.MemoryStream()
                        Drawing.Graphics.FromImage(banner).Clear(Drawing.Color.LightGray)
                        banner.Save(png, Drawing.Imaging.ImageFormat.Png)
                        body = png.ToArray()
                    End Using
                ElseIf requestLine(0) = "GET" AndAlso target = "/160x600.txt" Then
                    body = Text.Encoding.UTF8.GetBytes(args(1))
                Else
                    status = "404 Not Found"
                    body = New Byte() {}
                End If
                Dim head As Byte() = Text.Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                stream.Write(head, 0, head.Length)
                stream.Write(body, 0, body.Length)
            End Using
        Loop
    End Sub
End Module
