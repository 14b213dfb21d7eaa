Imports System.Data.SQLite
Imports ExcelDataReader
Imports Microsoft.Web.WebView2.Core
Imports Microsoft.Web.WebView2.WinForms
Imports Newtonsoft.Json
Imports System.Net.Http
Imports System.Web.Script.Serialization


Partial Public Class Detail_Form
    Inherits System.Windows.Forms.Form

    Public Property TargetID As Integer
    Public Event DataSaved As EventHandler

    Private Sub pnlTitleBar_MouseDown(sender As Object, e As MouseEventArgs) Handles pnlTitleBar.MouseDown, Pic_Logo.MouseDown, LB_Title.MouseDown
        ' Only a left-button press on the title panel, logo or title label sends the message.
        ' Capture is released first so the control that received the press does not keep the
        ' mouse.
        If e.Button = MouseButtons.Left Then
            ReleaseCapture()
            SendMessageA(Me.Handle, &HA1, 2, 0)
        End If
    End Sub

    Private Sub Detail_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The province list must be bound before loading, because AutoSetAddress matches against
        ' its items. A TargetID of 0 or below is treated as a new record.
        cmbSido.DataSource = dbManager.GetSidoList("")

        If TargetID > 0 Then
            LoadPropertyData(TargetID)
        Else
            ' 신규 등록 시에는 폼을 깨끗하게 비웁니다.
            ClearControls()
        End If
    End Sub

    Public Sub LoadPropertyData(ByVal id As Integer)
        Dim p As PropertyModel = dbManager.GetPropertyById(id)

        ' When no record is found, only the message is shown and every control keeps its current
        ' value.
        If p IsNot Nothing Then
            ' 1. 기본 정보
            CO_PropertyType.Text = p.PropertyType
            TX_ComplexName.Text = p.ComplexName
            TX_Dong.Text = p.Dong
            TX_Ho.Text = p.Ho
            TX_AddressNew.Text = p.AddressNew

            ' 주소 분리 필드(AddressC)가 비어있을 경우에만 분리 함수 실행
            If p.AddressC = "" Then
                ' This branch only runs when AddressC is empty; a Nothing value also compares
                ' equal to "" in VB. When AddressC has a value, the combos and TX_DetailAD are
                ' set from the split fields instead.
                cmbSido.DataSource = dbManager.GetSidoList("")
                ' Pending window messages, including user clicks, are processed here before the
                ' address is matched.
                Application.DoEvents() ' ComboBox 리스트 업데이트 대기
                ' 분리된 주소(AddressC)가 없으므로, 미분류 주소(AddressOld)를 사용합니다.
                If Trim(p.AddressOld) = "" Then
                    cmbSido.SelectedIndex = -1
                Else
                    AutoSetAddress(p.AddressOld)
                End If
            Else
                SetComboBoxText(cmbSido, p.AddressC)
                SetComboBoxText(cmbGugun, p.AddressG)
                SetComboBoxText(cmbDong, p.AddressD)
                TX_DetailAD.Text = p.AddressDetail
            End If

            ' 2. 물건 정보
            TX_AreaGonggup.Text = p.AreaGonggup
            TX_AreaJunyong.Text = p.AreaJunyong
            TX_Pyeong.Text = p.Pyeong
            CO_Direction.Text = p.Direction
            TX_Type.Text = p.PyeongType
            CO_환산P.Text = p.Converted4Percent.ToString()
            TX_SchoolAssignment.Text = p.SchoolAssignment
            TX_CreateAt.Text = p.CreateAt
            TX_UpdateDate.Text = p.UpdateDate
            TX_Options.Text = p.Options
            TX_PropertyMemo.Text = p.PropertyMemo

            ' 3. 거래 조건
            If p.Type_Maemae = "Y" Then CK_Type_Maemae.Checked = True Else CK_Type_Maemae.Checked = False
            If p.Type_Jeonse = "Y" Then CK_Type_Jeonse.Checked = True Else CK_Type_Jeonse.Checked = False
            If p.Type_Wulse = "Y" Then CK_Type_Wulse.Checked = True Else CK_Type_Wulse.Checked = False

            ' 숫자 변환 로직 (콤마 포맷팅)
            Try
                ' N0 adds group separators and rounds to whole units. For example, 35000.4 shows
                ' as "35,000". Text that CDbl rejects, such as an empty string, is shown
                ' unchanged.
                TX_Price_Maemae.Text = CDbl(p.Price_Maemae).ToString("N0")
            Catch
                TX_Price_Maemae.Text = p.Price_Maemae ' 변환 실패 시 원본 텍스트 표시
            End Try

            Try
                TX_Price_Jeonse.Text = CDbl(p.Price_Jeonse).ToString("N0")
            Catch
                TX_Price_Jeonse.Text = p.Price_Jeonse
            End Try

            Try
                TX_Price_Wulse.Text = CDbl(p.Price_Wulse).ToString("N0")
            Catch
                TX_Price_Wulse.Text = p.Price_Wulse
            End Try

            Try
                TX_Price_WulseD.Text = CDbl(p.Price_Imdae).ToString("N0")
            Catch
                TX_Price_WulseD.Text = p.Price_Imdae
            End Try


            ' 4. 소유자 정보
            TX_OwnerName1.Text = p.OwnerName1
            CO_OwnerType1.Text = p.OwnerType1
            TX_OwnerContact1.Text = p.OwnerContact1
            CO_OwnerCarrier1.Text = p.OwnerCarrier1
            TX_OwnerName2.Text = p.OwnerName2
            CO_OwnerType2.Text = p.OwnerType2
            TX_OwnerContact2.Text = p.OwnerContact2
            CO_OwnerCarrier2.Text = p.OwnerCarrier2
            TX_OwnerName3.Text = p.OwnerName3
            CO_OwnerType3.Text = p.OwnerType3
            TX_OwnerContact3.Text = p.OwnerContact3
            CO_OwnerCarrier3.Text = p.OwnerCarrier3
            TX_OwnerAddress.Text = p.OwnerAddress
            TX_OwnerNick.Text = p.OwnerNick
            CO_OwnershipType.Text = p.OwnershipType

            ' 5. 관리 정보
            TX_ProgressMemo.Text = p.ProgressMemo
            TX_ManagerInCharge.Text = p.ManagerInCharge
            CO_ProgressStatus.Text = p.ProgressStatus

            ' 날짜는 변환 가능 여부 확인 후 할당
            Dim contractDate As DateTime
            ' A date string that DateTime.TryParse rejects never reaches this picker.
            If DateTime.TryParse(p.ContractAt, contractDate) AndAlso p.ContractAt <> "0000-00-00" Then
                Picker_ContractAt.Value = contractDate
            Else
                Picker_ContractAt.Value = Nothing
            End If

            Dim expDate As DateTime

            If DateTime.TryParse(p.EXPAt, expDate) AndAlso p.EXPAt <> "0000-00-00" Then
                Picker_EXPAt.Value = expDate
            Else
                Picker_EXPAt.Value = Nothing
            End If

            ' 6. 광고 정보
            TX_Matching.Text = p.Matching
            TX_Type_Maemul.Text = p.Type_Maemul
            TX_AdPrice.Text = p.AdPrice
            TX_Maemul_Status.Text = p.Maemul_Status
            TX_Adfloor.Text = p.Adfloor
            TX_AgencyGroup.Text = p.AgencyGroup
            TX_Alramexp.Text = p.Alramexp
            TX_ADMemo.Text = p.ADMemo

            ' 7. 환산 계산
            Dim percent As Double
            Try
                ' The percent sign is stripped first, so "4%" becomes 4. If either price does not
                ' convert, the result field is cleared instead of showing an error.
                percent = CDbl(Replace(CO_환산P.Text, "%", ""))
                TX_ConvertedPercent.Text = 환산계산(percent).ToString("N0")
            Catch
                TX_ConvertedPercent.Text = ""
            End Try

        Else
            MessageBox.Show("해당 매물 정보를 찾을 수 없습니다.")
        End If
    End Sub

    Private Sub cmbSido_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSido.SelectedIndexChanged
        ' Clearing or rebinding raises this event with no selection. Returning here keeps
        ' SelectedItem from being read while it is Nothing.
        If cmbSido.SelectedIndex = -1 Then Return
        Dim selectedSido As String = cmbSido.SelectedItem.ToString()
        ' Both child lists are cleared so districts or dongs from the previous province cannot
        ' remain.
        cmbGugun.Items.Clear()
        cmbDong.Items.Clear()

        Dim gunguns As List(Of String) = dbManager.GetGugunList(selectedSido)
        For Each gugun In gunguns
            cmbGugun.Items.Add(gugun)
        Next
    End Sub

    Private Sub cmbGugun_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGugun.SelectedIndexChanged
        If cmbGugun.SelectedIndex = -1 Then Return
        ' A province must already be selected, because its SelectedItem is read without a check.
        Dim selectedSido As String = cmbSido.SelectedItem.ToString()
        Dim selectedGugun As String = cmbGugun.SelectedItem.ToString()
        cmbDong.Items.Clear()

        Dim dongs As List(Of String) = dbManager.GetDongList(selectedSido, selectedGugun)
        For Each dong In dongs
            cmbDong.Items.Add(dong)
        Next
    End Sub

    Private Sub Btn_END_Click(sender As Object, e As EventArgs) Handles Btn_END.Click
        Me.Close()
    End Sub
    Private Sub Btn_Mini_Click(sender As Object, e As EventArgs) Handles Btn_Mini.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    '수정 버튼 클릭
    Private Sub Btn_Edit_Click(sender As Object, e As EventArgs) Handles Btn_Edit.Click
        ' 1. 수정할 데이터의 ID를 가져옵니다.

        ' 2. 폼의 모든 컨트롤 값을 PropertyModel 객체로 수집합니다.
        Dim updatedProperty As New PropertyModel
        ' The update targets the record in TargetID. ClearControls sets it to 0.
        updatedProperty.ID = Me.TargetID

        ' --- 컨트롤 값 매핑 ---
        ' 1. 기본 정보
        updatedProperty.PropertyType = CO_PropertyType.Text
        updatedProperty.ComplexName = TX_ComplexName.Text
        updatedProperty.Dong = TX_Dong.Text
        updatedProperty.Ho = TX_Ho.Text

        If cmbSido.Text = vbNullString Then
            cmbSido.Text = ""
        End If

        ' 주소 필드 매핑
        updatedProperty.AddressOld = cmbSido.Text.Trim & " " & cmbGugun.Text.Trim & " " & cmbDong.Text.Trim & " " & TX_DetailAD.Text.Trim()
        updatedProperty.AddressNew = TX_AddressNew.Text.Trim() ' 신주소
        ' Once AddressC is non-empty, LoadPropertyData fills the address combos from these split
        ' fields instead of AddressOld.
        updatedProperty.AddressC = cmbSido.Text.Trim()
        updatedProperty.AddressG = cmbGugun.Text.Trim()
        updatedProperty.AddressD = cmbDong.Text.Trim()
        updatedProperty.AddressDetail = TX_DetailAD.Text.Trim()

        ' 2. 물건 정보
        updatedProperty.AreaGonggup = TX_AreaGonggup.Text
        updatedProperty.AreaJunyong = TX_AreaJunyong.Text
        updatedProperty.Pyeong = TX_Pyeong.Text
        updatedProperty.Direction = CO_Direction.Text
        updatedProperty.PyeongType = TX_Type.Text
        ' The rate is stored as the raw combo text, for example "4%".
        updatedProperty.Converted4Percent = CO_환산P.Text
        updatedProperty.SchoolAssignment = TX_SchoolAssignment.Text
        updatedProperty.CreateAt = TX_CreateAt.Text
        updatedProperty.Options = TX_Options.Text
        updatedProperty.PropertyMemo = TX_PropertyMemo.Text

        ' 3. 거래 조건
        updatedProperty.Type_Maemae = If(CK_Type_Maemae.Checked, "Y", "N")
        updatedProperty.Type_Jeonse = If(CK_Type_Jeonse.Checked, "Y", "N")
        updatedProperty.Type_Wulse = If(CK_Type_Wulse.Checked, "Y", "N")
        ' Prices are saved as the text on screen, including any separators added at load.
        updatedProperty.Price_Maemae = TX_Price_Maemae.Text
        updatedProperty.Price_Jeonse = TX_Price_Jeonse.Text
        updatedProperty.Price_Wulse = TX_Price_Wulse.Text
        updatedProperty.Price_Imdae = TX_Price_WulseD.Text

        ' 4. 소유자 정보
        updatedProperty.OwnerName1 = TX_OwnerName1.Text
        updatedProperty.OwnerType1 = CO_OwnerType1.Text
        updatedProperty.OwnerContact1 = TX_OwnerContact1.Text
        updatedProperty.OwnerCarrier1 = CO_OwnerCarrier1.Text
        updatedProperty.OwnerName2 = TX_OwnerName2.Text
        updatedProperty.OwnerType2 = CO_OwnerType2.Text
        updatedProperty.OwnerContact2 = TX_OwnerContact2.Text
        updatedProperty.OwnerCarrier2 = CO_OwnerCarrier2.Text
        updatedProperty.OwnerName3 = TX_OwnerName3.Text
        updatedProperty.OwnerType3 = CO_OwnerType3.Text
        updatedProperty.OwnerContact3 = TX_OwnerContact3.Text
        updatedProperty.OwnerCarrier3 = CO_OwnerCarrier3.Text
        updatedProperty.OwnerNick = TX_OwnerNick.Text
        updatedProperty.OwnershipType = CO_OwnershipType.Text
        updatedProperty.OwnerAddress = TX_OwnerAddress.Text

        ' 5. 관리 정보
        updatedProperty.ProgressMemo = TX_ProgressMemo.Text
        updatedProperty.ManagerInCharge = TX_ManagerInCharge.Text
        updatedProperty.ProgressStatus = CO_ProgressStatus.Text
        ' Dates are saved as the picker's display text, and LoadPropertyData reads them back with
        ' DateTime.TryParse.
        updatedProperty.ContractAt = Picker_ContractAt.Text
        updatedProperty.EXPAt = Picker_EXPAt.Text

        ' 6. 광고 정보
        updatedProperty.Matching = TX_Matching.Text
        updatedProperty.Type_Maemul = TX_Type_Maemul.Text
        updatedProperty.AdPrice = TX_AdPrice.Text
        updatedProperty.Maemul_Status = TX_Maemul_Status.Text
        updatedProperty.Adfloor = TX_Adfloor.Text
        updatedProperty.AgencyGroup = TX_AgencyGroup.Text
        updatedProperty.Alramexp = TX_Alramexp.Text
        updatedProperty.ADMemo = TX_ADMemo.Text

        ' 7. 수정일은 항상 오늘 날짜로 설정
        updatedProperty.UpdateDate = Now.Date

        ' 3. dbManager를 통해 수정 함수 호출
        Try
            ' DataSaved is raised only after the update returns without throwing. On failure the
            ' user sees a message and no event is raised.
            dbManager.UpdateProperty(updatedProperty)
            MessageBox.Show("데이터가 수정되었습니다.")

            ' [중요] 데이터가 변경되었음을 알리기 위해 이벤트를 발생시킵니다.
            RaiseEvent DataSaved(Me, EventArgs.Empty)

        Catch ex As Exception
            MessageBox.Show("수정 중 오류가 발생했습니다: " & ex.Message, "오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Expects the order "province district dong [detail]", separated by spaces. With fewer than
    ''' three words the combos are left exactly as they were.
    ''' </summary>
    Public Sub AutoSetAddress(fullAddress As String)
        ' 1. 입력된 주소가 유효한지 확인
        If String.IsNullOrWhiteSpace(fullAddress) Then Return

        ' 2. 주소를 공백 기준으로 분리
        Dim parts As String() = fullAddress.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)

        ' 3. 최소 3개 부분(시/도, 군/구, 동/읍/면/리)이 있는지 확인
        If parts.Length < 3 Then Return

        ' 4. 시/도 콤보박스 설정
        SetComboBoxText(cmbSido, parts(0))
        ' Selecting the province here raises cmbSido_SelectedIndexChanged at once, and that
        ' handler already fills cmbGugun. The Clear below is needed so the same district list is
        ' not added a second time.
        Application.DoEvents()

        ' 5. 군/구 콤보박스 설정
        cmbGugun.Items.Clear()

        ' The lookup uses cmbSido.Text, the item actually matched, not parts(0). The stored name
        ' is queried even when the address used a shorter form of it.
        Dim 군구리스트 As List(Of String) = dbManager.GetGugunList(cmbSido.Text)
        cmbGugun.Items.AddRange(군구리스트.ToArray)

        SetComboBoxText(cmbGugun, parts(1))
        Application.DoEvents()

        ' 6. 동/읍/면/리 콤보박스 설정
        cmbDong.Items.Clear()

        Dim 동리스트 As List(Of String) = dbManager.GetDongList(cmbSido.Text, cmbGugun.Text)
        cmbDong.Items.AddRange(동리스트.ToArray)

        SetComboBoxText(cmbDong, parts(2))

        ' 7. 4개 이상의 부분(상세주소)이 있으면 텍스트 박스에 설정
        If parts.Length >= 4 Then
            ' Every word from the fourth on is kept. An address such as "A B C 12 Main" puts "12 Main"
            ' into TX_DetailAD.
            TX_DetailAD.Text = String.Join(" ", parts, 3, parts.Length - 3)
        End If
    End Sub

    ''' <summary>
    ''' 콤보박스의 항목 중 지정된 텍스트와 일치하는 항목을 찾아 선택합니다.
    ''' 모든 글자를 포함하는 항목을 우선으로 검색하고, 없을 경우 부분 문자열 일치를 검색합니다.
    ''' </summary>
    ''' <param name="cb">설정할 콤보박스 객체</param>
    ''' <param name="textToFind">찾고자 하는 문자열</param>
    Private Sub SetComboBoxText(cb As ComboBox, textToFind As String)
        ' 콤보박스에 아이템이 없으면 실행하지 않음
        If cb.Items.Count = 0 Then
            ' With no items, the current selection is kept rather than reset to -1.
            Return
        End If

        ' 1단계: '유연한 포함 검색'
        ' 입력된 텍스트(textToFind)의 모든 문자를 배열로 변환
        Dim searchChars As Char() = textToFind.Trim().ToCharArray()

        ' The first stage matches an item when it contains every character of the search text, in
        ' any order and any number of times. For example, "abc" matches "cab road". The first item
        ' in list order wins, so a short key can pick an earlier item that merely shares its
        ' letters.
        For i As Integer = 0 To cb.Items.Count - 1
            ' 콤보박스의 각 항목을 가져옴
            Dim itemText As String = cb.GetItemText(cb.Items(i)).Trim()

            ' 비교를 위한 플래그
            Dim found As Boolean = True

            ' 입력된 '텍스트'의 모든 '글자'가 현재 '항목'에 포함되는지 확인
            For Each charToFind As Char In searchChars
                If Not itemText.Contains(charToFind) Then
                    ' 단 하나의 글자라도 포함되지 않으면 매칭 실패
                    found = False
                    Exit For
                End If
            Next

            ' 모든 글자가 포함되었다면 (found = True), 해당 항목 선택 후 종료
            If found Then
                ' Setting SelectedIndex raises SelectedIndexChanged, which refills the next combo
                ' down.
                cb.SelectedIndex = i
                cb.Invalidate() ' 선택된 텍스트 강제 업데이트
                Return ' 성공 시 즉시 종료
            End If
        Next

        ' 2단계: 부분 문자열 포함 검색 (백업 로직)
        ' 1단계에서 찾지 못했을 경우, 한 번 더 검색
        For i As Integer = 0 To cb.Items.Count - 1
            Dim itemText As String = cb.GetItemText(cb.Items(i)).Trim()
            If itemText.Contains(textToFind) Then
                cb.SelectedIndex = i
                cb.Invalidate()
                Return ' 성공 시 즉시 종료
            End If
        Next

        ' 3단계: 모든 검색 실패 시, '선택 안함' 상태로 초기화
        cb.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' 입력 컨트롤 초기화
    ''' </summary>
    Public Sub ClearControls()
        ' --- 1. 기본 정보 ---
        CO_PropertyType.Text = ""
        TX_ComplexName.Text = ""
        TX_Dong.Text = ""
        TX_Ho.Text = ""
        TX_AddressNew.Text = ""
        ' These -1 assignments raise the combo handlers, which return at once. That is why the
        ' child lists are cleared explicitly below.
        cmbSido.SelectedIndex = -1
        cmbGugun.SelectedIndex = -1
        cmbDong.SelectedIndex = -1
        ' 작은 콤보박스(군/구, 동) 항목을 명시적으로 비웁니다.
        cmbGugun.Items.Clear()
        cmbDong.Items.Clear()
        TX_DetailAD.Text = ""

        ' --- 2. 물건 정보 ---
        TX_AreaGonggup.Text = ""
        TX_AreaJunyong.Text = ""
        TX_Pyeong.Text = ""
        CO_Direction.Text = ""
        TX_Type.Text = ""
        ' A new record starts at the 4% rate that the conversion fields read.
        CO_환산P.Text = "4%"
        TX_ConvertedPercent.Text = ""
        TX_SchoolAssignment.Text = ""
        TX_CreateAt.Text = ""
        TX_UpdateDate.Text = ""
        TX_Options.Text = ""
        TX_PropertyMemo.Text = ""

        ' --- 3. 거래 조건 ---
        CK_Type_Maemae.Checked = False
        CK_Type_Jeonse.Checked = False
        CK_Type_Wulse.Checked = False
        TX_Price_Maemae.Text = ""
        TX_Price_Jeonse.Text = ""
        TX_Price_Wulse.Text = ""
        TX_Price_WulseD.Text = ""

        ' --- 4. 소유자 정보 ---
        TX_OwnerName1.Text = ""
        CO_OwnerType1.SelectedIndex = -1
        TX_OwnerContact1.Text = ""
        CO_OwnerCarrier1.SelectedIndex = -1
        TX_OwnerName2.Text = ""
        CO_OwnerType2.SelectedIndex = -1
        TX_OwnerContact2.Text = ""
        CO_OwnerCarrier2.SelectedIndex = -1
        TX_OwnerName3.Text = ""
        CO_OwnerType3.SelectedIndex = -1
        TX_OwnerContact3.Text = ""
        CO_OwnerCarrier3.SelectedIndex = -1
        TX_OwnerNick.Text = ""
        CO_OwnershipType.Text = "일반"
        TX_OwnerAddress.Text = ""
        ' --- 5. 관리 정보 ---
        TX_ProgressMemo.Text = ""
        TX_ManagerInCharge.Text = ""
        CO_ProgressStatus.SelectedIndex = -1
        ' Both pickers default to today rather than to an empty value.
        Picker_ContractAt.Value = Now.Date
        Picker_EXPAt.Value = Now.Date

        ' --- 6. 광고 정보 ---
        TX_Matching.Text = ""
        TX_Type_Maemul.Text = ""
        TX_AdPrice.Text = ""
        TX_Maemul_Status.Text = ""
        TX_Adfloor.Text = ""
        TX_AgencyGroup.Text = ""
        TX_Alramexp.Text = ""
        TX_ADMemo.Text = ""

        ' 기타
        TargetID = 0
    End Sub

    Private Sub Btn_ini_Click(sender As Object, e As EventArgs) Handles Btn_ini.Click
        ClearControls()
        TX_ComplexName.Focus()
    End Sub


    Private Sub Btn_Close_Click(sender As Object, e As EventArgs) Handles Btn_Close.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' 추가 버튼 클릭
    ''' </summary>
    Private Sub Btn_Add_Click(sender As Object, e As EventArgs) Handles Btn_Add.Click

        ' 2. 폼의 모든 컨트롤 값을 PropertyModel 객체로 수집합니다.
        Dim updatedProperty As New PropertyModel
        updatedProperty.ID = Me.TargetID

        ' --- 컨트롤 값 매핑 ---
        ' 1. 기본 정보
        updatedProperty.PropertyType = CO_PropertyType.Text
        updatedProperty.ComplexName = TX_ComplexName.Text
        updatedProperty.Dong = TX_Dong.Text
        updatedProperty.Ho = TX_Ho.Text

        ' 주소 필드 매핑
        updatedProperty.AddressOld = cmbSido.Text.Trim & " " & cmbGugun.Text.Trim & " " & cmbDong.Text.Trim & " " & TX_DetailAD.Text.Trim()
        updatedProperty.AddressNew = TX_AddressNew.Text.Trim() ' 신주소
        updatedProperty.AddressC = cmbSido.Text.Trim()
        updatedProperty.AddressG = cmbGugun.Text.Trim()
        updatedProperty.AddressD = cmbDong.Text.Trim()
        updatedProperty.AddressDetail = TX_DetailAD.Text.Trim()

        ' 2. 물건 정보
        updatedProperty.AreaGonggup = TX_AreaGonggup.Text
        updatedProperty.AreaJunyong = TX_AreaJunyong.Text
        updatedProperty.Pyeong = TX_Pyeong.Text
        updatedProperty.Direction = CO_Direction.Text
        updatedProperty.PyeongType = TX_Type.Text
        updatedProperty.Converted4Percent = CO_환산P.Text
        updatedProperty.SchoolAssignment = TX_SchoolAssignment.Text
        updatedProperty.CreateAt = TX_CreateAt.Text
        updatedProperty.Options = TX_Options.Text
        updatedProperty.PropertyMemo = TX_PropertyMemo.Text

        ' 3. 거래 조건
        updatedProperty.Type_Maemae = If(CK_Type_Maemae.Checked, "Y", "N")
        updatedProperty.Type_Jeonse = If(CK_Type_Jeonse.Checked, "Y", "N")
        updatedProperty.Type_Wulse = If(CK_Type_Wulse.Checked, "Y", "N")
        updatedProperty.Price_Maemae = TX_Price_Maemae.Text
        updatedProperty.Price_Jeonse = TX_Price_Jeonse.Text
        updatedProperty.Price_Wulse = TX_Price_Wulse.Text
        updatedProperty.Price_Imdae = TX_Price_WulseD.Text

        ' 4. 소유자 정보
        updatedProperty.OwnerName1 = TX_OwnerName1.Text
        updatedProperty.OwnerType1 = CO_OwnerType1.Text
        updatedProperty.OwnerContact1 = TX_OwnerContact1.Text
        updatedProperty.OwnerCarrier1 = CO_OwnerCarrier1.Text
        updatedProperty.OwnerName2 = TX_OwnerName2.Text
        updatedProperty.OwnerType2 = CO_OwnerType2.Text
        updatedProperty.OwnerContact2 = TX_OwnerContact2.Text
        updatedProperty.OwnerCarrier2 = CO_OwnerCarrier2.Text
        updatedProperty.OwnerName3 = TX_OwnerName3.Text
        updatedProperty.OwnerType3 = CO_OwnerType3.Text
        updatedProperty.OwnerContact3 = TX_OwnerContact3.Text
        updatedProperty.OwnerCarrier3 = CO_OwnerCarrier3.Text
        updatedProperty.OwnerNick = TX_OwnerNick.Text
        updatedProperty.OwnershipType = CO_OwnershipType.Text
        updatedProperty.OwnerAddress = TX_OwnerAddress.Text

        ' 5. 관리 정보
        updatedProperty.ProgressMemo = TX_ProgressMemo.Text
        updatedProperty.ManagerInCharge = TX_ManagerInCharge.Text
        updatedProperty.ProgressStatus = CO_ProgressStatus.Text
        updatedProperty.ContractAt = Picker_ContractAt.Text
        updatedProperty.EXPAt = Picker_EXPAt.Text

        ' 6. 광고 정보
        updatedProperty.Matching = TX_Matching.Text
        updatedProperty.Type_Maemul = TX_Type_Maemul.Text
        updatedProperty.AdPrice = TX_AdPrice.Text
        updatedProperty.Maemul_Status = TX_Maemul_Status.Text
        updatedProperty.Adfloor = TX_Adfloor.Text
        updatedProperty.AgencyGroup = TX_AgencyGroup.Text
        updatedProperty.Alramexp = TX_Alramexp.Text
        updatedProperty.ADMemo = TX_ADMemo.Text

        ' 7. 수정일은 항상 오늘 날짜로 설정
        updatedProperty.UpdateDate = Now.Date

        ' 3. dbManager를 통해 추가 함수 호출
        Try
            ' As with the update, DataSaved is raised only when the insert returns normally.
            dbManager.InsertProperty(updatedProperty)
            MessageBox.Show("신규 데이터가 추가되었습니다.")

            ' [중요] 데이터가 변경되었음을 알리기 위해 이벤트를 발생시킵니다.
            RaiseEvent DataSaved(Me, EventArgs.Empty)

        Catch ex As Exception
            MessageBox.Show("수정 중 오류가 발생했습니다: " & ex.Message, "오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub Btn_상담내용_Click(sender As Object, e As EventArgs) Handles Btn_상담내용.Click

        Dim ori_str As String, tmp_str As String

        ' 기존 내용을 먼저 변수에 저장합니다.
        ori_str = TX_ProgressMemo.Text.Trim()

        ' 새로 추가할 메모 문자열을 생성합니다.
        tmp_str = $"[{Today:yyyy-MM-dd} {Now.ToString("HH:mm:ss")}][{Set_Option.UserName}] : "

        ' The new stamp goes on top, so the memo reads newest first. Trim removes the blank lines
        ' at the edges of the old text.
        TX_ProgressMemo.Text = tmp_str + vbCrLf + ori_str

    End Sub

    '환산금 재계산
    Private Sub CO_환산P_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CO_환산P.SelectedIndexChanged


        Try
            Dim convertedPercent = CDbl(Replace(CO_환산P.Text, "%", ""))
            ' Any parse failure, such as a blank price or a rate that is not a number, is
            ' swallowed. The previous result stays on screen.
            TX_ConvertedPercent.Text = 환산계산(convertedPercent)
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Computes deposit + rent × (1000 / rate), where TX_Price_Wulse holds the deposit and
    ''' TX_Price_WulseD holds the rent. Example: deposit 1000, rent 50, rate 4 gives a multiplier of
    ''' 250, so 50 × 250 = 12500 and the result is 13500.
    ''' </summary>
    Function 환산계산(환산퍼센트 As Double) As Integer
        '--- 계산 식 적용 ---
        ' 환산보증금 = 보증금액 + (월세금액 * (1000 / 환산율))
        Dim 보증금액 As Integer = CInt(TX_Price_Wulse.Text.Trim())
        Dim 월세금액 As Integer = CInt(TX_Price_WulseD.Text.Trim())
        ' A rate of zero or below returns the deposit alone, which avoids dividing by zero.
        If 환산퍼센트 <= 0 Then
            환산계산 = 보증금액
        Else
            Dim multiplier As Double = 1000 / 환산퍼센트
            Dim convertedMoney As Integer = CInt(Math.Round((월세금액 * multiplier), 0))
            환산계산 = (보증금액 + convertedMoney)
        End If

    End Function

    '환산금 계산
    Private Sub Btn_환산계산_Click(sender As Object, e As EventArgs) Handles Btn_환산계산.Click

        Try
            ' 1. 입력 값 유효성 검사
            If String.IsNullOrWhiteSpace(CO_환산P.Text) OrElse String.IsNullOrWhiteSpace(TX_ConvertedPercent.Text) Then
                MessageBox.Show("환산율(%)과 총 환산보증금(환산금)이 입력되어야 역계산이 가능합니다.", "알림")
                Return
            End If

            ' 2. 숫자 값 추출
            Dim rate As Double = CDbl(Replace(CO_환산P.Text, "%", ""))

            ' A rate of zero or below ends the click without any message.
            If rate <= 0 Then Return

            ' This inverts 환산계산 with the same multiplier. Example: a total of 13500 at rate 4
            ' gives a multiplier of 250. With rent 50, the deposit is 13500 - 12500 = 1000. With
            ' deposit 1000, the rent is (13500 - 1000) / 250 = 50.
            Dim multiplier As Double = 1000 / rate
            Dim totalConvertedValue As Double = CDbl(TX_ConvertedPercent.Text.Trim())

            ' 3. 입력된 값에 따라 계산 분기 (각 값이 비어있는지 여부)
            Dim depositBlank As Boolean = String.IsNullOrWhiteSpace(TX_Price_Wulse.Text)
            Dim rentBlank As Boolean = String.IsNullOrWhiteSpace(TX_Price_WulseD.Text)

            ' Exactly one of deposit or rent must be blank; that blank field is the one computed.
            ' A deposit larger than the total gives a negative rent, and nothing limits it.
            If depositBlank AndAlso Not rentBlank Then
                ' --- 보증금 계산 (보증금이 비어있을 경우) ---
                ' 공식: 보증금 = 환산금 - (월세 * 곱) ; 곱 = (1000 / 환산율)
                Dim rentValue As Double = CDbl(TX_Price_WulseD.Text.Trim())
                Dim calculatedDeposit As Integer = CInt(Math.Round(totalConvertedValue - (rentValue * multiplier), 0))
                TX_Price_Wulse.Text = calculatedDeposit.ToString()
                MessageBox.Show("보증금이 계산되었습니다.", "계산 완료")

            ElseIf rentBlank AndAlso Not depositBlank Then
                ' --- 월세 계산 (월세가 비어있을 경우) ---
                ' 공식: 월세 = (환산금 - 보증금) / 곱 ; 곱 = (1000 / 환산율)
                Dim depositValue As Double = CDbl(TX_Price_Wulse.Text.Trim())
                Dim calculatedRent As Integer = CInt(Math.Round((totalConvertedValue - depositValue) / multiplier, 0))
                TX_Price_WulseD.Text = calculatedRent.ToString()
                MessageBox.Show("월세가 계산되었습니다.", "계산 완료")

            ElseIf depositBlank AndAlso rentBlank Then
                MessageBox.Show("보증금과 월세 중 하나는 입력되어 있어야 역계산이 가능합니다.", "알림")
            Else
                MessageBox.Show("보증금과 월세가 모두 입력되어 있습니다. 역계산할 항목을 지우고 다시 눌러주세요.", "알림")
            End If

        Catch ex As Exception
            MessageBox.Show("입력된 값이 올바른 숫자인지 확인해주세요.", "계산 오류")
        End Try

    End Sub

    ' 네이버 광고 매물 열기 (단건)
    Private Sub Btn_NaverAd_Open_Click(sender As Object, e As EventArgs) Handles Btn_NaverAd_Open.Click


        Try
            ' 현재 매물 ID
            Dim currentID = TargetID.ToString()
            ' 단지명으로 네이버 매물 로드
            Dim cname As String = TX_ComplexName.Text.Trim()


            ' Without a complex name, no listings are loaded at all.
            If String.IsNullOrWhiteSpace(cname) Then
                MessageBox.Show("단지명 정보가 없어 매칭된 네이버 매물을 찾을 수 없습니다.", "알림",
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If

            ' 단지명으로 네이버 매물 전체 로드 후, NatchingID에 현재 ID가 포함된 첫 번째 매물 찾기
            Dim naverAds As List(Of RealEstateModel) = GetRealEstateListByComplex(cname)
            ' NatchingID is a comma-separated list of IDs compared element by element. "1" does
            ' not match "12", and an entry with a space around it, such as " 12", does not match
            ' either. The first listing that matches wins.
            Dim matched = naverAds.FirstOrDefault(Function(re) Not String.IsNullOrWhiteSpace(re.NatchingID) AndAlso re.NatchingID.Split(","c).Contains(currentID))

            If matched IsNot Nothing Then
                ' 매칭된 광고 매물이 있으면 네이버 상세 폼 오픈
                Dim detailForm As New NDetail_Form()
                detailForm.SetDetailData(matched)
                detailForm.Show()
            Else
                MessageBox.Show("이 매물과 매칭된 네이버 부동산 광고가 없습니다." & vbCrLf &
                            "(또는 아직 매칭 작업을 돌리지 않았습니다.)", "알림",
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show("네이버 매물 상세 창을 여는 중 오류가 발생했습니다: " & ex.Message,
                        "오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub




End Class
