''' <summary>
''' Time_H 시에 Temp_Form 타이머가 검색을 시작하는지 (Active).
''' </summary>
Public Class ExecutInfo
    ''' <summary>
    ''' Hour of the day, 0 to 23, as filled in by OptionInfo's initializer and by Option_Form.
    ''' </summary>
    Public Time_H As Integer
    Public Active As Boolean
End Class

''' <summary>
''' 메인 매물목록 컬럼 표시 여부.
''' </summary>
Public Class HeaderInfo
    ''' <summary>
    ''' Defaults to shown; OptionInfo creates 35 of these, one per row of ListColumns.
    ''' </summary>
    Public Active As Boolean = True
End Class

Public Class OptionInfo
    ''' <summary>
    ''' Index i here governs row i of ListColumns. The 24 hour entries get Time_H 0 to 23 and stay
    ''' inactive until Option_Form sets them.
    ''' </summary>
    Public CheckHeaders As HeaderInfo() = Enumerable.Range(0, 35).Select(Function(i) New HeaderInfo).ToArray()
    Public Execution_Time As ExecutInfo() = Enumerable.Range(0, 24).Select(Function(i) New ExecutInfo With {.Time_H = i}).ToArray()
    Public CompanyName As String = ""
    Public UserName As String = ""
    Public ListFont As String = "맑은 고딕"
    Public ListFontSize As Integer = 9
End Class

