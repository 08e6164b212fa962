' Stand-in for the update site, a server that can't be had here. It serves the files of the folder
' given to it: a request for any path gets the file of that name in the folder, so the program's
' version.html and "AcuteMigraine Installer.zip" come from there; any other name gets 404. The
' program reaches it through Mono's http_proxy setting, which puts the whole URL in the request line.
' Usage: mono UpdateSite.exe FOLDER PORT
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Public Module UpdateSite
    Sub Main(ByVal args As String())
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(1)))
        listener.Start()
        Serve(args(0), listener)
    End Sub
    ' Answers each request in turn, for as long as the process runs.
    Public Sub Serve(ByVal folder As String, ByVal listener As TcpListener)
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Dim stream As NetworkStream = client.GetStream()
                Dim reader As New StreamReader(stream, Encoding.ASCII)
                Dim target As String = reader.ReadLine().Split(" "c)(1)
                Do While reader.ReadLine() <> ""
                Loop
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
End Module
