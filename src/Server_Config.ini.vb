Imports System.IO
Imports Newtonsoft.Json ' JSON 처리를 위한 라이브러리 필요 (프로젝트 > NuGet 패키지 관리 > Newtonsoft.Json 설치)

''' <summary>
''' 서버 설정 정보를 담을 클래스
''' </summary>
Public Class ServerSettings
    ''' <summary>
    ''' PC 타입 (메인PC 또는 추가PC)
    ''' </summary>
    Public Property PC_Type As String = "메인PC"

    ''' <summary>
    ''' 서버 IP 주소
    ''' </summary>
    Public Property Main_IP As String = "127.0.0.1"

    ''' <summary>
    ''' 서버 포트
    ''' </summary>
    Public Property Port As Integer = 5000
End Class

''' <summary>
''' 서버 설정 파일 관리 모듈
''' </summary>
Public Module ServerConfigManager
    ' 설정 파일 경로
    ReadOnly ConfigPath As String = Path.Combine(Application.StartupPath, "ServerConfig.json")

    ' 서버 설정 인스턴스
    Public Set_Server As New ServerSettings

    ''' <summary>
    ''' 서버 설정 파일 로드
    ''' </summary>
    Public Sub LoadServerConfig()
        Try
            If File.Exists(ConfigPath) Then
                Dim jsonText As String = File.ReadAllText(ConfigPath)
                ' PC_Type from the file is always replaced below, based on 유저직급. This must run
                ' after login has set the level. Before login the level is empty, which gives
                ' 메인PC.
                Set_Server = JsonConvert.DeserializeObject(Of ServerSettings)(jsonText)

                '직급 메인 이상은 다 그냥 메인.
                If 유저직급 <> "하부회원" Then
                    Set_Server.PC_Type = "메인PC"
                Else
                    Set_Server.PC_Type = "추가PC" ' 하부 회원인 경우 추가PC
                End If

            Else
                ' 파일이 없으면 기본값으로 새로 생성
                Set_Server = New ServerSettings
                If 유저직급 = "하부회원" Then Set_Server.PC_Type = "추가PC" ' 하부 회원인 경우 추가PC
                ' The file is written only when it is missing.
                SaveServerConfig()
            End If
        Catch ex As Exception
            ' If reading or parsing fails, defaults are used in memory and the file on disk is
            ' left as it is.
            Set_Server = New ServerSettings
        End Try
    End Sub

    ''' <summary>
    ''' 서버 설정 파일 저장
    ''' </summary>
    Public Sub SaveServerConfig()
        Try
            Dim jsonText As String = JsonConvert.SerializeObject(Set_Server, Formatting.Indented)
            File.WriteAllText(ConfigPath, jsonText)
        Catch ex As Exception
            ' A save failure is shown in a message box and is never thrown to the caller.
            MsgBox("서버 설정 저장 중 오류가 발생했습니다: " & ex.Message)
        End Try
    End Sub

End Module