''' <summary>
''' 저장단지 1~5 (0은 쓰지 않음).
''' </summary>
Public Class DanjiInfo
    ''' <summary>
    ''' An upper bound of 5 gives six elements, indices 0 to 5; Danji_Form reads and writes indices
    ''' 1 to 5.
    ''' </summary>
    Public 단지명(5) As String
    Public 주소(5) As String
End Class

Module DB_Module

    ''' <summary>
    ''' Module-wide settings object; LoadSettingsFromJson replaces it as a whole.
    ''' </summary>
    Public Set_Option As New OptionInfo
    ''' <summary>
    ''' These two hold the same array objects as Set_Option, so edits made through them change
    ''' Set_Option. Whenever Set_Option is replaced they must be re-pointed, as LoadSettingsFromJson
    ''' does at its end.
    ''' </summary>
    Public CheckHeader As HeaderInfo() = Set_Option.CheckHeaders
    Public Execution_Time As ExecutInfo() = Set_Option.Execution_Time
    Public 저장단지 As New DanjiInfo

    ''' <summary>
    ''' Current tree selection, set when a node is chosen and reused to reload the grid after saves,
    ''' resets and settings changes.
    ''' </summary>
    Public NowPropertyType As String = ""
    Public NowComplex As String = ""
    Public NowPyeong As String = ""

    ReadOnly SettingPath As String = System.IO.Path.Combine(Application.StartupPath, "Setting.json")
    ReadOnly ADPath As String = System.IO.Path.Combine(Application.StartupPath, "NaverAD.sqlite")

    ' 메인 매물목록 컬럼 (CheckHeader 순서): 필드명, 머리글
    Public ReadOnly ListColumns As String(,) = {
        {"Favorite", "관심물건"}, {"Matching", "매칭상황"}, {"PropertyType", "매물종류"}, {"ComplexName", "단지명"},
        {"Dong", "동"}, {"Ho", "호"}, {"Floor", "층수"}, {"Pyeong", "평수"}, {"PyeongType", "평형타입"},
        {"AreaJunyong", "전용면적"}, {"AreaGonggup", "공급면적"}, {"Direction", "방향"},
        {"Price_Maemae", "매매가"}, {"Price_Jeonse", "전세가"}, {"Price_Wulse", "보증금"}, {"Price_Imdae", "월세"},
        {"Converted4Percent", "4%환산"}, {"MaintenanceFee", "관리비"}, {"OwnershipType", "소유형태"}, {"OwnerNick", "집주인별칭"},
        {"OwnerName1", "소유주명"}, {"OwnerContact1", "소유주연락처"}, {"ManagerInCharge", "담당자"}, {"ProgressStatus", "진행상황"},
        {"ContractAt", "계약일"}, {"EXPAt", "만료일"}, {"Alramexp", "알람날짜"}, {"AdPrice", "광고가격"},
        {"Adfloor", "광고층수"}, {"Maemul_Status", "매물상태"}, {"AgencyGroup", "중개사표시"}, {"Type_Maemul", "매물"},
        {"CreateAt", "등록일"}, {"UpdateDate", "변경일"}, {"PropertyMemo", "매물메모"}}

    ' 네이버 광고 목록 컬럼: 속성명, 머리글 (나머지는 숨김)
    ReadOnly ADColumns As String(,) = {
        {"NatchingImage", "상태"}, {"Natchingflag", "매칭"}, {"ComplexName", "단지명"}, {"Building", "동"},
        {"PropertyType", "매물종류"}, {"Display_Type", "거래유형"}, {"Title_Price", "가격"}, {"Floor", "층"},
        {"Direction", "방향"}, {"SupplyArea", "공급면적"}, {"PrivateArea", "전용면적"}, {"First_Agent", "중개사"},
        {"First_Badge", "구분"}, {"First_ConfirmDate", "확인일"}, {"First_Site", "제공"}, {"NatchingID", "매칭매물"},
        {"CheckedTime", "수집일시"}}

    ' NaverAD 테이블 컬럼 (Details는 JSON)
    ReadOnly ADFields As String() = {"ComplexName", "PropertyType", "Trade_Type", "Building", "Floor", "Direction", "SupplyArea",
        "PrivateArea", "PyeongType", "Title_Price", "CheckedTime", "Natchingflag", "NatchingID", "NatchingStatus", "GroupID"}

    ''' <summary>
    ''' Category name to resource name. The category name becomes the ImageList key, so a tree root
    ''' shows an icon only when its PropertyType text equals one of these names.
    ''' </summary>
    ReadOnly 분류이미지 As String(,) = {
        {"아파트", "APT"}, {"빌딩", "Building"}, {"분양권", "Bunyang"}, {"기타", "ECT"}, {"공장", "factory"}, {"주택", "House"},
        {"토지", "Land"}, {"오피스텔", "OFFICE"}, {"원룸", "OneRoom"}, {"지식산업센터", "PLEXCenter"}, {"재건축", "REBuilding"},
        {"상가", "Store"}, {"창고", "WAREHOUSE"}, {"연립", "Yeonrip"}}

#Region "설정"
    Public Sub SaveSettingsToJson()
        Try
            ' The anonymous object's property names, Set_Option and 저장단지, become the JSON keys.
            ' LoadSettingsFromJson reads through an anonymous type with the same names, so
            ' renaming either variable stops existing files from loading. Errors are shown to the
            ' user rather than thrown.
            System.IO.File.WriteAllText(SettingPath, Newtonsoft.Json.JsonConvert.SerializeObject(New With {Set_Option, 저장단지}, Newtonsoft.Json.Formatting.Indented))
        Catch ex As Exception
            MsgBox("설정 저장 중 오류가 발생했습니다: " & ex.Message)
        End Try
    End Sub

    Public Sub LoadSettingsFromJson()
        Try
            ' With no file present, the current values are kept as they are.
            If System.IO.File.Exists(SettingPath) Then
                Dim d = Newtonsoft.Json.JsonConvert.DeserializeAnonymousType(System.IO.File.ReadAllText(SettingPath), New With {Set_Option, 저장단지})
                Set_Option = d.Set_Option
                저장단지 = d.저장단지
            End If
        Catch ex As Exception
            ' Any read or parse failure resets both objects to their defaults.
            Set_Option = New OptionInfo
            저장단지 = New DanjiInfo
        End Try
        ' Re-points the aliases to the arrays now inside Set_Option; otherwise they would still
        ' reference the arrays of the previous settings object.
        CheckHeader = Set_Option.CheckHeaders
        Execution_Time = Set_Option.Execution_Time
    End Sub
#End Region

#Region "매물목록"
    Public Sub LoadTreeData()
        Dim tv As FMPropertyTree = Main_Form.TV_Property
        ' The image list is built once per tree and reused on later reloads.
        If tv.ImageList Is Nothing Then
            tv.ImageList = New ImageList With {.ImageSize = New Size(20, 20), .ColorDepth = ColorDepth.Depth32Bit}
            For i As Integer = 0 To 분류이미지.GetUpperBound(0)
                tv.ImageList.Images.Add(분류이미지(i, 0), CType(My.Resources.ResourceManager.GetObject(분류이미지(i, 1)), Image))
            Next
        End If

        ' 매물분류 > 단지명 > 평수
        Dim rows = dbManager.GetTreeDataWithCount().Rows.Cast(Of DataRow)()
        tv.ClearNodes()
        ' Counts roll up through the levels. For example, rows (APT, A, 24, 3) and (APT, A, 33, 2)
        ' give pyeong nodes of 3 and 2, complex A 5, root APT 5 and 전체 5. Each tag is {type,
        ' complex, pyeong}, with blanks for the levels not fixed by the node.
        tv.AddCategory("전체", rows.Sum(Function(r) CInt(r("Count")))).Tag = {"", "", ""}
        ' GroupBy keeps groups in the order their first row appears in the query result.
        For Each t In rows.GroupBy(Function(r) r("PropertyType").ToString())
            Dim root = tv.AddCategory(t.Key, t.Sum(Function(r) CInt(r("Count"))))
            root.ImageKey = t.Key
            root.Tag = {t.Key, "", ""}
            For Each c In t.GroupBy(Function(r) r("ComplexName").ToString())
                Dim cn = AddNode(root, c.Key, c.Sum(Function(r) CInt(r("Count"))), {t.Key, c.Key, ""})
                For Each r In c
                    AddNode(cn, r("Pyeong").ToString() & "평", CInt(r("Count")), {t.Key, c.Key, r("Pyeong").ToString()})
                Next
            Next
        Next
        tv.RefreshTree()
    End Sub

    Private Function AddNode(parent As FMPropertyTree.FMPropertyNode, text As String, count As Integer, tag As String()) As FMPropertyTree.FMPropertyNode
        ' Parent is set on the node in addition to adding it to the parent's Nodes, so the link
        ' exists in both directions.
        Dim n As New FMPropertyTree.FMPropertyNode(text) With {.Count = count, .Tag = tag, .Parent = parent}
        parent.Nodes.Add(n)
        Return n
    End Function

    Public Sub LoadRealData(type As String, complex As String, pyeong As String)
        Dim grid As DataGridView = Main_Form.ResultDataGrid
        ' Columns are rebuilt on every load, so the grid always holds exactly the ListColumns
        ' columns plus the hidden ID.
        SetColumns(grid, ListColumns)
        ' ID는 숨김 (더블클릭에서 읽음)
        grid.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "ID", .DataPropertyName = "ID", .Visible = False})
        ' CheckHeader(i) lines up with row i of ListColumns. The ID column at index 35 is outside
        ' this loop and stays hidden.
        For i As Integer = 0 To 34
            grid.Columns(i).Visible = CheckHeader(i).Active
        Next
        grid.DataSource = dbManager.GetPropertiesByFilter(type, complex, pyeong)
    End Sub

    ' 컬럼을 배열 순서대로 새로 만든다 (DisplayIndex 재배치는 Mono에서 순서가 어긋남), 목록 글꼴 적용
    Private Sub SetColumns(grid As DataGridView, cols As String(,))
        ' With auto-generation off, only the listed columns appear, whatever properties the data
        ' source exposes.
        grid.AutoGenerateColumns = False
        grid.Columns.Clear()
        For i As Integer = 0 To cols.GetUpperBound(0)
            ' Only the NatchingImage field gets an image column; every other field gets a text
            ' column.
            Dim col As DataGridViewColumn = If(cols(i, 0) = "NatchingImage", New DataGridViewImageColumn, CType(New DataGridViewTextBoxColumn, DataGridViewColumn))
            col.Name = cols(i, 0)
            col.DataPropertyName = cols(i, 0)
            col.HeaderText = cols(i, 1)
            grid.Columns.Add(col)
        Next
        grid.DefaultCellStyle.Font = New Font(Set_Option.ListFont, Set_Option.ListFontSize, FontStyle.Regular)
        grid.ColumnHeadersDefaultCellStyle.Font = New Font(Set_Option.ListFont, Set_Option.ListFontSize, FontStyle.Bold)
    End Sub
#End Region

#Region "네이버 광고"
    Private Function ADConnect() As System.Data.SQLite.SQLiteConnection
        ' Each call opens a new connection and makes sure the table exists first. The caller owns
        ' the returned connection, and every caller here disposes it with Using.
        Dim conn As New System.Data.SQLite.SQLiteConnection("Data Source=" & ADPath & ";Version=3;")
        conn.Open()
        Using cmd = conn.CreateCommand()
            ' Columns other than ID are declared without types, in ADFields order, followed by
            ' Details.
            cmd.CommandText = $"CREATE TABLE IF NOT EXISTS NaverAD (ID INTEGER PRIMARY KEY AUTOINCREMENT, {String.Join(", ", ADFields)}, Details)"
            cmd.ExecuteNonQuery()
        End Using
        Return conn
    End Function

    ' 새 검색은 그 단지의 저장된 광고를 대체
    Public Sub PrepareNaverSearch(name As String)
        Using conn = ADConnect(), cmd = conn.CreateCommand()
            ' SQLite's IS compares like = but also treats two NULLs as equal, so a Nothing name
            ' deletes rows whose ComplexName is NULL.
            cmd.CommandText = "DELETE FROM NaverAD WHERE ComplexName IS @name"
            cmd.Parameters.AddWithValue("@name", name)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Sub SaveRealEstateToDB(list As List(Of RealEstateModel))
        ' All rows go in one transaction. If any insert throws, Commit is skipped and the
        ' uncommitted transaction is discarded when it is disposed.
        Using conn = ADConnect(), tr = conn.BeginTransaction()
            For Each m In list
                Using cmd = conn.CreateCommand()
                    ' Produces INSERT INTO NaverAD (ComplexName, …, GroupID, Details) VALUES
                    ' (@ComplexName, …, @GroupID, @Details). ID is left out, so SQLite assigns a
                    ' fresh one.
                    cmd.CommandText = $"INSERT INTO NaverAD ({String.Join(", ", ADFields)}, Details) VALUES (@{String.Join(", @", ADFields)}, @Details)"
                    For Each f In ADFields
                        ' Each value is read by late binding from the model property with the same
                        ' name, so every ADFields entry must be a readable property of
                        ' RealEstateModel.
                        cmd.Parameters.AddWithValue("@" & f, CallByName(m, f, CallType.Get))
                    Next
                    ' The whole Details list is stored as one JSON text column.
                    cmd.Parameters.AddWithValue("@Details", Newtonsoft.Json.JsonConvert.SerializeObject(m.Details))
                    cmd.ExecuteNonQuery()
                End Using
            Next
            tr.Commit()
        End Using
    End Sub

    ' "" 또는 "모든단지"는 전체
    Public Function GetRealEstateListByComplex(name As String) As List(Of RealEstateModel)
        Dim list As New List(Of RealEstateModel)
        Using conn = ADConnect(), cmd = conn.CreateCommand()
            ' When the parameter is "" or "모든단지", the first test is true for every row; otherwise
            ' only exact name matches pass. ORDER BY ID gives insertion order, which the matching
            ' uses to decide which ad is first.
            cmd.CommandText = "SELECT * FROM NaverAD WHERE @name IN ('', '모든단지') OR ComplexName = @name ORDER BY ID"
            ' Nothing becomes "", which selects every complex.
            cmd.Parameters.AddWithValue("@name", If(name, ""))
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    Dim m As New RealEstateModel With {.ID = rd("ID"), .Details = Newtonsoft.Json.JsonConvert.DeserializeObject(Of List(Of RealEstateDetailModel))(rd("Details"))}
                    For Each f In ADFields
                        ' NULL columns are skipped, so the model keeps its default for that
                        ' property; values are assigned by late-bound property name.
                        If Not IsDBNull(rd(f)) Then CallByName(m, f, CallType.Let, rd(f))
                    Next
                    list.Add(m)
                End While
            End Using
        End Using
        Return list
    End Function

    Public Sub LoadRealEstateData(complex As String, searchType As String, searchText As String)
        ' 검색구분 동/거래유형/층/중개사, 그 밖에는 네 항목 중 아무거나
        Dim list = GetRealEstateListByComplex(complex).Where(Function(x)
                                                                  Dim v = {x.Building, x.Trade_Type, x.Floor, x.First_Agent}
                                                                  Dim k = Array.IndexOf({"동", "거래유형", "층", "중개사"}, searchType)
                                                                  Return If(k < 0, v, {v(k)}).Any(Function(s) If(s, "").Contains(searchText))
                                                              End Function).ToList()
        ' Columns are rebuilt before binding, so only ADColumns are shown.
        ApplyGridDesign()
        Temp_Form.ResultDataGrid.DataSource = list
        Temp_Form.TX_Total.Text = list.Count
        ' Trade_Type must equal the text exactly; ads with any other value count only in the
        ' total.
        Temp_Form.TX_Total1.Text = list.Where(Function(x) x.Trade_Type = "매매").Count
        Temp_Form.TX_Total2.Text = list.Where(Function(x) x.Trade_Type = "전세").Count
        Temp_Form.TX_Total3.Text = list.Where(Function(x) x.Trade_Type = "월세").Count
    End Sub

    Public Sub ApplyGridDesign()
        SetColumns(Temp_Form.ResultDataGrid, ADColumns)
        ' The first two columns, per ADColumns order, are the status image and the match flag.
        Temp_Form.ResultDataGrid.Columns(0).Width = 45
        Temp_Form.ResultDataGrid.Columns(1).Width = 45
    End Sub

    ' 매칭 규칙: 광고의 동(Building)과 매물의 동(Dong) 숫자가 같고, 광고 층("5/15"의 앞)과 매물 층 숫자가 같으며
    ' (매물 층수(Floor)가 비었으면 호(Ho)의 마지막 두 자리 앞: 1203호 -> 12층),
    ' 매물이 광고의 거래유형(매매/전세/월세 = Type_Maemae/Type_Jeonse/Type_Wulse "Y")을 내놓았으면 매칭.
    ' 광고가격(대표가 또는 상세가, 만원 환산)이 매물가격과 같으면 초록색, 다르면 빨간색.
    ' 동·층만 같고 거래유형이 없으면 파란색(매칭 아님), 그 밖에는 상태 없음.
    ' 한 번의 매칭에서 매물의 광고 항목은 그 매물에 맞는 첫 광고(ID 순, 광고 보기가 여는 광고)의 것, 뒤의 광고는 덮어쓰지 않음.
    Public Async Function RunAdMatchingForComplexAsync(name As String, dbManager As DatabaseManager) As Task
        ' The work runs on a thread-pool thread and touches only data and databases, not controls.
        Await Task.Run(
            Sub()
                Dim changed As New List(Of PropertyModel)
                For Each g In GetRealEstateListByComplex(name).GroupBy(Function(a) a.ComplexName)
                    ' Appending "" turns a Nothing complex name into "" before the lookup.
                    Dim props = dbManager.GetPropertyListByComplex(g.Key & "")
                    For Each ad In g
                        Dim same = props.Where(Function(p) Digits(p.Dong) <> "" AndAlso Digits(p.Dong) = Digits(ad.Building) AndAlso
                                                    FloorOf(p) <> "" AndAlso FloorOf(p) = Digits(If(ad.Floor, "").Split("/"c)(0))).ToList()
                        Dim hits = same.Where(Function(p) OfferPrice(p, ad.Trade_Type) IsNot Nothing).ToList()
                        ' Candidate ad prices are every detail price plus Title_Price, with blanks
                        ' dropped and each one normalized by Price. For example, "5억 3,000"
                        ' becomes "53000", which equals a 매매 price of 53000.
                        Dim prices = ad.Details.Select(Function(d) d.Price).Concat({ad.Title_Price}).Where(Function(x) x <> "").Select(AddressOf Price)
                        Dim equal As Func(Of PropertyModel, Boolean) = Function(p) prices.Contains(Price(OfferPrice(p, ad.Trade_Type)))
                        For Each p In hits
                            ' A property already claimed by an earlier ad is not overwritten, but
                            ' it still counts in this ad's hits, NatchingID and status.
                            If changed.Contains(p) Then Continue For
                            p.Matching = "O"
                            ' If() falls back to the first detail price only when Title_Price is
                            ' Nothing; an empty Title_Price is kept as it is.
                            p.AdPrice = If(ad.Title_Price, ad.Details.FirstOrDefault()?.Price)
                            p.Adfloor = ad.Floor
                            p.Maemul_Status = If(equal(p), "가격일치", "가격상이")
                            p.AgencyGroup = String.Join(",", ad.Details.Select(Function(d) d.AgentName).Distinct())
                            p.Type_Maemul = ad.Trade_Type
                            changed.Add(p)
                        Next
                        ad.Natchingflag = hits.Count > 0
                        ad.NatchingID = String.Join(",", hits.Select(Function(p) p.ID))
                        ' The status is green when any hit's price matches, even if other hits
                        ' differ.
                        ad.NatchingStatus = If(hits.Any(equal), "초록색", If(hits.Count > 0, "빨간색", If(same.Count > 0, "파란색", "")))
                    Next
                    ' The complex's stored ads are deleted and rewritten with the new flags. The
                    ' rows get new IDs but keep their relative order, because g follows ID order.
                    PrepareNaverSearch(g.Key)
                    SaveRealEstateToDB(g.ToList())
                Next
                ' Properties are written once, after every complex has been processed.
                dbManager.UpdatePropertiesBulk(changed)
            End Sub)
    End Function

    Private Function Digits(s As String) As String
        ' Keeps only digit characters: "101동" gives "101", and Nothing gives "".
        Return New String(If(s, "").Where(Function(c) Char.IsDigit(c)).ToArray())
    End Function

    Private Function FloorOf(p As PropertyModel) As String
        Dim ho = Digits(p.Ho)
        ' Floor digits take priority. Otherwise the floor is Ho minus its last two digits: "1203"
        ' gives "12" and "503" gives "5". A Ho of two digits or fewer gives "", which matches
        ' nothing.
        Return If(Digits(p.Floor) <> "", Digits(p.Floor), If(ho.Length > 2, ho.Substring(0, ho.Length - 2), ""))
    End Function

    ' 매물이 그 거래유형을 내놓았으면 가격, 아니면 Nothing (월세는 보증금/월세)
    Private Function OfferPrice(p As PropertyModel, trade As String) As String
        Select Case trade
            ' Appending "" turns a Nothing price into "", so a flagged trade type with no price
            ' still counts as offered and returns "" rather than Nothing.
            Case "매매" : If p.Type_Maemae = "Y" Then Return p.Price_Maemae & ""
            Case "전세" : If p.Type_Jeonse = "Y" Then Return p.Price_Jeonse & ""
            Case "월세" : If p.Type_Wulse = "Y" Then Return p.Price_Wulse & "/" & p.Price_Imdae
        End Select
        ' Reached for an unflagged trade type or for any trade text other than the three cases.
        Return Nothing
    End Function

    ' "5억 3,000" -> "53000", "1억/100" -> "10000/100" (만원)
    Private Function Price(s As String) As String
        Return String.Join("/", If(s, "").Replace(",", "").Replace(" ", "").Split("/"c).Select(
            Function(x)
                Dim i = x.IndexOf("억")
                ' Val reads the leading number and ignores trailing text: "5억3000" gives
                ' 5×10000+3000 = 53000, "5억" gives 50000, and "" gives 0. Each slash part is
                ' converted separately, so a 월세 price stays in deposit/rent form.
                Return If(i < 0, Val(x), Val(x.Substring(0, i)) * 10000 + Val(x.Substring(i + 1))).ToString()
            End Function))
    End Function
#End Region

    Public Function GetLocalIPAddress() As String
        Return Server_Module.GetLocalIP()
    End Function

    Public Async Function GetPublicIPAddress() As Task(Of String)
        Try
            ' Five-second timeout; any failure, including a timeout, returns the fixed failure
            ' text instead of throwing.
            Using client As New System.Net.Http.HttpClient With {.Timeout = TimeSpan.FromSeconds(5)}
                ' The PublicIPUrl app setting overrides the built-in service, and the reply is
                ' trimmed of whitespace.
                Return (Await client.GetStringAsync(If(System.Configuration.ConfigurationManager.AppSettings("PublicIPUrl"), "https://api.ipify.org"))).Trim()
            End Using
        Catch ex As Exception
            Return "확인 실패"
        End Try
    End Function

End Module
