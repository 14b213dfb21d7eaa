Imports Newtonsoft.Json
Imports System.Net
Imports System.Drawing.Drawing2D

Partial Public Class Option_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the controls into the module settings. Header checkbox i sets CheckHeader(i), which
    ''' is the visibility of main list column i, and hour checkbox t sets Execution_Time(t). A
    ''' checkbox that is not found leaves its entry unchanged. The font size changes only when the
    ''' text parses as an integer: "10" becomes 10, while "10pt" keeps the old size.
    ''' </summary>
    Private Sub UpdateVariablesFromUI()
        ' 1. Execution_Header 체크박스 업데이트 (0번 ~ 34번)
        For i As Integer = 0 To 34
            ' 체크박스 이름 (CK_Header_0 ~ 34)
            Dim CK_Name As String = "CK_Header_" & i
            Dim CK_Control As ModernCheckBox = CType(Me.Controls.Find(CK_Name, True).FirstOrDefault, ModernCheckBox)

            If CK_Control IsNot Nothing Then
                ' Module에 있는 변수 업데이트
                CheckHeader(i).Active = CK_Control.Checked
            End If
        Next

        ' 2. Execution_Time 체크박스 업데이트 (0시 ~ 23시)
        For t As Integer = 0 To 23
            Dim CK_Name As String = "CK_동작시간_" & t
            Dim CK_Control As ModernCheckBox = CType(Me.Controls.Find(CK_Name, True).FirstOrDefault, ModernCheckBox)

            If CK_Control IsNot Nothing Then
                ' 객체가 없으면 생성
                If Execution_Time Is Nothing Then ReDim Execution_Time(23)
                If Execution_Time(t) Is Nothing Then
                    Execution_Time(t) = New ExecutInfo
                    Execution_Time(t).Time_H = t
                End If
                Execution_Time(t).Active = CK_Control.Checked
            End If
        Next

        ' 3. Set_Option 객체(설정 클래스) 업데이트
        Set_Option.CheckHeaders = CheckHeader
        ' The arrays are written back into Set_Option because SaveSettingsToJson serializes
        ' Set_Option, not these module fields.
        Set_Option.Execution_Time = Execution_Time

        ' 4. 텍스트박스 및 콤보박스 업데이트 (회사명, 폰트 등)
        Set_Option.CompanyName = TX_CompanyName.Text.Trim
        Set_Option.UserName = TX_UserName.Text.Trim
        Set_Option.ListFont = CO_Font.Text.Trim
        Dim fontSize As Integer
        If Integer.TryParse(CO_F_Size.Text.Trim, fontSize) Then Set_Option.ListFontSize = fontSize
    End Sub

    '환경설정 업데이트
    Private Sub Btn_Edit_Click(sender As Object, e As EventArgs) Handles Btn_Edit.Click
        '설정값 업데이트 및 저장
        UpdateVariablesFromUI()
        ' App settings are saved to the JSON file before the server parameters are changed and
        ' saved separately.
        SaveSettingsToJson()

        '서버 파라미터 저장
        ServerConfigManager.Set_Server.PC_Type = CO_PCType.Text.Trim 'PC 특성(메인, 서브)
        ServerConfigManager.Set_Server.Main_IP = TX_MainIP.Text.Trim '메인 PC IP

        Dim portValue As Integer
        If Integer.TryParse(TX_Port.Text.Trim, portValue) Then
            ServerConfigManager.Set_Server.Port = portValue 'Port
        Else
            ' A port that does not parse as an integer falls back to 5000.
            ServerConfigManager.Set_Server.Port = 5000 'Default
        End If

        ServerConfigManager.SaveServerConfig()

        ' Reloads from the file just written, which also re-points CheckHeader and Execution_Time.
        ' The tree and grid are then rebuilt so the new column visibility and font take effect at
        ' once.
        LoadSettingsFromJson()
        LoadTreeData()
        LoadRealData(NowPropertyType, NowComplex, NowPyeong)
        MessageBox.Show("저장 되었습니다.")
    End Sub

    '최소화
    Private Sub Btn_Mini_Click(sender As Object, e As EventArgs) Handles Btn_Mini.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    '프로그램 종료
    Private Sub Btn_END_Click(sender As Object, e As EventArgs) Handles Btn_END.Click
        Me.Close()
    End Sub

    'Ini 폼 열기
    Private Sub Btn_IniForm_Click(sender As Object, e As EventArgs) Handles Btn_IniForm.Click
        Ini_Form.Show()
    End Sub

    '메뉴얼
    Private Sub Btn_Manual_Click(sender As Object, e As EventArgs) Handles Btn_Manual.Click
        ' The ManualUrl app setting overrides the built-in location. UseShellExecute lets the
        ' shell open it with the system's default handler.
        Dim pdfUrl As String = If(System.Configuration.ConfigurationManager.AppSettings("ManualUrl"), "http://203.0.113.10/ZENLENO_Manual.pdf")

        Dim psi As New ProcessStartInfo()
        psi.FileName = pdfUrl
        psi.UseShellExecute = True
        Process.Start(psi)
    End Sub

    '폼로드
    Private Async Sub Option_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' UI 로드 (기존 변수 -> 컨트롤)
        LoadUIFromVariables()

        '서버 셋팅 가져오기
        ServerConfigManager.LoadServerConfig()
        ' Server values are read only after LoadServerConfig has refreshed Set_Server.
        CO_PCType.Text = ServerConfigManager.Set_Server.PC_Type
        TX_MainIP.Text = ServerConfigManager.Set_Server.Main_IP
        TX_Port.Text = ServerConfigManager.Set_Server.Port.ToString

        Label_LocalIP.Text = "내부망 IP: " & GetLocalIPAddress()
        Label_PublicIP.Text = "외부망 IP: 확인 중..."
        ' The placeholder text shows while the lookup is awaited. A failed lookup shows the
        ' helper's failure text instead of an error.
        Label_PublicIP.Text = "외부망(공인) IP: " & Await GetPublicIPAddress()
    End Sub

    '엑셀양식 다운로드
    Private Async Sub Btn_DL_Excel_Click(sender As Object, e As EventArgs) Handles Btn_DL_Excel.Click
        Using saveFileDialog1 As New SaveFileDialog()

            '대화 상자의 제목 설정
            saveFileDialog1.Title = "입력 엑셀 양식 다운로드"

            '기본 파일 이름(확장자 포함) 설정
            saveFileDialog1.FileName = "입력엑셀.xlsx"

            '저장할 수 있는 파일 형식 필터
            saveFileDialog1.Filter = "Excel Files (*.xlsx)|*.xlsx|All Files (*.*)|*.*"

            '초기 디렉토리 설정
            saveFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)

            '대화 상자 표시 및 사용자가 '저장(OK)'을 클릭했는지 확인
            If saveFileDialog1.ShowDialog() = DialogResult.OK Then
                '사용자가 입력한 파일의 전체 경로(이름 포함)를 선택 경로에 할당
                Dim savePath As String = saveFileDialog1.FileName

                ' The ExcelTemplateUrl app setting overrides the built-in template location.
                Dim downloadUrl As String = If(System.Configuration.ConfigurationManager.AppSettings("ExcelTemplateUrl"), "http://203.0.113.10/입력엑셀.xlsx")

                Try
                    ' The button stays disabled during the download so it cannot be started twice.
                    Me.Btn_DL_Excel.Enabled = False
                    Me.Btn_DL_Excel.Text = "다운로드중"

                    Using webClient As New WebClient()
                        Await webClient.DownloadFileTaskAsync(New Uri(downloadUrl), savePath)
                    End Using
                    MessageBox.Show("파일이 성공적으로 다운로드되었습니다.", "다운로드 완료", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Catch ex As Exception
                    MessageBox.Show("다운로드 중 오류가 발생했습니다." & vbCrLf & ex.Message, "오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                    ' Finally restores the button after both success and failure.
                    Me.Btn_DL_Excel.Enabled = True
                    Me.Btn_DL_Excel.Text = "엑셀양식 다운로드"
                End Try
            End If
        End Using
    End Sub

End Class
