' Starts the already-built local API server replacement (stubs/ZENLENO_Server/bin/ZENLENO_Server.exe) with
' mono on a free loopback port in a fresh temporary folder, waits for /api/test and points
' ServerConfigManager.Set_Server at it; Dispose kills it. Use as a class fixture (IClassFixture(Of TestServer)).
Public Class TestServer
    Implements IDisposable

    Public ReadOnly Port As Integer
    Public ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "zenleno-server-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Server As Diagnostics.Process

    Public Sub New()
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Port = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Dim root = AppDomain.CurrentDomain.BaseDirectory
        Do Until IO.Directory.Exists(IO.Path.Combine(root, "stubs"))
            root = IO.Path.GetDirectoryName(root.TrimEnd(IO.Path.DirectorySeparatorChar))
        Loop
        IO.Directory.CreateDirectory(Folder)
        Server = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("mono", $"""{IO.Path.Combine(root, "stubs", "ZENLENO_Server", "bin", "ZENLENO_Server.exe")}"" {Port}") With {.WorkingDirectory = Folder, .UseShellExecute = False})
        Using client As New Net.WebClient()
            For i = 1 To 100
                Try
                    client.DownloadString($"http://127.0.0.1:{Port}/api/test")
                    Exit For
                Catch ex As Net.WebException
                    Threading.Thread.Sleep(100)
                End Try
            Next
        End Using
        Use()
    End Sub

    ''' <summary>Points ServerConfigManager.Set_Server at this server again (after a test changed it).</summary>
    Public Sub Use()
        ServerConfigManager.Set_Server.Main_IP = "127.0.0.1"
        ServerConfigManager.Set_Server.Port = Port
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Server.Kill()
        Server.WaitForExit()
        IO.Directory.Delete(Folder, True)
    End Sub
End Class
