' Acts as a client for a license server over JSON POST requests, keeping the session state in
' module fields. SendLogin posts the credentials held in Log_ini. On success it stores the session
' token, expiry, server time, user level, permissions and site details. SendStatus needs that
' token: it refreshes the same fields and fails once the expiry has passed the server time.
' SendLogOut clears the token. All three calls go through PostJson and record failures in 에러메세지,
' and SendLogin also records its outcome in OKsign.
Imports System.IO
Imports System.Net
Imports System.Web.Script.Serialization ' JSON 직렬화/역직렬화

Module Server_Module

    ' [설정 변수]
    ' 서버주소
    Public 서버주소 As String = If(System.Configuration.ConfigurationManager.AppSettings("LicenseServer"), "https://www.license-server.example")

    ''' <summary>
    ''' An empty token means there is no session: SendStatus refuses to run and SendLogOut returns
    ''' True without a request.
    ''' </summary>
    Public 세션토큰 As String = ""
    Public 만료일 As String = ""
    ''' <summary>
    ''' Starts at launch time and is replaced by the server's serverTime whenever a response
    ''' includes one.
    ''' </summary>
    Public 서버타임 As Date = Now

    ' [상태 관리]
    Public 상태Time As Date = Now
    ''' <summary>
    ''' Reset at the start of SendLogin and SendStatus. It holds the last failure text, or stays
    ''' empty on success.
    ''' </summary>
    Public 에러메세지 As String = ""
    ''' <summary>
    ''' Set only by SendLogin, to "[OK][yyyy-MM-dd]" on success or to "[Error]" plus the message on
    ''' failure.
    ''' </summary>
    Public OKsign As String = ""

    ' [사용자 정보]
    Public 유저직급 As String = ""
    ''' <summary>
    ''' Each permission starts as True and is overwritten from every successful login or heartbeat
    ''' response.
    ''' </summary>
    Public 권한_엑셀 As Boolean = True
    Public 권한_단지 As Boolean = True
    Public 권한_액션 As Boolean = True

    ''' <summary>
    ''' Each site field is filled by SendLogin and becomes empty when the response lacks the key or
    ''' the key is null.
    ''' </summary>
    Public 대상사이트 As String = ""
    Public 대상SID As String = ""
    Public 대상SPW As String = ""
    Public 상호명 As String = ""

    ' 로컬 IP 가져오기
    Public Function GetLocalIP() As String
        ' Returns the first IPv4 address in the host's DNS entry. It falls back to the loopback
        ' address when the lookup fails or finds no IPv4 address.
        Try
            Dim host As System.Net.IPHostEntry
            host = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName())
            For Each ip As System.Net.IPAddress In host.AddressList
                If ip.AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then
                    Return ip.ToString()
                End If
            Next
        Catch
        End Try
        Return "127.0.0.1"
    End Function

    ' =================================================================================
    ' 1. 로그인
    ' =================================================================================
    Public Function SendLogin() As Boolean
        Dim result As Boolean = False
        에러메세지 = ""
        ' Cleared first so that a stale OK from an earlier login does not survive a failed
        ' attempt.
        OKsign = ""

        Try
            Dim url As String = 서버주소 & "/api/auth/app-login"
            Dim localIp As String = GetLocalIP()

            ' The body carries the ID and password from Log_ini, a fixed AppCode and the local
            ' IPv4 address.
            Dim json As String = New JavaScriptSerializer().Serialize(New Dictionary(Of String, Object) From {
                {"UserId", Log_ini.P_ID},
                {"UserPw", Log_ini.P_PW},
                {"AppCode", "EVLAFEN_White"},
                {"LocalIp", localIp}
            })
            Dim response As String = PostJson(url, json)

            ' PostJson returns an empty string only when no response body arrived at all. HTTP
            ' error bodies reach the parsing below.
            If String.IsNullOrEmpty(response) Then
                에러메세지 = "서버로부터 응답을 받지 못했습니다."
                OKsign = "[Error]" & 에러메세지
                Return False
            End If

            Dim serializer As New JavaScriptSerializer()
            ' Keys such as success and the three permission flags are indexed without a presence
            ' check. A response missing any of them throws into the catch, leaving result False.
            Dim data = serializer.Deserialize(Of Dictionary(Of String, Object))(response)

            If CBool(data("success")) Then
                세션토큰 = data("sessionToken").ToString()

                ' 사용자 정보 매핑
                유저직급 = If(data.ContainsKey("userLevel") AndAlso data("userLevel") IsNot Nothing, data("userLevel").ToString(), "")

                ' ★ 만료일 및 타임존 처리
                If data.ContainsKey("expirationDate") AndAlso data("expirationDate") IsNot Nothing Then
                    만료일 = CDate(data("expirationDate")).ToString("yyyy-MM-dd")
                End If

                ' Without serverTime, the server time falls back to today's local midnight. When
                ' there is no expirationDate, 만료일 keeps its earlier value.
                If data.ContainsKey("serverTime") AndAlso data("serverTime") IsNot Nothing Then
                    서버타임 = CDate(data("serverTime"))
                Else
                    ' 만료일이 '2023-01-01'로 왔을 때 '00시 00분 00초'까지 계산해야 다음날로 넘어갑니다.
                    서버타임 = Now.Date
                End If

                권한_엑셀 = CBool(data("permissionExcel"))
                권한_단지 = CBool(data("permissionDanji"))
                권한_액션 = CBool(data("permissionAction"))

                대상사이트 = If(data.ContainsKey("toSite") AndAlso data("toSite") IsNot Nothing, data("toSite").ToString(), "")
                대상SID = If(data.ContainsKey("siteID") AndAlso data("siteID") IsNot Nothing, data("siteID").ToString(), "")
                대상SPW = If(data.ContainsKey("sitePW") AndAlso data("sitePW") IsNot Nothing, data("sitePW").ToString(), "")
                상호명 = If(data.ContainsKey("companyName") AndAlso data("companyName") IsNot Nothing, data("companyName").ToString(), "")

                ' No expiry check happens at login. SendStatus is the first call to compare 만료일
                ' with 서버타임.
                OKsign = "[OK][" & 만료일 & "]"
                result = True
            Else
                에러메세지 = data("message").ToString()
                OKsign = "[Error]" & 에러메세지
            End If

        Catch ex As Exception
            에러메세지 = "통신 에러: " & ex.Message
            OKsign = "[Error]" & 에러메세지
        End Try

        Return result
    End Function

    ' =================================================================================
    ' 2. 하트비트 (타임존 해결 + 로직 유지 버전)
    ' =================================================================================
    Public Function SendStatus() As Boolean
        Dim result As Boolean = False
        에러메세지 = ""

        ' Nothing is sent without a token from a successful SendLogin.
        If String.IsNullOrEmpty(세션토큰) Then
            에러메세지 = "세션이 존재하지 않습니다."
            Return False
        End If

        Try
            Dim url As String = 서버주소 & "/api/auth/heartbeat"
            Dim localIp As String = GetLocalIP()
            ' 하트비트는 UserName을 보내지 않아도 토큰만으로 식별 가능 (서버 DB 쿼리 최적화함)
            Dim json As String = New JavaScriptSerializer().Serialize(New Dictionary(Of String, Object) From {
                {"SessionToken", 세션토큰},
                {"LocalIp", localIp}
            })

            Dim response As String = PostJson(url, json)

            If String.IsNullOrEmpty(response) Then
                에러메세지 = "하트비트 응답 없음"
                Return False
            End If

            Dim serializer As New JavaScriptSerializer()
            Dim data = serializer.Deserialize(Of Dictionary(Of String, Object))(response)

            If CBool(data("success")) Then
                ' 1. 최신 정보 업데이트
                If data.ContainsKey("expirationDate") AndAlso data("expirationDate") IsNot Nothing Then
                    만료일 = CDate(data("expirationDate")).ToString("yyyy-MM-dd")

                End If

                ' Without serverTime, 서버타임 keeps its value from the previous response or from
                ' login.
                If data.ContainsKey("serverTime") AndAlso data("serverTime") IsNot Nothing Then
                    서버타임 = CDate(data("serverTime"))
                End If

                권한_엑셀 = CBool(data("permissionExcel"))
                권한_단지 = CBool(data("permissionDanji"))
                권한_액션 = CBool(data("permissionAction"))
                유저직급 = If(data.ContainsKey("userLevel") AndAlso data("userLevel") IsNot Nothing, data("userLevel").ToString(), "")


                '서버타임과 만료일을 비교해서 만료되었으면. 여기서 종료.
                'GMT+9
                'KST  = "2026-02-04 00:11:04.423"
                'GMT+8
                'KST - 1h  = "2026-02-03 23:11:04.423"
                'UTC 	    = "2026-02-03 15:11:04.423"
                'Local Time 	2026-02-04 00:11:04.423
                'ISO 	    2026-02-03T15:11:04.423Z


                If CDate(만료일) >= 서버타임 Then
                    ' CDate on a yyyy-MM-dd string gives midnight at the start of that day. For
                    ' expiry day D and a server time of D 00:11, midnight is earlier, so the
                    ' session counts as expired. An empty 만료일 makes CDate throw, and the catch
                    ' then records the message.
                    result = True
                Else
                    에러메세지 = "인증기간 만료"
                End If

            Else
                에러메세지 = data("message").ToString()
            End If

        Catch ex As Exception
            에러메세지 = ex.Message
        End Try

        Return result
    End Function

    ' =================================================================================
    ' 3. 로그아웃
    ' =================================================================================
    Public Function SendLogOut() As Boolean
        Dim result As Boolean = False
        ' With no session to end, the call counts as success and no request is sent.
        If String.IsNullOrEmpty(세션토큰) Then Return True

        Try
            Dim url As String = 서버주소 & "/api/auth/logout"
            Dim json As String = New JavaScriptSerializer().Serialize(New Dictionary(Of String, Object) From {
                {"SessionToken", 세션토큰}
            })
            ' The response is ignored and the token is cleared afterwards, because PostJson
            ' returns an empty string rather than throwing.
            PostJson(url, json)
            세션토큰 = ""
            result = True
        Catch
        End Try
        Return result
    End Function

    ' =================================================================================
    ' [Helper] HTTP POST
    ' =================================================================================
    Private Function PostJson(ByVal url As String, ByVal jsonBody As String) As String
        ' Assigning ServicePointManager.SecurityProtocol is process-wide, so every later .NET web
        ' request in the program also uses this TLS set.
        Try
            'SSL/TLS 버전 명시적 설정
            System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls Or System.Net.SecurityProtocolType.Tls11 Or System.Net.SecurityProtocolType.Tls12

            Dim req As HttpWebRequest = DirectCast(Net.WebRequest.Create(url), HttpWebRequest)
            req.Method = "POST"
            req.ContentType = "application/json; charset=utf-8"
            ' 7000 ms, or seven seconds, bounds both GetRequestStream and GetResponse.
            req.Timeout = 7000

            Dim data As Byte() = System.Text.Encoding.UTF8.GetBytes(jsonBody)
            ' ContentLength counts UTF-8 bytes, not characters. Each Korean syllable takes three
            ' bytes, so "가" contributes 3.
            req.ContentLength = data.Length

            Using stream As Stream = req.GetRequestStream()
                stream.Write(data, 0, data.Length)
            End Using

            ' GetResponse throws a WebException for non-success status codes, which sends those
            ' responses into the catch below.
            Using res As HttpWebResponse = DirectCast(req.GetResponse(), HttpWebResponse)
                Using sr As New StreamReader(res.GetResponseStream(), System.Text.Encoding.UTF8)
                    Return sr.ReadToEnd()
                End Using
            End Using

        Catch ex As System.Net.WebException
            ' Returning the error body lets callers read the server's success and message fields
            ' from a failed HTTP status.
            If ex.Response IsNot Nothing Then
                Using sr As New StreamReader(ex.Response.GetResponseStream(), System.Text.Encoding.UTF8)
                    Return sr.ReadToEnd()
                End Using
            End If
            ' A timeout, DNS failure or refused connection has no response object and yields an
            ' empty string.
            Return ""
        Catch
            Return ""
        End Try
    End Function
End Module
