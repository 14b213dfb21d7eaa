<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Option_Form
        Inherits System.Windows.Forms.Form

        'Windows Form 디자이너에 필요합니다.
        Private components As System.ComponentModel.IContainer

        '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
        '수정하려면 Windows Form 디자이너를 사용하십시오.  
        '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Pnl_Main = New ModernPanel()
        ModernPanel3 = New ModernPanel()
        Label3 = New Label()
        TX_CompanyName = New ModernTextBox()
        ModernPanel2 = New ModernPanel()
        Label4 = New Label()
        TX_UserName = New ModernTextBox()
        ModernPanel14 = New ModernPanel()
        Label58 = New Label()
        CO_Font = New ModernComboBox()
        CO_F_Size = New ModernComboBox()
        ModernPanel1 = New ModernPanel()
        Label1 = New Label()
        CK_Header_0 = New ModernCheckBox()
        Label2 = New Label()
        CK_Header_1 = New ModernCheckBox()
        LB_매칭상황 = New Label()
        CK_Header_2 = New ModernCheckBox()
        LB_매물종류 = New Label()
        CK_Header_3 = New ModernCheckBox()
        LB_단지명 = New Label()
        CK_Header_4 = New ModernCheckBox()
        Label6 = New Label()
        CK_Header_5 = New ModernCheckBox()
        Label7 = New Label()
        CK_Header_6 = New ModernCheckBox()
        Label8 = New Label()
        CK_Header_7 = New ModernCheckBox()
        Label9 = New Label()
        CK_Header_8 = New ModernCheckBox()
        Label10 = New Label()
        CK_Header_9 = New ModernCheckBox()
        Label11 = New Label()
        CK_Header_10 = New ModernCheckBox()
        Label20 = New Label()
        CK_Header_11 = New ModernCheckBox()
        Label19 = New Label()
        CK_Header_12 = New ModernCheckBox()
        Label18 = New Label()
        CK_Header_13 = New ModernCheckBox()
        Label17 = New Label()
        CK_Header_14 = New ModernCheckBox()
        Label16 = New Label()
        CK_Header_15 = New ModernCheckBox()
        Label15 = New Label()
        CK_Header_16 = New ModernCheckBox()
        Label14 = New Label()
        CK_Header_17 = New ModernCheckBox()
        Label13 = New Label()
        CK_Header_18 = New ModernCheckBox()
        Label12 = New Label()
        CK_Header_19 = New ModernCheckBox()
        Label29 = New Label()
        CK_Header_20 = New ModernCheckBox()
        Label28 = New Label()
        CK_Header_21 = New ModernCheckBox()
        Label27 = New Label()
        CK_Header_22 = New ModernCheckBox()
        Label26 = New Label()
        CK_Header_23 = New ModernCheckBox()
        Label25 = New Label()
        CK_Header_24 = New ModernCheckBox()
        Label24 = New Label()
        CK_Header_25 = New ModernCheckBox()
        Label23 = New Label()
        CK_Header_26 = New ModernCheckBox()
        Label22 = New Label()
        CK_Header_27 = New ModernCheckBox()
        Label21 = New Label()
        CK_Header_28 = New ModernCheckBox()
        Label38 = New Label()
        CK_Header_29 = New ModernCheckBox()
        Label37 = New Label()
        CK_Header_30 = New ModernCheckBox()
        Label36 = New Label()
        CK_Header_31 = New ModernCheckBox()
        Label35 = New Label()
        CK_Header_32 = New ModernCheckBox()
        Label33 = New Label()
        CK_Header_33 = New ModernCheckBox()
        Label32 = New Label()
        CK_Header_34 = New ModernCheckBox()
        Label31 = New Label()
        ModernPanel4 = New ModernPanel()
        Label71 = New Label()
        CK_동작시간_0 = New ModernCheckBox()
        Label70 = New Label()
        CK_동작시간_1 = New ModernCheckBox()
        Label67 = New Label()
        CK_동작시간_2 = New ModernCheckBox()
        Label41 = New Label()
        CK_동작시간_3 = New ModernCheckBox()
        Label34 = New Label()
        CK_동작시간_4 = New ModernCheckBox()
        Label53 = New Label()
        CK_동작시간_5 = New ModernCheckBox()
        Label50 = New Label()
        CK_동작시간_6 = New ModernCheckBox()
        Label47 = New Label()
        CK_동작시간_7 = New ModernCheckBox()
        Label44 = New Label()
        CK_동작시간_8 = New ModernCheckBox()
        Label46 = New Label()
        CK_동작시간_9 = New ModernCheckBox()
        Label45 = New Label()
        CK_동작시간_10 = New ModernCheckBox()
        Label43 = New Label()
        CK_동작시간_11 = New ModernCheckBox()
        Label42 = New Label()
        CK_동작시간_12 = New ModernCheckBox()
        Label40 = New Label()
        CK_동작시간_13 = New ModernCheckBox()
        Label39 = New Label()
        CK_동작시간_14 = New ModernCheckBox()
        Label30 = New Label()
        CK_동작시간_15 = New ModernCheckBox()
        Label5 = New Label()
        CK_동작시간_16 = New ModernCheckBox()
        Label57 = New Label()
        CK_동작시간_17 = New ModernCheckBox()
        Label56 = New Label()
        CK_동작시간_18 = New ModernCheckBox()
        Label55 = New Label()
        CK_동작시간_19 = New ModernCheckBox()
        Label54 = New Label()
        CK_동작시간_20 = New ModernCheckBox()
        Label52 = New Label()
        CK_동작시간_21 = New ModernCheckBox()
        Label51 = New Label()
        CK_동작시간_22 = New ModernCheckBox()
        Label49 = New Label()
        CK_동작시간_23 = New ModernCheckBox()
        Label48 = New Label()
        ModernPanel5 = New ModernPanel()
        Label59 = New Label()
        CO_PCType = New ModernComboBox()
        Label60 = New Label()
        TX_MainIP = New ModernTextBox()
        Label61 = New Label()
        TX_Port = New ModernTextBox()
        Label_LocalIP = New Label()
        Label_PublicIP = New Label()
        Btn_Manual = New ModernTradeButton()
        Btn_DL_Excel = New ModernTradeButton()
        Btn_IniForm = New ModernTradeButton()
        Btn_Edit = New ModernTradeButton()
        pnlTitleBar = New ModernPanel()
        LB_Title = New Label()
        Pic_Logo = New PictureBox()
        Btn_END = New ModernHoverButton()
        Btn_Mini = New ModernHoverButton()
        FormEllipse = New FormEllipse()
        Pnl_Main.SuspendLayout()
        ModernPanel3.SuspendLayout()
        ModernPanel2.SuspendLayout()
        ModernPanel14.SuspendLayout()
        ModernPanel1.SuspendLayout()
        ModernPanel4.SuspendLayout()
        ModernPanel5.SuspendLayout()
        pnlTitleBar.SuspendLayout()
        CType(Pic_Logo, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' Pnl_Main
        ' 
        Pnl_Main.BackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        Pnl_Main.BorderColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        Pnl_Main.BorderThickness = 0
        Pnl_Main.Controls.Add(ModernPanel3)
        Pnl_Main.Controls.Add(ModernPanel2)
        Pnl_Main.Controls.Add(ModernPanel14)
        Pnl_Main.Controls.Add(ModernPanel1)
        Pnl_Main.Controls.Add(ModernPanel4)
        Pnl_Main.Controls.Add(ModernPanel5)
        Pnl_Main.Controls.Add(Btn_Manual)
        Pnl_Main.Controls.Add(Btn_DL_Excel)
        Pnl_Main.Controls.Add(Btn_IniForm)
        Pnl_Main.Controls.Add(Btn_Edit)
        Pnl_Main.CornerRadius = 15
        Pnl_Main.ForeColor = Color.Black
        Pnl_Main.Location = New Point(5, 57)
        Pnl_Main.Name = "Pnl_Main"
        Pnl_Main.Size = New Size(820, 468)
        Pnl_Main.TabIndex = 0
        ' 
        ' ModernPanel3
        ' 
        ModernPanel3.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel3.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        ModernPanel3.BorderThickness = 1
        ModernPanel3.Controls.Add(Label3)
        ModernPanel3.Controls.Add(TX_CompanyName)
        ModernPanel3.CornerRadius = 7
        ModernPanel3.ForeColor = Color.Black
        ModernPanel3.Location = New Point(10, 10)
        ModernPanel3.Name = "ModernPanel3"
        ModernPanel3.Size = New Size(260, 34)
        ModernPanel3.TabIndex = 0
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label3.Location = New Point(10, 11)
        Label3.Name = "Label3"
        Label3.Size = New Size(43, 12)
        Label3.TabIndex = 0
        Label3.Text = "업체명"
        ' 
        ' TX_CompanyName
        ' 
        TX_CompanyName.BackColor = Color.Transparent
        TX_CompanyName.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_CompanyName.CornerRadius = 4
        TX_CompanyName.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_CompanyName.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_CompanyName.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_CompanyName.Location = New Point(70, 5)
        TX_CompanyName.Name = "TX_CompanyName"
        TX_CompanyName.Size = New Size(180, 24)
        TX_CompanyName.TabIndex = 1
        ' 
        ' ModernPanel2
        ' 
        ModernPanel2.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel2.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        ModernPanel2.BorderThickness = 1
        ModernPanel2.Controls.Add(Label4)
        ModernPanel2.Controls.Add(TX_UserName)
        ModernPanel2.CornerRadius = 7
        ModernPanel2.ForeColor = Color.Black
        ModernPanel2.Location = New Point(280, 10)
        ModernPanel2.Name = "ModernPanel2"
        ModernPanel2.Size = New Size(260, 34)
        ModernPanel2.TabIndex = 1
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label4.Location = New Point(10, 11)
        Label4.Name = "Label4"
        Label4.Size = New Size(55, 12)
        Label4.TabIndex = 0
        Label4.Text = "사용자명"
        ' 
        ' TX_UserName
        ' 
        TX_UserName.BackColor = Color.Transparent
        TX_UserName.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_UserName.CornerRadius = 4
        TX_UserName.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_UserName.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_UserName.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_UserName.Location = New Point(70, 5)
        TX_UserName.Name = "TX_UserName"
        TX_UserName.Size = New Size(180, 24)
        TX_UserName.TabIndex = 1
        ' 
        ' ModernPanel14
        ' 
        ModernPanel14.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel14.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        ModernPanel14.BorderThickness = 1
        ModernPanel14.Controls.Add(Label58)
        ModernPanel14.Controls.Add(CO_Font)
        ModernPanel14.Controls.Add(CO_F_Size)
        ModernPanel14.CornerRadius = 7
        ModernPanel14.ForeColor = Color.Black
        ModernPanel14.Location = New Point(550, 10)
        ModernPanel14.Name = "ModernPanel14"
        ModernPanel14.Size = New Size(260, 34)
        ModernPanel14.TabIndex = 2
        ' 
        ' Label58
        ' 
        Label58.AutoSize = True
        Label58.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label58.Location = New Point(10, 11)
        Label58.Name = "Label58"
        Label58.Size = New Size(67, 12)
        Label58.TabIndex = 0
        Label58.Text = "리스트 글꼴"
        ' 
        ' CO_Font
        ' 
        CO_Font.BackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        CO_Font.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_Font.CornerRadius = 4
        CO_Font.DrawMode = DrawMode.OwnerDrawFixed
        CO_Font.DropDownStyle = ComboBoxStyle.DropDownList
        CO_Font.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        CO_Font.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_Font.FormattingEnabled = True
        CO_Font.HighlightColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        CO_Font.ItemHeight = 14
        CO_Font.ItemHoverColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_Font.Items.AddRange(New Object() {"굴림", "돋움", "맑은 고딕", "바탕", "나눔고딕"})
        CO_Font.Location = New Point(82, 7)
        CO_Font.Name = "CO_Font"
        CO_Font.Size = New Size(110, 20)
        CO_Font.TabIndex = 1
        CO_Font.Text = "굴림"
        ' 
        ' CO_F_Size
        ' 
        CO_F_Size.BackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        CO_F_Size.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_F_Size.CornerRadius = 4
        CO_F_Size.DrawMode = DrawMode.OwnerDrawFixed
        CO_F_Size.DropDownStyle = ComboBoxStyle.DropDownList
        CO_F_Size.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        CO_F_Size.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_F_Size.FormattingEnabled = True
        CO_F_Size.HighlightColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        CO_F_Size.ItemHeight = 14
        CO_F_Size.ItemHoverColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_F_Size.Items.AddRange(New Object() {"8", "9", "10", "11", "12", "14"})
        CO_F_Size.Location = New Point(198, 7)
        CO_F_Size.Name = "CO_F_Size"
        CO_F_Size.Size = New Size(52, 20)
        CO_F_Size.TabIndex = 2
        CO_F_Size.Text = "9"
        ' 
        ' ModernPanel1
        ' 
        ModernPanel1.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel1.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        ModernPanel1.BorderThickness = 1
        ModernPanel1.Controls.Add(Label1)
        ModernPanel1.Controls.Add(CK_Header_0)
        ModernPanel1.Controls.Add(Label2)
        ModernPanel1.Controls.Add(CK_Header_1)
        ModernPanel1.Controls.Add(LB_매칭상황)
        ModernPanel1.Controls.Add(CK_Header_2)
        ModernPanel1.Controls.Add(LB_매물종류)
        ModernPanel1.Controls.Add(CK_Header_3)
        ModernPanel1.Controls.Add(LB_단지명)
        ModernPanel1.Controls.Add(CK_Header_4)
        ModernPanel1.Controls.Add(Label6)
        ModernPanel1.Controls.Add(CK_Header_5)
        ModernPanel1.Controls.Add(Label7)
        ModernPanel1.Controls.Add(CK_Header_6)
        ModernPanel1.Controls.Add(Label8)
        ModernPanel1.Controls.Add(CK_Header_7)
        ModernPanel1.Controls.Add(Label9)
        ModernPanel1.Controls.Add(CK_Header_8)
        ModernPanel1.Controls.Add(Label10)
        ModernPanel1.Controls.Add(CK_Header_9)
        ModernPanel1.Controls.Add(Label11)
        ModernPanel1.Controls.Add(CK_Header_10)
        ModernPanel1.Controls.Add(Label20)
        ModernPanel1.Controls.Add(CK_Header_11)
        ModernPanel1.Controls.Add(Label19)
        ModernPanel1.Controls.Add(CK_Header_12)
        ModernPanel1.Controls.Add(Label18)
        ModernPanel1.Controls.Add(CK_Header_13)
        ModernPanel1.Controls.Add(Label17)
        ModernPanel1.Controls.Add(CK_Header_14)
        ModernPanel1.Controls.Add(Label16)
        ModernPanel1.Controls.Add(CK_Header_15)
        ModernPanel1.Controls.Add(Label15)
        ModernPanel1.Controls.Add(CK_Header_16)
        ModernPanel1.Controls.Add(Label14)
        ModernPanel1.Controls.Add(CK_Header_17)
        ModernPanel1.Controls.Add(Label13)
        ModernPanel1.Controls.Add(CK_Header_18)
        ModernPanel1.Controls.Add(Label12)
        ModernPanel1.Controls.Add(CK_Header_19)
        ModernPanel1.Controls.Add(Label29)
        ModernPanel1.Controls.Add(CK_Header_20)
        ModernPanel1.Controls.Add(Label28)
        ModernPanel1.Controls.Add(CK_Header_21)
        ModernPanel1.Controls.Add(Label27)
        ModernPanel1.Controls.Add(CK_Header_22)
        ModernPanel1.Controls.Add(Label26)
        ModernPanel1.Controls.Add(CK_Header_23)
        ModernPanel1.Controls.Add(Label25)
        ModernPanel1.Controls.Add(CK_Header_24)
        ModernPanel1.Controls.Add(Label24)
        ModernPanel1.Controls.Add(CK_Header_25)
        ModernPanel1.Controls.Add(Label23)
        ModernPanel1.Controls.Add(CK_Header_26)
        ModernPanel1.Controls.Add(Label22)
        ModernPanel1.Controls.Add(CK_Header_27)
        ModernPanel1.Controls.Add(Label21)
        ModernPanel1.Controls.Add(CK_Header_28)
        ModernPanel1.Controls.Add(Label38)
        ModernPanel1.Controls.Add(CK_Header_29)
        ModernPanel1.Controls.Add(Label37)
        ModernPanel1.Controls.Add(CK_Header_30)
        ModernPanel1.Controls.Add(Label36)
        ModernPanel1.Controls.Add(CK_Header_31)
        ModernPanel1.Controls.Add(Label35)
        ModernPanel1.Controls.Add(CK_Header_32)
        ModernPanel1.Controls.Add(Label33)
        ModernPanel1.Controls.Add(CK_Header_33)
        ModernPanel1.Controls.Add(Label32)
        ModernPanel1.Controls.Add(CK_Header_34)
        ModernPanel1.Controls.Add(Label31)
        ModernPanel1.CornerRadius = 7
        ModernPanel1.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        ModernPanel1.ForeColor = Color.Black
        ModernPanel1.Location = New Point(10, 54)
        ModernPanel1.Name = "ModernPanel1"
        ModernPanel1.Size = New Size(800, 176)
        ModernPanel1.TabIndex = 3
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label1.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label1.Location = New Point(10, 10)
        Label1.Name = "Label1"
        Label1.Size = New Size(110, 12)
        Label1.TabIndex = 0
        Label1.Text = "리스트 표시 항목"
        ' 
        ' CK_Header_0
        ' 
        CK_Header_0.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_0.Location = New Point(12, 38)
        CK_Header_0.Name = "CK_Header_0"
        CK_Header_0.Size = New Size(16, 16)
        CK_Header_0.TabIndex = 1
        CK_Header_0.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Location = New Point(31, 40)
        Label2.Name = "Label2"
        Label2.Size = New Size(48, 12)
        Label2.TabIndex = 2
        Label2.Text = "관심물건"
        ' 
        ' CK_Header_1
        ' 
        CK_Header_1.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_1.Location = New Point(124, 38)
        CK_Header_1.Name = "CK_Header_1"
        CK_Header_1.Size = New Size(16, 16)
        CK_Header_1.TabIndex = 3
        CK_Header_1.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' LB_매칭상황
        ' 
        LB_매칭상황.AutoSize = True
        LB_매칭상황.Location = New Point(143, 40)
        LB_매칭상황.Name = "LB_매칭상황"
        LB_매칭상황.Size = New Size(48, 12)
        LB_매칭상황.TabIndex = 4
        LB_매칭상황.Text = "매칭상황"
        ' 
        ' CK_Header_2
        ' 
        CK_Header_2.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_2.Location = New Point(236, 38)
        CK_Header_2.Name = "CK_Header_2"
        CK_Header_2.Size = New Size(16, 16)
        CK_Header_2.TabIndex = 5
        CK_Header_2.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' LB_매물종류
        ' 
        LB_매물종류.AutoSize = True
        LB_매물종류.Location = New Point(255, 40)
        LB_매물종류.Name = "LB_매물종류"
        LB_매물종류.Size = New Size(48, 12)
        LB_매물종류.TabIndex = 6
        LB_매물종류.Text = "매물종류"
        ' 
        ' CK_Header_3
        ' 
        CK_Header_3.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_3.Location = New Point(348, 38)
        CK_Header_3.Name = "CK_Header_3"
        CK_Header_3.Size = New Size(16, 16)
        CK_Header_3.TabIndex = 7
        CK_Header_3.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' LB_단지명
        ' 
        LB_단지명.AutoSize = True
        LB_단지명.Location = New Point(367, 40)
        LB_단지명.Name = "LB_단지명"
        LB_단지명.Size = New Size(36, 12)
        LB_단지명.TabIndex = 8
        LB_단지명.Text = "단지명"
        ' 
        ' CK_Header_4
        ' 
        CK_Header_4.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_4.Location = New Point(460, 38)
        CK_Header_4.Name = "CK_Header_4"
        CK_Header_4.Size = New Size(16, 16)
        CK_Header_4.TabIndex = 9
        CK_Header_4.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label6
        ' 
        Label6.AutoSize = True
        Label6.Location = New Point(479, 40)
        Label6.Name = "Label6"
        Label6.Size = New Size(12, 12)
        Label6.TabIndex = 10
        Label6.Text = "동"
        ' 
        ' CK_Header_5
        ' 
        CK_Header_5.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_5.Location = New Point(572, 38)
        CK_Header_5.Name = "CK_Header_5"
        CK_Header_5.Size = New Size(16, 16)
        CK_Header_5.TabIndex = 11
        CK_Header_5.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label7
        ' 
        Label7.AutoSize = True
        Label7.Location = New Point(591, 40)
        Label7.Name = "Label7"
        Label7.Size = New Size(12, 12)
        Label7.TabIndex = 12
        Label7.Text = "호"
        ' 
        ' CK_Header_6
        ' 
        CK_Header_6.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_6.Location = New Point(684, 38)
        CK_Header_6.Name = "CK_Header_6"
        CK_Header_6.Size = New Size(16, 16)
        CK_Header_6.TabIndex = 13
        CK_Header_6.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label8
        ' 
        Label8.AutoSize = True
        Label8.Location = New Point(703, 40)
        Label8.Name = "Label8"
        Label8.Size = New Size(24, 12)
        Label8.TabIndex = 14
        Label8.Text = "층수"
        ' 
        ' CK_Header_7
        ' 
        CK_Header_7.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_7.Location = New Point(12, 65)
        CK_Header_7.Name = "CK_Header_7"
        CK_Header_7.Size = New Size(16, 16)
        CK_Header_7.TabIndex = 15
        CK_Header_7.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label9
        ' 
        Label9.AutoSize = True
        Label9.Location = New Point(31, 67)
        Label9.Name = "Label9"
        Label9.Size = New Size(24, 12)
        Label9.TabIndex = 16
        Label9.Text = "평수"
        ' 
        ' CK_Header_8
        ' 
        CK_Header_8.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_8.Location = New Point(124, 65)
        CK_Header_8.Name = "CK_Header_8"
        CK_Header_8.Size = New Size(16, 16)
        CK_Header_8.TabIndex = 17
        CK_Header_8.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label10
        ' 
        Label10.AutoSize = True
        Label10.Location = New Point(143, 67)
        Label10.Name = "Label10"
        Label10.Size = New Size(48, 12)
        Label10.TabIndex = 18
        Label10.Text = "평형타입"
        ' 
        ' CK_Header_9
        ' 
        CK_Header_9.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_9.Location = New Point(236, 65)
        CK_Header_9.Name = "CK_Header_9"
        CK_Header_9.Size = New Size(16, 16)
        CK_Header_9.TabIndex = 19
        CK_Header_9.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label11
        ' 
        Label11.AutoSize = True
        Label11.Location = New Point(255, 67)
        Label11.Name = "Label11"
        Label11.Size = New Size(48, 12)
        Label11.TabIndex = 20
        Label11.Text = "전용면적"
        ' 
        ' CK_Header_10
        ' 
        CK_Header_10.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_10.Location = New Point(348, 65)
        CK_Header_10.Name = "CK_Header_10"
        CK_Header_10.Size = New Size(16, 16)
        CK_Header_10.TabIndex = 21
        CK_Header_10.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label20
        ' 
        Label20.AutoSize = True
        Label20.Location = New Point(367, 67)
        Label20.Name = "Label20"
        Label20.Size = New Size(48, 12)
        Label20.TabIndex = 22
        Label20.Text = "공급면적"
        ' 
        ' CK_Header_11
        ' 
        CK_Header_11.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_11.Location = New Point(460, 65)
        CK_Header_11.Name = "CK_Header_11"
        CK_Header_11.Size = New Size(16, 16)
        CK_Header_11.TabIndex = 23
        CK_Header_11.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label19
        ' 
        Label19.AutoSize = True
        Label19.Location = New Point(479, 67)
        Label19.Name = "Label19"
        Label19.Size = New Size(24, 12)
        Label19.TabIndex = 24
        Label19.Text = "방향"
        ' 
        ' CK_Header_12
        ' 
        CK_Header_12.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_12.Location = New Point(572, 65)
        CK_Header_12.Name = "CK_Header_12"
        CK_Header_12.Size = New Size(16, 16)
        CK_Header_12.TabIndex = 25
        CK_Header_12.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label18
        ' 
        Label18.AutoSize = True
        Label18.Location = New Point(591, 67)
        Label18.Name = "Label18"
        Label18.Size = New Size(36, 12)
        Label18.TabIndex = 26
        Label18.Text = "매매가"
        ' 
        ' CK_Header_13
        ' 
        CK_Header_13.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_13.Location = New Point(684, 65)
        CK_Header_13.Name = "CK_Header_13"
        CK_Header_13.Size = New Size(16, 16)
        CK_Header_13.TabIndex = 27
        CK_Header_13.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label17
        ' 
        Label17.AutoSize = True
        Label17.Location = New Point(703, 67)
        Label17.Name = "Label17"
        Label17.Size = New Size(36, 12)
        Label17.TabIndex = 28
        Label17.Text = "전세가"
        ' 
        ' CK_Header_14
        ' 
        CK_Header_14.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_14.Location = New Point(12, 92)
        CK_Header_14.Name = "CK_Header_14"
        CK_Header_14.Size = New Size(16, 16)
        CK_Header_14.TabIndex = 29
        CK_Header_14.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label16
        ' 
        Label16.AutoSize = True
        Label16.Location = New Point(31, 94)
        Label16.Name = "Label16"
        Label16.Size = New Size(36, 12)
        Label16.TabIndex = 30
        Label16.Text = "보증금"
        ' 
        ' CK_Header_15
        ' 
        CK_Header_15.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_15.Location = New Point(124, 92)
        CK_Header_15.Name = "CK_Header_15"
        CK_Header_15.Size = New Size(16, 16)
        CK_Header_15.TabIndex = 31
        CK_Header_15.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label15
        ' 
        Label15.AutoSize = True
        Label15.Location = New Point(143, 94)
        Label15.Name = "Label15"
        Label15.Size = New Size(24, 12)
        Label15.TabIndex = 32
        Label15.Text = "월세"
        ' 
        ' CK_Header_16
        ' 
        CK_Header_16.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_16.Location = New Point(236, 92)
        CK_Header_16.Name = "CK_Header_16"
        CK_Header_16.Size = New Size(16, 16)
        CK_Header_16.TabIndex = 33
        CK_Header_16.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label14
        ' 
        Label14.AutoSize = True
        Label14.Location = New Point(255, 94)
        Label14.Name = "Label14"
        Label14.Size = New Size(48, 12)
        Label14.TabIndex = 34
        Label14.Text = "4%환산"
        ' 
        ' CK_Header_17
        ' 
        CK_Header_17.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_17.Location = New Point(348, 92)
        CK_Header_17.Name = "CK_Header_17"
        CK_Header_17.Size = New Size(16, 16)
        CK_Header_17.TabIndex = 35
        CK_Header_17.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label13
        ' 
        Label13.AutoSize = True
        Label13.Location = New Point(367, 94)
        Label13.Name = "Label13"
        Label13.Size = New Size(36, 12)
        Label13.TabIndex = 36
        Label13.Text = "관리비"
        ' 
        ' CK_Header_18
        ' 
        CK_Header_18.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_18.Location = New Point(460, 92)
        CK_Header_18.Name = "CK_Header_18"
        CK_Header_18.Size = New Size(16, 16)
        CK_Header_18.TabIndex = 37
        CK_Header_18.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label12
        ' 
        Label12.AutoSize = True
        Label12.Location = New Point(479, 94)
        Label12.Name = "Label12"
        Label12.Size = New Size(48, 12)
        Label12.TabIndex = 38
        Label12.Text = "소유형태"
        ' 
        ' CK_Header_19
        ' 
        CK_Header_19.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_19.Location = New Point(572, 92)
        CK_Header_19.Name = "CK_Header_19"
        CK_Header_19.Size = New Size(16, 16)
        CK_Header_19.TabIndex = 39
        CK_Header_19.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label29
        ' 
        Label29.AutoSize = True
        Label29.Location = New Point(591, 94)
        Label29.Name = "Label29"
        Label29.Size = New Size(60, 12)
        Label29.TabIndex = 40
        Label29.Text = "집주인별칭"
        ' 
        ' CK_Header_20
        ' 
        CK_Header_20.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_20.Location = New Point(684, 92)
        CK_Header_20.Name = "CK_Header_20"
        CK_Header_20.Size = New Size(16, 16)
        CK_Header_20.TabIndex = 41
        CK_Header_20.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label28
        ' 
        Label28.AutoSize = True
        Label28.Location = New Point(703, 94)
        Label28.Name = "Label28"
        Label28.Size = New Size(48, 12)
        Label28.TabIndex = 42
        Label28.Text = "소유주명"
        ' 
        ' CK_Header_21
        ' 
        CK_Header_21.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_21.Location = New Point(12, 119)
        CK_Header_21.Name = "CK_Header_21"
        CK_Header_21.Size = New Size(16, 16)
        CK_Header_21.TabIndex = 43
        CK_Header_21.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label27
        ' 
        Label27.AutoSize = True
        Label27.Location = New Point(31, 121)
        Label27.Name = "Label27"
        Label27.Size = New Size(72, 12)
        Label27.TabIndex = 44
        Label27.Text = "소유주연락처"
        ' 
        ' CK_Header_22
        ' 
        CK_Header_22.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_22.Location = New Point(124, 119)
        CK_Header_22.Name = "CK_Header_22"
        CK_Header_22.Size = New Size(16, 16)
        CK_Header_22.TabIndex = 45
        CK_Header_22.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label26
        ' 
        Label26.AutoSize = True
        Label26.Location = New Point(143, 121)
        Label26.Name = "Label26"
        Label26.Size = New Size(36, 12)
        Label26.TabIndex = 46
        Label26.Text = "담당자"
        ' 
        ' CK_Header_23
        ' 
        CK_Header_23.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_23.Location = New Point(236, 119)
        CK_Header_23.Name = "CK_Header_23"
        CK_Header_23.Size = New Size(16, 16)
        CK_Header_23.TabIndex = 47
        CK_Header_23.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label25
        ' 
        Label25.AutoSize = True
        Label25.Location = New Point(255, 121)
        Label25.Name = "Label25"
        Label25.Size = New Size(48, 12)
        Label25.TabIndex = 48
        Label25.Text = "진행상황"
        ' 
        ' CK_Header_24
        ' 
        CK_Header_24.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_24.Location = New Point(348, 119)
        CK_Header_24.Name = "CK_Header_24"
        CK_Header_24.Size = New Size(16, 16)
        CK_Header_24.TabIndex = 49
        CK_Header_24.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label24
        ' 
        Label24.AutoSize = True
        Label24.Location = New Point(367, 121)
        Label24.Name = "Label24"
        Label24.Size = New Size(36, 12)
        Label24.TabIndex = 50
        Label24.Text = "계약일"
        ' 
        ' CK_Header_25
        ' 
        CK_Header_25.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_25.Location = New Point(460, 119)
        CK_Header_25.Name = "CK_Header_25"
        CK_Header_25.Size = New Size(16, 16)
        CK_Header_25.TabIndex = 51
        CK_Header_25.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label23
        ' 
        Label23.AutoSize = True
        Label23.Location = New Point(479, 121)
        Label23.Name = "Label23"
        Label23.Size = New Size(36, 12)
        Label23.TabIndex = 52
        Label23.Text = "만료일"
        ' 
        ' CK_Header_26
        ' 
        CK_Header_26.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_26.Location = New Point(572, 119)
        CK_Header_26.Name = "CK_Header_26"
        CK_Header_26.Size = New Size(16, 16)
        CK_Header_26.TabIndex = 53
        CK_Header_26.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label22
        ' 
        Label22.AutoSize = True
        Label22.Location = New Point(591, 121)
        Label22.Name = "Label22"
        Label22.Size = New Size(48, 12)
        Label22.TabIndex = 54
        Label22.Text = "알람날짜"
        ' 
        ' CK_Header_27
        ' 
        CK_Header_27.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_27.Location = New Point(684, 119)
        CK_Header_27.Name = "CK_Header_27"
        CK_Header_27.Size = New Size(16, 16)
        CK_Header_27.TabIndex = 55
        CK_Header_27.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label21
        ' 
        Label21.AutoSize = True
        Label21.Location = New Point(703, 121)
        Label21.Name = "Label21"
        Label21.Size = New Size(48, 12)
        Label21.TabIndex = 56
        Label21.Text = "광고가격"
        ' 
        ' CK_Header_28
        ' 
        CK_Header_28.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_28.Location = New Point(12, 146)
        CK_Header_28.Name = "CK_Header_28"
        CK_Header_28.Size = New Size(16, 16)
        CK_Header_28.TabIndex = 57
        CK_Header_28.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label38
        ' 
        Label38.AutoSize = True
        Label38.Location = New Point(31, 148)
        Label38.Name = "Label38"
        Label38.Size = New Size(48, 12)
        Label38.TabIndex = 58
        Label38.Text = "광고층수"
        ' 
        ' CK_Header_29
        ' 
        CK_Header_29.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_29.Location = New Point(124, 146)
        CK_Header_29.Name = "CK_Header_29"
        CK_Header_29.Size = New Size(16, 16)
        CK_Header_29.TabIndex = 59
        CK_Header_29.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label37
        ' 
        Label37.AutoSize = True
        Label37.Location = New Point(143, 148)
        Label37.Name = "Label37"
        Label37.Size = New Size(48, 12)
        Label37.TabIndex = 60
        Label37.Text = "매물상태"
        ' 
        ' CK_Header_30
        ' 
        CK_Header_30.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_30.Location = New Point(236, 146)
        CK_Header_30.Name = "CK_Header_30"
        CK_Header_30.Size = New Size(16, 16)
        CK_Header_30.TabIndex = 61
        CK_Header_30.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label36
        ' 
        Label36.AutoSize = True
        Label36.Location = New Point(255, 148)
        Label36.Name = "Label36"
        Label36.Size = New Size(60, 12)
        Label36.TabIndex = 62
        Label36.Text = "중개사표시"
        ' 
        ' CK_Header_31
        ' 
        CK_Header_31.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_31.Location = New Point(348, 146)
        CK_Header_31.Name = "CK_Header_31"
        CK_Header_31.Size = New Size(16, 16)
        CK_Header_31.TabIndex = 63
        CK_Header_31.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label35
        ' 
        Label35.AutoSize = True
        Label35.Location = New Point(367, 148)
        Label35.Name = "Label35"
        Label35.Size = New Size(24, 12)
        Label35.TabIndex = 64
        Label35.Text = "매물"
        ' 
        ' CK_Header_32
        ' 
        CK_Header_32.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_32.Location = New Point(460, 146)
        CK_Header_32.Name = "CK_Header_32"
        CK_Header_32.Size = New Size(16, 16)
        CK_Header_32.TabIndex = 65
        CK_Header_32.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label33
        ' 
        Label33.AutoSize = True
        Label33.Location = New Point(479, 148)
        Label33.Name = "Label33"
        Label33.Size = New Size(36, 12)
        Label33.TabIndex = 66
        Label33.Text = "등록일"
        ' 
        ' CK_Header_33
        ' 
        CK_Header_33.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_33.Location = New Point(572, 146)
        CK_Header_33.Name = "CK_Header_33"
        CK_Header_33.Size = New Size(16, 16)
        CK_Header_33.TabIndex = 67
        CK_Header_33.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label32
        ' 
        Label32.AutoSize = True
        Label32.Location = New Point(591, 148)
        Label32.Name = "Label32"
        Label32.Size = New Size(36, 12)
        Label32.TabIndex = 68
        Label32.Text = "변경일"
        ' 
        ' CK_Header_34
        ' 
        CK_Header_34.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_Header_34.Location = New Point(684, 146)
        CK_Header_34.Name = "CK_Header_34"
        CK_Header_34.Size = New Size(16, 16)
        CK_Header_34.TabIndex = 69
        CK_Header_34.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label31
        ' 
        Label31.AutoSize = True
        Label31.Location = New Point(703, 148)
        Label31.Name = "Label31"
        Label31.Size = New Size(48, 12)
        Label31.TabIndex = 70
        Label31.Text = "매물메모"
        ' 
        ' ModernPanel4
        ' 
        ModernPanel4.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel4.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        ModernPanel4.BorderThickness = 1
        ModernPanel4.Controls.Add(Label71)
        ModernPanel4.Controls.Add(CK_동작시간_0)
        ModernPanel4.Controls.Add(Label70)
        ModernPanel4.Controls.Add(CK_동작시간_1)
        ModernPanel4.Controls.Add(Label67)
        ModernPanel4.Controls.Add(CK_동작시간_2)
        ModernPanel4.Controls.Add(Label41)
        ModernPanel4.Controls.Add(CK_동작시간_3)
        ModernPanel4.Controls.Add(Label34)
        ModernPanel4.Controls.Add(CK_동작시간_4)
        ModernPanel4.Controls.Add(Label53)
        ModernPanel4.Controls.Add(CK_동작시간_5)
        ModernPanel4.Controls.Add(Label50)
        ModernPanel4.Controls.Add(CK_동작시간_6)
        ModernPanel4.Controls.Add(Label47)
        ModernPanel4.Controls.Add(CK_동작시간_7)
        ModernPanel4.Controls.Add(Label44)
        ModernPanel4.Controls.Add(CK_동작시간_8)
        ModernPanel4.Controls.Add(Label46)
        ModernPanel4.Controls.Add(CK_동작시간_9)
        ModernPanel4.Controls.Add(Label45)
        ModernPanel4.Controls.Add(CK_동작시간_10)
        ModernPanel4.Controls.Add(Label43)
        ModernPanel4.Controls.Add(CK_동작시간_11)
        ModernPanel4.Controls.Add(Label42)
        ModernPanel4.Controls.Add(CK_동작시간_12)
        ModernPanel4.Controls.Add(Label40)
        ModernPanel4.Controls.Add(CK_동작시간_13)
        ModernPanel4.Controls.Add(Label39)
        ModernPanel4.Controls.Add(CK_동작시간_14)
        ModernPanel4.Controls.Add(Label30)
        ModernPanel4.Controls.Add(CK_동작시간_15)
        ModernPanel4.Controls.Add(Label5)
        ModernPanel4.Controls.Add(CK_동작시간_16)
        ModernPanel4.Controls.Add(Label57)
        ModernPanel4.Controls.Add(CK_동작시간_17)
        ModernPanel4.Controls.Add(Label56)
        ModernPanel4.Controls.Add(CK_동작시간_18)
        ModernPanel4.Controls.Add(Label55)
        ModernPanel4.Controls.Add(CK_동작시간_19)
        ModernPanel4.Controls.Add(Label54)
        ModernPanel4.Controls.Add(CK_동작시간_20)
        ModernPanel4.Controls.Add(Label52)
        ModernPanel4.Controls.Add(CK_동작시간_21)
        ModernPanel4.Controls.Add(Label51)
        ModernPanel4.Controls.Add(CK_동작시간_22)
        ModernPanel4.Controls.Add(Label49)
        ModernPanel4.Controls.Add(CK_동작시간_23)
        ModernPanel4.Controls.Add(Label48)
        ModernPanel4.CornerRadius = 7
        ModernPanel4.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        ModernPanel4.ForeColor = Color.Black
        ModernPanel4.Location = New Point(10, 240)
        ModernPanel4.Name = "ModernPanel4"
        ModernPanel4.Size = New Size(800, 96)
        ModernPanel4.TabIndex = 4
        ' 
        ' Label71
        ' 
        Label71.AutoSize = True
        Label71.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label71.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label71.Location = New Point(10, 10)
        Label71.Name = "Label71"
        Label71.Size = New Size(98, 12)
        Label71.TabIndex = 0
        Label71.Text = "자동 검색 시간"
        ' 
        ' CK_동작시간_0
        ' 
        CK_동작시간_0.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_동작시간_0.Location = New Point(12, 38)
        CK_동작시간_0.Name = "CK_동작시간_0"
        CK_동작시간_0.Size = New Size(16, 16)
        CK_동작시간_0.TabIndex = 1
        CK_동작시간_0.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label70
        ' 
        Label70.AutoSize = True
        Label70.Location = New Point(31, 40)
        Label70.Name = "Label70"
        Label70.Size = New Size(24, 12)
        Label70.TabIndex = 2
        Label70.Text = "0시"
        ' 
        ' CK_동작시간_1
        ' 
        CK_동작시간_1.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_동작시간_1.Location = New Point(77, 38)
        CK_동작시간_1.Name = "CK_동작시간_1"
        CK_동작시간_1.Size = New Size(16, 16)
        CK_동작시간_1.TabIndex = 3
        CK_동작시간_1.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label67
        ' 
        Label67.AutoSize = True
        Label67.Location = New Point(96, 40)
        Label67.Name = "Label67"
        Label67.Size = New Size(24, 12)
        Label67.TabIndex = 4
        Label67.Text = "1시"
        ' 
        ' CK_동작시간_2
        ' 
        CK_동작시간_2.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_동작시간_2.Location = New Point(142, 38)
        CK_동작시간_2.Name = "CK_동작시간_2"
        CK_동작시간_2.Size = New Size(16, 16)
        CK_동작시간_2.TabIndex = 5
        CK_동작시간_2.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label41
        ' 
        Label41.AutoSize = True
        Label41.Location = New Point(161, 40)
        Label41.Name = "Label41"
        Label41.Size = New Size(24, 12)
        Label41.TabIndex = 6
        Label41.Text = "2시"
        ' 
        ' CK_동작시간_3
        ' 
        CK_동작시간_3.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_동작시간_3.Location = New Point(207, 38)
        CK_동작시간_3.Name = "CK_동작시간_3"
        CK_동작시간_3.Size = New Size(16, 16)
        CK_동작시간_3.TabIndex = 7
        CK_동작시간_3.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label34
        ' 
        Label34.AutoSize = True
        Label34.Location = New Point(226, 40)
        Label34.Name = "Label34"
        Label34.Size = New Size(24, 12)
        Label34.TabIndex = 8
        Label34.Text = "3시"
        ' 
        ' CK_동작시간_4
        ' 
        CK_동작시간_4.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_동작시간_4.Location = New Point(272, 38)
        CK_동작시간_4.Name = "CK_동작시간_4"
        CK_동작시간_4.Size = New Size(16, 16)
        CK_동작시간_4.TabIndex = 9
        CK_동작시간_4.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label53
        ' 
        Label53.AutoSize = True
        Label53.Location = New Point(291, 40)
        Label53.Name = "Label53"
        Label53.Size = New Size(24, 12)
        Label53.TabIndex = 10
        Label53.Text = "4시"
        ' 
        ' CK_동작시간_5
        ' 
        CK_동작시간_5.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_동작시간_5.Location = New Point(337, 38)
        CK_동작시간_5.Name = "CK_동작시간_5"
        CK_동작시간_5.Size = New Size(16, 16)
        CK_동작시간_5.TabIndex = 11
        CK_동작시간_5.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label50
        ' 
        Label50.AutoSize = True
        Label50.Location = New Point(356, 40)
        Label50.Name = "Label50"
        Label50.Size = New Size(24, 12)
        Label50.TabIndex = 12
        Label50.Text = "5시"
        ' 
        ' CK_동작시간_6
        ' 
        CK_동작시간_6.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_동작시간_6.Location = New Point(402, 38)
        CK_동작시간_6.Name = "CK_동작시간_6"
        CK_동작시간_6.Size = New Size(16, 16)
        CK_동작시간_6.TabIndex = 13
        CK_동작시간_6.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label47
        ' 
        Label47.AutoSize = True
        Label47.Location = New Point(421, 40)
        Label47.Name = "Label47"
        Label47.Size = New Size(24, 12)
        Label47.TabIndex = 14
        Label47.Text = "6시"
        ' 
        ' CK_동작시간_7
        ' 
        CK_동작시간_7.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_동작시간_7.Location = New Point(467, 38)
        CK_동작시간_7.Name = "CK_동작시간_7"
        CK_동작시간_7.Size = New Size(16, 16)
        CK_동작시간_7.TabIndex = 15
        CK_동작시간_7.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label44
        ' 
        Label44.AutoSize = True
        Label44.Location = New Point(486, 40)
        Label44.Name = "Label44"
        Label44.Size = New Size(24, 12)
        Label44.TabIndex = 16
        Label44.Text = "7시"
        ' 
        ' CK_동작시간_8
        ' 
        CK_동작시간_8.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_동작시간_8.Location = New Point(532, 38)
        CK_동작시간_8.Name = "CK_동작시간_8"
        CK_동작시간_8.Size = New Size(16, 16)
        CK_동작시간_8.TabIndex = 17
        CK_동작시간_8.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label46
        ' 
        Label46.AutoSize = True
        Label46.Location = New Point(551, 40)
        Label46.Name = "Label46"
        Label46.Size = New Size(24, 12)
        Label46.TabIndex = 18
        Label46.Text = "8시"
        ' 
        ' CK_동작시간_9
        ' 
        CK_동작시간_9.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_동작시간_9.Location = New Point(597, 38)
        CK_동작시간_9.Name = "CK_동작시간_9"
        CK_동작시간_9.Size = New Size(16, 16)
        CK_동작시간_9.TabIndex = 19
        CK_동작시간_9.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label45
        ' 
        Label45.AutoSize = True
        Label45.Location = New Point(616, 40)
        Label45.Name = "Label45"
        Label45.Size = New Size(24, 12)
        Label45.TabIndex = 20
        Label45.Text = "9시"
        ' 
        ' CK_동작시간_10
        ' 
        CK_동작시간_10.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_동작시간_10.Location = New Point(662, 38)
        CK_동작시간_10.Name = "CK_동작시간_10"
        CK_동작시간_10.Size = New Size(16, 16)
        CK_동작시간_10.TabIndex = 21
        CK_동작시간_10.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label43
        ' 
        Label43.AutoSize = True
        Label43.Location = New Point(681, 40)
        Label43.Name = "Label43"
        Label43.Size = New Size(36, 12)
        Label43.TabIndex = 22
        Label43.Text = "10시"
        ' 
        ' CK_동작시간_11
        ' 
        CK_동작시간_11.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_동작시간_11.Location = New Point(727, 38)
        CK_동작시간_11.Name = "CK_동작시간_11"
        CK_동작시간_11.Size = New Size(16, 16)
        CK_동작시간_11.TabIndex = 23
        CK_동작시간_11.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label42
        ' 
        Label42.AutoSize = True
        Label42.Location = New Point(746, 40)
        Label42.Name = "Label42"
        Label42.Size = New Size(36, 12)
        Label42.TabIndex = 24
        Label42.Text = "11시"
        ' 
        ' CK_동작시간_12
        ' 
        CK_동작시간_12.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_동작시간_12.Location = New Point(12, 65)
        CK_동작시간_12.Name = "CK_동작시간_12"
        CK_동작시간_12.Size = New Size(16, 16)
        CK_동작시간_12.TabIndex = 25
        CK_동작시간_12.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label40
        ' 
        Label40.AutoSize = True
        Label40.Location = New Point(31, 67)
        Label40.Name = "Label40"
        Label40.Size = New Size(36, 12)
        Label40.TabIndex = 26
        Label40.Text = "12시"
        ' 
        ' CK_동작시간_13
        ' 
        CK_동작시간_13.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_동작시간_13.Location = New Point(77, 65)
        CK_동작시간_13.Name = "CK_동작시간_13"
        CK_동작시간_13.Size = New Size(16, 16)
        CK_동작시간_13.TabIndex = 27
        CK_동작시간_13.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label39
        ' 
        Label39.AutoSize = True
        Label39.Location = New Point(96, 67)
        Label39.Name = "Label39"
        Label39.Size = New Size(36, 12)
        Label39.TabIndex = 28
        Label39.Text = "13시"
        ' 
        ' CK_동작시간_14
        ' 
        CK_동작시간_14.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_동작시간_14.Location = New Point(142, 65)
        CK_동작시간_14.Name = "CK_동작시간_14"
        CK_동작시간_14.Size = New Size(16, 16)
        CK_동작시간_14.TabIndex = 29
        CK_동작시간_14.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label30
        ' 
        Label30.AutoSize = True
        Label30.Location = New Point(161, 67)
        Label30.Name = "Label30"
        Label30.Size = New Size(36, 12)
        Label30.TabIndex = 30
        Label30.Text = "14시"
        ' 
        ' CK_동작시간_15
        ' 
        CK_동작시간_15.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_동작시간_15.Location = New Point(207, 65)
        CK_동작시간_15.Name = "CK_동작시간_15"
        CK_동작시간_15.Size = New Size(16, 16)
        CK_동작시간_15.TabIndex = 31
        CK_동작시간_15.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label5
        ' 
        Label5.AutoSize = True
        Label5.Location = New Point(226, 67)
        Label5.Name = "Label5"
        Label5.Size = New Size(36, 12)
        Label5.TabIndex = 32
        Label5.Text = "15시"
        ' 
        ' CK_동작시간_16
        ' 
        CK_동작시간_16.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_동작시간_16.Location = New Point(272, 65)
        CK_동작시간_16.Name = "CK_동작시간_16"
        CK_동작시간_16.Size = New Size(16, 16)
        CK_동작시간_16.TabIndex = 33
        CK_동작시간_16.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label57
        ' 
        Label57.AutoSize = True
        Label57.Location = New Point(291, 67)
        Label57.Name = "Label57"
        Label57.Size = New Size(36, 12)
        Label57.TabIndex = 34
        Label57.Text = "16시"
        ' 
        ' CK_동작시간_17
        ' 
        CK_동작시간_17.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_동작시간_17.Location = New Point(337, 65)
        CK_동작시간_17.Name = "CK_동작시간_17"
        CK_동작시간_17.Size = New Size(16, 16)
        CK_동작시간_17.TabIndex = 35
        CK_동작시간_17.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label56
        ' 
        Label56.AutoSize = True
        Label56.Location = New Point(356, 67)
        Label56.Name = "Label56"
        Label56.Size = New Size(36, 12)
        Label56.TabIndex = 36
        Label56.Text = "17시"
        ' 
        ' CK_동작시간_18
        ' 
        CK_동작시간_18.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_동작시간_18.Location = New Point(402, 65)
        CK_동작시간_18.Name = "CK_동작시간_18"
        CK_동작시간_18.Size = New Size(16, 16)
        CK_동작시간_18.TabIndex = 37
        CK_동작시간_18.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label55
        ' 
        Label55.AutoSize = True
        Label55.Location = New Point(421, 67)
        Label55.Name = "Label55"
        Label55.Size = New Size(36, 12)
        Label55.TabIndex = 38
        Label55.Text = "18시"
        ' 
        ' CK_동작시간_19
        ' 
        CK_동작시간_19.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_동작시간_19.Location = New Point(467, 65)
        CK_동작시간_19.Name = "CK_동작시간_19"
        CK_동작시간_19.Size = New Size(16, 16)
        CK_동작시간_19.TabIndex = 39
        CK_동작시간_19.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label54
        ' 
        Label54.AutoSize = True
        Label54.Location = New Point(486, 67)
        Label54.Name = "Label54"
        Label54.Size = New Size(36, 12)
        Label54.TabIndex = 40
        Label54.Text = "19시"
        ' 
        ' CK_동작시간_20
        ' 
        CK_동작시간_20.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_동작시간_20.Location = New Point(532, 65)
        CK_동작시간_20.Name = "CK_동작시간_20"
        CK_동작시간_20.Size = New Size(16, 16)
        CK_동작시간_20.TabIndex = 41
        CK_동작시간_20.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label52
        ' 
        Label52.AutoSize = True
        Label52.Location = New Point(551, 67)
        Label52.Name = "Label52"
        Label52.Size = New Size(36, 12)
        Label52.TabIndex = 42
        Label52.Text = "20시"
        ' 
        ' CK_동작시간_21
        ' 
        CK_동작시간_21.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_동작시간_21.Location = New Point(597, 65)
        CK_동작시간_21.Name = "CK_동작시간_21"
        CK_동작시간_21.Size = New Size(16, 16)
        CK_동작시간_21.TabIndex = 43
        CK_동작시간_21.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label51
        ' 
        Label51.AutoSize = True
        Label51.Location = New Point(616, 67)
        Label51.Name = "Label51"
        Label51.Size = New Size(36, 12)
        Label51.TabIndex = 44
        Label51.Text = "21시"
        ' 
        ' CK_동작시간_22
        ' 
        CK_동작시간_22.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_동작시간_22.Location = New Point(662, 65)
        CK_동작시간_22.Name = "CK_동작시간_22"
        CK_동작시간_22.Size = New Size(16, 16)
        CK_동작시간_22.TabIndex = 45
        CK_동작시간_22.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label49
        ' 
        Label49.AutoSize = True
        Label49.Location = New Point(681, 67)
        Label49.Name = "Label49"
        Label49.Size = New Size(36, 12)
        Label49.TabIndex = 46
        Label49.Text = "22시"
        ' 
        ' CK_동작시간_23
        ' 
        CK_동작시간_23.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CK_동작시간_23.Location = New Point(727, 65)
        CK_동작시간_23.Name = "CK_동작시간_23"
        CK_동작시간_23.Size = New Size(16, 16)
        CK_동작시간_23.TabIndex = 47
        CK_동작시간_23.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label48
        ' 
        Label48.AutoSize = True
        Label48.Location = New Point(746, 67)
        Label48.Name = "Label48"
        Label48.Size = New Size(36, 12)
        Label48.TabIndex = 48
        Label48.Text = "23시"
        ' 
        ' ModernPanel5
        ' 
        ModernPanel5.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel5.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        ModernPanel5.BorderThickness = 1
        ModernPanel5.Controls.Add(Label59)
        ModernPanel5.Controls.Add(CO_PCType)
        ModernPanel5.Controls.Add(Label60)
        ModernPanel5.Controls.Add(TX_MainIP)
        ModernPanel5.Controls.Add(Label61)
        ModernPanel5.Controls.Add(TX_Port)
        ModernPanel5.Controls.Add(Label_LocalIP)
        ModernPanel5.Controls.Add(Label_PublicIP)
        ModernPanel5.CornerRadius = 7
        ModernPanel5.ForeColor = Color.Black
        ModernPanel5.Location = New Point(10, 346)
        ModernPanel5.Name = "ModernPanel5"
        ModernPanel5.Size = New Size(800, 70)
        ModernPanel5.TabIndex = 5
        ' 
        ' Label59
        ' 
        Label59.AutoSize = True
        Label59.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label59.Location = New Point(10, 13)
        Label59.Name = "Label59"
        Label59.Size = New Size(48, 12)
        Label59.TabIndex = 0
        Label59.Text = "PC 구분"
        ' 
        ' CO_PCType
        ' 
        CO_PCType.BackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        CO_PCType.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_PCType.CornerRadius = 4
        CO_PCType.DrawMode = DrawMode.OwnerDrawFixed
        CO_PCType.DropDownStyle = ComboBoxStyle.DropDownList
        CO_PCType.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        CO_PCType.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_PCType.FormattingEnabled = True
        CO_PCType.HighlightColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        CO_PCType.ItemHeight = 14
        CO_PCType.ItemHoverColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_PCType.Items.AddRange(New Object() {"메인PC", "추가PC"})
        CO_PCType.Location = New Point(64, 9)
        CO_PCType.Name = "CO_PCType"
        CO_PCType.Size = New Size(90, 20)
        CO_PCType.TabIndex = 1
        CO_PCType.Text = "메인PC"
        ' 
        ' Label60
        ' 
        Label60.AutoSize = True
        Label60.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label60.Location = New Point(180, 13)
        Label60.Name = "Label60"
        Label60.Size = New Size(60, 12)
        Label60.TabIndex = 2
        Label60.Text = "메인PC IP"
        ' 
        ' TX_MainIP
        ' 
        TX_MainIP.BackColor = Color.Transparent
        TX_MainIP.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_MainIP.CornerRadius = 4
        TX_MainIP.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_MainIP.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_MainIP.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_MainIP.Location = New Point(246, 7)
        TX_MainIP.Name = "TX_MainIP"
        TX_MainIP.Size = New Size(150, 24)
        TX_MainIP.TabIndex = 3
        ' 
        ' Label61
        ' 
        Label61.AutoSize = True
        Label61.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label61.Location = New Point(420, 13)
        Label61.Name = "Label61"
        Label61.Size = New Size(31, 12)
        Label61.TabIndex = 4
        Label61.Text = "포트"
        ' 
        ' TX_Port
        ' 
        TX_Port.BackColor = Color.Transparent
        TX_Port.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_Port.CornerRadius = 4
        TX_Port.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_Port.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_Port.InnerBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        TX_Port.Location = New Point(456, 7)
        TX_Port.Name = "TX_Port"
        TX_Port.Size = New Size(70, 24)
        TX_Port.TabIndex = 5
        ' 
        ' Label_LocalIP
        ' 
        Label_LocalIP.AutoSize = True
        Label_LocalIP.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label_LocalIP.Location = New Point(10, 45)
        Label_LocalIP.Name = "Label_LocalIP"
        Label_LocalIP.Size = New Size(64, 12)
        Label_LocalIP.TabIndex = 6
        Label_LocalIP.Text = "내부망 IP:"
        ' 
        ' Label_PublicIP
        ' 
        Label_PublicIP.AutoSize = True
        Label_PublicIP.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label_PublicIP.Location = New Point(300, 45)
        Label_PublicIP.Name = "Label_PublicIP"
        Label_PublicIP.Size = New Size(100, 12)
        Label_PublicIP.TabIndex = 7
        Label_PublicIP.Text = "외부망(공인) IP:"
        ' 
        ' Btn_Manual
        ' 
        Btn_Manual.BackColor = Color.Transparent
        Btn_Manual.BorderColor = Color.FromArgb(CByte(34), CByte(49), CByte(71))
        Btn_Manual.ButtonColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Manual.CornerRadius = 6
        Btn_Manual.Cursor = Cursors.Hand
        Btn_Manual.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold)
        Btn_Manual.ForeColor = Color.FromArgb(CByte(255), CByte(192), CByte(128))
        Btn_Manual.IsRunning = False
        Btn_Manual.Location = New Point(10, 426)
        Btn_Manual.Name = "Btn_Manual"
        Btn_Manual.PulseDotColor = Color.FromArgb(CByte(0), CByte(200), CByte(150))
        Btn_Manual.Size = New Size(100, 30)
        Btn_Manual.TabIndex = 6
        Btn_Manual.Text = "메뉴얼"
        ' 
        ' Btn_DL_Excel
        ' 
        Btn_DL_Excel.BackColor = Color.Transparent
        Btn_DL_Excel.BorderColor = Color.FromArgb(CByte(34), CByte(49), CByte(71))
        Btn_DL_Excel.ButtonColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_DL_Excel.CornerRadius = 6
        Btn_DL_Excel.Cursor = Cursors.Hand
        Btn_DL_Excel.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold)
        Btn_DL_Excel.ForeColor = Color.FromArgb(CByte(255), CByte(192), CByte(128))
        Btn_DL_Excel.IsRunning = False
        Btn_DL_Excel.Location = New Point(118, 426)
        Btn_DL_Excel.Name = "Btn_DL_Excel"
        Btn_DL_Excel.PulseDotColor = Color.FromArgb(CByte(0), CByte(200), CByte(150))
        Btn_DL_Excel.Size = New Size(150, 30)
        Btn_DL_Excel.TabIndex = 7
        Btn_DL_Excel.Text = "엑셀양식 다운로드"
        ' 
        ' Btn_IniForm
        ' 
        Btn_IniForm.BackColor = Color.Transparent
        Btn_IniForm.BorderColor = Color.FromArgb(CByte(34), CByte(49), CByte(71))
        Btn_IniForm.ButtonColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_IniForm.CornerRadius = 6
        Btn_IniForm.Cursor = Cursors.Hand
        Btn_IniForm.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold)
        Btn_IniForm.ForeColor = Color.FromArgb(CByte(255), CByte(192), CByte(128))
        Btn_IniForm.IsRunning = False
        Btn_IniForm.Location = New Point(276, 426)
        Btn_IniForm.Name = "Btn_IniForm"
        Btn_IniForm.PulseDotColor = Color.FromArgb(CByte(0), CByte(200), CByte(150))
        Btn_IniForm.Size = New Size(100, 30)
        Btn_IniForm.TabIndex = 8
        Btn_IniForm.Text = "초기화"
        ' 
        ' Btn_Edit
        ' 
        Btn_Edit.BackColor = Color.Transparent
        Btn_Edit.BorderColor = Color.FromArgb(CByte(34), CByte(49), CByte(71))
        Btn_Edit.ButtonColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Edit.CornerRadius = 6
        Btn_Edit.Cursor = Cursors.Hand
        Btn_Edit.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold)
        Btn_Edit.ForeColor = Color.FromArgb(CByte(255), CByte(192), CByte(128))
        Btn_Edit.IsRunning = False
        Btn_Edit.Location = New Point(710, 426)
        Btn_Edit.Name = "Btn_Edit"
        Btn_Edit.PulseDotColor = Color.FromArgb(CByte(0), CByte(200), CByte(150))
        Btn_Edit.Size = New Size(100, 30)
        Btn_Edit.TabIndex = 9
        Btn_Edit.Text = "저장"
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
        pnlTitleBar.Size = New Size(820, 43)
        pnlTitleBar.TabIndex = 0
        ' 
        ' LB_Title
        ' 
        LB_Title.AutoSize = True
        LB_Title.BackColor = Color.Transparent
        LB_Title.Font = New Font("맑은 고딕", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        LB_Title.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        LB_Title.Location = New Point(70, 12)
        LB_Title.Name = "LB_Title"
        LB_Title.Size = New Size(100, 22)
        LB_Title.TabIndex = 1116
        LB_Title.Text = "환경설정"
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
        Btn_END.Location = New Point(779, 11)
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
        Btn_Mini.Location = New Point(725, 11)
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
        ' Option_Form
        ' 
        AutoScaleDimensions = New SizeF(96F, 96F)
        AutoScaleMode = AutoScaleMode.Dpi
        BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ClientSize = New Size(830, 533)
        Controls.Add(Pnl_Main)
        Controls.Add(pnlTitleBar)
        FormBorderStyle = FormBorderStyle.None
        Name = "Option_Form"
        StartPosition = FormStartPosition.CenterScreen
        Text = "환경설정"
        Pnl_Main.ResumeLayout(False)
        Pnl_Main.PerformLayout()
        ModernPanel3.ResumeLayout(False)
        ModernPanel3.PerformLayout()
        ModernPanel2.ResumeLayout(False)
        ModernPanel2.PerformLayout()
        ModernPanel14.ResumeLayout(False)
        ModernPanel14.PerformLayout()
        ModernPanel1.ResumeLayout(False)
        ModernPanel1.PerformLayout()
        ModernPanel4.ResumeLayout(False)
        ModernPanel4.PerformLayout()
        ModernPanel5.ResumeLayout(False)
        ModernPanel5.PerformLayout()
        pnlTitleBar.ResumeLayout(False)
        CType(Pic_Logo, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub
    Friend WithEvents FormEllipse As FormEllipse
    Friend WithEvents Pnl_Main As ModernPanel
    Friend WithEvents pnlTitleBar As ModernPanel
    Friend WithEvents LB_Title As Label
    Friend WithEvents Pic_Logo As PictureBox
    Friend WithEvents Btn_END As ModernHoverButton
    Friend WithEvents Btn_Mini As ModernHoverButton
    Friend WithEvents ModernPanel3 As ModernPanel
    Friend WithEvents TX_CompanyName As ModernTextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents ModernPanel1 As ModernPanel
    Friend WithEvents Label1 As Label
    Friend WithEvents CK_Header_34 As ModernCheckBox
    Friend WithEvents Label31 As Label
    Friend WithEvents CK_Header_33 As ModernCheckBox
    Friend WithEvents Label32 As Label
    Friend WithEvents CK_Header_32 As ModernCheckBox
    Friend WithEvents Label33 As Label
    Friend WithEvents CK_Header_1 As ModernCheckBox
    Friend WithEvents LB_매칭상황 As Label
    Friend WithEvents CK_Header_31 As ModernCheckBox
    Friend WithEvents Label35 As Label
    Friend WithEvents CK_Header_30 As ModernCheckBox
    Friend WithEvents Label36 As Label
    Friend WithEvents CK_Header_29 As ModernCheckBox
    Friend WithEvents Label37 As Label
    Friend WithEvents CK_Header_28 As ModernCheckBox
    Friend WithEvents Label38 As Label
    Friend WithEvents CK_Header_27 As ModernCheckBox
    Friend WithEvents Label21 As Label
    Friend WithEvents CK_Header_26 As ModernCheckBox
    Friend WithEvents Label22 As Label
    Friend WithEvents CK_Header_25 As ModernCheckBox
    Friend WithEvents Label23 As Label
    Friend WithEvents CK_Header_24 As ModernCheckBox
    Friend WithEvents Label24 As Label
    Friend WithEvents CK_Header_23 As ModernCheckBox
    Friend WithEvents Label25 As Label
    Friend WithEvents CK_Header_22 As ModernCheckBox
    Friend WithEvents Label26 As Label
    Friend WithEvents CK_Header_21 As ModernCheckBox
    Friend WithEvents Label27 As Label
    Friend WithEvents CK_Header_20 As ModernCheckBox
    Friend WithEvents Label28 As Label
    Friend WithEvents CK_Header_19 As ModernCheckBox
    Friend WithEvents Label29 As Label
    Friend WithEvents CK_Header_18 As ModernCheckBox
    Friend WithEvents Label12 As Label
    Friend WithEvents CK_Header_17 As ModernCheckBox
    Friend WithEvents Label13 As Label
    Friend WithEvents CK_Header_16 As ModernCheckBox
    Friend WithEvents Label14 As Label
    Friend WithEvents CK_Header_15 As ModernCheckBox
    Friend WithEvents Label15 As Label
    Friend WithEvents CK_Header_14 As ModernCheckBox
    Friend WithEvents Label16 As Label
    Friend WithEvents CK_Header_13 As ModernCheckBox
    Friend WithEvents Label17 As Label
    Friend WithEvents CK_Header_12 As ModernCheckBox
    Friend WithEvents Label18 As Label
    Friend WithEvents CK_Header_11 As ModernCheckBox
    Friend WithEvents Label19 As Label
    Friend WithEvents CK_Header_10 As ModernCheckBox
    Friend WithEvents Label20 As Label
    Friend WithEvents CK_Header_9 As ModernCheckBox
    Friend WithEvents Label11 As Label
    Friend WithEvents CK_Header_8 As ModernCheckBox
    Friend WithEvents Label10 As Label
    Friend WithEvents CK_Header_7 As ModernCheckBox
    Friend WithEvents Label9 As Label
    Friend WithEvents CK_Header_6 As ModernCheckBox
    Friend WithEvents Label8 As Label
    Friend WithEvents CK_Header_5 As ModernCheckBox
    Friend WithEvents Label7 As Label
    Friend WithEvents CK_Header_4 As ModernCheckBox
    Friend WithEvents Label6 As Label
    Friend WithEvents CK_Header_3 As ModernCheckBox
    Friend WithEvents LB_단지명 As Label
    Friend WithEvents CK_Header_2 As ModernCheckBox
    Friend WithEvents LB_매물종류 As Label
    Friend WithEvents CK_Header_0 As ModernCheckBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Btn_Edit As ModernTradeButton
    Friend WithEvents ModernPanel2 As ModernPanel
    Friend WithEvents TX_UserName As ModernTextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents ModernPanel4 As ModernPanel
    Friend WithEvents CK_동작시간_23 As ModernCheckBox
    Friend WithEvents Label48 As Label
    Friend WithEvents CK_동작시간_22 As ModernCheckBox
    Friend WithEvents Label49 As Label
    Friend WithEvents CK_동작시간_21 As ModernCheckBox
    Friend WithEvents Label51 As Label
    Friend WithEvents CK_동작시간_20 As ModernCheckBox
    Friend WithEvents Label52 As Label
    Friend WithEvents CK_동작시간_19 As ModernCheckBox
    Friend WithEvents Label54 As Label
    Friend WithEvents CK_동작시간_18 As ModernCheckBox
    Friend WithEvents Label55 As Label
    Friend WithEvents CK_동작시간_17 As ModernCheckBox
    Friend WithEvents Label56 As Label
    Friend WithEvents CK_동작시간_16 As ModernCheckBox
    Friend WithEvents Label57 As Label
    Friend WithEvents CK_동작시간_15 As ModernCheckBox
    Friend WithEvents Label5 As Label
    Friend WithEvents CK_동작시간_14 As ModernCheckBox
    Friend WithEvents Label30 As Label
    Friend WithEvents CK_동작시간_13 As ModernCheckBox
    Friend WithEvents Label39 As Label
    Friend WithEvents CK_동작시간_12 As ModernCheckBox
    Friend WithEvents Label40 As Label
    Friend WithEvents CK_동작시간_11 As ModernCheckBox
    Friend WithEvents Label42 As Label
    Friend WithEvents CK_동작시간_10 As ModernCheckBox
    Friend WithEvents Label43 As Label
    Friend WithEvents CK_동작시간_9 As ModernCheckBox
    Friend WithEvents Label45 As Label
    Friend WithEvents CK_동작시간_8 As ModernCheckBox
    Friend WithEvents Label46 As Label
    Friend WithEvents CK_동작시간_7 As ModernCheckBox
    Friend WithEvents Label44 As Label
    Friend WithEvents CK_동작시간_6 As ModernCheckBox
    Friend WithEvents Label47 As Label
    Friend WithEvents CK_동작시간_5 As ModernCheckBox
    Friend WithEvents Label50 As Label
    Friend WithEvents CK_동작시간_4 As ModernCheckBox
    Friend WithEvents Label53 As Label
    Friend WithEvents CK_동작시간_3 As ModernCheckBox
    Friend WithEvents Label34 As Label
    Friend WithEvents CK_동작시간_2 As ModernCheckBox
    Friend WithEvents Label41 As Label
    Friend WithEvents CK_동작시간_1 As ModernCheckBox
    Friend WithEvents Label67 As Label
    Friend WithEvents CK_동작시간_0 As ModernCheckBox
    Friend WithEvents Label70 As Label
    Friend WithEvents Label71 As Label
    Friend WithEvents ModernPanel14 As ModernPanel
    Friend WithEvents CO_F_Size As ModernComboBox
    Friend WithEvents Label58 As Label
    Friend WithEvents CO_Font As ModernComboBox
    Friend WithEvents Btn_Manual As ModernTradeButton
    Friend WithEvents Btn_IniForm As ModernTradeButton
    Friend WithEvents Btn_DL_Excel As ModernTradeButton
    Friend WithEvents ModernPanel5 As ModernPanel
    Friend WithEvents TX_Port As ModernTextBox
    Friend WithEvents Label61 As Label
    Friend WithEvents TX_MainIP As ModernTextBox
    Friend WithEvents Label60 As Label
    Friend WithEvents CO_PCType As ModernComboBox
    Friend WithEvents Label59 As Label
    Friend WithEvents Label_PublicIP As Label
    Friend WithEvents Label_LocalIP As Label
End Class
