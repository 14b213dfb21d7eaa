Imports Newtonsoft.Json
Imports System.Data.OleDb
Imports System.Data.Common
Imports System.Data.SQLite
Imports System
Imports System.Net.Http
Imports System.Web
Imports Newtonsoft.Json.Linq

''' <summary>
''' Holds one listing as a flat set of properties with no logic of its own, so nothing here checks,
''' trims or converts any value. Apart from ID and the three owner client ids, every field is a
''' String. That includes prices, areas, floor, fee and the contract, expiry and alarm dates, so any
''' sum, comparison or date sort needs its own parsing and must cope with Nothing, an empty string
''' or text that is not a number. ID is Integer? and can be Nothing. OwnerClientID1 to
''' OwnerClientID3 are plain Integer and read 0 when never set, so an empty owner slot holds 0 and
''' cannot be told apart from a stored 0. Owners sit in three fixed numbered slots, each with its
''' own id, name, type, contact and carrier. A fourth owner would need new properties, and code that
''' walks the owners must cover all three sets by hand. Each deal kind pairs a flag with its price,
''' for example Type_Jeonse with Price_Jeonse.
''' </summary>
Public Class PropertyModel


    ' [ 전체 컬럼 ]

    ''' <summary>
    ''' 매물ID
    ''' </summary>
    Public Property ID As Integer?


    ''' <summary>
    ''' 관심물건
    ''' </summary>
    Public Property Favorite As String

    ''' <summary>
    ''' 매물분류
    ''' </summary>
    Public Property PropertyType As String

    ''' <summary>
    ''' 등록일
    ''' </summary>
    Public Property CreateAt As String

    ''' <summary>
    ''' 변경일
    ''' </summary>

    Public Property UpdateDate As String

    ''' <summary>
    ''' 단지명
    ''' </summary>
    Public Property ComplexName As String

    ''' <summary>
    ''' 신주소
    ''' </summary>
    Public Property AddressNew As String

    ''' <summary>
    ''' 구주소
    ''' </summary>
    Public Property AddressOld As String

    ''' <summary>
    ''' 시
    ''' </summary>
    Public Property AddressC As String

    ''' <summary>
    ''' 구
    ''' </summary>
    Public Property AddressG As String

    ''' <summary>
    ''' 동
    ''' </summary>
    Public Property AddressD As String

    ''' <summary>
    ''' 상세주소
    ''' </summary>
    Public Property AddressDetail As String

    ''' <summary>
    ''' 동수
    ''' </summary>
    Public Property Dong As String

    ''' <summary>
    ''' 호수
    ''' </summary>
    Public Property Ho As String

    ''' <summary>
    ''' 층수
    ''' </summary>
    Public Property Floor As String

    ''' <summary>
    '''  평수
    ''' </summary>
    Public Property Pyeong As String

    ''' <summary>
    '''  평형타입
    ''' </summary>
    Public Property PyeongType As String

    ''' <summary>
    ''' 전용면적
    ''' </summary>
    Public Property AreaJunyong As String


    ''' <summary>
    ''' 공급면적
    ''' </summary>
    Public Property AreaGonggup As String

    ''' <summary>
    ''' 방향
    ''' </summary>
    Public Property Direction As String

    ''' <summary>
    ''' 관리비
    ''' </summary>
    Public Property MaintenanceFee As String


    ''' <summary>
    ''' 특이사항
    ''' </summary>
    Public Property Options As String

    ''' <summary>
    ''' 학군
    ''' </summary>
    Public Property SchoolAssignment As String

    ''' <summary>
    ''' 매물메모
    ''' </summary>
    Public Property PropertyMemo As String

    ''' <summary>
    ''' (매물) 매매
    ''' </summary>
    Public Property Type_Maemae As String

    ''' <summary>
    ''' (매물) 전세
    ''' </summary>
    Public Property Type_Jeonse As String


    ''' <summary>
    ''' (매물) 월세
    ''' </summary>

    Public Property Type_Wulse As String

    ''' <summary>
    ''' (매물) 임대
    ''' </summary>

    Public Property Type_Imdae As String


    ''' <summary>
    ''' (가격) 매매
    ''' </summary>

    Public Property Price_Maemae As String


    ''' <summary>
    ''' (가격) 전세
    ''' </summary>

    Public Property Price_Jeonse As String


    ''' <summary>
    ''' (가격) 월세
    ''' </summary>

    Public Property Price_Wulse As String


    ''' <summary>
    ''' (가격) 임대
    ''' </summary>

    Public Property Price_Imdae As String


    ''' <summary>
    ''' (가격) 4%환산
    ''' </summary>

    Public Property Converted4Percent As String


    ''' <summary>
    ''' 소유형태
    ''' </summary>

    Public Property OwnershipType As String


    ''' <summary>
    ''' 집주인별칭
    ''' </summary>

    Public Property OwnerNick As String


    ''' <summary>
    ''' 소유주 고객ID
    ''' </summary>

    Public Property OwnerClientID1 As Integer

    ''' <summary>
    ''' 소유주 고객ID
    ''' </summary>

    Public Property OwnerClientID2 As Integer


    ''' <summary>
    ''' 소유주 고객ID
    ''' </summary>

    Public Property OwnerClientID3 As Integer


    ''' <summary>
    ''' 소유주명1
    ''' </summary>

    Public Property OwnerName1 As String


    ''' <summary>
    ''' 소유주타입1
    ''' </summary>

    Public Property OwnerType1 As String


    ''' <summary>
    ''' 소유주연락처1
    ''' </summary>

    Public Property OwnerContact1 As String


    ''' <summary>
    ''' 소유주통신사1
    ''' </summary>

    Public Property OwnerCarrier1 As String


    ''' <summary>
    ''' 소유주명2
    ''' </summary>

    Public Property OwnerName2 As String


    ''' <summary>
    ''' 소유주타입2
    ''' </summary>

    Public Property OwnerType2 As String


    ''' <summary>
    ''' 소유주연락처2
    ''' </summary>

    Public Property OwnerContact2 As String


    ''' <summary>
    ''' 소유주통신사2
    ''' </summary>

    Public Property OwnerCarrier2 As String


    ''' <summary>
    ''' 소유주명3
    ''' </summary>

    Public Property OwnerName3 As String


    ''' <summary>
    ''' 소유주타입3
    ''' </summary>

    Public Property OwnerType3 As String


    ''' <summary>
    ''' 소유주연락처3
    ''' </summary>

    Public Property OwnerContact3 As String


    ''' <summary>
    ''' 소유주통신사3
    ''' </summary>

    Public Property OwnerCarrier3 As String


    ''' <summary>
    ''' 소유주주소
    ''' </summary>

    Public Property OwnerAddress As String

    ''' <summary>
    ''' 소유주메모
    ''' </summary>

    Public Property OwnerMemo As String


    ''' <summary>
    ''' 담당자
    ''' </summary>

    Public Property ManagerInCharge As String

    ''' <summary>
    ''' 진행상황
    ''' </summary>

    Public Property ProgressStatus As String


    ''' <summary>
    ''' 진행상황메모
    ''' </summary>

    Public Property ProgressMemo As String


    ''' <summary>
    ''' 계약일
    ''' </summary>

    Public Property ContractAt As String

    ''' <summary>
    ''' 만료일
    ''' </summary>

    Public Property EXPAt As String

    ''' <summary>
    ''' 알람날짜
    ''' </summary>

    Public Property Alramexp As String



    ''' <summary>
    ''' (매물) 매물
    ''' </summary>

    Public Property Type_Maemul As String


    ''' <summary>
    ''' 지분
    ''' </summary>

    Public Property Matching As String


    ''' <summary>
    ''' 광고가격
    ''' </summary>

    Public Property AdPrice As String


    ''' <summary>
    ''' 매물상태
    ''' </summary>

    Public Property Maemul_Status As String


    ''' <summary>
    ''' 광고층수
    ''' </summary>

    Public Property Adfloor As String

    ''' <summary>
    ''' 중개사표시
    ''' </summary>

    Public Property AgencyGroup As String

    ''' <summary>
    ''' 중개사메모
    ''' </summary>

    Public Property ADMemo As String
End Class
