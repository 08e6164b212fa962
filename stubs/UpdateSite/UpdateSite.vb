' Stand-in for the update site, a server that can't be had here. It serves the files of the folder
' given to it: a request for any path gets the file of that name in the folder, so the program's
' version.html and "AcuteMigraine Installer.zip" come from there; any other name gets 404. The
' program reaches it through Mono's http_proxy setting, which puts the whole URL in the request line.
' An https URL comes as CONNECT: the tunnel is opened and the request inside it is read over TLS with
' the certificate given, which the program must trust (see the certificate script beside this file).
' Usage: mono UpdateSite.exe FOLDER PORT CERTIFICATE.pfx
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Public Module UpdateSite
    Sub Main(ByVal args As String())
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(1)))
        listener.Start()
        Serve(args(0), listener, New X509Certificate2(args(2), ""))
    End Sub
    ' Answers each request in turn, for as long as the process runs.
    Public Sub Serve(ByVal folder As String, ByVal listener As TcpListener, ByVal certificate As X509Certificate2)
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Dim stream As Stream = client.GetStream()
                Dim reader As New StreamReader(stream, Encoding.ASCII)
                Dim request As String() = ReadRequest(reader)
                If request(0) = "CONNECT" Then
                    Dim established As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 200 Connection established" & vbCrLf & vbCrLf)
                    stream.Write(established, 0, established.Length)
                    Dim tls As New SslStream(stream)
                    Try
                        tls.AuthenticateAsServer(certificate)
                    Catch ex As IOException
                        ' The client refused the certificate and closed the connection.
                        Continue Do
                    End Try
                    stream = tls
                    reader = New StreamReader(stream, Encoding.ASCII)
                    request = ReadRequest(reader)
                End If
                Dim target As String = request(1)
                Dim served As String = Path.Combine(folder, Path.GetFileName(Uri.UnescapeDataString(New Uri(New Uri("http://localhost"), target).AbsolutePath)))
                Dim found As Boolean = File.Exists(served)
                Dim body As Byte() = If(found, File.ReadAllBytes(served), New Byte() {})
                Dim head As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 " & If(found, "200 OK", "404 Not Found") & vbCrLf &
                    "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                stream.Write(head, 0, head.Length)
                stream.Write(body, 0, body.Length)
            End Using
        Loop
    End Sub
    ' Reads a request line, split at spaces, and skips its headers.
    Private Function ReadRequest(ByVal reader As StreamReader) As String()
        Dim request As String() = reader.ReadLine().Split(" "c)
        Do While reader.ReadLine() <> ""
        Loop
        Return request
    End Function
End Module
