<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CDetail_Form
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Label1 = New Label()
        CO_ClientType = New ModernComboBox()
        Label2 = New Label()
        TX_ClientGrade = New ModernTextBox()
        Label3 = New Label()
        TX_ClientName1 = New ModernTextBox()
        Label4 = New Label()
        TX_ClientContact1 = New ModernTextBox()
        Label5 = New Label()
        TX_ClientName2 = New ModernTextBox()
        Label6 = New Label()
        TX_ClientContact2 = New ModernTextBox()
        Label7 = New Label()
        TX_ClientName3 = New ModernTextBox()
        Label8 = New Label()
        TX_ClientContact3 = New ModernTextBox()
        Label9 = New Label()
        TX_ManagerInCharge = New ModernTextBox()
        Label10 = New Label()
        TX_ProgressStatus = New ModernTextBox()
        Label11 = New Label()
        CO_DesiredType = New ModernComboBox()
        Label12 = New Label()
        CO_Trade_Type = New ModernComboBox()
        Label13 = New Label()
        TX_TargetComplex = New ModernTextBox()
        Label14 = New Label()
        TX_TargetPyeong = New ModernTextBox()
        Label15 = New Label()
        TX_Budget = New ModernTextBox()
        Label16 = New Label()
        TX_BudgetLoan = New ModernTextBox()
        Label17 = New Label()
        TX_ConvertedP = New ModernTextBox()
        Label18 = New Label()
        TX_DesiredPrice = New ModernTextBox()
        Label19 = New Label()
        TX_DesiredDate = New ModernTextBox()
        Label20 = New Label()
        TX_ClientAddress = New ModernTextBox()
        Label21 = New Label()
        TX_ClientMemo = New RichTextBox()
        Btn_Save = New ModernTradeButton()
        pnlTitleBar = New ModernPanel()
        LB_Title = New Label()
        Pic_Logo = New PictureBox()
        Btn_END = New ModernHoverButton()
        Btn_Mini = New ModernHoverButton()
        FormEllipse = New FormEllipse()
        pnlTitleBar.SuspendLayout()
        CType(Pic_Logo, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label1.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label1.Location = New Point(15, 71)
        Label1.Name = "Label1"
        Label1.Size = New Size(57, 12)
        Label1.TabIndex = 0
        Label1.Text = "고객분류"
        ' 
        ' CO_ClientType
        ' 
        CO_ClientType.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_ClientType.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_ClientType.CornerRadius = 4
        CO_ClientType.DefaultIndex = -1
        CO_ClientType.DrawMode = DrawMode.OwnerDrawFixed
        CO_ClientType.DropDownStyle = ComboBoxStyle.DropDownList
        CO_ClientType.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        CO_ClientType.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_ClientType.FormattingEnabled = True
        CO_ClientType.HighlightColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        CO_ClientType.ItemHeight = 14
        CO_ClientType.ItemHoverColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        CO_ClientType.Items.AddRange(New Object() {"임차고객", "임대고객"})
        CO_ClientType.Location = New Point(85, 67)
        CO_ClientType.Name = "CO_ClientType"
        CO_ClientType.Size = New Size(175, 20)
        CO_ClientType.TabIndex = 1
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label2.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label2.Location = New Point(285, 71)
        Label2.Name = "Label2"
        Label2.Size = New Size(57, 12)
        Label2.TabIndex = 2
        Label2.Text = "고객등급"
        ' 
        ' TX_ClientGrade
        ' 
        TX_ClientGrade.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_ClientGrade.CornerRadius = 4
        TX_ClientGrade.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_ClientGrade.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_ClientGrade.InnerBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_ClientGrade.Location = New Point(355, 65)
        TX_ClientGrade.Name = "TX_ClientGrade"
        TX_ClientGrade.Size = New Size(175, 24)
        TX_ClientGrade.TabIndex = 3
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label3.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label3.Location = New Point(15, 103)
        Label3.Name = "Label3"
        Label3.Size = New Size(57, 12)
        Label3.TabIndex = 4
        Label3.Text = "성명1"
        ' 
        ' TX_ClientName1
        ' 
        TX_ClientName1.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_ClientName1.CornerRadius = 4
        TX_ClientName1.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_ClientName1.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_ClientName1.InnerBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_ClientName1.Location = New Point(85, 97)
        TX_ClientName1.Name = "TX_ClientName1"
        TX_ClientName1.Size = New Size(175, 24)
        TX_ClientName1.TabIndex = 5
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label4.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label4.Location = New Point(285, 103)
        Label4.Name = "Label4"
        Label4.Size = New Size(57, 12)
        Label4.TabIndex = 6
        Label4.Text = "연락처1"
        ' 
        ' TX_ClientContact1
        ' 
        TX_ClientContact1.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_ClientContact1.CornerRadius = 4
        TX_ClientContact1.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_ClientContact1.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_ClientContact1.InnerBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_ClientContact1.Location = New Point(355, 97)
        TX_ClientContact1.Name = "TX_ClientContact1"
        TX_ClientContact1.Size = New Size(175, 24)
        TX_ClientContact1.TabIndex = 7
        ' 
        ' Label5
        ' 
        Label5.AutoSize = True
        Label5.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label5.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label5.Location = New Point(15, 135)
        Label5.Name = "Label5"
        Label5.Size = New Size(57, 12)
        Label5.TabIndex = 8
        Label5.Text = "성명2"
        ' 
        ' TX_ClientName2
        ' 
        TX_ClientName2.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_ClientName2.CornerRadius = 4
        TX_ClientName2.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_ClientName2.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_ClientName2.InnerBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_ClientName2.Location = New Point(85, 129)
        TX_ClientName2.Name = "TX_ClientName2"
        TX_ClientName2.Size = New Size(175, 24)
        TX_ClientName2.TabIndex = 9
        ' 
        ' Label6
        ' 
        Label6.AutoSize = True
        Label6.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label6.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label6.Location = New Point(285, 135)
        Label6.Name = "Label6"
        Label6.Size = New Size(57, 12)
        Label6.TabIndex = 10
        Label6.Text = "연락처2"
        ' 
        ' TX_ClientContact2
        ' 
        TX_ClientContact2.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_ClientContact2.CornerRadius = 4
        TX_ClientContact2.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_ClientContact2.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_ClientContact2.InnerBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_ClientContact2.Location = New Point(355, 129)
        TX_ClientContact2.Name = "TX_ClientContact2"
        TX_ClientContact2.Size = New Size(175, 24)
        TX_ClientContact2.TabIndex = 11
        ' 
        ' Label7
        ' 
        Label7.AutoSize = True
        Label7.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label7.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label7.Location = New Point(15, 167)
        Label7.Name = "Label7"
        Label7.Size = New Size(57, 12)
        Label7.TabIndex = 12
        Label7.Text = "성명3"
        ' 
        ' TX_ClientName3
        ' 
        TX_ClientName3.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_ClientName3.CornerRadius = 4
        TX_ClientName3.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_ClientName3.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_ClientName3.InnerBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_ClientName3.Location = New Point(85, 161)
        TX_ClientName3.Name = "TX_ClientName3"
        TX_ClientName3.Size = New Size(175, 24)
        TX_ClientName3.TabIndex = 13
        ' 
        ' Label8
        ' 
        Label8.AutoSize = True
        Label8.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label8.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label8.Location = New Point(285, 167)
        Label8.Name = "Label8"
        Label8.Size = New Size(57, 12)
        Label8.TabIndex = 14
        Label8.Text = "연락처3"
        ' 
        ' TX_ClientContact3
        ' 
        TX_ClientContact3.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_ClientContact3.CornerRadius = 4
        TX_ClientContact3.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_ClientContact3.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_ClientContact3.InnerBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_ClientContact3.Location = New Point(355, 161)
        TX_ClientContact3.Name = "TX_ClientContact3"
        TX_ClientContact3.Size = New Size(175, 24)
        TX_ClientContact3.TabIndex = 15
        ' 
        ' Label9
        ' 
        Label9.AutoSize = True
        Label9.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label9.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label9.Location = New Point(15, 199)
        Label9.Name = "Label9"
        Label9.Size = New Size(57, 12)
        Label9.TabIndex = 16
        Label9.Text = "담당자"
        ' 
        ' TX_ManagerInCharge
        ' 
        TX_ManagerInCharge.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_ManagerInCharge.CornerRadius = 4
        TX_ManagerInCharge.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_ManagerInCharge.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_ManagerInCharge.InnerBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_ManagerInCharge.Location = New Point(85, 193)
        TX_ManagerInCharge.Name = "TX_ManagerInCharge"
        TX_ManagerInCharge.Size = New Size(175, 24)
        TX_ManagerInCharge.TabIndex = 17
        ' 
        ' Label10
        ' 
        Label10.AutoSize = True
        Label10.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label10.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label10.Location = New Point(285, 199)
        Label10.Name = "Label10"
        Label10.Size = New Size(57, 12)
        Label10.TabIndex = 18
        Label10.Text = "진행상황"
        ' 
        ' TX_ProgressStatus
        ' 
        TX_ProgressStatus.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_ProgressStatus.CornerRadius = 4
        TX_ProgressStatus.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_ProgressStatus.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_ProgressStatus.InnerBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_ProgressStatus.Location = New Point(355, 193)
        TX_ProgressStatus.Name = "TX_ProgressStatus"
        TX_ProgressStatus.Size = New Size(175, 24)
        TX_ProgressStatus.TabIndex = 19
        ' 
        ' Label11
        ' 
        Label11.AutoSize = True
        Label11.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label11.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label11.Location = New Point(15, 231)
        Label11.Name = "Label11"
        Label11.Size = New Size(57, 12)
        Label11.TabIndex = 20
        Label11.Text = "희망매물"
        ' 
        ' CO_DesiredType
        ' 
        CO_DesiredType.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_DesiredType.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_DesiredType.CornerRadius = 4
        CO_DesiredType.DefaultIndex = -1
        CO_DesiredType.DrawMode = DrawMode.OwnerDrawFixed
        CO_DesiredType.DropDownStyle = ComboBoxStyle.DropDownList
        CO_DesiredType.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        CO_DesiredType.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_DesiredType.FormattingEnabled = True
        CO_DesiredType.HighlightColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        CO_DesiredType.ItemHeight = 14
        CO_DesiredType.ItemHoverColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        CO_DesiredType.Items.AddRange(New Object() {"아파트", "빌딩", "분양권", "기타", "공장", "주택", "토지", "오피스텔", "원룸", "지식산업센터", "재건축", "상가", "창고", "연립"})
        CO_DesiredType.Location = New Point(85, 227)
        CO_DesiredType.Name = "CO_DesiredType"
        CO_DesiredType.Size = New Size(175, 20)
        CO_DesiredType.TabIndex = 21
        ' 
        ' Label12
        ' 
        Label12.AutoSize = True
        Label12.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label12.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label12.Location = New Point(285, 231)
        Label12.Name = "Label12"
        Label12.Size = New Size(57, 12)
        Label12.TabIndex = 22
        Label12.Text = "거래유형"
        ' 
        ' CO_Trade_Type
        ' 
        CO_Trade_Type.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_Trade_Type.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_Trade_Type.CornerRadius = 4
        CO_Trade_Type.DefaultIndex = -1
        CO_Trade_Type.DrawMode = DrawMode.OwnerDrawFixed
        CO_Trade_Type.DropDownStyle = ComboBoxStyle.DropDownList
        CO_Trade_Type.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        CO_Trade_Type.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_Trade_Type.FormattingEnabled = True
        CO_Trade_Type.HighlightColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        CO_Trade_Type.ItemHeight = 14
        CO_Trade_Type.ItemHoverColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        CO_Trade_Type.Items.AddRange(New Object() {"매매", "전세", "월세", "임대"})
        CO_Trade_Type.Location = New Point(355, 227)
        CO_Trade_Type.Name = "CO_Trade_Type"
        CO_Trade_Type.Size = New Size(175, 20)
        CO_Trade_Type.TabIndex = 23
        ' 
        ' Label13
        ' 
        Label13.AutoSize = True
        Label13.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label13.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label13.Location = New Point(15, 263)
        Label13.Name = "Label13"
        Label13.Size = New Size(57, 12)
        Label13.TabIndex = 24
        Label13.Text = "희망단지"
        ' 
        ' TX_TargetComplex
        ' 
        TX_TargetComplex.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_TargetComplex.CornerRadius = 4
        TX_TargetComplex.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_TargetComplex.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_TargetComplex.InnerBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_TargetComplex.Location = New Point(85, 257)
        TX_TargetComplex.Name = "TX_TargetComplex"
        TX_TargetComplex.Size = New Size(175, 24)
        TX_TargetComplex.TabIndex = 25
        ' 
        ' Label14
        ' 
        Label14.AutoSize = True
        Label14.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label14.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label14.Location = New Point(285, 263)
        Label14.Name = "Label14"
        Label14.Size = New Size(57, 12)
        Label14.TabIndex = 26
        Label14.Text = "희망평형"
        ' 
        ' TX_TargetPyeong
        ' 
        TX_TargetPyeong.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_TargetPyeong.CornerRadius = 4
        TX_TargetPyeong.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_TargetPyeong.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_TargetPyeong.InnerBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_TargetPyeong.Location = New Point(355, 257)
        TX_TargetPyeong.Name = "TX_TargetPyeong"
        TX_TargetPyeong.Size = New Size(175, 24)
        TX_TargetPyeong.TabIndex = 27
        ' 
        ' Label15
        ' 
        Label15.AutoSize = True
        Label15.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label15.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label15.Location = New Point(15, 295)
        Label15.Name = "Label15"
        Label15.Size = New Size(57, 12)
        Label15.TabIndex = 28
        Label15.Text = "예산"
        ' 
        ' TX_Budget
        ' 
        TX_Budget.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_Budget.CornerRadius = 4
        TX_Budget.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_Budget.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_Budget.InnerBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_Budget.Location = New Point(85, 289)
        TX_Budget.Name = "TX_Budget"
        TX_Budget.Size = New Size(175, 24)
        TX_Budget.TabIndex = 29
        ' 
        ' Label16
        ' 
        Label16.AutoSize = True
        Label16.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label16.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label16.Location = New Point(285, 295)
        Label16.Name = "Label16"
        Label16.Size = New Size(57, 12)
        Label16.TabIndex = 30
        Label16.Text = "대출"
        ' 
        ' TX_BudgetLoan
        ' 
        TX_BudgetLoan.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_BudgetLoan.CornerRadius = 4
        TX_BudgetLoan.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_BudgetLoan.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_BudgetLoan.InnerBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_BudgetLoan.Location = New Point(355, 289)
        TX_BudgetLoan.Name = "TX_BudgetLoan"
        TX_BudgetLoan.Size = New Size(175, 24)
        TX_BudgetLoan.TabIndex = 31
        ' 
        ' Label17
        ' 
        Label17.AutoSize = True
        Label17.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label17.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label17.Location = New Point(15, 327)
        Label17.Name = "Label17"
        Label17.Size = New Size(57, 12)
        Label17.TabIndex = 32
        Label17.Text = "환산가"
        ' 
        ' TX_ConvertedP
        ' 
        TX_ConvertedP.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_ConvertedP.CornerRadius = 4
        TX_ConvertedP.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_ConvertedP.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_ConvertedP.InnerBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_ConvertedP.Location = New Point(85, 321)
        TX_ConvertedP.Name = "TX_ConvertedP"
        TX_ConvertedP.Size = New Size(175, 24)
        TX_ConvertedP.TabIndex = 33
        ' 
        ' Label18
        ' 
        Label18.AutoSize = True
        Label18.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label18.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label18.Location = New Point(285, 327)
        Label18.Name = "Label18"
        Label18.Size = New Size(57, 12)
        Label18.TabIndex = 34
        Label18.Text = "희망가"
        ' 
        ' TX_DesiredPrice
        ' 
        TX_DesiredPrice.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_DesiredPrice.CornerRadius = 4
        TX_DesiredPrice.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_DesiredPrice.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_DesiredPrice.InnerBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_DesiredPrice.Location = New Point(355, 321)
        TX_DesiredPrice.Name = "TX_DesiredPrice"
        TX_DesiredPrice.Size = New Size(175, 24)
        TX_DesiredPrice.TabIndex = 35
        ' 
        ' Label19
        ' 
        Label19.AutoSize = True
        Label19.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label19.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label19.Location = New Point(15, 359)
        Label19.Name = "Label19"
        Label19.Size = New Size(57, 12)
        Label19.TabIndex = 36
        Label19.Text = "희망일자"
        ' 
        ' TX_DesiredDate
        ' 
        TX_DesiredDate.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_DesiredDate.CornerRadius = 4
        TX_DesiredDate.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_DesiredDate.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_DesiredDate.InnerBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_DesiredDate.Location = New Point(85, 353)
        TX_DesiredDate.Name = "TX_DesiredDate"
        TX_DesiredDate.Size = New Size(175, 24)
        TX_DesiredDate.TabIndex = 37
        ' 
        ' Label20
        ' 
        Label20.AutoSize = True
        Label20.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label20.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label20.Location = New Point(15, 391)
        Label20.Name = "Label20"
        Label20.Size = New Size(57, 12)
        Label20.TabIndex = 38
        Label20.Text = "고객주소"
        ' 
        ' TX_ClientAddress
        ' 
        TX_ClientAddress.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_ClientAddress.CornerRadius = 4
        TX_ClientAddress.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_ClientAddress.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_ClientAddress.InnerBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_ClientAddress.Location = New Point(85, 385)
        TX_ClientAddress.Name = "TX_ClientAddress"
        TX_ClientAddress.Size = New Size(445, 24)
        TX_ClientAddress.TabIndex = 39
        ' 
        ' Label21
        ' 
        Label21.AutoSize = True
        Label21.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label21.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label21.Location = New Point(15, 423)
        Label21.Name = "Label21"
        Label21.Size = New Size(57, 12)
        Label21.TabIndex = 40
        Label21.Text = "고객메모"
        ' 
        ' TX_ClientMemo
        ' 
        TX_ClientMemo.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_ClientMemo.BorderStyle = BorderStyle.None
        TX_ClientMemo.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_ClientMemo.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_ClientMemo.Location = New Point(85, 417)
        TX_ClientMemo.Name = "TX_ClientMemo"
        TX_ClientMemo.Size = New Size(445, 90)
        TX_ClientMemo.TabIndex = 41
        TX_ClientMemo.Text = ""
        ' 
        ' Btn_Save
        ' 
        Btn_Save.BackColor = Color.Transparent
        Btn_Save.BorderColor = Color.FromArgb(CByte(34), CByte(49), CByte(71))
        Btn_Save.ButtonColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Save.CornerRadius = 6
        Btn_Save.Cursor = Cursors.Hand
        Btn_Save.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold)
        Btn_Save.ForeColor = Color.FromArgb(CByte(255), CByte(192), CByte(128))
        Btn_Save.IsRunning = False
        Btn_Save.Location = New Point(355, 517)
        Btn_Save.Name = "Btn_Save"
        Btn_Save.PulseDotColor = Color.FromArgb(CByte(0), CByte(200), CByte(150))
        Btn_Save.Size = New Size(175, 32)
        Btn_Save.TabIndex = 42
        Btn_Save.Text = "저장"
        ' 
        ' pnlTitleBar
        ' 
        pnlTitleBar.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        pnlTitleBar.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        pnlTitleBar.BorderColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        pnlTitleBar.BorderThickness = 0
        pnlTitleBar.Controls.Add(LB_Title)
        pnlTitleBar.Controls.Add(Pic_Logo)
        pnlTitleBar.Controls.Add(Btn_END)
        pnlTitleBar.Controls.Add(Btn_Mini)
        pnlTitleBar.CornerRadius = 15
        pnlTitleBar.ForeColor = Color.Black
        pnlTitleBar.Location = New Point(5, 8)
        pnlTitleBar.Name = "pnlTitleBar"
        pnlTitleBar.Size = New Size(535, 43)
        pnlTitleBar.TabIndex = 11
        ' 
        ' LB_Title
        ' 
        LB_Title.BackColor = Color.Transparent
        LB_Title.Font = New Font("맑은 고딕", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        LB_Title.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        LB_Title.Location = New Point(70, 8)
        LB_Title.Name = "LB_Title"
        LB_Title.Size = New Size(150, 30)
        LB_Title.TabIndex = 1116
        LB_Title.Text = "고객정보"
        ' 
        ' Pic_Logo
        ' 
        Pic_Logo.BackgroundImage = My.Resources.Resources.EVLAFENLogoW2
        Pic_Logo.BackgroundImageLayout = ImageLayout.Stretch
        Pic_Logo.Location = New Point(8, 3)
        Pic_Logo.Name = "Pic_Logo"
        Pic_Logo.Size = New Size(56, 38)
        Pic_Logo.TabIndex = 7
        Pic_Logo.TabStop = False
        ' 
        ' Btn_END
        ' 
        Btn_END.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Btn_END.BackColor = Color.Transparent
        Btn_END.BorderThickness = 1
        Btn_END.ButtonImage = Nothing
        Btn_END.CornerRadius = 6
        Btn_END.Cursor = Cursors.Hand
        Btn_END.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Btn_END.HoverBackColor = Color.FromArgb(CByte(255), CByte(71), CByte(87))
        Btn_END.HoverBorderColor = Color.FromArgb(CByte(255), CByte(71), CByte(87))
        Btn_END.HoverForeColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        Btn_END.ImageSize = New Size(24, 24)
        Btn_END.ImageSpacing = 8
        Btn_END.LayoutStyle = ModernHoverButton.ButtonLayoutType.ImageLeftTextRight
        Btn_END.Location = New Point(505, 11)
        Btn_END.Name = "Btn_END"
        Btn_END.NormalBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_END.NormalBorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_END.NormalForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_END.Size = New Size(24, 22)
        Btn_END.TabIndex = 2
        Btn_END.Text = "X"
        ' 
        ' Btn_Mini
        ' 
        Btn_Mini.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Btn_Mini.BackColor = Color.Transparent
        Btn_Mini.BorderThickness = 1
        Btn_Mini.ButtonImage = Nothing
        Btn_Mini.CornerRadius = 6
        Btn_Mini.Cursor = Cursors.Hand
        Btn_Mini.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Btn_Mini.HoverBackColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_Mini.HoverBorderColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_Mini.HoverForeColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        Btn_Mini.ImageSize = New Size(24, 24)
        Btn_Mini.ImageSpacing = 8
        Btn_Mini.LayoutStyle = ModernHoverButton.ButtonLayoutType.ImageLeftTextRight
        Btn_Mini.Location = New Point(478, 11)
        Btn_Mini.Name = "Btn_Mini"
        Btn_Mini.NormalBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_Mini.NormalBorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Mini.NormalForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Mini.Size = New Size(24, 22)
        Btn_Mini.TabIndex = 3
        Btn_Mini.Text = "-"
        ' 
        ' FormEllipse
        ' 
        FormEllipse.CornerRadius = 30
        FormEllipse.TargetForm = Me
        ' 
        ' CDetail_Form
        ' 
        AutoScaleDimensions = New SizeF(96F, 96F)
        AutoScaleMode = AutoScaleMode.Dpi
        BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ClientSize = New Size(545, 560)
        Controls.Add(Label1)
        Controls.Add(CO_ClientType)
        Controls.Add(Label2)
        Controls.Add(TX_ClientGrade)
        Controls.Add(Label3)
        Controls.Add(TX_ClientName1)
        Controls.Add(Label4)
        Controls.Add(TX_ClientContact1)
        Controls.Add(Label5)
        Controls.Add(TX_ClientName2)
        Controls.Add(Label6)
        Controls.Add(TX_ClientContact2)
        Controls.Add(Label7)
        Controls.Add(TX_ClientName3)
        Controls.Add(Label8)
        Controls.Add(TX_ClientContact3)
        Controls.Add(Label9)
        Controls.Add(TX_ManagerInCharge)
        Controls.Add(Label10)
        Controls.Add(TX_ProgressStatus)
        Controls.Add(Label11)
        Controls.Add(CO_DesiredType)
        Controls.Add(Label12)
        Controls.Add(CO_Trade_Type)
        Controls.Add(Label13)
        Controls.Add(TX_TargetComplex)
        Controls.Add(Label14)
        Controls.Add(TX_TargetPyeong)
        Controls.Add(Label15)
        Controls.Add(TX_Budget)
        Controls.Add(Label16)
        Controls.Add(TX_BudgetLoan)
        Controls.Add(Label17)
        Controls.Add(TX_ConvertedP)
        Controls.Add(Label18)
        Controls.Add(TX_DesiredPrice)
        Controls.Add(Label19)
        Controls.Add(TX_DesiredDate)
        Controls.Add(Label20)
        Controls.Add(TX_ClientAddress)
        Controls.Add(Label21)
        Controls.Add(TX_ClientMemo)
        Controls.Add(Btn_Save)
        Controls.Add(pnlTitleBar)
        FormBorderStyle = FormBorderStyle.None
        Name = "CDetail_Form"
        StartPosition = FormStartPosition.CenterScreen
        Text = "고객정보"
        pnlTitleBar.ResumeLayout(False)
        CType(Pic_Logo, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents FormEllipse As FormEllipse
    Friend WithEvents Label1 As Label
    Friend WithEvents CO_ClientType As ModernComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TX_ClientGrade As ModernTextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TX_ClientName1 As ModernTextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TX_ClientContact1 As ModernTextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TX_ClientName2 As ModernTextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents TX_ClientContact2 As ModernTextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents TX_ClientName3 As ModernTextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents TX_ClientContact3 As ModernTextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents TX_ManagerInCharge As ModernTextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents TX_ProgressStatus As ModernTextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents CO_DesiredType As ModernComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents CO_Trade_Type As ModernComboBox
    Friend WithEvents Label13 As Label
    Friend WithEvents TX_TargetComplex As ModernTextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents TX_TargetPyeong As ModernTextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents TX_Budget As ModernTextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents TX_BudgetLoan As ModernTextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents TX_ConvertedP As ModernTextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents TX_DesiredPrice As ModernTextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents TX_DesiredDate As ModernTextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents TX_ClientAddress As ModernTextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents TX_ClientMemo As RichTextBox
    Friend WithEvents Btn_Save As ModernTradeButton
    Friend WithEvents pnlTitleBar As ModernPanel
    Friend WithEvents LB_Title As Label
    Friend WithEvents Pic_Logo As PictureBox
    Friend WithEvents Btn_END As ModernHoverButton
    Friend WithEvents Btn_Mini As ModernHoverButton
End Class
