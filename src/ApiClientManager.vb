' Every server call goes through one of three static helpers. Each builds the URL from BaseUrl
' plus a relative path and sends the request with HttpWebRequest. Any failure becomes a message
' box rather than an exception. PostData reports only success or failure, while PostDataAndReceive
' and GetData deserialize the response body with Json.NET into the requested type. The manager
' classes then replace a Nothing result with an empty container.
Imports System
Imports System.Data
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Windows.Forms
Imports Newtonsoft.Json

Public Class ApiClientManager

    ' 🌐 동적 서버 주소 조립 (ServerConfigManager의 설정을 사용)
    Public Shared ReadOnly Property BaseUrl As String
        Get
            ' ServerConfigManager.Set_Server 가 메모리에 로드되어 있다면 해당 주소 사용
            If ServerConfigManager.Set_Server IsNot Nothing AndAlso Not String.IsNullOrEmpty(ServerConfigManager.Set_Server.Main_IP) Then
                Return $"http://{ServerConfigManager.Set_Server.Main_IP}:{ServerConfigManager.Set_Server.Port}/api/"
            End If
            ' 기본 로컬 서버 주소 (폴백)
            Return "http://127.0.0.1:5000/api/"
        End Get
    End Property

    ' 1. 데이터 전송 전용 (POST) - 결과 불필요
    Public Shared Function PostData(path As String, data As Object) As Boolean
        Try
            Dim request = DirectCast(WebRequest.Create(BaseUrl & path), HttpWebRequest)
            request.Method = "POST"
            request.ContentType = "application/json; charset=utf-8"

            If data IsNot Nothing Then
                Dim json = Newtonsoft.Json.JsonConvert.SerializeObject(data)
                Dim bytes = Encoding.UTF8.GetBytes(json)
                ' ContentLength has to be set before GetRequestStream is opened. When data is
                ' Nothing, neither step runs and the POST goes out with no body.
                request.ContentLength = bytes.Length
                Using stream = request.GetRequestStream()
                    stream.Write(bytes, 0, bytes.Length)
                End Using
            End If

            Using response = DirectCast(request.GetResponse(), HttpWebResponse)
                ' HttpWebRequest throws a WebException for 4xx and 5xx statuses, so those reach
                ' the Catch. Other non-200 replies, such as 204, return False without any message.
                Return response.StatusCode = System.Net.HttpStatusCode.OK
            End Using
        Catch ex As Exception
            MsgBox($"서버 통신 오류 ({path}): {ex.Message}")
            Return False
        End Try
    End Function

    ' 2. 데이터 전송 및 결과 수신 (POST) - 결과 필요
    Public Shared Function PostDataAndReceive(Of T)(path As String, data As Object) As T
        Try
            Dim request = DirectCast(WebRequest.Create(BaseUrl & path), HttpWebRequest)
            request.Method = "POST"
            request.ContentType = "application/json; charset=utf-8"

            ' Unlike PostData, a Nothing payload is still serialized here and sent as the body
            ' null.
            Dim json = Newtonsoft.Json.JsonConvert.SerializeObject(data)
            Dim bytes = Encoding.UTF8.GetBytes(json)
            request.ContentLength = bytes.Length

            Using stream = request.GetRequestStream()
                stream.Write(bytes, 0, bytes.Length)
            End Using

            Using response = DirectCast(request.GetResponse(), HttpWebResponse)
                Using reader = New StreamReader(response.GetResponseStream(), Encoding.UTF8)
                    Dim resultJson = reader.ReadToEnd()
                    Return Newtonsoft.Json.JsonConvert.DeserializeObject(Of T)(resultJson)
                End Using
            End Using
        Catch ex As Exception
            MsgBox($"서버 응답 오류 ({path}): {ex.Message}")
            ' Nothing here is the default of T. A caller asking for Boolean or Integer gets False
            ' or 0, which looks the same as a real answer.
            Return Nothing
        End Try
    End Function

    ' 3. 일반 조회 (GET)
    Public Shared Function GetData(Of T)(path As String) As T
        Try
            Dim request = DirectCast(WebRequest.Create(BaseUrl & path), HttpWebRequest)
            request.Method = "GET"

            Using response = DirectCast(request.GetResponse(), HttpWebResponse)
                Using reader = New StreamReader(response.GetResponseStream(), Encoding.UTF8)
                    Dim resultJson = reader.ReadToEnd()
                    Return Newtonsoft.Json.JsonConvert.DeserializeObject(Of T)(resultJson)
                End Using
            End Using
        Catch ex As Exception
            MsgBox($"데이터 수신 오류 ({path}): {ex.Message}")
            Return Nothing
        End Try
    End Function

End Class
