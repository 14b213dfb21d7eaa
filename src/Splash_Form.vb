Imports System.Threading.Tasks
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.IO.Compression
Imports System.Net
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

''' <summary>
''' Startup splash form that gets the local database folder ready, starts the local API server,
''' waits until the server answers, and then hands control to Main_Form.
''' </summary>
Public Class Splash_Form

    ''' <summary>
    ''' Runs once on load and awaits each stage in turn: download and unpack the DB folder if it is
    ''' missing, start the server process, then poll the server; every failure path calls SendLogOut
    ''' and then Application.Exit.
    ''' </summary>
    Private Async Sub Splash_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' 1. UI 초기화
        ProgressBar1.Minimum = 0
        ' A range of 0 to 100 matches ProgressPercentage from WebClient, so the progress handler
        ' can assign that value directly.
        ProgressBar1.Maximum = 100
        ProgressBar1.Value = 0

        ' 2. 경로 설정
        Dim baseDir As String = My.Application.Info.DirectoryPath
        ' The presence of this folder decides whether setup runs; the failure paths below delete
        ' it so that the next launch repeats the download.
        Dim dbDir As String = Path.Combine(baseDir, "DB")
        Dim zipPath As String = Path.Combine(baseDir, "DB.zip")
        Dim serverExePath As String = Path.Combine(dbDir, "ZENLENO_Server.exe")

        Try
            If Not Directory.Exists(dbDir) And 유저직급 <> "하부회원" Then
                LB_Status.Text = "DB 환경 구성을 위해 서버 파일을 다운로드 중입니다... (0%)"
                ProgressBar1.Style = ProgressBarStyle.Blocks

                ' AppSettings returns Nothing when the DBZipUrl key is absent, so If() falls back
                ' to the built-in address.
                Dim downloadUrl As String = If(System.Configuration.ConfigurationManager.AppSettings("DBZipUrl"), "http://203.0.113.20/zenleno/DB.zip")

                Using wc As New WebClient()
                    AddHandler wc.DownloadProgressChanged, Sub(s, eArgs)
                                                               Me.ProgressBar1.Value = eArgs.ProgressPercentage
                                                               Me.LB_Status.Text = $"DB 환경 구성을 위해 서버 파일을 다운로드 중입니다... ({eArgs.ProgressPercentage}%)"
                                                           End Sub
                    ' A failed download throws into the outer Catch; the DB folder has not been
                    ' created yet at that point, so the next run downloads again.
                    Await wc.DownloadFileTaskAsync(New Uri(downloadUrl), zipPath)
                End Using

                LB_Status.Text = "파일 압축을 해제하고 기존 DB를 마이그레이션 중입니다..."
                ' Extraction reports no progress, so the bar switches to marquee.
                ProgressBar1.Style = ProgressBarStyle.Marquee

                ' 오래 걸리는 I/O 작업은 Task.Run으로 스레드 점유 방지
                Dim migrated As Boolean = Await Task.Run(Function()
                                   Try
                                       ' The DB folder does not exist yet here, so extraction
                                       ' creates it; on failure, any partly written folder is
                                       ' removed and the exception is rethrown to the outer Catch.
                                       ZipFile.ExtractToDirectory(zipPath, dbDir)
                                   Catch
                                       ' 중간에 실패한 DB 폴더는 지워서 다음 실행 때 다시 받도록 합니다.
                                       If Directory.Exists(dbDir) Then Directory.Delete(dbDir, True)
                                       Throw
                                   End Try

                                   ' [안전한 DB 복사 로직]
                                   Dim clientDbSrc As String = Path.Combine(baseDir, "ClientDB.sqlite")
                                   ' Databases already sitting next to the executable are copied
                                   ' into the new DB folder, overwriting any file of the same name
                                   ' that came from the archive.
                                   Dim propDbSrc As String = Path.Combine(baseDir, "PropertyDB.sqlite")

                                   Try
                                       If File.Exists(clientDbSrc) Then
                                           File.Copy(clientDbSrc, Path.Combine(dbDir, "ClientDB.sqlite"), True)
                                       End If
                                   Catch ex As Exception
                                       MsgBox("데이터베이스 파일을 이동하는 중 백신 프로그램 등의 간섭이 발생했습니다. 잠시 후 다시 실행해주세요.")
                                       Directory.Delete(dbDir, True)
                                       SendLogOut()
                                       Application.Exit()
                                       ' Returning False makes the awaiting code leave the
                                       ' handler, after the folder has been deleted and the user
                                       ' logged out.
                                       Return False
                                   End Try

                                   Try
                                       If File.Exists(propDbSrc) Then
                                           File.Copy(propDbSrc, Path.Combine(dbDir, "PropertyDB.sqlite"), True)
                                       End If
                                   Catch ex As Exception
                                       MsgBox("데이터베이스 파일을 이동하는 중 백신 프로그램 등의 간섭이 발생했습니다. 잠시 후 다시 실행해주세요.")
                                       Directory.Delete(dbDir, True)
                                       SendLogOut()
                                       Application.Exit()
                                       Return False
                                   End Try

                                   ' The archive is deleted only after both copies succeed; on an
                                   ' early return it stays on disk.
                                   If File.Exists(zipPath) Then IO.File.Delete(zipPath)
                                   Return True
                               End Function)
                ' Stops here so the server start and polling below never run after a failed copy.
                If Not migrated Then Exit Sub

            End If

            If 유저직급 <> "하부회원" Then
                ' A process matched by name skips the start step, but it is still polled below.
                Dim processes = Process.GetProcessesByName("ZENLENO_Server")
                If processes.Length > 0 Then
                    LB_Status.Text = "서버가 이미 백그라운드에서 동작 중입니다. (구동 생략)"
                Else
                    If File.Exists(serverExePath) Then

                        LB_Status.Text = "로컬 API 서버를 백그라운드에서 구동합니다..."

                        Dim serverStartInfo As New ProcessStartInfo()
                        serverStartInfo.FileName = serverExePath
                        serverStartInfo.WorkingDirectory = dbDir
                        ' The runas verb asks Windows for elevation; if the user declines the
                        ' prompt, Process.Start throws and the Catch ends the program.
                        serverStartInfo.Verb = "runas"

                        Try
                            Process.Start(serverStartInfo)
                        Catch ex As Exception
                            MsgBox("서버 구동을 위해 권한 허용이 필요합니다. 프로그램을 다시 실행해주세요.")
                            SendLogOut()
                            Application.Exit()
                            Exit Sub
                        End Try
                    Else
                        ' 서버 파일이 존재하지 않을 경우 프로그램 종료
                        MsgBox("서버 실행 파일(ZENLENO_Server.exe)을 찾을 수 없습니다.")
                        SendLogOut()
                        Application.Exit()
                        Exit Sub
                    End If
                End If
            End If

            ' Polling runs for every role, including "하부회원", although that role continues
            ' regardless of the result.
            LB_Status.Text = "서버 통신 상태를 확인 중입니다..."
            ProgressBar1.Style = ProgressBarStyle.Marquee

            Dim isServerReady As Boolean = False

            Using client As New Net.Http.HttpClient()

                ' Each attempt waits up to 2 seconds and is followed by a 500 ms pause, so ten
                ' failed attempts take at most about 10 × 2.5 = 25 seconds.
                client.Timeout = TimeSpan.FromSeconds(2)

                For i As Integer = 1 To 10
                    Dim response As Net.Http.HttpResponseMessage
                    Try
                        ' Timeouts and refused connections throw and are swallowed, so they count
                        ' as not ready, the same as a non-success status code.
                        response = Await client.GetAsync("http://localhost:5000/api/test")
                        If response.IsSuccessStatusCode Then
                            isServerReady = True
                            Exit For
                        End If
                    Catch
                    End Try

                    ' 서버가 구동되지 않았을 경우 0.5초 간격으로 서버 구동 확인
                    Await Task.Delay(500)
                Next
            End Using

            ' The "하부회원" role continues to the main form even when the server never answered.
            If isServerReady Or 유저직급 = "하부회원" Then
                '성공적으로 구동
                Me.Hide()
                Main_Form.Show()
            Else
                MsgBox("API 서버가 응답하지 않습니다. 백신 프로그램의 방화벽 설정을 확인해주세요.")
                SendLogOut()
                Application.Exit()

            End If

        Catch ex As Exception
            ' Catches anything not handled earlier, including download errors and the extraction
            ' error rethrown from the background task.
            MsgBox($"셋팅 중 오류가 발생했습니다: {ex.Message}")
            SendLogOut()
            Application.Exit()
        End Try
    End Sub
End Class
