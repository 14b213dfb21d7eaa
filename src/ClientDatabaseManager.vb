Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.SQLite
Imports System.IO
Imports System.Windows.Forms


''' <summary>
''' Client records live on the server, and this class only builds request paths and bodies. The Subs
''' drop PostData's Boolean, so a failure shows up only as the message box.
''' </summary>
Public Class ClientDatabaseManager

    ''' <summary>
    ''' Kept empty because no local client storage is set up.
    ''' </summary>
    Public Sub InitializeDatabase()
    End Sub

    ' Insert (매수/매도 매물 등록) 클라이언트
    Public Sub InsertClient(model As ClientModel)
        ApiClientManager.PostData("clients/add", model)
    End Sub

    Public Sub UpdateClient(model As ClientModel)
        ApiClientManager.PostData("clients/update", model)
    End Sub

    Public Sub DeleteClient(id As Integer)
        ' id를 담을 수 있는 임시 클래스나 익명 객체를 생성하여 전달
        ' 서버 측 모델인 DeleteClientModel과 필드명이 같아야 매핑됩니다.
        Dim req = New With {.id = id}
        ApiClientManager.PostData("clients/delete", req)
    End Sub
    ' 단일 ID로 매물 정보 불러오기 (GET 요청)
    Public Function GetClientById(id As Integer) As ClientModel
        ' GetData<ClientModel>(주소)를 호출하면 서버에서 보낸 JSON을 객체로 변환해줍니다.
        Return ApiClientManager.GetData(Of ClientModel)($"clients/get?id={id}")
    End Function


    ' 핵심 검색 쿼리
    Public Function SearchClients(clientType As String, keyword As String) As DataTable
        ' Uri.EscapeDataString throws ArgumentNullException on Nothing. That happens outside
        ' ApiClientManager's Try, so neither argument may be Nothing.
        Dim path = $"clients/search?type={Uri.EscapeDataString(clientType)}&keyword={Uri.EscapeDataString(keyword)}"
        Dim result = ApiClientManager.GetData(Of DataTable)(path)
        ' A failed or null reply becomes a table with no columns. Callers binding to named columns
        ' must allow for that.
        Return If(result, New DataTable())
    End Function

    ''' <summary>
    ''' isFavoriteOnly is interpolated as "True" or "False".
    ''' </summary>
    Public Function SearchClientsDetail(clientType As String, isFavoriteOnly As Boolean, searchType As String, keyword As String) As DataTable
        ' API 경로 조립 (검색 조건 쿼리 파라미터로 전달)
        Dim path = $"clients/searchdetail?clientType={Uri.EscapeDataString(clientType)}&isFav={isFavoriteOnly}&searchType={Uri.EscapeDataString(searchType)}&keyword={Uri.EscapeDataString(keyword)}"

        ' 서버에 요청하여 결과를 DataTable 형태로 수신
        Dim result = ApiClientManager.GetData(Of DataTable)(path)

        ' 값이 없으면 빈 테이블 반환
        Return If(result, New DataTable())
    End Function

    ' (클라이언트가 메모리에 검토하고 걸러낸 명단을 서버에 보내 일괄 등록)
    Public Function InsertNewClientsBulk(clients As List(Of ClientModel)) As Dictionary(Of String, Integer)
        ' 서버에 리스트를 보내고, 저장 결과를 Dictionary로 돌려받습니다.
        Dim result = ApiClientManager.PostDataAndReceive(Of Dictionary(Of String, Integer))("clients/bulkadd", clients)

        ' 값이 없으면 빈 Dictionary 반환
        Return If(result, New Dictionary(Of String, Integer)())
    End Function

    ''' <summary>
    ''' isFavorite is sent as the given string, unchanged.
    ''' </summary>
    Public Sub UpdateFavoriteStatus(clientId As Integer, isFavorite As String)
        ' 서버로 보낼 데이터 묶음
        Dim req = New With {
            .ID = clientId,
            .Favorite = isFavorite
        }
        ApiClientManager.PostData("clients/updatefavorite", req)
    End Sub

    ' [DB 확인] 매수인(또는 통합) 중복 확인 함수
    Public Function IsDuplicateClient(name As String, contact As String) As Boolean
        ' [사전 입력 방어]: 이름이나 연락처가 비어있으면, DB를 조회하지 않고 무조건 신규(중복 아님)로 간주함
        If String.IsNullOrWhiteSpace(name) OrElse String.IsNullOrWhiteSpace(contact) Then Return False

        ' API 경로에 파라미터를 담아 GET 요청 (이름 + 연락처가 둘 다 일치하는지 서버에서 확인)
        Dim path = $"clients/checkduplicate?name={Uri.EscapeDataString(name)}&contact={Uri.EscapeDataString(contact)}"
        ' A failed request returns False, so a lookup error is treated the same as "not a
        ' duplicate".
        Return ApiClientManager.GetData(Of Boolean)(path)
    End Function

    Public Sub ClearAllClients()
        ' 서버에 실행 트리거 전송
        Dim simpleReq = New With {.action = "clear"}
        ' Removes every client record on the server. The anonymous body only gives the POST
        ' something to send.
        ApiClientManager.PostData("clients/clearall", simpleReq)
    End Sub

End Class
