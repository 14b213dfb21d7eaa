' Holds process-wide helpers. CheckInstance uses a named mutex so that a second launch brings the
' running copy's window forward and returns False. DownloadFile saves a URL to disk after dropping
' its cache entry. 로그기록 appends timestamped lines to a per-day file under the application folder,
' with writes serialised by logFileLock. AddLog pushes lines onto Temp_Form.Log_Box after moving
' to that control's UI thread.
Imports System.IO
Imports System.Threading

Module Func_Module

    Public 검색중 As Boolean
    ''' <summary>
    ''' Keeping the mutex in a module field holds it, and its ownership, for as long as the process
    ''' runs.
    ''' </summary>
    Private MutexObj As Mutex

    Public SelectID As String

    Public Const SW_RESTORE As Integer = 9
    Public Declare Function ReleaseCapture Lib "user32" () As Boolean
    Public Declare Function SendMessageA Lib "user32" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Public Declare Function ShowWindow Lib "user32" (ByVal hWnd As IntPtr, ByVal nCmdShow As Integer) As Boolean
    Public Declare Function SetForegroundWindow Lib "user32" (ByVal hWnd As IntPtr) As Boolean
    Public Declare Function URLDownloadToFile Lib "urlmon" Alias "URLDownloadToFileA" (ByVal pCaller As Integer, ByVal szURL As String, ByVal szFileName As String, ByVal dwReserved As Integer, ByVal lpfnCB As Integer) As Integer
    Public Declare Function DeleteUrlCacheEntry Lib "Wininet.dll" Alias "DeleteUrlCacheEntryA" (ByVal lpszUrlName As String) As Integer
    Function CheckInstance() As Boolean
        Dim IsFirstInstance As Boolean
        ' IsFirstInstance comes back False when another process already created this named mutex,
        ' which is how a second launch is detected.
        MutexObj = New Mutex(True, "TORVENOR_CP", IsFirstInstance)
        If IsFirstInstance = False Then
            Dim CurrentProcess As Process = Process.GetCurrentProcess
            Dim AllProcesses() As Process = Process.GetProcessesByName(CurrentProcess.ProcessName)
            For Each P As Process In AllProcesses
                If P.Id <> CurrentProcess.Id Then
                    Dim handle As IntPtr = P.MainWindowHandle
                    ' This parses as (handle = IntPtr.Zero) = False, so the window is restored
                    ' only when the other process has a main window handle.
                    If handle = IntPtr.Zero = False Then
                        ShowWindow(handle, SW_RESTORE)
                        SetForegroundWindow(handle)
                    End If
                    ' The loop stops at the first other process with the same name, whether or not
                    ' its window could be shown.
                    Exit For
                End If
            Next
            Return False
        End If
        Return True
    End Function
    Function DownloadFile(ByVal Url As String, ByVal LocalFilename As String) As Boolean
        Dim Result As Boolean = False
        ' Dropping the cached copy first makes URLDownloadToFile fetch the URL again instead of
        ' returning a stale cached file.
        DeleteUrlCacheEntry(Url)
        Dim i As Integer = URLDownloadToFile(0, Url, LocalFilename, 0, 0)
        ' URLDownloadToFile returns an HRESULT, and only zero counts as success.
        If i = 0 Then
            Result = True
        End If
        Return Result
    End Function

    Private Delegate Sub AddLogDelegate(text As String)
    Sub 로그기록(ByVal 내용 As String)

        ' The folders 로그파일, then the year and then the month are built one level at a time.
        ' Numbers are not zero-padded, so month 3 gives 3월 and day 5 gives 5일.txt.
        If Not Directory.Exists(My.Application.Info.DirectoryPath & "\" & "로그파일") Then
            Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\" & "로그파일")
        End If

        If Not Directory.Exists(My.Application.Info.DirectoryPath & "\" & "로그파일" & "\" & Now.Year.ToString & "년") Then
            Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\" & "로그파일" & "\" & Now.Year.ToString & "년")
        End If

        If Not Directory.Exists(My.Application.Info.DirectoryPath & "\" & "로그파일" & "\" & Now.Year.ToString & "년" & "\" & Now.Month.ToString & "월") Then
            Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\" & "로그파일" & "\" & Now.Year.ToString & "년" & "\" & Now.Month.ToString & "월")
        End If


        Dim Tstr As String
        ' Format pads each part to two digits, so hour 7 becomes 07. The message follows the
        ' closing bracket with no space.
        Tstr = "[" & Format(Now.Hour, "00") & ":" & Format(Now.Minute, "00") & ":" & Format(Now.Second, "00") & "]"
        Dim 로그문 As String = Tstr & 내용


        Dim f As StreamWriter
        Dim 파일경로 As String = My.Application.Info.DirectoryPath & "\" & "로그파일" & "\" & Now.Year.ToString & "년" & "\" & Now.Month.ToString & "월" & "\" & Now.Day.ToString & "일" & ".txt"

        Dim dirPath As String = Path.GetDirectoryName(파일경로)
        If Not Directory.Exists(dirPath) Then
            Directory.CreateDirectory(dirPath)
        End If

        ' The lock serialises appends from different threads. The writer opens in append mode and
        ' closes on every call.
        SyncLock logFileLock
            f = My.Computer.FileSystem.OpenTextFileWriter(파일경로, True)
            f.WriteLine(로그문)
            f.Close()
        End SyncLock

    End Sub
    Private ReadOnly logFileLock As New Object

    Sub AddLog(text As String)

        ' Invoke reruns AddLog on the list box's UI thread and blocks the caller until that run
        ' finishes.
        If Temp_Form.Log_Box.InvokeRequired Then
            Temp_Form.Log_Box.Invoke(New AddLogDelegate(AddressOf AddLog), text)
        Else
            Dim s As String = String.Format("[{0:HH:mm:ss}] {1}", DateTime.Now, text)
            Try
                ' A list already holding 1001 lines is emptied before the new line goes in, so the
                ' list never exceeds 1001 lines.
                If Temp_Form.Log_Box.Items.Count > 1000 Then
                    Temp_Form.Log_Box.Items.Clear()
                End If
                ' The newest line goes to index 0 and TopIndex scrolls to it. Any exception from
                ' this update is ignored.
                Temp_Form.Log_Box.Items.Insert(0, s)
                Temp_Form.Log_Box.TopIndex = 0
            Catch
            End Try
        End If

    End Sub


    Declare Function GetAsyncKeyState Lib "user32" (ByVal vkey As Integer) As Short
    Public dbManager As New DatabaseManager() '전역으로 사용하는경우

End Module
