' The vendor's web services (issue 4) through the stand-in stubs/VendorServices, started on the loopback
' port that the test App.config gives every outside address: the licence API refuses every login, the
' public-IP lookup answers the caller's address, and Splash_Form downloads DB.zip, unpacks it to DB/,
' migrates ClientDB.sqlite/PropertyDB.sqlite and starts the server from there; a database that cannot be
' copied stops that start.
Public Class VendorStandIn
    Implements IDisposable

    Private ReadOnly Stub As Diagnostics.Process

    Public Sub New()
        Dim root = AppDomain.CurrentDomain.BaseDirectory
        Do Until IO.Directory.Exists(IO.Path.Combine(root, "stubs"))
            root = IO.Path.GetDirectoryName(root.TrimEnd(IO.Path.DirectorySeparatorChar))
        Loop
        Dim port = New Uri(서버주소).Port
        Dim exe = IO.Path.Combine(root, "stubs", "VendorServices", "bin", "VendorServices.exe")
        Dim zip = IO.Path.Combine(root, "stubs", "ZENLENO_Server", "bin", "DB.zip")
        Stub = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("mono", $"""{exe}"" {port} ""{zip}""") With {.UseShellExecute = False})
        Using client As New Net.WebClient()
            For i = 1 To 100
                Try
                    client.DownloadString($"http://127.0.0.1:{port}/ip")
                    Exit For
                Catch ex As Net.WebException
                    Threading.Thread.Sleep(100)
                End Try
            Next
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Stub.HasExited Then Stub.Kill()
        Stub.WaitForExit()
    End Sub
End Class

Public Class VendorTests
    Implements IClassFixture(Of VendorStandIn)

    Private Const Refusal As String = "인증 서버 대역입니다. 로그인이 허용되지 않습니다."

    <Fact>
    Public Sub SendLoginShowsTheRefusal()
        Log_ini.P_ID = "" : Log_ini.P_PW = ""
        Assert.False(SendLogin())
        Assert.Equal(Refusal, 에러메세지)
        Assert.Equal("[Error]" & Refusal, OKsign)
        Log_ini.P_ID = "wrong" : Log_ini.P_PW = "wrong"
        Assert.False(SendLogin())
        Assert.Equal("[Error]" & Refusal, OKsign)
        Assert.Equal("", 세션토큰)
    End Sub

    <Fact>
    Public Sub LoginFormShowsTheRefusal()
        UiThread.TakeMessages()
        UiThread.Run(Sub()
                         Dim f As New Login_Form()
                         f.Show()
                         f.TX_ID.Text = "wrong"
                         f.TX_PW.Text = "wrong"
                         GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.Btn_Login, {EventArgs.Empty})
                         f.Close()
                     End Sub)
        Assert.Contains(Refusal, UiThread.TakeMessages())
    End Sub

    <Fact>
    Public Sub StatusAndLogOutWithoutToken()
        세션토큰 = ""
        Assert.False(SendStatus())
        Assert.Equal("세션이 존재하지 않습니다.", 에러메세지)
        Assert.True(SendLogOut())
        ' With a token the stand-in refuses the heartbeat, and logging out clears the token.
        세션토큰 = "token"
        Assert.False(SendStatus())
        Assert.Equal(Refusal, 에러메세지)
        Assert.True(SendLogOut())
        Assert.Equal("", 세션토큰)
    End Sub

    <Fact>
    Public Sub PublicIPIsTheCallersAddress()
        Assert.Equal("127.0.0.1", GetPublicIPAddress().Result)
    End Sub

    <Fact>
    Public Sub SplashDownloadsUnpacksAndMigrates()
        Dim baseDir = ZENLENO.My.MyProject.Application.Info.DirectoryPath
        Dim dbDir = IO.Path.Combine(baseDir, "DB")
        Dim names = {"ClientDB.sqlite", "PropertyDB.sqlite"}
        If IO.Directory.Exists(dbDir) Then IO.Directory.Delete(dbDir, True)
        For Each name In names
            IO.File.Delete(IO.Path.Combine(baseDir, name))
            Using c As New System.Data.SQLite.SQLiteConnection("Data Source=" & IO.Path.Combine(baseDir, name))
                c.Open()
                Call New System.Data.SQLite.SQLiteCommand("CREATE TABLE Migrated (x)", c).ExecuteNonQuery()
            End Using
        Next
        유저직급 = ""
        ServerConfigManager.Set_Server.Main_IP = "127.0.0.1"
        ServerConfigManager.Set_Server.Port = 5000
        Try
            ' A database that cannot be copied stops the start before the server and the main form, and
            ' the DB folder goes, so that the next start downloads and migrates again.
            UiThread.TakeMessages()
            Using lock As New IO.FileStream(IO.Path.Combine(baseDir, names(0)), IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None)
                ' Application.Exit asks the open forms first: the screen under test says no.
                UiThread.Run(Sub()
                                 AddHandler ZENLENO.My.MyProject.Forms.Splash_Form.FormClosing, Sub(s, e) e.Cancel = e.CloseReason = CloseReason.ApplicationExitCall
                                 ZENLENO.My.MyProject.Forms.Splash_Form.Show()
                             End Sub)
                Assert.True(UiThread.WaitFor(Function() UiThread.Messages.Count > 0, 60))
                Threading.Thread.Sleep(3000)
            End Using
            Assert.Contains("백신", UiThread.TakeMessages().Single())
            UiThread.Run(Sub()
                             Assert.StartsWith("파일 압축을 해제하고", ZENLENO.My.MyProject.Forms.Splash_Form.LB_Status.Text)
                             Assert.False(Application.OpenForms.OfType(Of Main_Form).Any(Function(f) f.Visible))
                             ZENLENO.My.MyProject.Forms.Splash_Form.Close()
                         End Sub)
            Assert.False(IO.Directory.Exists(dbDir))

            UiThread.Run(Sub() ZENLENO.My.MyProject.Forms.Splash_Form.Show())
            Assert.True(UiThread.WaitFor(Function() Application.OpenForms.OfType(Of Main_Form).Any(Function(f) f.Visible), 60))
            Assert.True(IO.File.Exists(IO.Path.Combine(dbDir, "ZENLENO_Server.exe")))
            Assert.False(IO.File.Exists(IO.Path.Combine(baseDir, "DB.zip")))
            For Each name In names
                Using c As New System.Data.SQLite.SQLiteConnection("Data Source=" & IO.Path.Combine(dbDir, name))
                    c.Open()
                    Assert.Equal(1L, New System.Data.SQLite.SQLiteCommand("SELECT COUNT(*) FROM sqlite_master WHERE name = 'Migrated'", c).ExecuteScalar())
                End Using
            Next
        Finally
            UiThread.Run(Sub()
                             ZENLENO.My.MyProject.Forms.Main_Form.Hide()
                             ZENLENO.My.MyProject.Forms.Splash_Form.Close()
                         End Sub)
            ' Splash_Form started the server from DB/; under Mono it is mono's process, found by its command line.
            For Each d In IO.Directory.GetDirectories("/proc")
                Try
                    If IO.File.ReadAllText(IO.Path.Combine(d, "cmdline")).Contains(IO.Path.Combine(dbDir, "ZENLENO_Server.exe")) Then Diagnostics.Process.GetProcessById(CInt(IO.Path.GetFileName(d))).Kill()
                Catch ex As Exception
                End Try
            Next
            IO.Directory.Delete(dbDir, True)
            For Each name In names
                IO.File.Delete(IO.Path.Combine(baseDir, name))
            Next
        End Try
    End Sub
End Class
