<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Detail_Form
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        pnlTitleBar = New ModernPanel()
        LB_Title = New Label()
        Pic_Logo = New PictureBox()
        Btn_END = New ModernHoverButton()
        Btn_Mini = New ModernHoverButton()
        Pnl_Main = New ModernPanel()
        ModernPanel1 = New ModernPanel()
        Label1 = New Label()
        CO_PropertyType = New ModernComboBox()
        ModernPanel21 = New ModernPanel()
        Label25 = New Label()
        TX_ComplexName = New ModernTextBox()
        ModernPanel4 = New ModernPanel()
        Label4 = New Label()
        TX_Dong = New ModernTextBox()
        Label5 = New Label()
        TX_Ho = New ModernTextBox()
        ModernPanel3 = New ModernPanel()
        Label3 = New Label()
        cmbSido = New ModernComboBox()
        cmbGugun = New ModernComboBox()
        cmbDong = New ModernComboBox()
        ModernPanel2 = New ModernPanel()
        Label2 = New Label()
        TX_DetailAD = New ModernTextBox()
        ModernPanel13 = New ModernPanel()
        Label6 = New Label()
        TX_AddressNew = New ModernTextBox()
        ModernPanel5 = New ModernPanel()
        Label7 = New Label()
        TX_AreaGonggup = New ModernTextBox()
        Label9 = New Label()
        TX_AreaJunyong = New ModernTextBox()
        Label11 = New Label()
        TX_Pyeong = New ModernTextBox()
        ModernPanel34 = New ModernPanel()
        Label40 = New Label()
        TX_Type = New ModernTextBox()
        Label41 = New Label()
        CO_Direction = New ModernComboBox()
        ModernPanel10 = New ModernPanel()
        Label17 = New Label()
        TX_SchoolAssignment = New ModernTextBox()
        ModernPanel11 = New ModernPanel()
        Label18 = New Label()
        TX_CreateAt = New ModernTextBox()
        ModernPanel32 = New ModernPanel()
        Label38 = New Label()
        TX_UpdateDate = New ModernTextBox()
        ModernPanel12 = New ModernPanel()
        Label8 = New Label()
        TX_Options = New TextBox()
        Label10 = New Label()
        TX_PropertyMemo = New TextBox()
        ModernPanel6 = New ModernPanel()
        CK_Type_Maemae = New ModernCheckBox()
        Label13 = New Label()
        TX_Price_Maemae = New ModernTextBox()
        ModernPanel7 = New ModernPanel()
        CK_Type_Jeonse = New ModernCheckBox()
        Label14 = New Label()
        TX_Price_Jeonse = New ModernTextBox()
        ModernPanel8 = New ModernPanel()
        CK_Type_Wulse = New ModernCheckBox()
        Label15 = New Label()
        TX_Price_Wulse = New ModernTextBox()
        TX_Price_WulseD = New ModernTextBox()
        ModernPanel9 = New ModernPanel()
        Label12 = New Label()
        CO_환산P = New ModernComboBox()
        TX_ConvertedPercent = New ModernTextBox()
        Btn_환산계산 = New ModernTradeButton()
        ModernPanel14 = New ModernPanel()
        Label19 = New Label()
        TX_OwnerName1 = New ModernTextBox()
        CO_OwnerType1 = New ModernComboBox()
        ModernPanel16 = New ModernPanel()
        Label21 = New Label()
        TX_OwnerContact1 = New ModernTextBox()
        CO_OwnerCarrier1 = New ModernComboBox()
        ModernPanel18 = New ModernPanel()
        Label23 = New Label()
        TX_OwnerName2 = New ModernTextBox()
        CO_OwnerType2 = New ModernComboBox()
        ModernPanel17 = New ModernPanel()
        Label22 = New Label()
        TX_OwnerContact2 = New ModernTextBox()
        CO_OwnerCarrier2 = New ModernComboBox()
        ModernPanel27 = New ModernPanel()
        Label37 = New Label()
        TX_OwnerName3 = New ModernTextBox()
        CO_OwnerType3 = New ModernComboBox()
        ModernPanel20 = New ModernPanel()
        Label36 = New Label()
        TX_OwnerContact3 = New ModernTextBox()
        CO_OwnerCarrier3 = New ModernComboBox()
        ModernPanel15 = New ModernPanel()
        Label20 = New Label()
        TX_OwnerNick = New ModernTextBox()
        ModernPanel35 = New ModernPanel()
        Label42 = New Label()
        CO_OwnershipType = New ModernComboBox()
        ModernPanel19 = New ModernPanel()
        Label24 = New Label()
        TX_OwnerAddress = New ModernTextBox()
        ModernPanel26 = New ModernPanel()
        Label30 = New Label()
        TX_ManagerInCharge = New ModernTextBox()
        ModernPanel36 = New ModernPanel()
        Label44 = New Label()
        CO_ProgressStatus = New ModernComboBox()
        ModernPanel22 = New ModernPanel()
        Label26 = New Label()
        Picker_ContractAt = New ModernDatePicker()
        ModernPanel23 = New ModernPanel()
        Label27 = New Label()
        Picker_EXPAt = New ModernDatePicker()
        ModernPanel33 = New ModernPanel()
        Label39 = New Label()
        TX_Alramexp = New ModernTextBox()
        Btn_상담내용 = New ModernHoverButton()
        TX_ProgressMemo = New RichTextBox()
        Pnl_ADS = New ModernPanel()
        ModernPanel24 = New ModernPanel()
        Label28 = New Label()
        Btn_NaverAd_Open = New ModernTradeButton()
        ModernPanel25 = New ModernPanel()
        Label29 = New Label()
        TX_Matching = New ModernTextBox()
        Pnl_Manager22 = New ModernPanel()
        Label31 = New Label()
        TX_Type_Maemul = New ModernTextBox()
        ModernPanel28 = New ModernPanel()
        Label32 = New Label()
        TX_AdPrice = New ModernTextBox()
        ModernPanel29 = New ModernPanel()
        Label33 = New Label()
        TX_Maemul_Status = New ModernTextBox()
        ModernPanel30 = New ModernPanel()
        Label34 = New Label()
        TX_Adfloor = New ModernTextBox()
        ModernPanel31 = New ModernPanel()
        Label35 = New Label()
        TX_AgencyGroup = New RichTextBox()
        Label43 = New Label()
        TX_ADMemo = New RichTextBox()
        Btn_Add = New ModernTradeButton()
        Btn_Edit = New ModernTradeButton()
        Btn_ini = New ModernTradeButton()
        Btn_Close = New ModernTradeButton()
        FormEllipse = New FormEllipse()
        pnlTitleBar.SuspendLayout()
        Pnl_Main.SuspendLayout()
        ModernPanel1.SuspendLayout()
        ModernPanel21.SuspendLayout()
        ModernPanel4.SuspendLayout()
        ModernPanel3.SuspendLayout()
        ModernPanel2.SuspendLayout()
        ModernPanel13.SuspendLayout()
        ModernPanel5.SuspendLayout()
        ModernPanel34.SuspendLayout()
        ModernPanel10.SuspendLayout()
        ModernPanel11.SuspendLayout()
        ModernPanel32.SuspendLayout()
        ModernPanel12.SuspendLayout()
        ModernPanel6.SuspendLayout()
        ModernPanel7.SuspendLayout()
        ModernPanel8.SuspendLayout()
        ModernPanel9.SuspendLayout()
        ModernPanel14.SuspendLayout()
        ModernPanel16.SuspendLayout()
        ModernPanel18.SuspendLayout()
        ModernPanel17.SuspendLayout()
        ModernPanel27.SuspendLayout()
        ModernPanel20.SuspendLayout()
        ModernPanel15.SuspendLayout()
        ModernPanel35.SuspendLayout()
        ModernPanel19.SuspendLayout()
        ModernPanel26.SuspendLayout()
        ModernPanel36.SuspendLayout()
        ModernPanel22.SuspendLayout()
        ModernPanel23.SuspendLayout()
        ModernPanel33.SuspendLayout()
        Pnl_ADS.SuspendLayout()
        ModernPanel24.SuspendLayout()
        ModernPanel25.SuspendLayout()
        Pnl_Manager22.SuspendLayout()
        ModernPanel28.SuspendLayout()
        ModernPanel29.SuspendLayout()
        ModernPanel30.SuspendLayout()
        ModernPanel31.SuspendLayout()
        CType(Pic_Logo, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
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
        pnlTitleBar.Size = New Size(1180, 43)
        pnlTitleBar.TabIndex = 0
        ' 
        ' LB_Title
        ' 
        LB_Title.BackColor = Color.Transparent
        LB_Title.Font = New Font("맑은 고딕", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        LB_Title.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        LB_Title.Location = New Point(70, 9)
        LB_Title.Name = "LB_Title"
        LB_Title.Size = New Size(250, 26)
        LB_Title.TabIndex = 0
        LB_Title.Text = "매물 상세정보"
        ' 
        ' Pic_Logo
        ' 
        Pic_Logo.BackgroundImage = My.Resources.Resources.EVLAFENLogoW2
        Pic_Logo.BackgroundImageLayout = ImageLayout.Stretch
        Pic_Logo.Location = New Point(8, 3)
        Pic_Logo.Name = "Pic_Logo"
        Pic_Logo.Size = New Size(56, 38)
        Pic_Logo.TabIndex = 1
        Pic_Logo.TabStop = False
        ' 
        ' Btn_END
        ' 
        Btn_END.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Btn_END.BackColor = Color.Transparent
        Btn_END.Cursor = Cursors.Hand
        Btn_END.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Btn_END.HoverBackColor = Color.FromArgb(CByte(255), CByte(71), CByte(87))
        Btn_END.HoverBorderColor = Color.FromArgb(CByte(255), CByte(71), CByte(87))
        Btn_END.HoverForeColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        Btn_END.Location = New Point(1139, 11)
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
        Btn_Mini.Cursor = Cursors.Hand
        Btn_Mini.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Btn_Mini.HoverBackColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_Mini.HoverBorderColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_Mini.HoverForeColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        Btn_Mini.Location = New Point(1112, 11)
        Btn_Mini.Name = "Btn_Mini"
        Btn_Mini.NormalBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_Mini.NormalBorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Mini.NormalForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Mini.Size = New Size(24, 22)
        Btn_Mini.TabIndex = 3
        Btn_Mini.Text = "-"
        ' 
        ' Pnl_Main
        ' 
        Pnl_Main.BackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        Pnl_Main.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Pnl_Main.Controls.Add(ModernPanel1)
        Pnl_Main.Controls.Add(ModernPanel21)
        Pnl_Main.Controls.Add(ModernPanel4)
        Pnl_Main.Controls.Add(ModernPanel3)
        Pnl_Main.Controls.Add(ModernPanel2)
        Pnl_Main.Controls.Add(ModernPanel13)
        Pnl_Main.Controls.Add(ModernPanel5)
        Pnl_Main.Controls.Add(ModernPanel34)
        Pnl_Main.Controls.Add(ModernPanel10)
        Pnl_Main.Controls.Add(ModernPanel11)
        Pnl_Main.Controls.Add(ModernPanel32)
        Pnl_Main.Controls.Add(ModernPanel12)
        Pnl_Main.Controls.Add(ModernPanel6)
        Pnl_Main.Controls.Add(ModernPanel7)
        Pnl_Main.Controls.Add(ModernPanel8)
        Pnl_Main.Controls.Add(ModernPanel9)
        Pnl_Main.Controls.Add(ModernPanel14)
        Pnl_Main.Controls.Add(ModernPanel16)
        Pnl_Main.Controls.Add(ModernPanel18)
        Pnl_Main.Controls.Add(ModernPanel17)
        Pnl_Main.Controls.Add(ModernPanel27)
        Pnl_Main.Controls.Add(ModernPanel20)
        Pnl_Main.Controls.Add(ModernPanel15)
        Pnl_Main.Controls.Add(ModernPanel35)
        Pnl_Main.Controls.Add(ModernPanel19)
        Pnl_Main.Controls.Add(ModernPanel26)
        Pnl_Main.Controls.Add(ModernPanel36)
        Pnl_Main.Controls.Add(ModernPanel22)
        Pnl_Main.Controls.Add(ModernPanel23)
        Pnl_Main.Controls.Add(ModernPanel33)
        Pnl_Main.Controls.Add(Btn_상담내용)
        Pnl_Main.Controls.Add(TX_ProgressMemo)
        Pnl_Main.Controls.Add(Pnl_ADS)
        Pnl_Main.CornerRadius = 15
        Pnl_Main.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Pnl_Main.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Pnl_Main.Location = New Point(5, 56)
        Pnl_Main.Name = "Pnl_Main"
        Pnl_Main.Size = New Size(1180, 612)
        Pnl_Main.TabIndex = 1
        ' 
        ' ModernPanel1
        ' 
        ModernPanel1.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel1.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel1.Controls.Add(Label1)
        ModernPanel1.Controls.Add(CO_PropertyType)
        ModernPanel1.CornerRadius = 8
        ModernPanel1.Location = New Point(10, 10)
        ModernPanel1.Name = "ModernPanel1"
        ModernPanel1.Size = New Size(380, 30)
        ModernPanel1.TabIndex = 0
        ' 
        ' Label1
        ' 
        Label1.Location = New Point(8, 7)
        Label1.Name = "Label1"
        Label1.Size = New Size(66, 16)
        Label1.TabIndex = 0
        Label1.Text = "매물분류"
        Label1.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' CO_PropertyType
        ' 
        CO_PropertyType.BackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        CO_PropertyType.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_PropertyType.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        CO_PropertyType.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_PropertyType.HighlightColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        CO_PropertyType.ItemHeight = 14
        CO_PropertyType.ItemHoverColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_PropertyType.Items.AddRange(New Object() {"아파트", "오피스텔", "분양권", "재건축", "주택", "연립", "원룸", "상가", "빌딩", "지식산업센터", "공장", "창고", "토지", "기타"})
        CO_PropertyType.Location = New Point(78, 5)
        CO_PropertyType.Name = "CO_PropertyType"
        CO_PropertyType.Size = New Size(296, 20)
        CO_PropertyType.TabIndex = 1
        ' 
        ' ModernPanel21
        ' 
        ModernPanel21.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel21.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel21.Controls.Add(Label25)
        ModernPanel21.Controls.Add(TX_ComplexName)
        ModernPanel21.CornerRadius = 8
        ModernPanel21.Location = New Point(10, 44)
        ModernPanel21.Name = "ModernPanel21"
        ModernPanel21.Size = New Size(380, 30)
        ModernPanel21.TabIndex = 1
        ' 
        ' Label25
        ' 
        Label25.Location = New Point(8, 7)
        Label25.Name = "Label25"
        Label25.Size = New Size(66, 16)
        Label25.TabIndex = 0
        Label25.Text = "단지명"
        Label25.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_ComplexName
        ' 
        TX_ComplexName.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_ComplexName.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_ComplexName.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_ComplexName.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_ComplexName.Location = New Point(78, 3)
        TX_ComplexName.Name = "TX_ComplexName"
        TX_ComplexName.Size = New Size(296, 24)
        TX_ComplexName.TabIndex = 1
        ' 
        ' ModernPanel4
        ' 
        ModernPanel4.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel4.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel4.Controls.Add(Label4)
        ModernPanel4.Controls.Add(TX_Dong)
        ModernPanel4.Controls.Add(Label5)
        ModernPanel4.Controls.Add(TX_Ho)
        ModernPanel4.CornerRadius = 8
        ModernPanel4.Location = New Point(10, 78)
        ModernPanel4.Name = "ModernPanel4"
        ModernPanel4.Size = New Size(380, 30)
        ModernPanel4.TabIndex = 2
        ' 
        ' Label4
        ' 
        Label4.Location = New Point(8, 7)
        Label4.Name = "Label4"
        Label4.Size = New Size(66, 16)
        Label4.TabIndex = 0
        Label4.Text = "동"
        Label4.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_Dong
        ' 
        TX_Dong.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_Dong.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_Dong.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_Dong.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_Dong.Location = New Point(78, 3)
        TX_Dong.Name = "TX_Dong"
        TX_Dong.Size = New Size(105, 24)
        TX_Dong.TabIndex = 1
        ' 
        ' Label5
        ' 
        Label5.Location = New Point(193, 7)
        Label5.Name = "Label5"
        Label5.Size = New Size(40, 16)
        Label5.TabIndex = 2
        Label5.Text = "호"
        Label5.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_Ho
        ' 
        TX_Ho.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_Ho.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_Ho.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_Ho.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_Ho.Location = New Point(237, 3)
        TX_Ho.Name = "TX_Ho"
        TX_Ho.Size = New Size(137, 24)
        TX_Ho.TabIndex = 3
        ' 
        ' ModernPanel3
        ' 
        ModernPanel3.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel3.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel3.Controls.Add(Label3)
        ModernPanel3.Controls.Add(cmbSido)
        ModernPanel3.Controls.Add(cmbGugun)
        ModernPanel3.Controls.Add(cmbDong)
        ModernPanel3.CornerRadius = 8
        ModernPanel3.Location = New Point(10, 112)
        ModernPanel3.Name = "ModernPanel3"
        ModernPanel3.Size = New Size(380, 30)
        ModernPanel3.TabIndex = 3
        ' 
        ' Label3
        ' 
        Label3.Location = New Point(8, 7)
        Label3.Name = "Label3"
        Label3.Size = New Size(66, 16)
        Label3.TabIndex = 0
        Label3.Text = "주소"
        Label3.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' cmbSido
        ' 
        cmbSido.BackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        cmbSido.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        cmbSido.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        cmbSido.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        cmbSido.HighlightColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        cmbSido.ItemHeight = 14
        cmbSido.ItemHoverColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        cmbSido.Location = New Point(78, 5)
        cmbSido.Name = "cmbSido"
        cmbSido.Size = New Size(98, 20)
        cmbSido.TabIndex = 1
        ' 
        ' cmbGugun
        ' 
        cmbGugun.BackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        cmbGugun.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        cmbGugun.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        cmbGugun.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        cmbGugun.HighlightColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        cmbGugun.ItemHeight = 14
        cmbGugun.ItemHoverColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        cmbGugun.Location = New Point(180, 5)
        cmbGugun.Name = "cmbGugun"
        cmbGugun.Size = New Size(96, 20)
        cmbGugun.TabIndex = 2
        ' 
        ' cmbDong
        ' 
        cmbDong.BackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        cmbDong.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        cmbDong.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        cmbDong.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        cmbDong.HighlightColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        cmbDong.ItemHeight = 14
        cmbDong.ItemHoverColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        cmbDong.Location = New Point(280, 5)
        cmbDong.Name = "cmbDong"
        cmbDong.Size = New Size(94, 20)
        cmbDong.TabIndex = 3
        ' 
        ' ModernPanel2
        ' 
        ModernPanel2.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel2.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel2.Controls.Add(Label2)
        ModernPanel2.Controls.Add(TX_DetailAD)
        ModernPanel2.CornerRadius = 8
        ModernPanel2.Location = New Point(10, 146)
        ModernPanel2.Name = "ModernPanel2"
        ModernPanel2.Size = New Size(380, 30)
        ModernPanel2.TabIndex = 4
        ' 
        ' Label2
        ' 
        Label2.Location = New Point(8, 7)
        Label2.Name = "Label2"
        Label2.Size = New Size(66, 16)
        Label2.TabIndex = 0
        Label2.Text = "상세주소"
        Label2.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_DetailAD
        ' 
        TX_DetailAD.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_DetailAD.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_DetailAD.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_DetailAD.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_DetailAD.Location = New Point(78, 3)
        TX_DetailAD.Name = "TX_DetailAD"
        TX_DetailAD.Size = New Size(296, 24)
        TX_DetailAD.TabIndex = 1
        ' 
        ' ModernPanel13
        ' 
        ModernPanel13.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel13.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel13.Controls.Add(Label6)
        ModernPanel13.Controls.Add(TX_AddressNew)
        ModernPanel13.CornerRadius = 8
        ModernPanel13.Location = New Point(10, 180)
        ModernPanel13.Name = "ModernPanel13"
        ModernPanel13.Size = New Size(380, 30)
        ModernPanel13.TabIndex = 5
        ' 
        ' Label6
        ' 
        Label6.Location = New Point(8, 7)
        Label6.Name = "Label6"
        Label6.Size = New Size(66, 16)
        Label6.TabIndex = 0
        Label6.Text = "신주소"
        Label6.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_AddressNew
        ' 
        TX_AddressNew.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_AddressNew.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_AddressNew.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_AddressNew.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_AddressNew.Location = New Point(78, 3)
        TX_AddressNew.Name = "TX_AddressNew"
        TX_AddressNew.Size = New Size(296, 24)
        TX_AddressNew.TabIndex = 1
        ' 
        ' ModernPanel5
        ' 
        ModernPanel5.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel5.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel5.Controls.Add(Label7)
        ModernPanel5.Controls.Add(TX_AreaGonggup)
        ModernPanel5.Controls.Add(Label9)
        ModernPanel5.Controls.Add(TX_AreaJunyong)
        ModernPanel5.Controls.Add(Label11)
        ModernPanel5.Controls.Add(TX_Pyeong)
        ModernPanel5.CornerRadius = 8
        ModernPanel5.Location = New Point(10, 214)
        ModernPanel5.Name = "ModernPanel5"
        ModernPanel5.Size = New Size(380, 30)
        ModernPanel5.TabIndex = 6
        ' 
        ' Label7
        ' 
        Label7.Location = New Point(8, 7)
        Label7.Name = "Label7"
        Label7.Size = New Size(56, 16)
        Label7.TabIndex = 0
        Label7.Text = "공급면적"
        Label7.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_AreaGonggup
        ' 
        TX_AreaGonggup.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_AreaGonggup.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_AreaGonggup.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_AreaGonggup.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_AreaGonggup.Location = New Point(66, 3)
        TX_AreaGonggup.Name = "TX_AreaGonggup"
        TX_AreaGonggup.Size = New Size(56, 24)
        TX_AreaGonggup.TabIndex = 1
        ' 
        ' Label9
        ' 
        Label9.Location = New Point(128, 7)
        Label9.Name = "Label9"
        Label9.Size = New Size(56, 16)
        Label9.TabIndex = 2
        Label9.Text = "전용면적"
        Label9.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_AreaJunyong
        ' 
        TX_AreaJunyong.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_AreaJunyong.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_AreaJunyong.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_AreaJunyong.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_AreaJunyong.Location = New Point(186, 3)
        TX_AreaJunyong.Name = "TX_AreaJunyong"
        TX_AreaJunyong.Size = New Size(56, 24)
        TX_AreaJunyong.TabIndex = 3
        ' 
        ' Label11
        ' 
        Label11.Location = New Point(250, 7)
        Label11.Name = "Label11"
        Label11.Size = New Size(32, 16)
        Label11.TabIndex = 4
        Label11.Text = "평수"
        Label11.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_Pyeong
        ' 
        TX_Pyeong.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_Pyeong.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_Pyeong.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_Pyeong.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_Pyeong.Location = New Point(284, 3)
        TX_Pyeong.Name = "TX_Pyeong"
        TX_Pyeong.Size = New Size(90, 24)
        TX_Pyeong.TabIndex = 5
        ' 
        ' ModernPanel34
        ' 
        ModernPanel34.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel34.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel34.Controls.Add(Label40)
        ModernPanel34.Controls.Add(TX_Type)
        ModernPanel34.Controls.Add(Label41)
        ModernPanel34.Controls.Add(CO_Direction)
        ModernPanel34.CornerRadius = 8
        ModernPanel34.Location = New Point(10, 248)
        ModernPanel34.Name = "ModernPanel34"
        ModernPanel34.Size = New Size(380, 30)
        ModernPanel34.TabIndex = 7
        ' 
        ' Label40
        ' 
        Label40.Location = New Point(8, 7)
        Label40.Name = "Label40"
        Label40.Size = New Size(66, 16)
        Label40.TabIndex = 0
        Label40.Text = "평형타입"
        Label40.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_Type
        ' 
        TX_Type.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_Type.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_Type.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_Type.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_Type.Location = New Point(78, 3)
        TX_Type.Name = "TX_Type"
        TX_Type.Size = New Size(100, 24)
        TX_Type.TabIndex = 1
        ' 
        ' Label41
        ' 
        Label41.Location = New Point(188, 7)
        Label41.Name = "Label41"
        Label41.Size = New Size(40, 16)
        Label41.TabIndex = 2
        Label41.Text = "방향"
        Label41.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' CO_Direction
        ' 
        CO_Direction.BackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        CO_Direction.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_Direction.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        CO_Direction.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_Direction.HighlightColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        CO_Direction.ItemHeight = 14
        CO_Direction.ItemHoverColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_Direction.Items.AddRange(New Object() {"남향", "남동향", "남서향", "동향", "서향", "북향", "북동향", "북서향"})
        CO_Direction.Location = New Point(232, 5)
        CO_Direction.Name = "CO_Direction"
        CO_Direction.Size = New Size(142, 20)
        CO_Direction.TabIndex = 3
        ' 
        ' ModernPanel10
        ' 
        ModernPanel10.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel10.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel10.Controls.Add(Label17)
        ModernPanel10.Controls.Add(TX_SchoolAssignment)
        ModernPanel10.CornerRadius = 8
        ModernPanel10.Location = New Point(10, 282)
        ModernPanel10.Name = "ModernPanel10"
        ModernPanel10.Size = New Size(380, 30)
        ModernPanel10.TabIndex = 8
        ' 
        ' Label17
        ' 
        Label17.Location = New Point(8, 7)
        Label17.Name = "Label17"
        Label17.Size = New Size(66, 16)
        Label17.TabIndex = 0
        Label17.Text = "학군"
        Label17.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_SchoolAssignment
        ' 
        TX_SchoolAssignment.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_SchoolAssignment.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_SchoolAssignment.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_SchoolAssignment.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_SchoolAssignment.Location = New Point(78, 3)
        TX_SchoolAssignment.Name = "TX_SchoolAssignment"
        TX_SchoolAssignment.Size = New Size(296, 24)
        TX_SchoolAssignment.TabIndex = 1
        ' 
        ' ModernPanel11
        ' 
        ModernPanel11.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel11.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel11.Controls.Add(Label18)
        ModernPanel11.Controls.Add(TX_CreateAt)
        ModernPanel11.CornerRadius = 8
        ModernPanel11.Location = New Point(10, 316)
        ModernPanel11.Name = "ModernPanel11"
        ModernPanel11.Size = New Size(188, 30)
        ModernPanel11.TabIndex = 9
        ' 
        ' Label18
        ' 
        Label18.Location = New Point(8, 7)
        Label18.Name = "Label18"
        Label18.Size = New Size(50, 16)
        Label18.TabIndex = 0
        Label18.Text = "등록일"
        Label18.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_CreateAt
        ' 
        TX_CreateAt.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_CreateAt.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_CreateAt.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_CreateAt.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_CreateAt.Location = New Point(60, 3)
        TX_CreateAt.Name = "TX_CreateAt"
        TX_CreateAt.Size = New Size(122, 24)
        TX_CreateAt.TabIndex = 1
        ' 
        ' ModernPanel32
        ' 
        ModernPanel32.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel32.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel32.Controls.Add(Label38)
        ModernPanel32.Controls.Add(TX_UpdateDate)
        ModernPanel32.CornerRadius = 8
        ModernPanel32.Location = New Point(202, 316)
        ModernPanel32.Name = "ModernPanel32"
        ModernPanel32.Size = New Size(188, 30)
        ModernPanel32.TabIndex = 10
        ' 
        ' Label38
        ' 
        Label38.Location = New Point(8, 7)
        Label38.Name = "Label38"
        Label38.Size = New Size(50, 16)
        Label38.TabIndex = 0
        Label38.Text = "수정일"
        Label38.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_UpdateDate
        ' 
        TX_UpdateDate.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_UpdateDate.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_UpdateDate.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_UpdateDate.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_UpdateDate.Location = New Point(60, 3)
        TX_UpdateDate.Name = "TX_UpdateDate"
        TX_UpdateDate.Size = New Size(122, 24)
        TX_UpdateDate.TabIndex = 1
        ' 
        ' ModernPanel12
        ' 
        ModernPanel12.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel12.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel12.Controls.Add(Label8)
        ModernPanel12.Controls.Add(TX_Options)
        ModernPanel12.Controls.Add(Label10)
        ModernPanel12.Controls.Add(TX_PropertyMemo)
        ModernPanel12.CornerRadius = 8
        ModernPanel12.Location = New Point(10, 350)
        ModernPanel12.Name = "ModernPanel12"
        ModernPanel12.Size = New Size(380, 252)
        ModernPanel12.TabIndex = 11
        ' 
        ' Label8
        ' 
        Label8.Location = New Point(10, 8)
        Label8.Name = "Label8"
        Label8.Size = New Size(100, 16)
        Label8.TabIndex = 0
        Label8.Text = "특이사항"
        Label8.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_Options
        ' 
        TX_Options.BackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_Options.BorderStyle = BorderStyle.None
        TX_Options.Font = New Font("굴림", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        TX_Options.Location = New Point(10, 26)
        TX_Options.Multiline = True
        TX_Options.Name = "TX_Options"
        TX_Options.ScrollBars = ScrollBars.Vertical
        TX_Options.Size = New Size(360, 95)
        TX_Options.TabIndex = 1
        ' 
        ' Label10
        ' 
        Label10.Location = New Point(10, 130)
        Label10.Name = "Label10"
        Label10.Size = New Size(100, 16)
        Label10.TabIndex = 2
        Label10.Text = "매물메모"
        Label10.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_PropertyMemo
        ' 
        TX_PropertyMemo.BackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_PropertyMemo.BorderStyle = BorderStyle.None
        TX_PropertyMemo.Font = New Font("굴림", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        TX_PropertyMemo.Location = New Point(10, 148)
        TX_PropertyMemo.Multiline = True
        TX_PropertyMemo.Name = "TX_PropertyMemo"
        TX_PropertyMemo.ScrollBars = ScrollBars.Vertical
        TX_PropertyMemo.Size = New Size(360, 95)
        TX_PropertyMemo.TabIndex = 3
        ' 
        ' ModernPanel6
        ' 
        ModernPanel6.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel6.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel6.Controls.Add(CK_Type_Maemae)
        ModernPanel6.Controls.Add(Label13)
        ModernPanel6.Controls.Add(TX_Price_Maemae)
        ModernPanel6.CornerRadius = 8
        ModernPanel6.Location = New Point(400, 10)
        ModernPanel6.Name = "ModernPanel6"
        ModernPanel6.Size = New Size(380, 30)
        ModernPanel6.TabIndex = 12
        ' 
        ' CK_Type_Maemae
        ' 
        CK_Type_Maemae.BorderColor = Color.FromArgb(CByte(120), CByte(90), CByte(74), CByte(63))
        CK_Type_Maemae.Location = New Point(8, 7)
        CK_Type_Maemae.Name = "CK_Type_Maemae"
        CK_Type_Maemae.Size = New Size(16, 16)
        CK_Type_Maemae.TabIndex = 0
        CK_Type_Maemae.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label13
        ' 
        Label13.Location = New Point(28, 7)
        Label13.Name = "Label13"
        Label13.Size = New Size(44, 16)
        Label13.TabIndex = 1
        Label13.Text = "매매"
        Label13.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_Price_Maemae
        ' 
        TX_Price_Maemae.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_Price_Maemae.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_Price_Maemae.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_Price_Maemae.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_Price_Maemae.Location = New Point(78, 3)
        TX_Price_Maemae.Name = "TX_Price_Maemae"
        TX_Price_Maemae.Size = New Size(296, 24)
        TX_Price_Maemae.TabIndex = 2
        TX_Price_Maemae.TextAlign = HorizontalAlignment.Right
        ' 
        ' ModernPanel7
        ' 
        ModernPanel7.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel7.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel7.Controls.Add(CK_Type_Jeonse)
        ModernPanel7.Controls.Add(Label14)
        ModernPanel7.Controls.Add(TX_Price_Jeonse)
        ModernPanel7.CornerRadius = 8
        ModernPanel7.Location = New Point(400, 44)
        ModernPanel7.Name = "ModernPanel7"
        ModernPanel7.Size = New Size(380, 30)
        ModernPanel7.TabIndex = 13
        ' 
        ' CK_Type_Jeonse
        ' 
        CK_Type_Jeonse.BorderColor = Color.FromArgb(CByte(120), CByte(90), CByte(74), CByte(63))
        CK_Type_Jeonse.Location = New Point(8, 7)
        CK_Type_Jeonse.Name = "CK_Type_Jeonse"
        CK_Type_Jeonse.Size = New Size(16, 16)
        CK_Type_Jeonse.TabIndex = 0
        CK_Type_Jeonse.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label14
        ' 
        Label14.Location = New Point(28, 7)
        Label14.Name = "Label14"
        Label14.Size = New Size(44, 16)
        Label14.TabIndex = 1
        Label14.Text = "전세"
        Label14.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_Price_Jeonse
        ' 
        TX_Price_Jeonse.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_Price_Jeonse.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_Price_Jeonse.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_Price_Jeonse.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_Price_Jeonse.Location = New Point(78, 3)
        TX_Price_Jeonse.Name = "TX_Price_Jeonse"
        TX_Price_Jeonse.Size = New Size(296, 24)
        TX_Price_Jeonse.TabIndex = 2
        TX_Price_Jeonse.TextAlign = HorizontalAlignment.Right
        ' 
        ' ModernPanel8
        ' 
        ModernPanel8.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel8.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel8.Controls.Add(CK_Type_Wulse)
        ModernPanel8.Controls.Add(Label15)
        ModernPanel8.Controls.Add(TX_Price_Wulse)
        ModernPanel8.Controls.Add(TX_Price_WulseD)
        ModernPanel8.CornerRadius = 8
        ModernPanel8.Location = New Point(400, 78)
        ModernPanel8.Name = "ModernPanel8"
        ModernPanel8.Size = New Size(380, 30)
        ModernPanel8.TabIndex = 14
        ' 
        ' CK_Type_Wulse
        ' 
        CK_Type_Wulse.BorderColor = Color.FromArgb(CByte(120), CByte(90), CByte(74), CByte(63))
        CK_Type_Wulse.Location = New Point(8, 7)
        CK_Type_Wulse.Name = "CK_Type_Wulse"
        CK_Type_Wulse.Size = New Size(16, 16)
        CK_Type_Wulse.TabIndex = 0
        CK_Type_Wulse.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label15
        ' 
        Label15.Location = New Point(28, 7)
        Label15.Name = "Label15"
        Label15.Size = New Size(44, 16)
        Label15.TabIndex = 1
        Label15.Text = "월세"
        Label15.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_Price_Wulse
        ' 
        TX_Price_Wulse.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_Price_Wulse.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_Price_Wulse.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_Price_Wulse.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_Price_Wulse.Location = New Point(78, 3)
        TX_Price_Wulse.Name = "TX_Price_Wulse"
        TX_Price_Wulse.Size = New Size(150, 24)
        TX_Price_Wulse.TabIndex = 2
        TX_Price_Wulse.TextAlign = HorizontalAlignment.Right
        ' 
        ' TX_Price_WulseD
        ' 
        TX_Price_WulseD.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_Price_WulseD.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_Price_WulseD.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_Price_WulseD.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_Price_WulseD.Location = New Point(234, 3)
        TX_Price_WulseD.Name = "TX_Price_WulseD"
        TX_Price_WulseD.Size = New Size(140, 24)
        TX_Price_WulseD.TabIndex = 3
        TX_Price_WulseD.TextAlign = HorizontalAlignment.Right
        ' 
        ' ModernPanel9
        ' 
        ModernPanel9.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel9.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel9.Controls.Add(Label12)
        ModernPanel9.Controls.Add(CO_환산P)
        ModernPanel9.Controls.Add(TX_ConvertedPercent)
        ModernPanel9.Controls.Add(Btn_환산계산)
        ModernPanel9.CornerRadius = 8
        ModernPanel9.Location = New Point(400, 112)
        ModernPanel9.Name = "ModernPanel9"
        ModernPanel9.Size = New Size(380, 30)
        ModernPanel9.TabIndex = 15
        ' 
        ' Label12
        ' 
        Label12.Location = New Point(8, 7)
        Label12.Name = "Label12"
        Label12.Size = New Size(66, 16)
        Label12.TabIndex = 0
        Label12.Text = "환산"
        Label12.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' CO_환산P
        ' 
        CO_환산P.BackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        CO_환산P.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_환산P.DefaultIndex = 2
        CO_환산P.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        CO_환산P.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_환산P.HighlightColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        CO_환산P.ItemHeight = 14
        CO_환산P.ItemHoverColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_환산P.Items.AddRange(New Object() {"3%", "3.5%", "4%", "4.5%", "5%", "5.5%", "6%"})
        CO_환산P.Location = New Point(78, 5)
        CO_환산P.Name = "CO_환산P"
        CO_환산P.Size = New Size(70, 20)
        CO_환산P.TabIndex = 1
        CO_환산P.Text = "4%"
        ' 
        ' TX_ConvertedPercent
        ' 
        TX_ConvertedPercent.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_ConvertedPercent.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_ConvertedPercent.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_ConvertedPercent.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_ConvertedPercent.Location = New Point(152, 3)
        TX_ConvertedPercent.Name = "TX_ConvertedPercent"
        TX_ConvertedPercent.Size = New Size(142, 24)
        TX_ConvertedPercent.TabIndex = 2
        TX_ConvertedPercent.TextAlign = HorizontalAlignment.Right
        ' 
        ' Btn_환산계산
        ' 
        Btn_환산계산.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        Btn_환산계산.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_환산계산.ButtonColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_환산계산.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Btn_환산계산.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_환산계산.Location = New Point(298, 3)
        Btn_환산계산.Name = "Btn_환산계산"
        Btn_환산계산.Size = New Size(76, 24)
        Btn_환산계산.TabIndex = 3
        Btn_환산계산.Text = "역계산"
        ' 
        ' ModernPanel14
        ' 
        ModernPanel14.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel14.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel14.Controls.Add(Label19)
        ModernPanel14.Controls.Add(TX_OwnerName1)
        ModernPanel14.Controls.Add(CO_OwnerType1)
        ModernPanel14.CornerRadius = 8
        ModernPanel14.Location = New Point(400, 146)
        ModernPanel14.Name = "ModernPanel14"
        ModernPanel14.Size = New Size(380, 30)
        ModernPanel14.TabIndex = 16
        ' 
        ' Label19
        ' 
        Label19.Location = New Point(8, 7)
        Label19.Name = "Label19"
        Label19.Size = New Size(66, 16)
        Label19.TabIndex = 0
        Label19.Text = "소유주1"
        Label19.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_OwnerName1
        ' 
        TX_OwnerName1.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_OwnerName1.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_OwnerName1.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_OwnerName1.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_OwnerName1.Location = New Point(78, 3)
        TX_OwnerName1.Name = "TX_OwnerName1"
        TX_OwnerName1.Size = New Size(196, 24)
        TX_OwnerName1.TabIndex = 1
        ' 
        ' CO_OwnerType1
        ' 
        CO_OwnerType1.BackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        CO_OwnerType1.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_OwnerType1.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        CO_OwnerType1.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_OwnerType1.HighlightColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        CO_OwnerType1.ItemHeight = 14
        CO_OwnerType1.ItemHoverColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_OwnerType1.Items.AddRange(New Object() {"본인", "배우자", "가족", "대리인", "법인"})
        CO_OwnerType1.Location = New Point(278, 5)
        CO_OwnerType1.Name = "CO_OwnerType1"
        CO_OwnerType1.Size = New Size(96, 20)
        CO_OwnerType1.TabIndex = 2
        ' 
        ' ModernPanel16
        ' 
        ModernPanel16.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel16.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel16.Controls.Add(Label21)
        ModernPanel16.Controls.Add(TX_OwnerContact1)
        ModernPanel16.Controls.Add(CO_OwnerCarrier1)
        ModernPanel16.CornerRadius = 8
        ModernPanel16.Location = New Point(400, 180)
        ModernPanel16.Name = "ModernPanel16"
        ModernPanel16.Size = New Size(380, 30)
        ModernPanel16.TabIndex = 17
        ' 
        ' Label21
        ' 
        Label21.Location = New Point(8, 7)
        Label21.Name = "Label21"
        Label21.Size = New Size(66, 16)
        Label21.TabIndex = 0
        Label21.Text = "연락처1"
        Label21.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_OwnerContact1
        ' 
        TX_OwnerContact1.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_OwnerContact1.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_OwnerContact1.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_OwnerContact1.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_OwnerContact1.Location = New Point(78, 3)
        TX_OwnerContact1.Name = "TX_OwnerContact1"
        TX_OwnerContact1.Size = New Size(196, 24)
        TX_OwnerContact1.TabIndex = 1
        ' 
        ' CO_OwnerCarrier1
        ' 
        CO_OwnerCarrier1.BackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        CO_OwnerCarrier1.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_OwnerCarrier1.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        CO_OwnerCarrier1.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_OwnerCarrier1.HighlightColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        CO_OwnerCarrier1.ItemHeight = 14
        CO_OwnerCarrier1.ItemHoverColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_OwnerCarrier1.Items.AddRange(New Object() {"SKT", "KT", "LGU+", "알뜰폰"})
        CO_OwnerCarrier1.Location = New Point(278, 5)
        CO_OwnerCarrier1.Name = "CO_OwnerCarrier1"
        CO_OwnerCarrier1.Size = New Size(96, 20)
        CO_OwnerCarrier1.TabIndex = 2
        ' 
        ' ModernPanel18
        ' 
        ModernPanel18.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel18.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel18.Controls.Add(Label23)
        ModernPanel18.Controls.Add(TX_OwnerName2)
        ModernPanel18.Controls.Add(CO_OwnerType2)
        ModernPanel18.CornerRadius = 8
        ModernPanel18.Location = New Point(400, 214)
        ModernPanel18.Name = "ModernPanel18"
        ModernPanel18.Size = New Size(380, 30)
        ModernPanel18.TabIndex = 18
        ' 
        ' Label23
        ' 
        Label23.Location = New Point(8, 7)
        Label23.Name = "Label23"
        Label23.Size = New Size(66, 16)
        Label23.TabIndex = 0
        Label23.Text = "소유주2"
        Label23.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_OwnerName2
        ' 
        TX_OwnerName2.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_OwnerName2.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_OwnerName2.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_OwnerName2.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_OwnerName2.Location = New Point(78, 3)
        TX_OwnerName2.Name = "TX_OwnerName2"
        TX_OwnerName2.Size = New Size(196, 24)
        TX_OwnerName2.TabIndex = 1
        ' 
        ' CO_OwnerType2
        ' 
        CO_OwnerType2.BackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        CO_OwnerType2.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_OwnerType2.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        CO_OwnerType2.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_OwnerType2.HighlightColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        CO_OwnerType2.ItemHeight = 14
        CO_OwnerType2.ItemHoverColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_OwnerType2.Items.AddRange(New Object() {"본인", "배우자", "가족", "대리인", "법인"})
        CO_OwnerType2.Location = New Point(278, 5)
        CO_OwnerType2.Name = "CO_OwnerType2"
        CO_OwnerType2.Size = New Size(96, 20)
        CO_OwnerType2.TabIndex = 2
        ' 
        ' ModernPanel17
        ' 
        ModernPanel17.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel17.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel17.Controls.Add(Label22)
        ModernPanel17.Controls.Add(TX_OwnerContact2)
        ModernPanel17.Controls.Add(CO_OwnerCarrier2)
        ModernPanel17.CornerRadius = 8
        ModernPanel17.Location = New Point(400, 248)
        ModernPanel17.Name = "ModernPanel17"
        ModernPanel17.Size = New Size(380, 30)
        ModernPanel17.TabIndex = 19
        ' 
        ' Label22
        ' 
        Label22.Location = New Point(8, 7)
        Label22.Name = "Label22"
        Label22.Size = New Size(66, 16)
        Label22.TabIndex = 0
        Label22.Text = "연락처2"
        Label22.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_OwnerContact2
        ' 
        TX_OwnerContact2.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_OwnerContact2.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_OwnerContact2.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_OwnerContact2.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_OwnerContact2.Location = New Point(78, 3)
        TX_OwnerContact2.Name = "TX_OwnerContact2"
        TX_OwnerContact2.Size = New Size(196, 24)
        TX_OwnerContact2.TabIndex = 1
        ' 
        ' CO_OwnerCarrier2
        ' 
        CO_OwnerCarrier2.BackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        CO_OwnerCarrier2.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_OwnerCarrier2.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        CO_OwnerCarrier2.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_OwnerCarrier2.HighlightColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        CO_OwnerCarrier2.ItemHeight = 14
        CO_OwnerCarrier2.ItemHoverColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_OwnerCarrier2.Items.AddRange(New Object() {"SKT", "KT", "LGU+", "알뜰폰"})
        CO_OwnerCarrier2.Location = New Point(278, 5)
        CO_OwnerCarrier2.Name = "CO_OwnerCarrier2"
        CO_OwnerCarrier2.Size = New Size(96, 20)
        CO_OwnerCarrier2.TabIndex = 2
        ' 
        ' ModernPanel27
        ' 
        ModernPanel27.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel27.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel27.Controls.Add(Label37)
        ModernPanel27.Controls.Add(TX_OwnerName3)
        ModernPanel27.Controls.Add(CO_OwnerType3)
        ModernPanel27.CornerRadius = 8
        ModernPanel27.Location = New Point(400, 282)
        ModernPanel27.Name = "ModernPanel27"
        ModernPanel27.Size = New Size(380, 30)
        ModernPanel27.TabIndex = 20
        ' 
        ' Label37
        ' 
        Label37.Location = New Point(8, 7)
        Label37.Name = "Label37"
        Label37.Size = New Size(66, 16)
        Label37.TabIndex = 0
        Label37.Text = "소유주3"
        Label37.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_OwnerName3
        ' 
        TX_OwnerName3.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_OwnerName3.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_OwnerName3.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_OwnerName3.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_OwnerName3.Location = New Point(78, 3)
        TX_OwnerName3.Name = "TX_OwnerName3"
        TX_OwnerName3.Size = New Size(196, 24)
        TX_OwnerName3.TabIndex = 1
        ' 
        ' CO_OwnerType3
        ' 
        CO_OwnerType3.BackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        CO_OwnerType3.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_OwnerType3.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        CO_OwnerType3.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_OwnerType3.HighlightColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        CO_OwnerType3.ItemHeight = 14
        CO_OwnerType3.ItemHoverColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_OwnerType3.Items.AddRange(New Object() {"본인", "배우자", "가족", "대리인", "법인"})
        CO_OwnerType3.Location = New Point(278, 5)
        CO_OwnerType3.Name = "CO_OwnerType3"
        CO_OwnerType3.Size = New Size(96, 20)
        CO_OwnerType3.TabIndex = 2
        ' 
        ' ModernPanel20
        ' 
        ModernPanel20.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel20.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel20.Controls.Add(Label36)
        ModernPanel20.Controls.Add(TX_OwnerContact3)
        ModernPanel20.Controls.Add(CO_OwnerCarrier3)
        ModernPanel20.CornerRadius = 8
        ModernPanel20.Location = New Point(400, 316)
        ModernPanel20.Name = "ModernPanel20"
        ModernPanel20.Size = New Size(380, 30)
        ModernPanel20.TabIndex = 21
        ' 
        ' Label36
        ' 
        Label36.Location = New Point(8, 7)
        Label36.Name = "Label36"
        Label36.Size = New Size(66, 16)
        Label36.TabIndex = 0
        Label36.Text = "연락처3"
        Label36.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_OwnerContact3
        ' 
        TX_OwnerContact3.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_OwnerContact3.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_OwnerContact3.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_OwnerContact3.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_OwnerContact3.Location = New Point(78, 3)
        TX_OwnerContact3.Name = "TX_OwnerContact3"
        TX_OwnerContact3.Size = New Size(196, 24)
        TX_OwnerContact3.TabIndex = 1
        ' 
        ' CO_OwnerCarrier3
        ' 
        CO_OwnerCarrier3.BackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        CO_OwnerCarrier3.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_OwnerCarrier3.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        CO_OwnerCarrier3.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_OwnerCarrier3.HighlightColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        CO_OwnerCarrier3.ItemHeight = 14
        CO_OwnerCarrier3.ItemHoverColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_OwnerCarrier3.Items.AddRange(New Object() {"SKT", "KT", "LGU+", "알뜰폰"})
        CO_OwnerCarrier3.Location = New Point(278, 5)
        CO_OwnerCarrier3.Name = "CO_OwnerCarrier3"
        CO_OwnerCarrier3.Size = New Size(96, 20)
        CO_OwnerCarrier3.TabIndex = 2
        ' 
        ' ModernPanel15
        ' 
        ModernPanel15.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel15.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel15.Controls.Add(Label20)
        ModernPanel15.Controls.Add(TX_OwnerNick)
        ModernPanel15.CornerRadius = 8
        ModernPanel15.Location = New Point(400, 350)
        ModernPanel15.Name = "ModernPanel15"
        ModernPanel15.Size = New Size(380, 30)
        ModernPanel15.TabIndex = 22
        ' 
        ' Label20
        ' 
        Label20.Location = New Point(8, 7)
        Label20.Name = "Label20"
        Label20.Size = New Size(66, 16)
        Label20.TabIndex = 0
        Label20.Text = "별칭"
        Label20.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_OwnerNick
        ' 
        TX_OwnerNick.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_OwnerNick.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_OwnerNick.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_OwnerNick.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_OwnerNick.Location = New Point(78, 3)
        TX_OwnerNick.Name = "TX_OwnerNick"
        TX_OwnerNick.Size = New Size(296, 24)
        TX_OwnerNick.TabIndex = 1
        ' 
        ' ModernPanel35
        ' 
        ModernPanel35.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel35.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel35.Controls.Add(Label42)
        ModernPanel35.Controls.Add(CO_OwnershipType)
        ModernPanel35.CornerRadius = 8
        ModernPanel35.Location = New Point(400, 384)
        ModernPanel35.Name = "ModernPanel35"
        ModernPanel35.Size = New Size(380, 30)
        ModernPanel35.TabIndex = 23
        ' 
        ' Label42
        ' 
        Label42.Location = New Point(8, 7)
        Label42.Name = "Label42"
        Label42.Size = New Size(66, 16)
        Label42.TabIndex = 0
        Label42.Text = "소유형태"
        Label42.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' CO_OwnershipType
        ' 
        CO_OwnershipType.BackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        CO_OwnershipType.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_OwnershipType.DefaultIndex = 0
        CO_OwnershipType.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        CO_OwnershipType.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_OwnershipType.HighlightColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        CO_OwnershipType.ItemHeight = 14
        CO_OwnershipType.ItemHoverColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_OwnershipType.Items.AddRange(New Object() {"일반", "공동명의", "법인", "지분"})
        CO_OwnershipType.Location = New Point(78, 5)
        CO_OwnershipType.Name = "CO_OwnershipType"
        CO_OwnershipType.Size = New Size(296, 20)
        CO_OwnershipType.TabIndex = 1
        CO_OwnershipType.Text = "일반"
        ' 
        ' ModernPanel19
        ' 
        ModernPanel19.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel19.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel19.Controls.Add(Label24)
        ModernPanel19.Controls.Add(TX_OwnerAddress)
        ModernPanel19.CornerRadius = 8
        ModernPanel19.Location = New Point(400, 418)
        ModernPanel19.Name = "ModernPanel19"
        ModernPanel19.Size = New Size(380, 30)
        ModernPanel19.TabIndex = 24
        ' 
        ' Label24
        ' 
        Label24.Location = New Point(8, 7)
        Label24.Name = "Label24"
        Label24.Size = New Size(66, 16)
        Label24.TabIndex = 0
        Label24.Text = "소유주주소"
        Label24.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_OwnerAddress
        ' 
        TX_OwnerAddress.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_OwnerAddress.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_OwnerAddress.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_OwnerAddress.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_OwnerAddress.Location = New Point(78, 3)
        TX_OwnerAddress.Name = "TX_OwnerAddress"
        TX_OwnerAddress.Size = New Size(296, 24)
        TX_OwnerAddress.TabIndex = 1
        ' 
        ' ModernPanel26
        ' 
        ModernPanel26.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel26.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel26.Controls.Add(Label30)
        ModernPanel26.Controls.Add(TX_ManagerInCharge)
        ModernPanel26.CornerRadius = 8
        ModernPanel26.Location = New Point(400, 452)
        ModernPanel26.Name = "ModernPanel26"
        ModernPanel26.Size = New Size(380, 30)
        ModernPanel26.TabIndex = 25
        ' 
        ' Label30
        ' 
        Label30.Location = New Point(8, 7)
        Label30.Name = "Label30"
        Label30.Size = New Size(66, 16)
        Label30.TabIndex = 0
        Label30.Text = "담당자"
        Label30.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_ManagerInCharge
        ' 
        TX_ManagerInCharge.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_ManagerInCharge.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_ManagerInCharge.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_ManagerInCharge.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_ManagerInCharge.Location = New Point(78, 3)
        TX_ManagerInCharge.Name = "TX_ManagerInCharge"
        TX_ManagerInCharge.Size = New Size(296, 24)
        TX_ManagerInCharge.TabIndex = 1
        ' 
        ' ModernPanel36
        ' 
        ModernPanel36.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel36.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel36.Controls.Add(Label44)
        ModernPanel36.Controls.Add(CO_ProgressStatus)
        ModernPanel36.CornerRadius = 8
        ModernPanel36.Location = New Point(400, 486)
        ModernPanel36.Name = "ModernPanel36"
        ModernPanel36.Size = New Size(380, 30)
        ModernPanel36.TabIndex = 26
        ' 
        ' Label44
        ' 
        Label44.Location = New Point(8, 7)
        Label44.Name = "Label44"
        Label44.Size = New Size(66, 16)
        Label44.TabIndex = 0
        Label44.Text = "진행상황"
        Label44.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' CO_ProgressStatus
        ' 
        CO_ProgressStatus.BackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        CO_ProgressStatus.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_ProgressStatus.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        CO_ProgressStatus.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_ProgressStatus.HighlightColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        CO_ProgressStatus.ItemHeight = 14
        CO_ProgressStatus.ItemHoverColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_ProgressStatus.Items.AddRange(New Object() {"접수", "진행중", "광고중", "보류", "계약완료", "거래완료"})
        CO_ProgressStatus.Location = New Point(78, 5)
        CO_ProgressStatus.Name = "CO_ProgressStatus"
        CO_ProgressStatus.Size = New Size(296, 20)
        CO_ProgressStatus.TabIndex = 1
        ' 
        ' ModernPanel22
        ' 
        ModernPanel22.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel22.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel22.Controls.Add(Label26)
        ModernPanel22.Controls.Add(Picker_ContractAt)
        ModernPanel22.CornerRadius = 8
        ModernPanel22.Location = New Point(400, 520)
        ModernPanel22.Name = "ModernPanel22"
        ModernPanel22.Size = New Size(188, 30)
        ModernPanel22.TabIndex = 27
        ' 
        ' Label26
        ' 
        Label26.Location = New Point(8, 7)
        Label26.Name = "Label26"
        Label26.Size = New Size(50, 16)
        Label26.TabIndex = 0
        Label26.Text = "계약일"
        Label26.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Picker_ContractAt
        ' 
        Picker_ContractAt.Location = New Point(60, 3)
        Picker_ContractAt.Name = "Picker_ContractAt"
        Picker_ContractAt.Size = New Size(122, 24)
        Picker_ContractAt.TabIndex = 1
        ' 
        ' ModernPanel23
        ' 
        ModernPanel23.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel23.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel23.Controls.Add(Label27)
        ModernPanel23.Controls.Add(Picker_EXPAt)
        ModernPanel23.CornerRadius = 8
        ModernPanel23.Location = New Point(592, 520)
        ModernPanel23.Name = "ModernPanel23"
        ModernPanel23.Size = New Size(188, 30)
        ModernPanel23.TabIndex = 28
        ' 
        ' Label27
        ' 
        Label27.Location = New Point(8, 7)
        Label27.Name = "Label27"
        Label27.Size = New Size(50, 16)
        Label27.TabIndex = 0
        Label27.Text = "만료일"
        Label27.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Picker_EXPAt
        ' 
        Picker_EXPAt.Location = New Point(60, 3)
        Picker_EXPAt.Name = "Picker_EXPAt"
        Picker_EXPAt.Size = New Size(122, 24)
        Picker_EXPAt.TabIndex = 1
        ' 
        ' ModernPanel33
        ' 
        ModernPanel33.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel33.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel33.Controls.Add(Label39)
        ModernPanel33.Controls.Add(TX_Alramexp)
        ModernPanel33.CornerRadius = 8
        ModernPanel33.Location = New Point(400, 554)
        ModernPanel33.Name = "ModernPanel33"
        ModernPanel33.Size = New Size(380, 30)
        ModernPanel33.TabIndex = 29
        ' 
        ' Label39
        ' 
        Label39.Location = New Point(8, 7)
        Label39.Name = "Label39"
        Label39.Size = New Size(66, 16)
        Label39.TabIndex = 0
        Label39.Text = "알람일"
        Label39.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_Alramexp
        ' 
        TX_Alramexp.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_Alramexp.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_Alramexp.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_Alramexp.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_Alramexp.Location = New Point(78, 3)
        TX_Alramexp.Name = "TX_Alramexp"
        TX_Alramexp.Size = New Size(296, 24)
        TX_Alramexp.TabIndex = 1
        ' 
        ' Btn_상담내용
        ' 
        Btn_상담내용.BackColor = Color.Transparent
        Btn_상담내용.ButtonImage = My.Resources.Resources.edit
        Btn_상담내용.Cursor = Cursors.Hand
        Btn_상담내용.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Btn_상담내용.HoverBackColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_상담내용.HoverBorderColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_상담내용.HoverForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_상담내용.ImageSize = New Size(20, 20)
        Btn_상담내용.Location = New Point(790, 10)
        Btn_상담내용.Name = "Btn_상담내용"
        Btn_상담내용.NormalBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_상담내용.NormalBorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_상담내용.NormalForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_상담내용.Size = New Size(380, 28)
        Btn_상담내용.TabIndex = 30
        Btn_상담내용.Text = "상담내용 기록"
        ' 
        ' TX_ProgressMemo
        ' 
        TX_ProgressMemo.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        TX_ProgressMemo.BorderStyle = BorderStyle.None
        TX_ProgressMemo.Font = New Font("굴림", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        TX_ProgressMemo.Location = New Point(790, 42)
        TX_ProgressMemo.Name = "TX_ProgressMemo"
        TX_ProgressMemo.Size = New Size(380, 150)
        TX_ProgressMemo.TabIndex = 31
        ' 
        ' Pnl_ADS
        ' 
        Pnl_ADS.BackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        Pnl_ADS.BorderColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Pnl_ADS.Controls.Add(ModernPanel24)
        Pnl_ADS.Controls.Add(ModernPanel25)
        Pnl_ADS.Controls.Add(Pnl_Manager22)
        Pnl_ADS.Controls.Add(ModernPanel28)
        Pnl_ADS.Controls.Add(ModernPanel29)
        Pnl_ADS.Controls.Add(ModernPanel30)
        Pnl_ADS.Controls.Add(ModernPanel31)
        Pnl_ADS.Controls.Add(Label43)
        Pnl_ADS.Controls.Add(TX_ADMemo)
        Pnl_ADS.CornerRadius = 12
        Pnl_ADS.Location = New Point(790, 198)
        Pnl_ADS.Name = "Pnl_ADS"
        Pnl_ADS.Size = New Size(380, 404)
        Pnl_ADS.TabIndex = 32
        ' 
        ' ModernPanel24
        ' 
        ModernPanel24.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel24.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel24.Controls.Add(Label28)
        ModernPanel24.Controls.Add(Btn_NaverAd_Open)
        ModernPanel24.CornerRadius = 8
        ModernPanel24.Location = New Point(8, 8)
        ModernPanel24.Name = "ModernPanel24"
        ModernPanel24.Size = New Size(364, 30)
        ModernPanel24.TabIndex = 0
        ' 
        ' Label28
        ' 
        Label28.Location = New Point(8, 7)
        Label28.Name = "Label28"
        Label28.Size = New Size(200, 16)
        Label28.TabIndex = 0
        Label28.Text = "네이버 광고 정보"
        Label28.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Btn_NaverAd_Open
        ' 
        Btn_NaverAd_Open.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        Btn_NaverAd_Open.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_NaverAd_Open.ButtonColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_NaverAd_Open.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Btn_NaverAd_Open.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_NaverAd_Open.Location = New Point(266, 3)
        Btn_NaverAd_Open.Name = "Btn_NaverAd_Open"
        Btn_NaverAd_Open.Size = New Size(92, 24)
        Btn_NaverAd_Open.TabIndex = 1
        Btn_NaverAd_Open.Text = "광고 보기"
        ' 
        ' ModernPanel25
        ' 
        ModernPanel25.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel25.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel25.Controls.Add(Label29)
        ModernPanel25.Controls.Add(TX_Matching)
        ModernPanel25.CornerRadius = 8
        ModernPanel25.Location = New Point(8, 42)
        ModernPanel25.Name = "ModernPanel25"
        ModernPanel25.Size = New Size(364, 30)
        ModernPanel25.TabIndex = 1
        ' 
        ' Label29
        ' 
        Label29.Location = New Point(8, 7)
        Label29.Name = "Label29"
        Label29.Size = New Size(66, 16)
        Label29.TabIndex = 0
        Label29.Text = "매칭상황"
        Label29.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_Matching
        ' 
        TX_Matching.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_Matching.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_Matching.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_Matching.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_Matching.Location = New Point(78, 3)
        TX_Matching.Name = "TX_Matching"
        TX_Matching.Size = New Size(280, 24)
        TX_Matching.TabIndex = 1
        ' 
        ' Pnl_Manager22
        ' 
        Pnl_Manager22.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        Pnl_Manager22.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Pnl_Manager22.Controls.Add(Label31)
        Pnl_Manager22.Controls.Add(TX_Type_Maemul)
        Pnl_Manager22.CornerRadius = 8
        Pnl_Manager22.Location = New Point(8, 76)
        Pnl_Manager22.Name = "Pnl_Manager22"
        Pnl_Manager22.Size = New Size(364, 30)
        Pnl_Manager22.TabIndex = 2
        ' 
        ' Label31
        ' 
        Label31.Location = New Point(8, 7)
        Label31.Name = "Label31"
        Label31.Size = New Size(66, 16)
        Label31.TabIndex = 0
        Label31.Text = "광고유형"
        Label31.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_Type_Maemul
        ' 
        TX_Type_Maemul.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_Type_Maemul.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_Type_Maemul.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_Type_Maemul.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_Type_Maemul.Location = New Point(78, 3)
        TX_Type_Maemul.Name = "TX_Type_Maemul"
        TX_Type_Maemul.Size = New Size(280, 24)
        TX_Type_Maemul.TabIndex = 1
        ' 
        ' ModernPanel28
        ' 
        ModernPanel28.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel28.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel28.Controls.Add(Label32)
        ModernPanel28.Controls.Add(TX_AdPrice)
        ModernPanel28.CornerRadius = 8
        ModernPanel28.Location = New Point(8, 110)
        ModernPanel28.Name = "ModernPanel28"
        ModernPanel28.Size = New Size(364, 30)
        ModernPanel28.TabIndex = 3
        ' 
        ' Label32
        ' 
        Label32.Location = New Point(8, 7)
        Label32.Name = "Label32"
        Label32.Size = New Size(66, 16)
        Label32.TabIndex = 0
        Label32.Text = "광고가격"
        Label32.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_AdPrice
        ' 
        TX_AdPrice.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_AdPrice.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_AdPrice.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_AdPrice.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_AdPrice.Location = New Point(78, 3)
        TX_AdPrice.Name = "TX_AdPrice"
        TX_AdPrice.Size = New Size(280, 24)
        TX_AdPrice.TabIndex = 1
        ' 
        ' ModernPanel29
        ' 
        ModernPanel29.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel29.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel29.Controls.Add(Label33)
        ModernPanel29.Controls.Add(TX_Maemul_Status)
        ModernPanel29.CornerRadius = 8
        ModernPanel29.Location = New Point(8, 144)
        ModernPanel29.Name = "ModernPanel29"
        ModernPanel29.Size = New Size(364, 30)
        ModernPanel29.TabIndex = 4
        ' 
        ' Label33
        ' 
        Label33.Location = New Point(8, 7)
        Label33.Name = "Label33"
        Label33.Size = New Size(66, 16)
        Label33.TabIndex = 0
        Label33.Text = "매물상태"
        Label33.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_Maemul_Status
        ' 
        TX_Maemul_Status.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_Maemul_Status.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_Maemul_Status.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_Maemul_Status.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_Maemul_Status.Location = New Point(78, 3)
        TX_Maemul_Status.Name = "TX_Maemul_Status"
        TX_Maemul_Status.Size = New Size(280, 24)
        TX_Maemul_Status.TabIndex = 1
        ' 
        ' ModernPanel30
        ' 
        ModernPanel30.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel30.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel30.Controls.Add(Label34)
        ModernPanel30.Controls.Add(TX_Adfloor)
        ModernPanel30.CornerRadius = 8
        ModernPanel30.Location = New Point(8, 178)
        ModernPanel30.Name = "ModernPanel30"
        ModernPanel30.Size = New Size(364, 30)
        ModernPanel30.TabIndex = 5
        ' 
        ' Label34
        ' 
        Label34.Location = New Point(8, 7)
        Label34.Name = "Label34"
        Label34.Size = New Size(66, 16)
        Label34.TabIndex = 0
        Label34.Text = "광고층수"
        Label34.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_Adfloor
        ' 
        TX_Adfloor.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_Adfloor.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_Adfloor.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_Adfloor.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_Adfloor.Location = New Point(78, 3)
        TX_Adfloor.Name = "TX_Adfloor"
        TX_Adfloor.Size = New Size(280, 24)
        TX_Adfloor.TabIndex = 1
        ' 
        ' ModernPanel31
        ' 
        ModernPanel31.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ModernPanel31.BorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel31.Controls.Add(Label35)
        ModernPanel31.Controls.Add(TX_AgencyGroup)
        ModernPanel31.CornerRadius = 8
        ModernPanel31.Location = New Point(8, 212)
        ModernPanel31.Name = "ModernPanel31"
        ModernPanel31.Size = New Size(364, 60)
        ModernPanel31.TabIndex = 6
        ' 
        ' Label35
        ' 
        Label35.Location = New Point(8, 7)
        Label35.Name = "Label35"
        Label35.Size = New Size(66, 16)
        Label35.TabIndex = 0
        Label35.Text = "중개사"
        Label35.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_AgencyGroup
        ' 
        TX_AgencyGroup.BackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_AgencyGroup.BorderStyle = BorderStyle.None
        TX_AgencyGroup.Font = New Font("굴림", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        TX_AgencyGroup.Location = New Point(78, 4)
        TX_AgencyGroup.Name = "TX_AgencyGroup"
        TX_AgencyGroup.Size = New Size(280, 52)
        TX_AgencyGroup.TabIndex = 1
        ' 
        ' Label43
        ' 
        Label43.Location = New Point(12, 280)
        Label43.Name = "Label43"
        Label43.Size = New Size(100, 16)
        Label43.TabIndex = 7
        Label43.Text = "중개사메모"
        Label43.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TX_ADMemo
        ' 
        TX_ADMemo.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        TX_ADMemo.BorderStyle = BorderStyle.None
        TX_ADMemo.Font = New Font("굴림", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        TX_ADMemo.Location = New Point(8, 298)
        TX_ADMemo.Name = "TX_ADMemo"
        TX_ADMemo.Size = New Size(364, 96)
        TX_ADMemo.TabIndex = 8
        ' 
        ' Btn_Add
        ' 
        Btn_Add.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        Btn_Add.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Add.ButtonColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_Add.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Btn_Add.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Add.Location = New Point(770, 676)
        Btn_Add.Name = "Btn_Add"
        Btn_Add.Size = New Size(100, 34)
        Btn_Add.TabIndex = 2
        Btn_Add.Text = "추가"
        ' 
        ' Btn_Edit
        ' 
        Btn_Edit.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        Btn_Edit.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Edit.ButtonColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_Edit.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Btn_Edit.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Edit.Location = New Point(875, 676)
        Btn_Edit.Name = "Btn_Edit"
        Btn_Edit.Size = New Size(100, 34)
        Btn_Edit.TabIndex = 3
        Btn_Edit.Text = "수정"
        ' 
        ' Btn_ini
        ' 
        Btn_ini.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        Btn_ini.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_ini.ButtonColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_ini.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Btn_ini.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_ini.Location = New Point(980, 676)
        Btn_ini.Name = "Btn_ini"
        Btn_ini.Size = New Size(100, 34)
        Btn_ini.TabIndex = 4
        Btn_ini.Text = "초기화"
        ' 
        ' Btn_Close
        ' 
        Btn_Close.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        Btn_Close.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Close.ButtonColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_Close.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Btn_Close.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Close.Location = New Point(1085, 676)
        Btn_Close.Name = "Btn_Close"
        Btn_Close.Size = New Size(100, 34)
        Btn_Close.TabIndex = 5
        Btn_Close.Text = "닫기"
        ' 
        ' FormEllipse
        ' 
        FormEllipse.CornerRadius = 30
        FormEllipse.TargetForm = Me
        ' 
        ' Detail_Form
        ' 
        AutoScaleDimensions = New SizeF(96F, 96F)
        AutoScaleMode = AutoScaleMode.Dpi
        BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ClientSize = New Size(1190, 720)
        Controls.Add(pnlTitleBar)
        Controls.Add(Pnl_Main)
        Controls.Add(Btn_Add)
        Controls.Add(Btn_Edit)
        Controls.Add(Btn_ini)
        Controls.Add(Btn_Close)
        FormBorderStyle = FormBorderStyle.None
        Name = "Detail_Form"
        StartPosition = FormStartPosition.CenterScreen
        Text = "매물 상세정보"
        pnlTitleBar.ResumeLayout(False)
        Pnl_Main.ResumeLayout(False)
        ModernPanel1.ResumeLayout(False)
        ModernPanel21.ResumeLayout(False)
        ModernPanel4.ResumeLayout(False)
        ModernPanel3.ResumeLayout(False)
        ModernPanel2.ResumeLayout(False)
        ModernPanel13.ResumeLayout(False)
        ModernPanel5.ResumeLayout(False)
        ModernPanel34.ResumeLayout(False)
        ModernPanel10.ResumeLayout(False)
        ModernPanel11.ResumeLayout(False)
        ModernPanel32.ResumeLayout(False)
        ModernPanel12.ResumeLayout(False)
        ModernPanel6.ResumeLayout(False)
        ModernPanel7.ResumeLayout(False)
        ModernPanel8.ResumeLayout(False)
        ModernPanel9.ResumeLayout(False)
        ModernPanel14.ResumeLayout(False)
        ModernPanel16.ResumeLayout(False)
        ModernPanel18.ResumeLayout(False)
        ModernPanel17.ResumeLayout(False)
        ModernPanel27.ResumeLayout(False)
        ModernPanel20.ResumeLayout(False)
        ModernPanel15.ResumeLayout(False)
        ModernPanel35.ResumeLayout(False)
        ModernPanel19.ResumeLayout(False)
        ModernPanel26.ResumeLayout(False)
        ModernPanel36.ResumeLayout(False)
        ModernPanel22.ResumeLayout(False)
        ModernPanel23.ResumeLayout(False)
        ModernPanel33.ResumeLayout(False)
        Pnl_ADS.ResumeLayout(False)
        ModernPanel24.ResumeLayout(False)
        ModernPanel25.ResumeLayout(False)
        Pnl_Manager22.ResumeLayout(False)
        ModernPanel28.ResumeLayout(False)
        ModernPanel29.ResumeLayout(False)
        ModernPanel30.ResumeLayout(False)
        ModernPanel31.ResumeLayout(False)
        CType(Pic_Logo, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents FormEllipse As ZENLENO.FormEllipse
    Friend WithEvents pnlTitleBar As ZENLENO.ModernPanel
    Friend WithEvents LB_Title As System.Windows.Forms.Label
    Friend WithEvents Pic_Logo As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_END As ZENLENO.ModernHoverButton
    Friend WithEvents Btn_Mini As ZENLENO.ModernHoverButton
    Friend WithEvents ModernPanel1 As ZENLENO.ModernPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CO_PropertyType As ZENLENO.ModernComboBox
    Friend WithEvents ModernPanel2 As ZENLENO.ModernPanel
    Friend WithEvents TX_DetailAD As ZENLENO.ModernTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ModernPanel4 As ZENLENO.ModernPanel
    Friend WithEvents TX_Ho As ZENLENO.ModernTextBox
    Friend WithEvents TX_Dong As ZENLENO.ModernTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbSido As ZENLENO.ModernComboBox
    Friend WithEvents cmbDong As ZENLENO.ModernComboBox
    Friend WithEvents cmbGugun As ZENLENO.ModernComboBox
    Friend WithEvents TX_AddressNew As ZENLENO.ModernTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ModernPanel5 As ZENLENO.ModernPanel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TX_Pyeong As ZENLENO.ModernTextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TX_AreaJunyong As ZENLENO.ModernTextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TX_AreaGonggup As ZENLENO.ModernTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ModernPanel8 As ZENLENO.ModernPanel
    Friend WithEvents CK_Type_Wulse As ZENLENO.ModernCheckBox
    Friend WithEvents TX_Price_Wulse As ZENLENO.ModernTextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ModernPanel7 As ZENLENO.ModernPanel
    Friend WithEvents CK_Type_Jeonse As ZENLENO.ModernCheckBox
    Friend WithEvents TX_Price_Jeonse As ZENLENO.ModernTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ModernPanel6 As ZENLENO.ModernPanel
    Friend WithEvents CK_Type_Maemae As ZENLENO.ModernCheckBox
    Friend WithEvents TX_Price_Maemae As ZENLENO.ModernTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ModernPanel10 As ZENLENO.ModernPanel
    Friend WithEvents TX_SchoolAssignment As ZENLENO.ModernTextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ModernPanel9 As ZENLENO.ModernPanel
    Friend WithEvents TX_ConvertedPercent As ZENLENO.ModernTextBox
    Friend WithEvents ModernPanel11 As ZENLENO.ModernPanel
    Friend WithEvents TX_CreateAt As ZENLENO.ModernTextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ModernPanel12 As ZENLENO.ModernPanel
    Friend WithEvents TX_PropertyMemo As System.Windows.Forms.TextBox
    Friend WithEvents TX_Options As System.Windows.Forms.TextBox
    Friend WithEvents ModernPanel19 As ZENLENO.ModernPanel
    Friend WithEvents TX_OwnerAddress As ZENLENO.ModernTextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ModernPanel16 As ZENLENO.ModernPanel
    Friend WithEvents TX_OwnerContact1 As ZENLENO.ModernTextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ModernPanel15 As ZENLENO.ModernPanel
    Friend WithEvents TX_OwnerNick As ZENLENO.ModernTextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ModernPanel14 As ZENLENO.ModernPanel
    Friend WithEvents TX_OwnerName1 As ZENLENO.ModernTextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TX_ProgressMemo As System.Windows.Forms.RichTextBox
    Friend WithEvents Pnl_ADS As ZENLENO.ModernPanel
    Friend WithEvents ModernPanel24 As ZENLENO.ModernPanel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents ModernPanel26 As ZENLENO.ModernPanel
    Friend WithEvents TX_ManagerInCharge As ZENLENO.ModernTextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents ModernPanel21 As ZENLENO.ModernPanel
    Friend WithEvents TX_ComplexName As ZENLENO.ModernTextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents ModernPanel22 As ModernPanel
    Friend WithEvents Picker_ContractAt As ModernDatePicker
    Friend WithEvents Label26 As Label
    Friend WithEvents ModernPanel23 As ModernPanel
    Friend WithEvents Picker_EXPAt As ModernDatePicker
    Friend WithEvents Label27 As Label
    Friend WithEvents ModernPanel31 As ModernPanel
    Friend WithEvents TX_AgencyGroup As RichTextBox
    Friend WithEvents Label35 As Label
    Friend WithEvents ModernPanel30 As ModernPanel
    Friend WithEvents TX_Adfloor As ModernTextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents ModernPanel29 As ModernPanel
    Friend WithEvents TX_Maemul_Status As ModernTextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents ModernPanel28 As ModernPanel
    Friend WithEvents TX_AdPrice As ModernTextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents Pnl_Manager22 As ModernPanel
    Friend WithEvents TX_Type_Maemul As ModernTextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents ModernPanel25 As ModernPanel
    Friend WithEvents TX_Matching As ModernTextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents Btn_Close As ModernTradeButton
    Friend WithEvents Btn_Edit As ModernTradeButton
    Friend WithEvents Btn_ini As ModernTradeButton
    Friend WithEvents Btn_Add As ModernTradeButton
    Friend WithEvents Pnl_Main As ModernPanel
    Friend WithEvents ModernPanel3 As ModernPanel
    Friend WithEvents Label3 As Label
    Friend WithEvents CO_OwnerType1 As ModernComboBox
    Friend WithEvents ModernPanel20 As ModernPanel
    Friend WithEvents CO_OwnerCarrier3 As ModernComboBox
    Friend WithEvents TX_OwnerContact3 As ModernTextBox
    Friend WithEvents Label36 As Label
    Friend WithEvents ModernPanel27 As ModernPanel
    Friend WithEvents CO_OwnerType3 As ModernComboBox
    Friend WithEvents TX_OwnerName3 As ModernTextBox
    Friend WithEvents Label37 As Label
    Friend WithEvents ModernPanel17 As ModernPanel
    Friend WithEvents CO_OwnerCarrier2 As ModernComboBox
    Friend WithEvents TX_OwnerContact2 As ModernTextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents ModernPanel18 As ModernPanel
    Friend WithEvents CO_OwnerType2 As ModernComboBox
    Friend WithEvents TX_OwnerName2 As ModernTextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents CO_OwnerCarrier1 As ModernComboBox
    Friend WithEvents CO_ProgressStatus As ModernComboBox
    Friend WithEvents ModernPanel13 As ModernPanel
    Friend WithEvents ModernPanel32 As ModernPanel
    Friend WithEvents TX_UpdateDate As ModernTextBox
    Friend WithEvents Label38 As Label
    Friend WithEvents ModernPanel33 As ModernPanel
    Friend WithEvents TX_Alramexp As ModernTextBox
    Friend WithEvents Label39 As Label
    Friend WithEvents CO_Direction As ModernComboBox
    Friend WithEvents CO_환산P As ModernComboBox
    Friend WithEvents TX_Price_WulseD As ModernTextBox
    Friend WithEvents ModernPanel35 As ModernPanel
    Friend WithEvents Label42 As Label
    Friend WithEvents ModernPanel34 As ModernPanel
    Friend WithEvents Label41 As Label
    Friend WithEvents Btn_상담내용 As ModernHoverButton
    Friend WithEvents TX_Type As ModernTextBox
    Friend WithEvents Label40 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents TX_ADMemo As RichTextBox
    Friend WithEvents ModernPanel36 As ModernPanel
    Friend WithEvents Label44 As Label
    Friend WithEvents Btn_환산계산 As ModernTradeButton
    Friend WithEvents Btn_NaverAd_Open As ModernTradeButton
    Friend WithEvents CO_OwnershipType As ModernComboBox
End Class
