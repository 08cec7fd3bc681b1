' Stand-in for the two outside servers FyadThisURL talks to, which cannot be reached from here:
' the URL-shortening service (http://is.gd/api.php) and the update server (http://updates.example).
' It is a small HTTP proxy on 127.0.0.1: start the program with http_proxy=http://127.0.0.1:<port>.
'   StandIn.exe <port> <folder>
' GET http://is.gd/api.php?longurl=X answers "http://is.gd/<code>": a new code for each long URL
' not seen before, the same code again for one seen before. Any other GET serves the file found by
' the URL's path under <folder>, or 404.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module StandIn
    Private ReadOnly codes As New Dictionary(Of String, String)

    Sub Main(ByVal args() As String)
        Dim folder As String = Path.GetFullPath(args(1))
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("Stand-in listening on 127.0.0.1:" & args(0) & ", serving " & folder)
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Try
                    Serve(client.GetStream(), folder)
                Catch ex As Exception
                    Console.WriteLine(ex.Message)
                End Try
            End Using
        Loop
    End Sub

    Private Sub Serve(ByVal stream As NetworkStream, ByVal folder As String)
        Dim reader As New StreamReader(stream, Encoding.ASCII)
        Dim requestLine As String = reader.ReadLine()
        Do While reader.ReadLine() <> ""
        Loop
        ' Through a proxy the request line carries the absolute URL.
        Dim url As New Uri(New Uri("http://localhost/"), requestLine.Split(" "c)(1))
        Console.WriteLine(requestLine)

        If url.Host = "is.gd" AndAlso url.AbsolutePath = "/api.php" Then
            Dim longUrl As String = Nothing
            For Each pair As String In url.Query.TrimStart("?"c).Split("&"c)
                If pair.StartsWith("longurl=") Then longUrl = Uri.UnescapeDataString(pair.Substring(8))
            Next
            If Not codes.ContainsKey(longUrl) Then codes(longUrl) = (codes.Count + 1).ToString()
            Answer(stream, "200 OK", Encoding.ASCII.GetBytes("http://is.gd/" & codes(longUrl)))
        Else
            Dim file As String = Path.Combine(folder, Uri.UnescapeDataString(url.AbsolutePath).TrimStart("/"c))
            If IO.File.Exists(file) Then
                Answer(stream, "200 OK", IO.File.ReadAllBytes(file))
            Else
                Answer(stream, "404 Not Found", Encoding.ASCII.GetBytes("Not found"))
            End If
        End If
    End Sub

    Private Sub Answer(ByVal stream As NetworkStream, ByVal status As String, ByVal body() As Byte)
        Dim head As String = "HTTP/1.1 " & status & vbCrLf & "Content-Type: text/plain" & vbCrLf & _
            "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf
        stream.Write(Encoding.ASCII.GetBytes(head), 0, head.Length)
        stream.Write(body, 0, body.Length)
    End Sub
End Module
