' Stand-in for the update server, a host this machine lacks: a small HTTP server on 127.0.0.1 that
' answers every GET with the version manifest, read anew for each request. The program reaches it
' through http_proxy, so the address in its code stays as it is. Options: --port= (18080; 0 takes a
' free one) and --manifest= (VersionManifest.xml beside this program).
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module UpdateServer
    Public Sub Main(ByVal args() As String)
        Dim port As Integer = CInt(Setting(args, "port", "18080"))
        Dim manifest As String = Setting(args, "manifest", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "VersionManifest.xml"))
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("Update server on http://127.0.0.1:" & CType(listener.LocalEndpoint, IPEndPoint).Port & "/ serving " & manifest)

        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Dim stream As NetworkStream = client.GetStream()
                Dim reader As New StreamReader(stream, Encoding.ASCII)
                Dim request As String = reader.ReadLine()
                ' The headers end at an empty line.
                Do While reader.ReadLine() <> ""
                Loop
                Dim status As String = "405 Method Not Allowed"
                Dim body() As Byte = {}
                If request IsNot Nothing AndAlso request.StartsWith("GET ") Then
                    status = "200 OK"
                    body = File.ReadAllBytes(manifest)
                End If
                Dim header() As Byte = Encoding.ASCII.GetBytes("HTTP/1.0 " & status & vbCrLf & "Content-Type: text/xml" & vbCrLf & _
                    "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                stream.Write(header, 0, header.Length)
                stream.Write(body, 0, body.Length)
                Console.WriteLine(Now.ToString("HH:mm:ss") & " " & request & ": " & status)
            End Using
        Loop
    End Sub
End Module
