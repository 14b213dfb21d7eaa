Partial Public Class Temp_Form

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim DataGridViewCellStyle1 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As DataGridViewCellStyle = New DataGridViewCellStyle()
        SplitContainer1 = New SplitContainer()
        Pnl_네이버검색 = New Panel()
        Web_Browser = New Microsoft.Web.WebView2.WinForms.WebView2()
        Log_Box = New ListBox()
        Pnl_Progress = New Panel()
        ProgressBar1 = New ProgressBar()
        Pnl_Control = New Panel()
        Btn_Back = New ModernHoverButton()
        Btn_Forward = New ModernHoverButton()
        Btn_Refresh = New ModernHoverButton()
        TX_URL = New TextBox()
        ResultDataGrid = New DataGridView()
        Panel1 = New Panel()
        CO_SearchType = New ModernComboBox()
        ModernPanel1 = New ModernPanel()
        Btn_Search_Grid = New ModernHoverButton()
        TX_Search_Grid = New TextBox()
        Btn_엑셀출력 = New ModernHoverButton()
        ModernPanel26 = New ModernPanel()
        Label30 = New Label()
        TX_Total = New ModernTextBox()
        Label2 = New Label()
        TX_Total1 = New ModernTextBox()
        Label1 = New Label()
        TX_Total2 = New ModernTextBox()
        Label3 = New Label()
        TX_Total3 = New ModernTextBox()
        Pnl_Action = New Panel()
        LB_Title = New Label()
        CO_Search단지 = New ModernComboBox()
        Btn_RefreshList = New ModernHoverButton()
        Btn_Start = New ModernTradeButton()
        Btn_Stop = New ModernTradeButton()
        Btn_Matching = New ModernTradeButton()
        Btn_단지설정 = New ModernTradeButton()
        Timer1 = New Timer(components)
        CType(SplitContainer1, ComponentModel.ISupportInitialize).BeginInit()
        SplitContainer1.Panel1.SuspendLayout()
        SplitContainer1.Panel2.SuspendLayout()
        SplitContainer1.SuspendLayout()
        Pnl_네이버검색.SuspendLayout()
        CType(Web_Browser, ComponentModel.ISupportInitialize).BeginInit()
        Pnl_Progress.SuspendLayout()
        Pnl_Control.SuspendLayout()
        CType(ResultDataGrid, ComponentModel.ISupportInitialize).BeginInit()
        Panel1.SuspendLayout()
        ModernPanel1.SuspendLayout()
        ModernPanel26.SuspendLayout()
        Pnl_Action.SuspendLayout()
        SuspendLayout()
        ' 
        ' SplitContainer1
        ' 
        SplitContainer1.Dock = DockStyle.Fill
        SplitContainer1.Location = New Point(0, 0)
        SplitContainer1.Name = "SplitContainer1"
        ' 
        ' SplitContainer1.Panel1
        ' 
        SplitContainer1.Panel1.Controls.Add(Pnl_네이버검색)
        SplitContainer1.Panel1.Controls.Add(Log_Box)
        SplitContainer1.Panel1.Controls.Add(Pnl_Progress)
        SplitContainer1.Panel1.Controls.Add(Pnl_Control)
        ' 
        ' SplitContainer1.Panel2
        ' 
        SplitContainer1.Panel2.Controls.Add(ResultDataGrid)
        SplitContainer1.Panel2.Controls.Add(Panel1)
        SplitContainer1.Panel2.Controls.Add(Pnl_Action)
        SplitContainer1.Size = New Size(1500, 860)
        SplitContainer1.SplitterDistance = 680
        SplitContainer1.TabIndex = 0
        ' 
        ' Pnl_네이버검색
        ' 
        Pnl_네이버검색.Controls.Add(Web_Browser)
        Pnl_네이버검색.Dock = DockStyle.Fill
        Pnl_네이버검색.Location = New Point(0, 42)
        Pnl_네이버검색.Name = "Pnl_네이버검색"
        Pnl_네이버검색.Size = New Size(680, 678)
        Pnl_네이버검색.TabIndex = 3
        ' 
        ' Web_Browser
        ' 
        Web_Browser.AllowExternalDrop = True
        Web_Browser.CreationProperties = Nothing
        Web_Browser.DefaultBackgroundColor = Color.White
        Web_Browser.Dock = DockStyle.Fill
        Web_Browser.Location = New Point(0, 0)
        Web_Browser.Name = "Web_Browser"
        Web_Browser.Size = New Size(680, 678)
        Web_Browser.TabIndex = 0
        Web_Browser.ZoomFactor = 1R
        ' 
        ' Log_Box
        ' 
        Log_Box.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        Log_Box.Dock = DockStyle.Bottom
        Log_Box.Font = New Font("굴림", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        Log_Box.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Log_Box.FormattingEnabled = True
        Log_Box.IntegralHeight = False
        Log_Box.ItemHeight = 12
        Log_Box.Location = New Point(0, 720)
        Log_Box.Name = "Log_Box"
        Log_Box.Size = New Size(680, 140)
        Log_Box.TabIndex = 2
        ' 
        ' Pnl_Progress
        ' 
        Pnl_Progress.Controls.Add(ProgressBar1)
        Pnl_Progress.Dock = DockStyle.Top
        Pnl_Progress.Location = New Point(0, 36)
        Pnl_Progress.Name = "Pnl_Progress"
        Pnl_Progress.Size = New Size(680, 6)
        Pnl_Progress.TabIndex = 1
        ' 
        ' ProgressBar1
        ' 
        ProgressBar1.Dock = DockStyle.Fill
        ProgressBar1.Location = New Point(0, 0)
        ProgressBar1.Name = "ProgressBar1"
        ProgressBar1.Size = New Size(680, 6)
        ProgressBar1.TabIndex = 0
        ' 
        ' Pnl_Control
        ' 
        Pnl_Control.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Pnl_Control.Controls.Add(Btn_Back)
        Pnl_Control.Controls.Add(Btn_Forward)
        Pnl_Control.Controls.Add(Btn_Refresh)
        Pnl_Control.Controls.Add(TX_URL)
        Pnl_Control.Dock = DockStyle.Top
        Pnl_Control.Location = New Point(0, 0)
        Pnl_Control.Name = "Pnl_Control"
        Pnl_Control.Size = New Size(680, 36)
        Pnl_Control.TabIndex = 0
        ' 
        ' Btn_Back
        ' 
        Btn_Back.BackColor = Color.Transparent
        Btn_Back.BorderThickness = 1
        Btn_Back.ButtonImage = My.Resources.Resources.left
        Btn_Back.CornerRadius = 6
        Btn_Back.Cursor = Cursors.Hand
        Btn_Back.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Btn_Back.HoverBackColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_Back.HoverBorderColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_Back.HoverForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Back.ImageSize = New Size(16, 16)
        Btn_Back.ImageSpacing = 8
        Btn_Back.LayoutStyle = ModernHoverButton.ButtonLayoutType.ImageLeftTextRight
        Btn_Back.Location = New Point(6, 6)
        Btn_Back.Name = "Btn_Back"
        Btn_Back.NormalBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_Back.NormalBorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Back.NormalForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Back.Size = New Size(28, 24)
        Btn_Back.TabIndex = 0
        ' 
        ' Btn_Forward
        ' 
        Btn_Forward.BackColor = Color.Transparent
        Btn_Forward.BorderThickness = 1
        Btn_Forward.ButtonImage = My.Resources.Resources.right
        Btn_Forward.CornerRadius = 6
        Btn_Forward.Cursor = Cursors.Hand
        Btn_Forward.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Btn_Forward.HoverBackColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_Forward.HoverBorderColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_Forward.HoverForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Forward.ImageSize = New Size(16, 16)
        Btn_Forward.ImageSpacing = 8
        Btn_Forward.LayoutStyle = ModernHoverButton.ButtonLayoutType.ImageLeftTextRight
        Btn_Forward.Location = New Point(38, 6)
        Btn_Forward.Name = "Btn_Forward"
        Btn_Forward.NormalBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_Forward.NormalBorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Forward.NormalForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Forward.Size = New Size(28, 24)
        Btn_Forward.TabIndex = 1
        ' 
        ' Btn_Refresh
        ' 
        Btn_Refresh.BackColor = Color.Transparent
        Btn_Refresh.BorderThickness = 1
        Btn_Refresh.ButtonImage = My.Resources.Resources.refresh
        Btn_Refresh.CornerRadius = 6
        Btn_Refresh.Cursor = Cursors.Hand
        Btn_Refresh.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Btn_Refresh.HoverBackColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_Refresh.HoverBorderColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_Refresh.HoverForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Refresh.ImageSize = New Size(16, 16)
        Btn_Refresh.ImageSpacing = 8
        Btn_Refresh.LayoutStyle = ModernHoverButton.ButtonLayoutType.ImageLeftTextRight
        Btn_Refresh.Location = New Point(70, 6)
        Btn_Refresh.Name = "Btn_Refresh"
        Btn_Refresh.NormalBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_Refresh.NormalBorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Refresh.NormalForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Refresh.Size = New Size(28, 24)
        Btn_Refresh.TabIndex = 2
        ' 
        ' TX_URL
        ' 
        TX_URL.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        TX_URL.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        TX_URL.Font = New Font("굴림", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        TX_URL.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_URL.Location = New Point(104, 8)
        TX_URL.Name = "TX_URL"
        TX_URL.Size = New Size(568, 21)
        TX_URL.TabIndex = 3
        ' 
        ' ResultDataGrid
        ' 
        ResultDataGrid.AllowUserToAddRows = False
        ResultDataGrid.AllowUserToOrderColumns = True
        ResultDataGrid.AllowUserToResizeRows = False
        ResultDataGrid.BackgroundColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ResultDataGrid.CellBorderStyle = DataGridViewCellBorderStyle.None
        ResultDataGrid.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
        DataGridViewCellStyle1.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        DataGridViewCellStyle1.Font = New Font("굴림", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        DataGridViewCellStyle1.ForeColor = Color.FromArgb(CByte(70), CByte(74), CByte(63))
        DataGridViewCellStyle1.SelectionBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        DataGridViewCellStyle1.SelectionForeColor = Color.Black
        DataGridViewCellStyle1.WrapMode = DataGridViewTriState.True
        ResultDataGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        ResultDataGrid.ColumnHeadersHeight = 30
        DataGridViewCellStyle2.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        DataGridViewCellStyle2.Font = New Font("굴림", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        DataGridViewCellStyle2.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        DataGridViewCellStyle2.SelectionBackColor = Color.FromArgb(CByte(255), CByte(224), CByte(192))
        DataGridViewCellStyle2.SelectionForeColor = Color.Black
        DataGridViewCellStyle2.WrapMode = DataGridViewTriState.False
        ResultDataGrid.DefaultCellStyle = DataGridViewCellStyle2
        ResultDataGrid.Dock = DockStyle.Fill
        ResultDataGrid.EditMode = DataGridViewEditMode.EditProgrammatically
        ResultDataGrid.EnableHeadersVisualStyles = False
        ResultDataGrid.GridColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ResultDataGrid.Location = New Point(0, 78)
        ResultDataGrid.Name = "ResultDataGrid"
        ResultDataGrid.ReadOnly = True
        ResultDataGrid.RowHeadersVisible = False
        ResultDataGrid.RowTemplate.Height = 30
        ResultDataGrid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        ResultDataGrid.Size = New Size(816, 782)
        ResultDataGrid.TabIndex = 2
        ' 
        ' Panel1
        ' 
        Panel1.BackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        Panel1.Controls.Add(CO_SearchType)
        Panel1.Controls.Add(ModernPanel1)
        Panel1.Controls.Add(Btn_엑셀출력)
        Panel1.Controls.Add(ModernPanel26)
        Panel1.Dock = DockStyle.Top
        Panel1.Location = New Point(0, 44)
        Panel1.Name = "Panel1"
        Panel1.Size = New Size(816, 34)
        Panel1.TabIndex = 1
        ' 
        ' CO_SearchType
        ' 
        CO_SearchType.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_SearchType.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_SearchType.CornerRadius = 4
        CO_SearchType.DrawMode = DrawMode.OwnerDrawFixed
        CO_SearchType.DropDownStyle = ComboBoxStyle.DropDownList
        CO_SearchType.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        CO_SearchType.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_SearchType.FormattingEnabled = True
        CO_SearchType.HighlightColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        CO_SearchType.ItemHeight = 14
        CO_SearchType.ItemHoverColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        CO_SearchType.Items.AddRange(New Object() {"동", "거래유형", "층", "중개사"})
        CO_SearchType.Location = New Point(6, 7)
        CO_SearchType.Name = "CO_SearchType"
        CO_SearchType.Size = New Size(80, 20)
        CO_SearchType.TabIndex = 0
        ' 
        ' ModernPanel1
        ' 
        ModernPanel1.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel1.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        ModernPanel1.BorderThickness = 1
        ModernPanel1.Controls.Add(Btn_Search_Grid)
        ModernPanel1.Controls.Add(TX_Search_Grid)
        ModernPanel1.CornerRadius = 20
        ModernPanel1.ForeColor = Color.Black
        ModernPanel1.Location = New Point(92, 4)
        ModernPanel1.Name = "ModernPanel1"
        ModernPanel1.Size = New Size(170, 25)
        ModernPanel1.TabIndex = 1
        ' 
        ' Btn_Search_Grid
        ' 
        Btn_Search_Grid.BorderThickness = 1
        Btn_Search_Grid.ButtonImage = My.Resources.Resources.search
        Btn_Search_Grid.CornerRadius = 6
        Btn_Search_Grid.Cursor = Cursors.Hand
        Btn_Search_Grid.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Btn_Search_Grid.HoverBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        Btn_Search_Grid.HoverBorderColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        Btn_Search_Grid.HoverForeColor = Color.FromArgb(CByte(0), CByte(200), CByte(150))
        Btn_Search_Grid.ImageSize = New Size(16, 16)
        Btn_Search_Grid.ImageSpacing = 8
        Btn_Search_Grid.LayoutStyle = ModernHoverButton.ButtonLayoutType.ImageLeftTextRight
        Btn_Search_Grid.Location = New Point(138, 2)
        Btn_Search_Grid.Name = "Btn_Search_Grid"
        Btn_Search_Grid.NormalBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_Search_Grid.NormalBorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_Search_Grid.NormalForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Search_Grid.Size = New Size(22, 21)
        Btn_Search_Grid.TabIndex = 1
        ' 
        ' TX_Search_Grid
        ' 
        TX_Search_Grid.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_Search_Grid.BorderStyle = BorderStyle.None
        TX_Search_Grid.Font = New Font("굴림", 9F, FontStyle.Bold)
        TX_Search_Grid.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_Search_Grid.Location = New Point(8, 5)
        TX_Search_Grid.Name = "TX_Search_Grid"
        TX_Search_Grid.Size = New Size(124, 14)
        TX_Search_Grid.TabIndex = 0
        ' 
        ' Btn_엑셀출력
        ' 
        Btn_엑셀출력.BackColor = Color.Transparent
        Btn_엑셀출력.BorderThickness = 1
        Btn_엑셀출력.ButtonImage = My.Resources.Resources.Excel
        Btn_엑셀출력.CornerRadius = 6
        Btn_엑셀출력.Cursor = Cursors.Hand
        Btn_엑셀출력.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Btn_엑셀출력.HoverBackColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_엑셀출력.HoverBorderColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_엑셀출력.HoverForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_엑셀출력.ImageSize = New Size(20, 20)
        Btn_엑셀출력.ImageSpacing = 8
        Btn_엑셀출력.LayoutStyle = ModernHoverButton.ButtonLayoutType.ImageLeftTextRight
        Btn_엑셀출력.Location = New Point(268, 4)
        Btn_엑셀출력.Name = "Btn_엑셀출력"
        Btn_엑셀출력.NormalBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_엑셀출력.NormalBorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_엑셀출력.NormalForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_엑셀출력.Size = New Size(96, 25)
        Btn_엑셀출력.TabIndex = 2
        Btn_엑셀출력.Text = "엑셀출력"
        ' 
        ' ModernPanel26
        ' 
        ModernPanel26.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        ModernPanel26.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel26.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        ModernPanel26.BorderThickness = 1
        ModernPanel26.Controls.Add(Label30)
        ModernPanel26.Controls.Add(TX_Total)
        ModernPanel26.Controls.Add(Label2)
        ModernPanel26.Controls.Add(TX_Total1)
        ModernPanel26.Controls.Add(Label1)
        ModernPanel26.Controls.Add(TX_Total2)
        ModernPanel26.Controls.Add(Label3)
        ModernPanel26.Controls.Add(TX_Total3)
        ModernPanel26.CornerRadius = 6
        ModernPanel26.ForeColor = Color.Black
        ModernPanel26.Location = New Point(484, 3)
        ModernPanel26.Name = "ModernPanel26"
        ModernPanel26.Size = New Size(326, 28)
        ModernPanel26.TabIndex = 3
        ' 
        ' Label30
        ' 
        Label30.AutoSize = True
        Label30.BackColor = Color.Transparent
        Label30.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label30.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label30.Location = New Point(6, 8)
        Label30.Name = "Label30"
        Label30.Size = New Size(31, 12)
        Label30.TabIndex = 0
        Label30.Text = "전체"
        ' 
        ' TX_Total
        ' 
        TX_Total.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_Total.CornerRadius = 4
        TX_Total.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_Total.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_Total.InnerBackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        TX_Total.Location = New Point(38, 3)
        TX_Total.Name = "TX_Total"
        TX_Total.Size = New Size(40, 22)
        TX_Total.TabIndex = 1
        TX_Total.Text = "0"
        TX_Total.TextAlign = HorizontalAlignment.Center
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.BackColor = Color.Transparent
        Label2.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label2.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label2.Location = New Point(86, 8)
        Label2.Name = "Label2"
        Label2.Size = New Size(31, 12)
        Label2.TabIndex = 2
        Label2.Text = "매매"
        ' 
        ' TX_Total1
        ' 
        TX_Total1.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_Total1.CornerRadius = 4
        TX_Total1.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_Total1.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_Total1.InnerBackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        TX_Total1.Location = New Point(118, 3)
        TX_Total1.Name = "TX_Total1"
        TX_Total1.Size = New Size(40, 22)
        TX_Total1.TabIndex = 3
        TX_Total1.Text = "0"
        TX_Total1.TextAlign = HorizontalAlignment.Center
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.BackColor = Color.Transparent
        Label1.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label1.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label1.Location = New Point(166, 8)
        Label1.Name = "Label1"
        Label1.Size = New Size(31, 12)
        Label1.TabIndex = 4
        Label1.Text = "전세"
        ' 
        ' TX_Total2
        ' 
        TX_Total2.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_Total2.CornerRadius = 4
        TX_Total2.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_Total2.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_Total2.InnerBackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        TX_Total2.Location = New Point(198, 3)
        TX_Total2.Name = "TX_Total2"
        TX_Total2.Size = New Size(40, 22)
        TX_Total2.TabIndex = 5
        TX_Total2.Text = "0"
        TX_Total2.TextAlign = HorizontalAlignment.Center
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.BackColor = Color.Transparent
        Label3.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label3.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label3.Location = New Point(246, 8)
        Label3.Name = "Label3"
        Label3.Size = New Size(31, 12)
        Label3.TabIndex = 6
        Label3.Text = "월세"
        ' 
        ' TX_Total3
        ' 
        TX_Total3.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_Total3.CornerRadius = 4
        TX_Total3.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        TX_Total3.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_Total3.InnerBackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        TX_Total3.Location = New Point(278, 3)
        TX_Total3.Name = "TX_Total3"
        TX_Total3.Size = New Size(40, 22)
        TX_Total3.TabIndex = 7
        TX_Total3.Text = "0"
        TX_Total3.TextAlign = HorizontalAlignment.Center
        ' 
        ' Pnl_Action
        ' 
        Pnl_Action.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Pnl_Action.Controls.Add(LB_Title)
        Pnl_Action.Controls.Add(CO_Search단지)
        Pnl_Action.Controls.Add(Btn_RefreshList)
        Pnl_Action.Controls.Add(Btn_Start)
        Pnl_Action.Controls.Add(Btn_Stop)
        Pnl_Action.Controls.Add(Btn_Matching)
        Pnl_Action.Controls.Add(Btn_단지설정)
        Pnl_Action.Dock = DockStyle.Top
        Pnl_Action.Location = New Point(0, 0)
        Pnl_Action.Name = "Pnl_Action"
        Pnl_Action.Size = New Size(816, 44)
        Pnl_Action.TabIndex = 0
        ' 
        ' LB_Title
        ' 
        LB_Title.BackColor = Color.Transparent
        LB_Title.Font = New Font("맑은 고딕", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        LB_Title.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        LB_Title.Location = New Point(6, 10)
        LB_Title.Name = "LB_Title"
        LB_Title.Size = New Size(110, 25)
        LB_Title.TabIndex = 0
        LB_Title.Text = "네이버매물"
        ' 
        ' CO_Search단지
        ' 
        CO_Search단지.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        CO_Search단지.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_Search단지.CornerRadius = 4
        CO_Search단지.DrawMode = DrawMode.OwnerDrawFixed
        CO_Search단지.DropDownStyle = ComboBoxStyle.DropDownList
        CO_Search단지.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        CO_Search단지.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_Search단지.FormattingEnabled = True
        CO_Search단지.HighlightColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        CO_Search단지.ItemHeight = 14
        CO_Search단지.ItemHoverColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        CO_Search단지.Location = New Point(120, 12)
        CO_Search단지.Name = "CO_Search단지"
        CO_Search단지.Size = New Size(170, 20)
        CO_Search단지.TabIndex = 1
        CO_Search단지.Text = "모든단지"
        ' 
        ' Btn_RefreshList
        ' 
        Btn_RefreshList.BackColor = Color.Transparent
        Btn_RefreshList.BorderThickness = 1
        Btn_RefreshList.ButtonImage = My.Resources.Resources.Sync
        Btn_RefreshList.CornerRadius = 6
        Btn_RefreshList.Cursor = Cursors.Hand
        Btn_RefreshList.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Btn_RefreshList.HoverBackColor = Color.FromArgb(CByte(0), CByte(200), CByte(150))
        Btn_RefreshList.HoverBorderColor = Color.FromArgb(CByte(0), CByte(200), CByte(150))
        Btn_RefreshList.HoverForeColor = Color.FromArgb(CByte(0), CByte(200), CByte(150))
        Btn_RefreshList.ImageSize = New Size(20, 20)
        Btn_RefreshList.ImageSpacing = 8
        Btn_RefreshList.LayoutStyle = ModernHoverButton.ButtonLayoutType.ImageLeftTextRight
        Btn_RefreshList.Location = New Point(296, 10)
        Btn_RefreshList.Name = "Btn_RefreshList"
        Btn_RefreshList.NormalBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_RefreshList.NormalBorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_RefreshList.NormalForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_RefreshList.Size = New Size(32, 24)
        Btn_RefreshList.TabIndex = 2
        ' 
        ' Btn_Start
        ' 
        Btn_Start.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_Start.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Start.ButtonColor = Color.FromArgb(CByte(30), CByte(90), CByte(74), CByte(63))
        Btn_Start.CornerRadius = 6
        Btn_Start.Cursor = Cursors.Hand
        Btn_Start.Font = New Font("Pretendard", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Btn_Start.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Start.IsRunning = False
        Btn_Start.Location = New Point(344, 8)
        Btn_Start.Name = "Btn_Start"
        Btn_Start.PulseDotColor = Color.FromArgb(CByte(0), CByte(200), CByte(150))
        Btn_Start.ShowPulseDot = True
        Btn_Start.Size = New Size(100, 28)
        Btn_Start.TabIndex = 3
        Btn_Start.Text = "N검색시작"
        ' 
        ' Btn_Stop
        ' 
        Btn_Stop.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_Stop.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Stop.ButtonColor = Color.FromArgb(CByte(30), CByte(90), CByte(74), CByte(63))
        Btn_Stop.CornerRadius = 6
        Btn_Stop.Cursor = Cursors.Hand
        Btn_Stop.Font = New Font("Pretendard", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Btn_Stop.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Stop.IsRunning = False
        Btn_Stop.Location = New Point(450, 8)
        Btn_Stop.Name = "Btn_Stop"
        Btn_Stop.PulseDotColor = Color.FromArgb(CByte(255), CByte(71), CByte(87))
        Btn_Stop.Size = New Size(70, 28)
        Btn_Stop.TabIndex = 4
        Btn_Stop.Text = "중지"
        ' 
        ' Btn_Matching
        ' 
        Btn_Matching.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_Matching.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Matching.ButtonColor = Color.FromArgb(CByte(30), CByte(90), CByte(74), CByte(63))
        Btn_Matching.CornerRadius = 6
        Btn_Matching.Cursor = Cursors.Hand
        Btn_Matching.Font = New Font("Pretendard", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Btn_Matching.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Matching.IsRunning = False
        Btn_Matching.Location = New Point(526, 8)
        Btn_Matching.Name = "Btn_Matching"
        Btn_Matching.PulseDotColor = Color.FromArgb(CByte(0), CByte(200), CByte(150))
        Btn_Matching.Size = New Size(70, 28)
        Btn_Matching.TabIndex = 5
        Btn_Matching.Text = "매칭"
        ' 
        ' Btn_단지설정
        ' 
        Btn_단지설정.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Btn_단지설정.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_단지설정.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_단지설정.ButtonColor = Color.FromArgb(CByte(30), CByte(90), CByte(74), CByte(63))
        Btn_단지설정.CornerRadius = 6
        Btn_단지설정.Cursor = Cursors.Hand
        Btn_단지설정.Font = New Font("Pretendard", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Btn_단지설정.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_단지설정.IsRunning = False
        Btn_단지설정.Location = New Point(724, 8)
        Btn_단지설정.Name = "Btn_단지설정"
        Btn_단지설정.PulseDotColor = Color.FromArgb(CByte(0), CByte(200), CByte(150))
        Btn_단지설정.Size = New Size(86, 28)
        Btn_단지설정.TabIndex = 6
        Btn_단지설정.Text = "단지설정"
        ' 
        ' Timer1
        ' 
        Timer1.Interval = 30000
        ' 
        ' Temp_Form
        ' 
        AutoScaleDimensions = New SizeF(96F, 96F)
        AutoScaleMode = AutoScaleMode.Dpi
        BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ClientSize = New Size(1500, 860)
        Controls.Add(SplitContainer1)
        Name = "Temp_Form"
        StartPosition = FormStartPosition.CenterScreen
        Text = "네이버매물"
        SplitContainer1.Panel1.ResumeLayout(False)
        SplitContainer1.Panel2.ResumeLayout(False)
        CType(SplitContainer1, ComponentModel.ISupportInitialize).EndInit()
        SplitContainer1.ResumeLayout(False)
        Pnl_네이버검색.ResumeLayout(False)
        CType(Web_Browser, ComponentModel.ISupportInitialize).EndInit()
        Pnl_Progress.ResumeLayout(False)
        Pnl_Control.ResumeLayout(False)
        Pnl_Control.PerformLayout()
        CType(ResultDataGrid, ComponentModel.ISupportInitialize).EndInit()
        Panel1.ResumeLayout(False)
        ModernPanel1.ResumeLayout(False)
        ModernPanel1.PerformLayout()
        ModernPanel26.ResumeLayout(False)
        ModernPanel26.PerformLayout()
        Pnl_Action.ResumeLayout(False)
        ResumeLayout(False)
    End Sub

End Class
