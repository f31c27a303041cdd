Imports System.Net

''' <summary>
''' Clicks "check updates" against stubs/update-server.py, the stand-in for the update server.
''' </summary>
Public Class UpdateCheckTests
    <Fact>
    Public Sub CheckUpdatesShowsBothAnswersAndTheError()
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        ' Port 0 lets the system choose a free port; the listener is stopped at once so the Python
        ' server can bind that port.
        Dim listener As New Sockets.TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        ' Climbs four levels from the test output folder to the stubs folder beside tests.
        Dim script = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "update-server.py")
        ' The server is given the port and the folder whose version.txt it serves.
        Dim server = Process.Start(New ProcessStartInfo("python3", $"""{script}"" {port} ""{folder}""") With {.UseShellExecute = False})
        Dim form = Global.BelneTor.My.MyProject.Forms.MainForm
        Try
            ' Waits up to 100 tries of 100 ms, about ten seconds, until the server accepts a
            ' connection.
            For i = 1 To 100
                Try
                    Using client As New Sockets.TcpClient("127.0.0.1", port)
                    End Using
                    Exit For
                Catch ex As Sockets.SocketException
                    Threading.Thread.Sleep(100)
                End Try
            Next
            ' Web requests that use the default proxy now go to the local server.
            WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", port)
            form.Show()
            ' Application.ProductVersion, as the program (the entry assembly) reads it.
            Dim version = GetType(Global.BelneTor.MainForm).Assembly.GetCustomAttributes(False) _
                .OfType(Of Reflection.AssemblyInformationalVersionAttribute)().Single().InformationalVersion
            ' A version equal to the program's own gives the "latest" answer, 9.9 gives the "new
            ' version" answer, and with the file deleted the server answers 404, shown in red.
            File.WriteAllText(Path.Combine(folder, "version.txt"), "latest: " & version)
            form.btn_checkupdate.PerformClick()
            Assert.Equal("you have the latest version of BelneTor", form.lbl_Status.Text)
            File.WriteAllText(Path.Combine(folder, "version.txt"), "latest: 9.9")
            form.btn_checkupdate.PerformClick()
            Assert.Equal("new version is available ! Please visit the link below.", form.lbl_Status.Text)
            File.Delete(Path.Combine(folder, "version.txt"))
            form.btn_checkupdate.PerformClick()
            Assert.Contains("404", form.lbl_Status.Text)
            Assert.Equal(Drawing.Color.Red, form.lbl_Status.ForeColor)
        Finally
            ' Runs even when an assertion fails, so the server is killed and its folder removed.
            form.Close()
            server.Kill()
            Directory.Delete(folder, True)
        End Try
    End Sub
End Class
