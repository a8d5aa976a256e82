' A stand-in for the two web servers that frmMain's Check reads, www.alexa.com/siteinfo/<site>
' and <site>.visualizetraffic.com, which can't be reached from here. It listens on 127.0.0.1 on
' the port it is given and takes the program's requests as a proxy (through http_proxy). Each
' page is rendered from the row of sites.txt of the site asked for; any other site or host is 404.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module SiteServer

    Private ReadOnly sites As New Dictionary(Of String, String())

    Sub Main(ByVal args As String())
        For Each line As String In File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sites.txt"))
            If line.Trim.Length > 0 AndAlso Not line.StartsWith("#") Then
                Dim row() As String = line.Split("|"c)
                sites(row(0).ToLowerInvariant) = row
            End If
        Next

        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Try
                    Answer(client.GetStream())
                Catch ex As IOException
                    ' The client went away; wait for the next one.
                End Try
            End Using
        Loop
    End Sub

    Private Sub Answer(ByVal stream As NetworkStream)
        Dim reader As New StreamReader(stream, Encoding.ASCII)
        Dim requestLine As String = reader.ReadLine()
        Do While reader.ReadLine() <> ""
        Loop

        ' A proxy request names the whole address: GET http://host/path HTTP/1.1
        Dim parts() As String = If(requestLine, "").Split(" "c)
        Dim address As Uri = Nothing
        Dim body As String = Nothing
        If parts.Length > 1 AndAlso Uri.TryCreate(parts(1), UriKind.Absolute, address) Then
            body = Render(address.Host.ToLowerInvariant, address.AbsolutePath)
        End If

        Dim status As String = If(body Is Nothing, "404 Not Found", "200 OK")
        If body Is Nothing Then body = "<html><body>Not found</body></html>"
        Dim content() As Byte = Encoding.UTF8.GetBytes(body)
        Dim head() As Byte = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf &
            "Content-Type: text/html; charset=utf-8" & vbCrLf &
            "Content-Length: " & content.Length & vbCrLf &
            "Connection: close" & vbCrLf & vbCrLf)
        stream.Write(head, 0, head.Length)
        stream.Write(content, 0, content.Length)
    End Sub

    ' The page for a host and path, or Nothing where no site of sites.txt is asked for.
    Private Function Render(ByVal host As String, ByVal path As String) As String
        Dim row() As String = Nothing
        If host = "www.alexa.com" AndAlso path.StartsWith("/siteinfo/") Then
            If sites.TryGetValue(path.Substring("/siteinfo/".Length).ToLowerInvariant, row) Then
                ' The summary's markup is split over lines and tabs, as a real page is.
                Return String.Join(vbCrLf, "<html>", "<head><title>Site info: " & row(0) & "</title></head>",
                    "<body>", vbTab & "<div class=""content1 noborder"" style=""margin-right: 20px;"">",
                    vbTab & vbTab & "<div>", vbTab & vbTab & vbTab & row(1), vbTab & vbTab & "</div>",
                    vbTab & "</div>", "</body>", "</html>")
            End If
        ElseIf host.EndsWith(".visualizetraffic.com") Then
            If sites.TryGetValue(host.Substring(0, host.Length - ".visualizetraffic.com".Length), row) Then
                Return "<html><body><p>" & row(0) & " is doing well with its " & row(2) &
                    " daily visitors from all over the world.</p></body></html>"
            End If
        End If
        Return Nothing
    End Function

End Module
