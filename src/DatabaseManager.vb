' Gives the UI one object for property listings and address lookups, which take two separate
' routes. Property reads and writes go to the HTTP API through ApiClientManager, using
' query-string or JSON parameters. A failed or null reference-type result is replaced with an
' empty DataTable or list, so callers can bind without null checks. Sub methods discard PostData's
' Boolean, so the message box is the only sign of failure. The Sido, Gugun and Dong lookups
' instead open a fresh connection to a local read-only SQLite address file on each call.
Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.SQLite
Imports System.IO
Imports System.Windows.Forms

Public Class DatabaseManager
    ''' <summary>
    ''' A relative Data Source resolves against the process's current directory. Read Only=True
    ''' makes any write through these connections fail.
    ''' </summary>
    Private ReadOnly addressConnectionString As String = "Data Source=EVLAFEN_Address.db;Version=3;Read Only=True;"

    Public Sub InitializeDatabase()
    End Sub


    Public Function GetTreeDataWithCount() As DataTable
        Dim result = ApiClientManager.GetData(Of DataTable)("properties/treedata")
        Return If(result, New DataTable())
    End Function


    ''' <summary>
    ''' Uri.EscapeDataString throws on Nothing, and it runs before ApiClientManager's Try. A Nothing
    ''' argument here, or in the other query-building methods, therefore raises to the caller
    ''' instead of showing a message box.
    ''' </summary>
    Public Function GetPropertiesByFilter(propertyType As String, complexName As String, pyeong As String) As DataTable
        ' API 경로에 쿼리 스트링 형태로 파라미터 조립
        Dim path = $"properties/filter?type={Uri.EscapeDataString(propertyType)}&complex={Uri.EscapeDataString(complexName)}&pyeong={Uri.EscapeDataString(pyeong)}"

        ' 서버에 요청하여 DataTable 형태로 수신
        Dim result = ApiClientManager.GetData(Of DataTable)(path)

        ' 데이터가 없으면 빈 DataTable 반환
        Return If(result, New DataTable())
    End Function

    Public Sub InsertProperty(model As PropertyModel)
        ' ApiClientManager의 PostData를 통해 서버의 AddProperty로 전송
        ApiClientManager.PostData("properties/add", model)
    End Sub

    ' 매물 업데이트
    Public Sub UpdateProperty(model As PropertyModel)
        ' ApiClientManager를 통해 서버의 UpdateProperty로 데이터 전송
        ApiClientManager.PostData("properties/update", model)
    End Sub

    Public Sub DeleteProperty(id As Integer)
        ' The anonymous member name becomes the JSON key, so id 5 is sent as {"id":5} with a
        ' lowercase key.
        Dim req = New With {.id = id}
        ApiClientManager.PostData("properties/delete", req)
    End Sub

    Public Sub InsertPropertiesBulk(models As List(Of PropertyModel))
        ' An empty list is posted as []. A Nothing list sends a POST with no body, because
        ' PostData skips serialization for Nothing.
        ApiClientManager.PostData("properties/bulkadd", models)
    End Sub

    Public Function GetPropertyById(id As Integer) As PropertyModel
        ' Returns Nothing when the request fails or the server answers null, since no empty
        ' fallback is substituted here.
        Return ApiClientManager.GetData(Of PropertyModel)($"properties/get?id={id}")
    End Function

    Public Function GetPropertyIdByDetails(complex As String, dong As String, ho As String, floor As String, propType As String) As Integer
        Dim path = $"properties/getidbydetails?complex={Uri.EscapeDataString(complex)}&dong={Uri.EscapeDataString(dong)}&ho={Uri.EscapeDataString(ho)}&floor={Uri.EscapeDataString(floor)}&propType={Uri.EscapeDataString(propType)}"
        ' A failed request yields 0 from ApiClientManager, so a returned 0 may come from the
        ' server or from an error.
        Return ApiClientManager.GetData(Of Integer)(path)
    End Function

    ' 매물 상세 검색 (통합 검색)
    Public Function SearchAllProperties(propertyType As String, complexName As String, pyeong As String, searchType As String, keyword As String) As DataTable
        Dim path = $"properties/searchall?type={Uri.EscapeDataString(propertyType)}&complex={Uri.EscapeDataString(complexName)}&pyeong={Uri.EscapeDataString(pyeong)}&searchType={Uri.EscapeDataString(searchType)}&keyword={Uri.EscapeDataString(keyword)}"
        Dim result = ApiClientManager.GetData(Of DataTable)(path)

        Return If(result, New DataTable())
    End Function

    ' 즐겨찾기 토글
    Public Sub UpdateFavoriteStatus(propertyID As Integer, isFavorite As String)
        ' Sent as {"ID":...,"Favorite":...}. Favorite stays a string, so the caller's flag text is
        ' passed through unchanged.
        Dim req = New With {
            .ID = propertyID,
            .Favorite = isFavorite
        }
        ApiClientManager.PostData("properties/updatefavorite", req)
    End Sub


    ' 단지명으로 매물 목록 조회
    Public Function GetPropertyListByComplex(complexName As String) As List(Of PropertyModel)
        Dim path = $"properties/getbycomplex?complex={Uri.EscapeDataString(complexName)}"
        Dim result = ApiClientManager.GetData(Of List(Of PropertyModel))(path)

        Return If(result, New List(Of PropertyModel))
    End Function
    Public Sub ResetAdInfoByComplexName(complexName As String)
        ' 서버 측 ResetAdInfoRequest 모델과 필드명이 일치해야 함
        Dim req = New With {.complexName = complexName}

        ' 단순 실행 명령이므로 결과값 없이 PostData 사용
        ApiClientManager.PostData("properties/resetad", req)
    End Sub

    Public Function GetPropertiesByIds(idList As List(Of Integer)) As DataTable
        ' An empty or Nothing list returns an empty table without contacting the server. Otherwise
        ' the IDs go in the POST body as a JSON array such as [3,7].
        If idList Is Nothing OrElse idList.Count = 0 Then Return New DataTable()

        ' API에 리스트를 전송하여 매물 목록 수신
        Dim result = ApiClientManager.PostDataAndReceive(Of DataTable)("properties/getbyids", idList)
        Return If(result, New DataTable())
    End Function

    Public Sub LinkOwnerClientIdsBulk(updateMap As Dictionary(Of String, Integer))
        ' The same short-circuit applies here. The dictionary is serialized as a JSON object with
        ' its strings as keys and its integers as values.
        If updateMap Is Nothing OrElse updateMap.Count = 0 Then Return
        ApiClientManager.PostData("properties/linkownersbulk", updateMap)
    End Sub

    ' '상세검색'을 위한 쿼리 ('포함/제외' 조건으로 검색)
    Public Function SearchPropertiesForMatch(
        complexName As String,
        isMaemae As Boolean, minMae As Long, maxMae As Long, isMaeMaxUnlimited As Boolean,
        isJeonse As Boolean, minJeonse As Long, maxJeonse As Long, isJeonseMaxUnlimited As Boolean,
        isWulse As Boolean, minWulse As Long, maxWulse As Long, isWulseMaxUnlimited As Boolean
    ) As DataTable

        ' POST 요청에 담을 익명 객체 생성
        Dim req = New With {
            .ComplexName = complexName,
            .IsMaemae = isMaemae, .MinMae = minMae, .MaxMae = maxMae, .IsMaeMaxUnlimited = isMaeMaxUnlimited,
            .IsJeonse = isJeonse, .MinJeonse = minJeonse, .MaxJeonse = maxJeonse, .IsJeonseMaxUnlimited = isJeonseMaxUnlimited,
            .IsWulse = isWulse, .MinWulse = minWulse, .MaxWulse = maxWulse, .IsWulseMaxUnlimited = isWulseMaxUnlimited
        }

        ' Criteria travel in a JSON body keyed by the anonymous member names above, not in the
        ' query string. The Long amounts keep their full 64-bit range.
        Dim result = ApiClientManager.PostDataAndReceive(Of DataTable)("properties/searchmatch", req)
        Return If(result, New DataTable())
    End Function


    Public Sub UpdatePropertiesBulk(models As List(Of PropertyModel))
        If models Is Nothing OrElse models.Count = 0 Then Return
        ApiClientManager.PostData("properties/bulkupdate", models)
    End Sub


    Public Function GetAllComplexNames() As List(Of String)
        ' 서버에 단지명 리스트 요청 및 수신
        Dim result = ApiClientManager.GetData(Of List(Of String))("properties/allcomplexnames")

        ' 응답 데이터가 없으면 빈 리스트 반환
        Return If(result, New List(Of String))
    End Function
    Public Sub ClearAllProperties()
        ' The server receives the fixed body {"action":"clear"}, and the Boolean result is
        ' dropped.
        Dim simpleReq = New With {.action = "clear"}
        ApiClientManager.PostData("properties/clearall", simpleReq)
    End Sub

    ' 함수 정의 시 기본값(Default Value) 설정
    Public Function GetSidoList(Optional searchKeyword As String = "") As List(Of String)
        Dim list As New List(Of String)
        Using conn As New SQLiteConnection(addressConnectionString)
            conn.Open()

            ' 1. 기본 SQL 구문
            Dim sql As String = "SELECT DISTINCT 시도명 FROM TB_ADDRESS"

            ' 2. 입력된 문자열이 없으면 전체 목록 조회
            If String.IsNullOrEmpty(searchKeyword) Then
                ' Nothing and "" both take this branch and return every distinct name, sorted.
                sql &= " ORDER BY 시도명"
            Else
                ' 3. "시", "도" 글자 제거 후 부분 일치 검색
                ' 예: 입력 "서울" -> 제거 후 "서울" -> "서울특별시" 매칭 확인
                Dim cleanKey As String = searchKeyword.Replace("시", "").Replace("도", "")

                ' SQL에서도 REPLACE를 사용하여 '시', '도'를 지우고 비교
                sql &= " WHERE REPLACE(REPLACE(시도명, '시', ''), '도', '') LIKE @Keyword"
                sql &= " ORDER BY 시도명"
            End If

            Using cmd As New SQLiteCommand(sql, conn)
                If Not String.IsNullOrEmpty(searchKeyword) Then
                    ' The parameter is added only under the same IsNullOrEmpty test that put
                    ' @Keyword into the SQL, which keeps the placeholder and the parameter in
                    ' step. A whitespace-only keyword still counts as a search.
                    Dim cleanKey As String = searchKeyword.Replace("시", "").Replace("도", "")
                    ' Both sides lose every 시 and 도, not only suffixes, before the substring LIKE.
                    ' For example, 경기도 becomes 경기, which matches the stripped column value 경기
                    ' through %경기%.
                    cmd.Parameters.AddWithValue("@Keyword", "%" & cleanKey & "%")
                End If

                Using reader = cmd.ExecuteReader()
                    While reader.Read()
                        ' A NULL name converts through ToString to an empty string.
                        list.Add(reader("시도명").ToString())
                    End While
                End Using
            End Using
        End Using
        Return list
    End Function

    ' 2. 시/군/구 (의정부시, 양주시 등) 조회
    Public Function GetGugunList(sido As String) As List(Of String)
        Dim list As New List(Of String)
        ' 주의: NULL 또는 빈 문자열("")이 아닌 데이터만 조회
        Dim sql As String = "SELECT DISTINCT 시군구명 FROM TB_ADDRESS WHERE 시도명 = @Sido AND 시군구명 IS NOT NULL AND 시군구명 <> '' ORDER BY 시군구명"
        Using conn As New SQLiteConnection(addressConnectionString)
            conn.Open()
            Using cmd As New SQLiteCommand(sql, conn)
                ' Uses exact equality, so sido must match a name exactly as GetSidoList returns
                ' it.
                cmd.Parameters.AddWithValue("@Sido", sido)
                Using reader = cmd.ExecuteReader()
                    While reader.Read()
                        list.Add(reader("시군구명").ToString())
                    End While
                End Using
            End Using
        End Using
        Return list
    End Function

    ' 3. 읍/면/동 조회
    Public Function GetDongList(sido As String, gugun As String) As List(Of String)
        Dim list As New List(Of String)
        ' Only NULL is filtered here, not '', so an empty 읍면동명 would come back as an empty entry.
        Dim sql As String = "SELECT DISTINCT 읍면동명 FROM TB_ADDRESS WHERE 시도명 = @Sido AND 시군구명 = @Gugun AND 읍면동명 IS NOT NULL ORDER BY 읍면동명"
        Using conn As New SQLiteConnection(addressConnectionString)
            conn.Open()
            Using cmd As New SQLiteCommand(sql, conn)
                cmd.Parameters.AddWithValue("@Sido", sido)
                cmd.Parameters.AddWithValue("@Gugun", gugun)
                Using reader = cmd.ExecuteReader()
                    While reader.Read()
                        list.Add(reader("읍면동명").ToString())
                    End While
                End Using
            End Using
        End Using
        Return list
    End Function
End Class
