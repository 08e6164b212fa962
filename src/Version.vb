Imports System.IO
Imports System.Net
Imports Microsoft.Win32
Public Class Version

    ''' <summary>
    ''' Fetches the remote version text with the Windows default credentials and saves it under the
    ''' local application data folder. It then re-reads that file and offers the update only when
    ''' the remote version is strictly newer than Application.ProductVersion.
    ''' </summary>
    Public Shared Sub Main()


        Dim sourceURL As String = "http://updates.example/downloads/AcuteMigraine/version.html" 'application version file
        Dim folder As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\Example_Software"

        Try

            Dim req As HttpWebRequest = HttpWebRequest.Create(sourceURL)
            req.UseDefaultCredentials = True
            req.PreAuthenticate = True
            req.Credentials = CredentialCache.DefaultCredentials

            Dim resp As HttpWebResponse = req.GetResponse()
            Dim responseStream As Stream = resp.GetResponseStream()

            ' VB array bounds are inclusive, so this holds 100001 bytes.
            Dim buffer As Byte() = New Byte(100000) {}
            Dim numBytesToRead As Integer = buffer.Length

            Dim numBytesRead As Integer = 0

            ' Each Read appends at offset numBytesRead. The loop stops at end of stream (Read
            ' returns 0) or when the buffer is full, and any bytes past that are never read.
            Do While numBytesToRead > 0
                Dim n As Integer = responseStream.Read(buffer, numBytesRead, numBytesToRead)

                If n = 0 Then
                    Exit Do
                End If

                numBytesRead += n
                numBytesToRead -= n

            Loop

            ' Truncates an existing file to zero length first. FileMode.OpenOrCreate alone would
            ' otherwise leave old trailing bytes when the new text is shorter.
            File.Create(folder + "\acutemigraine_version.txt").Dispose()

            Dim fs As New FileStream(folder + "\acutemigraine_version.txt", FileMode.OpenOrCreate, FileAccess.Write)

            fs.Write(buffer, 0, numBytesRead)
            responseStream.Close()
            fs.Close()

            Dim reader As StreamReader = New StreamReader(folder + "\acutemigraine_version.txt")
            ' Text such as "2.1.0" parses, while anything else throws and lands in the Catch
            ' below.
            Dim newVersion As System.Version = New System.Version(reader.ReadToEnd().Trim()) 'contains the version information
            reader.Close()

            'version number comparison and choice to update or not 
            If newVersion > New System.Version(Application.ProductVersion) Then

                Dim mb As Integer = MessageBox.Show("Would you like to download and install the new version?",
                                   "New Version Available", MessageBoxButtons.YesNo)
                ' Only a Yes answer (vbYes equals DialogResult.Yes) starts the download.
                If mb = vbNo Then
                ElseIf mb = vbYes Then
                    DownloadNewVersion()
                End If
            Else

            End If


        Catch ex As Exception
            ' Any failure reaches this same message, including a missing folder, a bad version
            ' string, or an exception thrown by DownloadNewVersion.
            MsgBox("Error establishing connection to update website.")
        End Try
    End Sub

    Public Shared Sub DownloadNewVersion()

        Dim web As New WebClient
        web.UseDefaultCredentials = True
        web.Credentials = CredentialCache.DefaultCredentials

        Dim SourceURL As String = "https://updates.example/downloads/AcuteMigraine/AcuteMigraine Installer.zip"
        Dim zipPath As String = My.Computer.FileSystem.SpecialDirectories.Temp + "\AcuteMigraine Installer.zip"
        Dim installer As String = My.Computer.FileSystem.SpecialDirectories.Temp + "\AcuteMigraine Installer.exe"
        web.DownloadFile(SourceURL, zipPath)

        Using zip As ZipArchive = ZipFile.OpenRead(zipPath)
            ' The True argument overwrites an installer left by an earlier run.
            zip.GetEntry("AcuteMigraine Installer.exe").ExtractToFile(installer, True)
        End Using
        Process.Start(installer)
        ' Ends this process immediately after launching the installer, without waiting for it.
        Environment.Exit(0)
    End Sub
End Class
