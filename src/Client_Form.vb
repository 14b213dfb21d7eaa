''' <summary>
''' Manages a client list and a property match search inside a borderless window that moves, resizes
''' and enlarges itself. Client filters feed PerformSearch, which queries ClientDatabaseManager
''' through the shared clientDB field and passes the DataTable to BindClientGridData; that method
''' reshapes the table and then styles ClientGrid through SetupClientGrid. Every add, delete,
''' favorite toggle and sync ends by calling PerformSearch again. The property side works
''' separately: band combos set the range sliders' bounds, the sliders update their labels, and
''' Btn_Search_Click converts slider positions into amounts for DatabaseManager and shows the rows
''' in ResultGrid. A right-click on ClientGrid stores the row's ID in ClientGrid.Tag, which the
''' favorite menu item later reads.
''' </summary>
Public Class Client_Form
    ''' <summary>
    ''' Handles mouse-down on the title bar panel, the logo, the title label and PictureBox1 alike,
    ''' so pressing any of them has the same effect.
    ''' </summary>
    Private Sub pnlTitleBar_MouseDown(sender As Object, e As MouseEventArgs) Handles pnlTitleBar.MouseDown, Pic_Logo.MouseDown, LB_Title.MouseDown, PictureBox1.MouseDown
        If e.Button = MouseButtons.Left Then
            ' Only left-button presses get here; the mouse capture held by the pressed control is
            ' released before the message is sent to the form's own handle.
            ReleaseCapture()
            SendMessageA(Me.Handle, 161, 2, 0)
        End If
    End Sub
    ''' <summary>
    ''' One client database manager serves searching, favorite toggling, deleting and the background
    ''' owner sync.
    ''' </summary>
    Private clientDB As New ClientDatabaseManager()

#Region "창크기조절"
    ''' <summary>
    ''' Tracks whether the window currently fills the working area; Btn_Expend_Click flips it and
    ''' uses it to choose between EnterFullScreen and ExitFullScreen.
    ''' </summary>
    Private FullScreen As Boolean = False  ' 전체화면 여부를 추적하는 변수 추가
    ''' <summary>
    ''' EnterFullScreen saves the bounds here just before enlarging, and ExitFullScreen reads them
    ''' back; the value holds nothing useful until the first enlarge.
    ''' </summary>
    Private OriginalBounds As Rectangle  ' 창의 원래 크기와 위치 저장

    ''' <summary>
    ''' The hit-test message and the result codes that WndProc returns to turn the edges of the
    ''' borderless window into resize handles.
    ''' </summary>
    Private Const WM_NCHITTEST As Integer = 132
    Private Const HTCLIENT As Integer = 1
    Private Const HTLEFT As Integer = 16
    Private Const HTRIGHT As Integer = 17
    Private Const HTTOP As Integer = 18
    Private Const HTTOPLEFT As Integer = 19
    Private Const HTTOPRIGHT As Integer = 20
    Private Const HTBOTTOM As Integer = 21
    Private Const HTBOTTOMLEFT As Integer = 22
    Private Const HTBOTTOMRIGHT As Integer = 23
    ''' <summary>
    ''' Width in pixels of the strip along each client edge that counts as a resize zone; both
    ''' comparisons below include the boundary pixel.
    ''' </summary>
    Private Const ResizeBorderWidth As Integer = 10

    Protected Overrides Sub WndProc(ByRef m As Message)
        Try
            ' The base handler runs first, so m.Result already holds the default hit-test answer.
            ' Only an answer of client area is replaced, so areas the system already classified
            ' otherwise keep their meaning.
            MyBase.WndProc(m)
            If m.Msg = WM_NCHITTEST Then
                If m.Result.ToInt32() = HTCLIENT Then
                    ' MousePosition is in screen coordinates, so it is converted to client
                    ' coordinates before it is compared with ClientSize.
                    Dim mousePos As Point = MousePosition
                    Dim clientPos As Point = Me.PointToClient(mousePos)

                    Dim resizeLeft As Boolean = clientPos.X <= ResizeBorderWidth
                    Dim resizeRight As Boolean = clientPos.X >= (Me.ClientSize.Width - ResizeBorderWidth)
                    Dim resizeTop As Boolean = clientPos.Y <= ResizeBorderWidth
                    Dim resizeBottom As Boolean = clientPos.Y >= (Me.ClientSize.Height - ResizeBorderWidth)

                    ' Corners are tested before single edges, so a point inside two strips gets
                    ' the diagonal handle. With an 800x600 client area, the point (5, 595) has X
                    ' <= 10 and Y >= 590, so it reports bottom-left instead of bottom or left.
                    If resizeTop AndAlso resizeLeft Then
                        m.Result = New IntPtr(HTTOPLEFT)
                    ElseIf resizeTop AndAlso resizeRight Then
                        m.Result = New IntPtr(HTTOPRIGHT)
                    ElseIf resizeBottom AndAlso resizeLeft Then
                        m.Result = New IntPtr(HTBOTTOMLEFT)
                    ElseIf resizeBottom AndAlso resizeRight Then
                        m.Result = New IntPtr(HTBOTTOMRIGHT)
                    ElseIf resizeTop Then
                        m.Result = New IntPtr(HTTOP)
                    ElseIf resizeBottom Then
                        m.Result = New IntPtr(HTBOTTOM)
                    ElseIf resizeLeft Then
                        m.Result = New IntPtr(HTLEFT)
                    ElseIf resizeRight Then
                        m.Result = New IntPtr(HTRIGHT)
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Btn_END_Click(sender As Object, e As EventArgs) Handles Btn_END.Click
        Me.Close()
    End Sub
    Private Sub Btn_Mini_Click(sender As Object, e As EventArgs) Handles Btn_Mini.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    ' 전체화면/복원 버튼 클릭 이벤트 핸들러
    Private Sub Btn_Expend_Click(sender As Object, e As EventArgs) Handles Btn_Expend.Click, pnlTitleBar.DoubleClick
        ' 전체화면 상태 확인 후 전환
        If Not FullScreen Then
            ' The flag is set before the resize, so it reflects the state requested last. A manual
            ' resize afterwards does not reset it, so the next click restores the saved bounds.
            FullScreen = True
            EnterFullScreen()
        Else
            FullScreen = False
            ExitFullScreen()
        End If
    End Sub

    ' 전체화면으로 전환하는 함수
    Private Sub EnterFullScreen()
        ' 현재 창의 크기와 위치를 저장
        OriginalBounds = Me.Bounds

        ' 현재 창이 있는 모니터 사용
        Dim currentScreen As Screen = Screen.FromControl(Me)

        ' Working Area는 작업 표시줄을 제외한 지역
        ' Bounds는 전체 화면 영역
        Me.Bounds = currentScreen.WorkingArea  ' 작업 표시줄을 제외한 전체 화면
    End Sub
    ' 원래 크기로 복원하는 함수
    Private Sub ExitFullScreen()
        ' 원래 크기와 위치로 복원
        Me.Bounds = OriginalBounds
    End Sub
#End Region

    ''' <summary>
    ''' Fills the filter controls and then runs the first client search. Setting SelectedIndex to 0
    ''' on the band combos raises their SelectedIndexChanged when the index changes, which sets the
    ''' range sliders' bounds before the user touches them.
    ''' </summary>
    Private Sub Client_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CO_SearchType.Items.Clear()
        ' PerformSearch passes the text of the chosen entry among these six to SearchClientsDetail
        ' as the search type.
        CO_SearchType.Items.AddRange(New String() {"모든고객", "성명", "전화번호", "담당자", "주소", "진행상황"})
        CO_SearchType.SelectedIndex = 0
        CO_매매범위.SelectedIndex = 0
        CO_보증금범위.SelectedIndex = 0
        CO_월세범위.SelectedIndex = 0
        CK_관심.Checked = False

        CO_Search단지.Items.Clear()
        ' "모든단지" is added ahead of the complex names from the database, so index 0 selects it.
        CO_Search단지.Items.Add("모든단지")
        Dim dbManager As New DatabaseManager
        Dim complexList As List(Of String) = dbManager.GetAllComplexNames()

        For Each complexName As String In complexList
            CO_Search단지.Items.Add(complexName)
        Next
        If CO_Search단지.Items.Count > 0 Then CO_Search단지.SelectedIndex = 0

        ' Loads ClientGrid with the filters just set.
        Call PerformSearch()
    End Sub
    Private Sub ResultGrid_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles ResultGrid.CellDoubleClick
        ' e.RowIndex < 0 은 헤더 더블클릭 시에 실행되므로 방어
        If e.RowIndex < 0 Then Return

        ' These rows come from the property search bound in BindToResultGrid, whose ID column is
        ' hidden but still present.
        Dim selectedRow As DataGridViewRow = ResultGrid.Rows(e.RowIndex)

        ' ResultGrid에 "ID" 컬럼이 존재하는지 확인
        If ResultGrid.Columns.Contains("ID") AndAlso selectedRow.Cells("ID").Value IsNot Nothing Then

            ' ID 값을 Integer로 변환
            ' 중요: ResultGrid의 ID 컬럼이 실제 매물의 Primary Key여야 합니다.
            Dim propertyId As Integer = Convert.ToInt32(selectedRow.Cells("ID").Value)

            ' Detail_Form을 생성하고 ID 전달
            Dim detailForm As New Detail_Form()
            ' Opens a modeless property detail form for the row's ID; each double-click creates a
            ' new form instance.
            detailForm.TargetID = propertyId
            detailForm.Show() ' (모달리스로 실행)
        Else
            ' Shown when the ID column is absent or the cell value is Nothing.
            MessageBox.Show("선택한 매물의 고유 ID를 찾을 수 없습니다.", "알림", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

#Region "새로고침"
    Private Sub Btn_Sync_Click(sender As Object, e As EventArgs) Handles Btn_Sync.Click
        PerformSearch()
    End Sub
    ''' <summary>
    ''' Reads the category, favorite flag, search type and search text from the controls and passes
    ''' them to clientDB.SearchClientsDetail, then rebuilds ClientGrid from the result. The other
    ''' client handlers call it to refresh after any change.
    ''' </summary>
    Public Sub PerformSearch()
        ' 1. 현재 UI에서 모든 검색 조건 수집
        Dim filterCategory As String = CO_SortClient.Text.Trim()
        ' The category is the trimmed text of CO_SortClient, and the search text is trimmed too,
        ' while the search type text is passed as shown.
        Dim filterFavorite As Boolean = CK_관심.Checked
        Dim filterSearchType As String = CO_SearchType.Text
        Dim filterSearchText As String = TX_Search_Grid.Text.Trim()

        ' 2. DatabaseManager에 조건을 전달하여 DB 검색
        Dim searchResultData As DataTable = clientDB.SearchClientsDetail(filterCategory, filterFavorite, filterSearchType, filterSearchText)

        ' 3. 검색 결과를 그리드에 바인딩 (이 함수가 모든 처리 담당)
        BindClientGridData(searchResultData)
    End Sub
    Private Sub Btn_Search_Grid_Click(sender As Object, e As EventArgs) Handles Btn_Search_Grid.Click
        PerformSearch()
    End Sub

    Private Sub TX_Search_Grid_KeyDown(sender As Object, e As KeyEventArgs) Handles TX_Search_Grid.KeyDown
        ' 엔터키 입력 시 검색 실행
        If e.KeyCode = Keys.Enter Then
            PerformSearch()
            ' Suppressing the key press keeps the Enter keystroke from reaching the text box after
            ' the search has run.
            e.SuppressKeyPress = True
        End If
    End Sub
#End Region

#Region "고객그리드"
    ''' <summary>
    ''' Styles ClientGrid after BindClientGridData has set its DataSource, because the columns it
    ''' looks up by name exist only then. It returns at once when no columns were generated.
    ''' </summary>
    Private Sub SetupClientGrid()
        If ClientGrid.Columns.Count = 0 Then Return

        ' 1. 화면에 필요 없는 컬럼 숨기기
        If ClientGrid.Columns.Contains("ID") Then ClientGrid.Columns("ID").Visible = False

        ' Each column is configured only if it is present, so a missing one is skipped without
        ' error; DisplayIndex values 0 to 7 put 관심 first and 고객메모 last.
        With ClientGrid

            ' 관심
            If .Columns.Contains("관심") Then
                .Columns("관심").Visible = True
                .Columns("관심").DisplayIndex = 0
                .Columns("관심").Width = 60
                .Columns("관심").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End If

            ' 고객분류
            If .Columns.Contains("고객분류") Then
                .Columns("고객분류").Visible = True
                .Columns("고객분류").DisplayIndex = 1
                .Columns("고객분류").Width = 90
                .Columns("고객분류").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End If

            ' 성명
            If .Columns.Contains("성명") Then
                .Columns("성명").Visible = True
                .Columns("성명").DisplayIndex = 2
                .Columns("성명").Width = 110
                .Columns("성명").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End If

            ' 연락처
            If .Columns.Contains("전화번호") Then
                .Columns("전화번호").Visible = True
                .Columns("전화번호").DisplayIndex = 3
                .Columns("전화번호").Width = 130
                .Columns("전화번호").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End If

            ' 담당자
            If .Columns.Contains("담당자") Then
                .Columns("담당자").Visible = True
                .Columns("담당자").DisplayIndex = 4
                .Columns("담당자").Width = 90
                .Columns("담당자").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End If

            ' 등록일
            If .Columns.Contains("등록일") Then
                .Columns("등록일").Visible = True
                .Columns("등록일").DisplayIndex = 5
                .Columns("등록일").Width = 110
                .Columns("등록일").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End If

            ' 주소
            If .Columns.Contains("고객주소") Then
                .Columns("고객주소").Visible = True
                .Columns("고객주소").DisplayIndex = 6
                .Columns("고객주소").Width = 250
                .Columns("고객주소").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End If

            ' 메모
            If .Columns.Contains("고객메모") Then
                .Columns("고객메모").Visible = True
                .Columns("고객메모").DisplayIndex = 7
                ' Auto-sizing is turned off for the memo column so that the fixed width of 300
                ' takes effect.
                .Columns("고객메모").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                .Columns("고객메모").Width = 300
                .Columns("고객메모").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End If

            ' =========================================================
            ' 3. 전역 폰트 설정 적용 (ListFont, ListFontSize)
            ' =========================================================
            Dim listFontName As String = "Pretendard" ' 기본 폴백 폰트
            ' Pretendard at 9 points is used when DB_Module.Set_Option is Nothing or its ListFont
            ' is empty.
            Dim listFontSize As Single = 9.0F      ' 기본 폴백 사이즈

            ' DB_Module에 저장된 전역 설정 사용
            If DB_Module.Set_Option IsNot Nothing AndAlso Not String.IsNullOrEmpty(DB_Module.Set_Option.ListFont) Then
                ' ListFontSize is taken only together with a non-empty ListFont; otherwise both
                ' fallbacks stay.
                listFontName = DB_Module.Set_Option.ListFont
                listFontSize = DB_Module.Set_Option.ListFontSize
            End If

            ' Cells use the regular style and headers the bold style of the same family and size.
            Dim defaultFont As New Font(listFontName, listFontSize, FontStyle.Regular)
            Dim boldFont As New Font(listFontName, listFontSize, FontStyle.Bold)

            ' 나머지 속성 설정
            .DefaultCellStyle.Font = defaultFont
            .ColumnHeadersDefaultCellStyle.Font = boldFont
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' The header height is fixed at 35 pixels; disabling resizing keeps both the user and
            ' auto-sizing from changing it.
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .ColumnHeadersHeight = 35
            ' Rows are read-only and selected as a whole, and no blank new row is appended, so
            ' every row holds a client from the search.
            .ReadOnly = True
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .RowHeadersVisible = False
            .AllowUserToAddRows = False

        End With
    End Sub

    ''' <summary>
    ''' Copies the raw search result into a new table with Korean column names, so the grid's
    ''' columns don't depend on the database column names. A Nothing or empty input still yields the
    ''' empty schema, so the grid keeps its headers and the count label shows 0.
    ''' </summary>
    Private Sub BindClientGridData(rawData As DataTable)
        ' 1. 특수 문자 변환 및 가공을 위한 DataTable 생성
        Dim processedData As New DataTable()
        ' The ID column stays in the table but SetupClientGrid hides it; the double-click,
        ' right-click and delete handlers read it from the hidden cell.
        processedData.Columns.Add("ID", GetType(Integer))
        processedData.Columns.Add("관심", GetType(String))
        processedData.Columns.Add("고객분류", GetType(String))
        processedData.Columns.Add("성명", GetType(String))
        processedData.Columns.Add("전화번호", GetType(String))
        processedData.Columns.Add("담당자", GetType(String))
        processedData.Columns.Add("등록일", GetType(String))
        processedData.Columns.Add("고객주소", GetType(String))
        processedData.Columns.Add("고객메모", GetType(String))

        If rawData IsNot Nothing AndAlso rawData.Rows.Count > 0 Then
            For Each row As DataRow In rawData.Rows
                Dim newRow As DataRow = processedData.NewRow()

                ' 특수문자 변환 및 데이터 매핑
                Dim favStatus As String = If(row("Favorite") IsNot DBNull.Value, row("Favorite").ToString().ToUpper(), "N")

                ' Favorite is compared after ToUpper, so "y" and "Y" both show ★. DBNull becomes
                ' "N", and any other value shows ☆.
                Dim displayFav As String = If(favStatus = "Y", "★", "☆")

                ' A DBNull ID becomes 0, and every other DBNull field becomes an empty string.
                newRow("ID") = If(row("ID") IsNot DBNull.Value, Convert.ToInt32(row("ID")), 0)
                newRow("관심") = displayFav
                newRow("고객분류") = If(row("ClientType") IsNot DBNull.Value, row("ClientType").ToString(), "")
                newRow("성명") = If(row("ClientName1") IsNot DBNull.Value, row("ClientName1").ToString(), "")
                newRow("전화번호") = If(row("ClientContact1") IsNot DBNull.Value, row("ClientContact1").ToString(), "")
                newRow("담당자") = If(row("ManagerInCharge") IsNot DBNull.Value, row("ManagerInCharge").ToString(), "")
                ' The creation date is shown as its ToString text, without reformatting.
                newRow("등록일") = If(row("CreateAt") IsNot DBNull.Value, row("CreateAt").ToString(), "")
                newRow("고객주소") = If(row("ClientAddress") IsNot DBNull.Value, row("ClientAddress").ToString(), "")
                newRow("고객메모") = If(row("ClientMemo") IsNot DBNull.Value, row("ClientMemo").ToString(), "")

                processedData.Rows.Add(newRow)
            Next
        End If

        ' 2. 그리드 일시 중지 및 데이터 연결
        ClientGrid.SuspendLayout()
        ' Binding the table makes the grid generate its columns, which SetupClientGrid then
        ' styles.
        ClientGrid.DataSource = processedData

        ' 3. 그리드 스타일 설정: 헬퍼 함수 사용
        SetupClientGrid()

        ' 4. 그리드 다시 그리기 및 카운트 업데이트
        ClientGrid.ResumeLayout()
        ' The count comes from the processed table, which gets one row per raw row.
        LB_Total.Text = $"전체 : {processedData.Rows.Count}명"

    End Sub

    ' =========================================================
    ' 그리드 마우스 다운 이벤트 (ClientGrid)
    ' =========================================================
    Private Sub ClientGrid_MouseDown(sender As Object, e As MouseEventArgs) Handles ClientGrid.MouseDown
        ' Only a right-click does anything here. On a row, that row becomes the only selection,
        ' and its ID is stored in ClientGrid.Tag for mnuFavoriteToggle_Click before the context
        ' menu opens at the pointer.
        If e.Button = MouseButtons.Right Then
            Dim hit = ClientGrid.HitTest(e.X, e.Y)
            If hit.RowIndex >= 0 Then
                ClientGrid.ClearSelection()
                ClientGrid.Rows(hit.RowIndex).Selected = True
                ClientGrid.Tag = ClientGrid.Rows(hit.RowIndex).Cells("ID").Value

                ' context menu 표시
                ContextMenuStrip1.Show(ClientGrid, e.Location)
            Else
                ' A right-click outside any row only clears the selection. Tag keeps the last ID,
                ' but the toggle then does nothing because no row is selected.
                ClientGrid.ClearSelection()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Flips the favorite flag of the right-clicked client, choosing the new value from the star
    ''' currently displayed instead of reading the database.
    ''' </summary>
    Private Sub mnuFavoriteToggle_Click(sender As Object, e As EventArgs) Handles mnuFavoriteToggle.Click
        If ClientGrid.Tag IsNot Nothing AndAlso ClientGrid.SelectedRows.Count > 0 Then
            ' The ID comes from Tag, set on right-click, while the current star is read from the
            ' first selected row.
            Dim clientId As Integer = Convert.ToInt32(ClientGrid.Tag)

            ' 현재 표시되어 있는 값을 반대로 토글
            Dim currentFavStatus As String = ClientGrid.SelectedRows(0).Cells("관심").Value.ToString()
            Dim newFavStatus As String = ""

            ' 현재 상태가 '★'(좋아요 O)이면 'N'(해제)으로, 아니면 'Y'(설정)으로 변경
            If currentFavStatus = "★" Then
                ' For example, a row showing ★ sends "N", and a row showing ☆ sends "Y".
                newFavStatus = "N"
            Else
                newFavStatus = "Y"
            End If

            ' If the update throws, the error is shown and the grid stays as it was, since
            ' PerformSearch runs only after a successful update.
            Try
                ' DB 업데이트
                clientDB.UpdateFavoriteStatus(clientId, newFavStatus)

                ' UI 그리드 즉시 갱신 (Favorite 상태 변경사항 반영)
                PerformSearch()
            Catch ex As Exception
                MessageBox.Show("관심고객 업데이트 중 오류가 발생했습니다: " & ex.Message, "에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Toggling the favorite filter reruns the search right away.
    ''' </summary>
    Private Sub CK_관심_CheckedChanged(sender As Object, e As EventArgs) Handles CK_관심.CheckedChanged
        PerformSearch()
    End Sub
    ''' <summary>
    ''' Updates the sale-price label from the slider. Each step is 10,000,000 won, so a thumb at 300
    ''' becomes 3,000,000,000, which FormatPrice shows as 30억.
    ''' </summary>
    Private Sub ModernRangeSlider1_ValueChanged(sender As Object, e As EventArgs) Handles ModernRangeSlider1.ValueChanged
        Dim minPriceText As String = FormatPrice(ModernRangeSlider1.ValueMin * 10000000L)
        Dim maxPriceText As String = FormatPrice(ModernRangeSlider1.ValueMax * 10000000L)

        ' At the upper bound the label shows "최대" instead of an amount.
        If ModernRangeSlider1.ValueMax = ModernRangeSlider1.Maximum Then
            ' Maximum is the top of the band chosen in CO_매매범위, so the label reads 최대 at the top
            ' of any band, not only the last one.
            maxPriceText = "최대"
        End If

        LB_범위매매V.Text = $"{minPriceText} ~ {maxPriceText}"
    End Sub

    ''' <summary>
    ''' Deposit label; it uses the same 10,000,000 won step and the same 최대 rule as the sale slider.
    ''' </summary>
    Private Sub ModernRangeSlider2_ValueChanged(sender As Object, e As EventArgs) Handles ModernRangeSlider2.ValueChanged
        Dim minPriceText As String = FormatPrice(ModernRangeSlider2.ValueMin * 10000000L)
        Dim maxPriceText As String = FormatPrice(ModernRangeSlider2.ValueMax * 10000000L)

        ' 최대가 최댓값일 때만 "최대"로 표시
        If ModernRangeSlider2.ValueMax = ModernRangeSlider2.Maximum Then
            maxPriceText = "최대"
        End If

        LB_범위보증금V.Text = $"{minPriceText} ~ {maxPriceText}"
    End Sub

    ''' <summary>
    ''' Monthly rent label. One step is 100,000 won, so 150 steps give 15,000,000, which is shown as
    ''' 1500만.
    ''' </summary>
    Private Sub ModernRangeSlider3_ValueChanged(sender As Object, e As EventArgs) Handles ModernRangeSlider3.ValueChanged
        ' 값 (슬라이더의 한 칸 = 10만원)
        Dim minPriceText As String = FormatPrice(ModernRangeSlider3.ValueMin * 100000L)
        Dim maxPriceText As String = FormatPrice(ModernRangeSlider3.ValueMax * 100000L)

        ' 최대가 최댓값일 때만 "최대"로 표시
        If ModernRangeSlider3.ValueMax = ModernRangeSlider3.Maximum Then
            maxPriceText = "최대"
        End If

        LB_범위월세V.Text = $"{minPriceText} ~ {maxPriceText}"

        ' 최소/최대 모두 전체일 경우 특별 처리
        If ModernRangeSlider3.ValueMin = ModernRangeSlider3.Minimum AndAlso
       ModernRangeSlider3.ValueMax = ModernRangeSlider3.Maximum Then
            ' When both thumbs sit at the band edges, 전체 replaces the range text built just above.
            LB_범위월세V.Text = "전체"
        End If
    End Sub

    ' 가격 포맷팅 함수
    Private Function FormatPrice(price As Long) As String
        ' Splits the amount into 억 (100,000,000) and 만 (10,000) parts and drops any remainder
        ' below 10,000. For example, 1,250,000,000 gives 12 억 and 5000 만, so "12억 5000만", while
        ' 3,000,000,000 gives "30억" because the zero 만 part is skipped and Trim removes the
        ' trailing space.
        If price = 0 Then Return "0"

        ' 1억 단위로 변환
        Dim eok As Long = price \ 100000000  ' 억 단위
        Dim tensOfThousand As Long = (price Mod 100000000) \ 10000      ' 만 단위
        Dim result As String = ""

        ' 억 이상인 경우
        If eok > 0 Then
            result &= $"{eok}억 "
        End If

        ' 만 이상인 경우
        If tensOfThousand > 0 Then
            result &= $"{tensOfThousand}만"
        End If


        ' A nonzero amount under 10,000 produces neither part, so the result is an empty string.
        Return result.Trim()
    End Function

#End Region

#Region "매물검색"
    ''' <summary>
    ''' Builds the property match query from the selected complex, the three deal-type checkboxes
    ''' and the three sliders, then shows the result in ResultGrid.
    ''' </summary>
    Private Sub Btn_Search_Click(sender As Object, e As EventArgs) Handles Btn_Search.Click
        ' 1. 조건 취합
        Dim selectedComplex As String = CO_Search단지.Text.Trim()
        Dim selectedMaemae As Boolean = CK_매매.Checked
        Dim selectedJeonse As Boolean = CK_전세.Checked
        Dim selectedWolse As Boolean = CK_월세.Checked

        ' 슬라이더 값 (ValueMin, ValueMax) 사용
        ' 슬라이더 값을 검색 단위(만원)로 변환
        Dim priceUnit As Long = 1000
        Dim rentUnit As Long = 10
        ' Slider values are converted to 만원. One sale or deposit step is 1,000 만원 (10,000,000 won)
        ' and one rent step is 10 만원 (100,000 won), matching the amounts the labels show; a sale
        ' thumb at 300 sends 300,000, which is 30억.
        Dim minMaemae As Long = ModernRangeSlider1.ValueMin * priceUnit
        Dim maxMaemae As Long = ModernRangeSlider1.ValueMax * priceUnit
        ' There is no upper limit only when the upper thumb sits at the top of the last band
        ' ("~ 전체"). At the top of any other band, that band's top is the limit.
        Dim isMaeMaeUnlimited As Boolean = CO_매매범위.Text.EndsWith("전체") AndAlso ModernRangeSlider1.ValueMax = ModernRangeSlider1.Maximum

        Dim minBojeung As Long = ModernRangeSlider2.ValueMin * priceUnit
        Dim maxBojeung As Long = ModernRangeSlider2.ValueMax * priceUnit
        ' Deposit and rent follow the same rule: no upper limit only when the band text ends with
        ' 전체 and the upper thumb is at that band's maximum.
        Dim isBoJeungUnlimited As Boolean = CO_보증금범위.Text.EndsWith("전체") AndAlso ModernRangeSlider2.ValueMax = ModernRangeSlider2.Maximum

        Dim minWolse As Long = ModernRangeSlider3.ValueMin * rentUnit
        Dim maxWolse As Long = ModernRangeSlider3.ValueMax * rentUnit
        Dim isWolSeUnlimited As Boolean = CO_월세범위.Text.EndsWith("전체") AndAlso ModernRangeSlider3.ValueMax = ModernRangeSlider3.Maximum

        ' 2. DB에 조건 전달 및 조회 요청
        Dim dbManager As New DatabaseManager()
        ' The complex text, which may be 모든단지, is passed unchanged together with each deal type's
        ' flag, bounds and unlimited flag.
        Dim resultTable As DataTable = dbManager.SearchPropertiesForMatch(selectedComplex,
                                                                        selectedMaemae, minMaemae, maxMaemae, isMaeMaeUnlimited,
                                                                        selectedJeonse, minBojeung, maxBojeung, isBoJeungUnlimited,
                                                                        selectedWolse, minWolse, maxWolse, isWolSeUnlimited)

        ' 3. 결과 바인딩
        BindToResultGrid(resultTable)
    End Sub

    ''' <summary>
    ''' Binds the property search result directly, then styles and renames columns by their English
    ''' names. Columns not handled here keep their default headers and widths.
    ''' </summary>
    Private Sub BindToResultGrid(dt As DataTable)
        ResultGrid.SuspendLayout()
        ' 1. 데이터 연결 및 컬럼 설정
        ResultGrid.DataSource = dt

        Dim propertyCount As Integer

        With ResultGrid
            ' 1. **매물 ID (PK) 숨기기:** (Detail_Form 연결을 위해 ID 자체는 필요하므로 데이터만 숨깁니다.)
            If .Columns.Contains("ID") Then .Columns("ID").Visible = False

            ' 2. 매물 종류
            If .Columns.Contains("PropertyType") Then
                .Columns("PropertyType").HeaderText = "매물종류"
                .Columns("PropertyType").DisplayIndex = 0
                .Columns("PropertyType").Width = 80
                .Columns("PropertyType").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End If

            ' 3. 단지명 
            If .Columns.Contains("ComplexName") Then
                .Columns("ComplexName").HeaderText = "단지명"
                .Columns("ComplexName").DisplayIndex = 1
                ' The complex name fills the remaining width, while the other styled columns keep
                ' fixed widths.
                .Columns("ComplexName").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                .Columns("ComplexName").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End If

            ' 4. 동 
            If .Columns.Contains("Dong") Then
                .Columns("Dong").HeaderText = "동"
                .Columns("Dong").DisplayIndex = 2
                .Columns("Dong").Width = 60
                .Columns("Dong").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End If

            ' 5. 호 
            If .Columns.Contains("Ho") Then
                .Columns("Ho").HeaderText = "호"
                .Columns("Ho").DisplayIndex = 3
                .Columns("Ho").Width = 60
                .Columns("Ho").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End If

            '--------------------------------------
            ' 6. 추가한 기본 속성 
            .ReadOnly = True
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .RowHeadersVisible = False
            .AllowUserToAddRows = False

            ' 헤더 중앙 정렬
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .ColumnHeadersHeight = 35
        End With
        ResultGrid.ResumeLayout()
        ' A Nothing table counts as zero results.
        propertyCount = If(dt IsNot Nothing, dt.Rows.Count, 0)

        ' Btn_Result_Cnt.Text 업데이트
        Btn_Result_Cnt.Text = "검색결과 : " & propertyCount & "건"
    End Sub
#End Region

#Region "추가삭제"
    ''' <summary>
    ''' Opens a client detail form for the double-clicked row's hidden ID; header double-clicks give
    ''' a negative row index and are ignored.
    ''' </summary>
    Private Sub ClientGrid_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles ClientGrid.CellDoubleClick
        If e.RowIndex >= 0 Then
            Dim selected_row = ClientGrid.Rows(e.RowIndex)
            Dim selected_ID = Convert.ToInt32(selected_row.Cells("ID").Value)
            Dim nextform As New CDetail_Form
            nextform.TargetID = selected_ID
            nextform.Show()
        End If
    End Sub

    Private Sub Btn_Add_Click(sender As Object, e As EventArgs) Handles Btn_Add.Click
        Dim newClientForm As New CDetail_Form()
        ' A TargetID of 0 is passed instead of an existing client ID when the form is opened from
        ' the add button.
        newClientForm.TargetID = 0
        newClientForm.Show()
    End Sub

    ''' <summary>
    ''' Deletes every selected client after a single confirmation that states how many are selected,
    ''' then refreshes.
    ''' </summary>
    Private Sub Btn_Delete_Click(sender As Object, e As EventArgs) Handles Btn_Delete.Click
        ' 그리드에서 선택된 행이 있는지 확인
        If ClientGrid.SelectedRows.Count = 0 Then
            MessageBox.Show("삭제할 고객을 먼저 선택해주세요.", "알림", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' 사용자 확인
        If MessageBox.Show("선택한 " & ClientGrid.SelectedRows.Count & "명의 고객 정보를 정말 삭제하시겠습니까?", "삭제 확인", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then

            ' Each ID is deleted with its own DeleteClient call. If one throws, the loop stops,
            ' the calls already made are not undone here, and the grid is not refreshed.
            Try
                ' 선택된 모든 행을 순회하며 삭제 로직 실행 (여러 행 삭제 가능)
                For Each row As DataGridViewRow In ClientGrid.SelectedRows
                    ' Cells("ID").Value로부터 ID 추출 및 Integer로 변환
                    Dim clientId As Integer = Convert.ToInt32(row.Cells("ID").Value)

                    ' DB 매니저 호출
                    clientDB.DeleteClient(clientId)
                Next

                MessageBox.Show("선택한 고객 정보가 삭제되었습니다.", "완료", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' 그리드 즉시 갱신
                PerformSearch()

            Catch ex As Exception
                ' DeleteClient 실패 시 예외 발생 및 에러 메시지 출력
                MessageBox.Show("고객 삭제 중 오류가 발생했습니다: " & ex.Message, "오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

#End Region

    Private Sub CO_SortClient_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CO_SortClient.SelectedIndexChanged
        PerformSearch()
    End Sub
    ''' <summary>
    ''' Maps the chosen sale band to slider steps of 10,000,000 won, so "90억 ~ 120억" becomes 900 to
    ''' 1200; the last band runs to 5000. Text that matches no case keeps 0 to 300.
    ''' </summary>
    Private Sub CO_매매범위_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CO_매매범위.SelectedIndexChanged
        Dim newMin As Integer = 0
        Dim newMax As Integer = 300

        Select Case CO_매매범위.Text
            Case "0원 ~ 30억"
                newMin = 0 : newMax = 300
            Case "30억 ~ 60억"
                newMin = 300 : newMax = 600
            Case "60억 ~ 90억"
                newMin = 600 : newMax = 900
            Case "90억 ~ 120억"
                newMin = 900 : newMax = 1200
            Case "120억 ~ 150억"
                newMin = 1200 : newMax = 1500
            Case "150억 ~ 180억"
                newMin = 1500 : newMax = 1800
            Case "180억 ~ 210억"
                newMin = 1800 : newMax = 2100
            Case "210억 ~ 240억"
                newMin = 2100 : newMax = 2400
            Case "240억 ~ 270억"
                newMin = 2400 : newMax = 2700
            Case "270억 ~ 300억"
                newMin = 2700 : newMax = 3000
            Case "300억 ~ 전체"
                newMin = 3000 : newMax = 5000
        End Select

        ' 슬라이더 UI 업데이트
        ModernRangeSlider1.Minimum = 0
        ' The bounds are widened to 0..10000 first so that the new values don't lie outside the
        ' previous band when they are assigned. Switching from 0..300 to 900..1200 would otherwise
        ' set ValueMin to 900 while Maximum is still 300. The bounds are then narrowed to the
        ' band.
        ModernRangeSlider1.Maximum = 10000
        ModernRangeSlider1.ValueMin = newMin
        ModernRangeSlider1.ValueMax = newMax
        ModernRangeSlider1.Minimum = newMin
        ModernRangeSlider1.Maximum = newMax
    End Sub
    ''' <summary>
    ''' Deposit bands use the same labels and numbers as the sale bands, but text that matches no
    ''' case falls back to 0 to 100.
    ''' </summary>
    Private Sub CO_보증금범위_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CO_보증금범위.SelectedIndexChanged
        Dim newMin As Integer = 0
        Dim newMax As Integer = 100

        Select Case CO_보증금범위.Text
            Case "0원 ~ 30억"
                newMin = 0 : newMax = 300
            Case "30억 ~ 60억"
                newMin = 300 : newMax = 600
            Case "60억 ~ 90억"
                newMin = 600 : newMax = 900
            Case "90억 ~ 120억"
                newMin = 900 : newMax = 1200
            Case "120억 ~ 150억"
                newMin = 1200 : newMax = 1500
            Case "150억 ~ 180억"
                newMin = 1500 : newMax = 1800
            Case "180억 ~ 210억"
                newMin = 1800 : newMax = 2100
            Case "210억 ~ 240억"
                newMin = 2100 : newMax = 2400
            Case "240억 ~ 270억"
                newMin = 2400 : newMax = 2700
            Case "270억 ~ 300억"
                newMin = 2700 : newMax = 3000
            Case "300억 ~ 전체"
                newMin = 3000 : newMax = 5000
        End Select

        ' 슬라이더 UI 업데이트
        ModernRangeSlider2.Minimum = 0
        ModernRangeSlider2.Maximum = 10000
        ModernRangeSlider2.ValueMin = newMin
        ModernRangeSlider2.ValueMax = newMax
        ModernRangeSlider2.Minimum = newMin
        ModernRangeSlider2.Maximum = newMax
    End Sub
    ''' <summary>
    ''' Rent bands count steps of 100,000 won, so 100 steps are 1천만. The last band runs to 500, and
    ''' text that matches no case keeps 0 to 100.
    ''' </summary>
    Private Sub CO_월세범위_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CO_월세범위.SelectedIndexChanged
        Dim newMin As Integer = 0
        Dim newMax As Integer = 100

        Select Case CO_월세범위.Text
            Case "0원 ~ 1천만"
                newMin = 0 : newMax = 100
            Case "1천만 ~ 2천만"
                newMin = 100 : newMax = 200
            Case "2천만 ~ 3천만"
                newMin = 200 : newMax = 300
            Case "3천만 ~ 전체"
                newMin = 300 : newMax = 500
        End Select

        ' Uses the same widen, assign and narrow order as the other two sliders, but with a
        ' 0..1000 range.
        ModernRangeSlider3.Minimum = 0
        ModernRangeSlider3.Maximum = 1000
        ModernRangeSlider3.ValueMin = newMin
        ModernRangeSlider3.ValueMax = newMax
        ModernRangeSlider3.Minimum = newMin
        ModernRangeSlider3.Maximum = newMax
    End Sub

    ''' <summary>
    ''' Creates lessor clients from property owner data and links each owner phone to a client ID.
    ''' The database work runs on a thread-pool task while the awaiting handler keeps the UI
    ''' responsive, and progress comes back through a Progress created on the UI thread.
    ''' </summary>
    Private Async Sub Btn_Sync2_Click(sender As Object, e As EventArgs) Handles Btn_Sync2.Click
        If MessageBox.Show("매물 DB의 소유자 정보를 고객 리스트(임대인)로 동기화 하시겠습니까?",
                       "초고속 동기화", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.No Then
            Return
        End If

        ' An exception thrown inside the task is rethrown at the Await and lands in the Catch
        ' below. Finally re-enables the button and hides the progress bar whether or not the sync
        ' succeeded.
        Try
            ' 1. UI 잠금 및 초기화
            Btn_Sync2.Enabled = False
            Btn_Sync2.Text = "동기화 진행 중..."
            ProgressBar1.Minimum = 0
            ProgressBar1.Maximum = 100
            ProgressBar1.Value = 0
            ProgressBar1.Visible = True

            ' 2. 실시간 UI 업데이트용 진행바 핸들러
            Dim progress As New Progress(Of Integer)(
            Sub(percent)
                ' 이 코드는 UI 스레드에서 실행되므로 즉시 반영
                ProgressBar1.Value = percent
            End Sub)

            ' Written inside the task and read only after the Await, once the task has finished.
            Dim addedClientCount As Integer = 0

            ' 3. 백그라운드 작업 실행
            Await Task.Run(
            Sub()
                Dim propertyDB As New DatabaseManager()

                ' [A] 기존 고객 정보 캐싱
                CType(progress, IProgress(Of Integer)).Report(5)
                ' Existing clients are indexed by their trimmed primary phone; blank phones are
                ' skipped, and for a repeated phone the first row's ID is kept.
                Dim allClients As DataTable = clientDB.SearchClientsDetail("전체", False, "", "")
                Dim existingClientPhones As New Dictionary(Of String, Integer)
                For Each row As DataRow In allClients.Rows
                    Dim phone As String = row("ClientContact1").ToString().Trim()
                    Dim clientId As Integer = Convert.ToInt32(row("ID"))
                    If Not String.IsNullOrWhiteSpace(phone) AndAlso Not existingClientPhones.ContainsKey(phone) Then
                        existingClientPhones.Add(phone, clientId)
                    End If
                Next
                CType(progress, IProgress(Of Integer)).Report(20)

                ' [B] 매물 DB 소유자 정보 로드
                Dim properties As DataTable = propertyDB.GetPropertiesByFilter("", "", "")
                ' Owners are keyed by trimmed phone. Rows missing either the phone or the name are
                ' skipped, and the first name seen for a phone is kept.
                Dim propertyOwners As New Dictionary(Of String, String)
                For Each row As DataRow In properties.Rows
                    Dim ownerPhone As String = row("OwnerContact1").ToString().Trim()
                    Dim ownerName As String = row("OwnerName1").ToString().Trim()
                    If Not String.IsNullOrWhiteSpace(ownerPhone) AndAlso Not String.IsNullOrWhiteSpace(ownerName) Then
                        If Not propertyOwners.ContainsKey(ownerPhone) Then
                            propertyOwners.Add(ownerPhone, ownerName)
                        End If
                    End If
                Next
                CType(progress, IProgress(Of Integer)).Report(40)

                ' [C] 신규 임대인 추출
                Dim newClientsList As New List(Of ClientModel)
                ' Maps each owner phone to a client ID, whether found among existing clients or
                ' created below, and becomes the input of LinkOwnerClientIdsBulk.
                Dim owner_clientId_Map As New Dictionary(Of String, Integer)
                For Each kvp As KeyValuePair(Of String, String) In propertyOwners
                    Dim ownerPhone As String = kvp.Key
                    Dim ownerName As String = kvp.Value
                    ' An owner whose phone already belongs to a client reuses that client's ID;
                    ' names are not compared, so a different name under the same phone still
                    ' matches.
                    If existingClientPhones.ContainsKey(ownerPhone) Then
                        owner_clientId_Map.Add(ownerPhone, existingClientPhones(ownerPhone))
                    Else
                        ' New clients get the type 임대인, today's date as yyyy-MM-dd in both date
                        ' fields, and an empty memo.
                        Dim newClient As New ClientModel With {
                            .ClientName1 = ownerName,
                            .ClientContact1 = ownerPhone,
                            .ClientType = "임대인",
                            .CreateAt = Date.Now.ToString("yyyy-MM-dd"),
                            .UpdateDate = Date.Now.ToString("yyyy-MM-dd"),
                            .ClientMemo = ""
                        }
                        newClientsList.Add(newClient)
                    End If
                Next
                CType(progress, IProgress(Of Integer)).Report(60)

                ' [D] 고객 일괄 등록
                If newClientsList.Count > 0 Then
                    ' The bulk insert returns a phone-to-ID map. Each entry is added to the link
                    ' map and counted, and the completion message reports that count.
                    Dim insertedMap = clientDB.InsertNewClientsBulk(newClientsList)
                    For Each kvp As KeyValuePair(Of String, Integer) In insertedMap
                        owner_clientId_Map.Add(kvp.Key, kvp.Value)
                        addedClientCount += 1
                    Next
                End If
                CType(progress, IProgress(Of Integer)).Report(80)

                ' [E] 매물 테이블 연동
                propertyDB.LinkOwnerClientIdsBulk(owner_clientId_Map)
                CType(progress, IProgress(Of Integer)).Report(100)
            End Sub)

            MessageBox.Show($"동기화 완료! 총 {addedClientCount}명의 신규 임대인이 추가되었습니다.", "완료", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Reloads ClientGrid so that the new lessors appear.
            PerformSearch()

        Catch ex As Exception
            MessageBox.Show("동기화 중 오류가 발생했습니다: " & ex.Message, "에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' 4. 상태 복구
            Btn_Sync2.Enabled = True
            Btn_Sync2.Text = "동기화"
            ProgressBar1.Visible = False
        End Try
    End Sub

End Class
