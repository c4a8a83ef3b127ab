' Stand-in for the program's update server (quasatro.example), for runs that may not reach it.
' Serves one folder over HTTP on 127.0.0.1 to the program, whose WebClient reaches it through the
' http_proxy the start command sets: a proxied request names the full URL in its request line.
' Usage: UpdateServer.exe [port=8765] [folder=www next to the exe]
' GET http://quasatro.example/<path> and GET /<path> answer the file at <path> in the folder;
' anything else (other host, other method, missing file, a path leaving the folder) gets 404.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module Program

    Const Host As String = "quasatro.example"

    Sub Main(args As String())
        Dim Port As Integer = If(args.Length > 0, CInt(args(0)), 8765)
        Dim Poosheh As String = Path.GetFullPath(If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "www"))).TrimEnd(Path.DirectorySeparatorChar)
        Dim Listener As New TcpListener(IPAddress.Loopback, Port)
        Listener.Start()
        Console.WriteLine("UpdateServer: " & Poosheh & " on 127.0.0.1:" & Port)
        Do
            Using Client As TcpClient = Listener.AcceptTcpClient()
                Try
                    Client.ReceiveTimeout = 5000
                    Javab(Client.GetStream(), Poosheh)
                Catch ex As Exception
                    Console.WriteLine("error: " & ex.Message)
                End Try
            End Using
        Loop
    End Sub

    ' Reads one request and answers it, then the connection closes.
    Sub Javab(Stream As NetworkStream, Poosheh As String)
        Dim Reader As New StreamReader(Stream, Encoding.ASCII)
        Dim Khat As String = Reader.ReadLine()
        Do While Reader.ReadLine() <> ""
        Loop
        Dim Parts() As String = If(Khat, "").Split(" "c)
        Dim File As String = If(Parts.Length = 3 AndAlso Parts(0) = "GET", MasirFile(Parts(1), Poosheh), Nothing)
        Dim Body() As Byte = If(File Is Nothing, Encoding.ASCII.GetBytes("Not Found"), IO.File.ReadAllBytes(File))
        Dim Sar As String = If(File Is Nothing, "HTTP/1.1 404 Not Found", "HTTP/1.1 200 OK") & vbCrLf &
            "Content-Type: " & If(File IsNot Nothing AndAlso File.EndsWith(".xml"), "text/xml", "application/octet-stream") & vbCrLf &
            "Content-Length: " & Body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf
        Dim SarBytes() As Byte = Encoding.ASCII.GetBytes(Sar)
        Stream.Write(SarBytes, 0, SarBytes.Length)
        Stream.Write(Body, 0, Body.Length)
        Console.WriteLine(Khat & " -> " & If(File Is Nothing, "404", "200"))
    End Sub

    ' The file a request target names inside Poosheh, or Nothing.
    Function MasirFile(Target As String, Poosheh As String) As String
        If Target.StartsWith("http://", StringComparison.OrdinalIgnoreCase) Then
            Dim Baghi As String = Target.Substring(7)
            Dim i As Integer = Baghi.IndexOf("/"c)
            If i < 0 Then Return Nothing
            Dim Mizban As String = Baghi.Substring(0, i).ToLowerInvariant()
            If Mizban <> Host AndAlso Mizban <> Host & ":80" Then Return Nothing
            Target = Baghi.Substring(i)
        End If
        If Not Target.StartsWith("/") Then Return Nothing
        Dim q As Integer = Target.IndexOf("?"c)
        If q >= 0 Then Target = Target.Substring(0, q)
        Try
            Dim Full As String = Path.GetFullPath(Poosheh & Uri.UnescapeDataString(Target).Replace("\"c, "/"c))
            If Full.StartsWith(Poosheh & Path.DirectorySeparatorChar) AndAlso IO.File.Exists(Full) Then Return Full
        Catch ex As Exception
        End Try
        Return Nothing
    End Function

End Module
