<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Client_Form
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
        components = New ComponentModel.Container()
        Dim DataGridViewCellStyle5 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(Client_Form))
        Panel5 = New Panel()
        LB_관심 = New Label()
        CO_SortClient = New ModernComboBox()
        CK_관심 = New ModernCheckBox()
        ModernPanel1 = New ModernPanel()
        Btn_Search_Grid = New ModernHoverButton()
        TX_Search_Grid = New TextBox()
        Btn_Sync2 = New ModernHoverButton()
        CO_SearchType = New ModernComboBox()
        Btn_Sync = New ModernHoverButton()
        Btn_Delete = New ModernHoverButton()
        Btn_Add = New ModernHoverButton()
        LB_Total = New ModernTradeButton()
        SplitContainer1 = New SplitContainer()
        ProgressBar1 = New ProgressBar()
        ClientGrid = New DataGridView()
        ResultGrid = New DataGridView()
        Btn_Result_Cnt = New ModernTradeButton()
        Panel1 = New Panel()
        CO_월세범위 = New ModernComboBox()
        CO_보증금범위 = New ModernComboBox()
        CO_매매범위 = New ModernComboBox()
        ModernPanel6 = New ModernPanel()
        CK_전세 = New ModernCheckBox()
        Label46 = New Label()
        CK_월세 = New ModernCheckBox()
        CK_매매 = New ModernCheckBox()
        Label15 = New Label()
        Label13 = New Label()
        Btn_Search = New ModernTradeButton()
        LB_범위월세V = New Label()
        LB_범위월세 = New Label()
        ModernRangeSlider3 = New ModernRangeSlider()
        LB_범위보증금V = New Label()
        LB_범위보증금 = New Label()
        ModernRangeSlider2 = New ModernRangeSlider()
        LB_범위매매V = New Label()
        LB_범위매매 = New Label()
        ModernRangeSlider1 = New ModernRangeSlider()
        CO_Search단지 = New ModernComboBox()
        TextBox1 = New TextBox()
        TextBox2 = New TextBox()
        Label5 = New Label()
        TX_Password = New TextBox()
        Label4 = New Label()
        ContextMenuStrip1 = New ContextMenuStrip(components)
        mnuFavoriteToggle = New ToolStripMenuItem()
        pnlTitleBar = New ModernPanel()
        PictureBox1 = New PictureBox()
        LB_Title = New Label()
        Pic_Logo = New PictureBox()
        Btn_END = New ModernHoverButton()
        Btn_Expend = New ModernHoverButton()
        Btn_Mini = New ModernHoverButton()
        FormEllipse = New FormEllipse()
        Panel5.SuspendLayout()
        ModernPanel1.SuspendLayout()
        CType(SplitContainer1, ComponentModel.ISupportInitialize).BeginInit()
        SplitContainer1.Panel1.SuspendLayout()
        SplitContainer1.Panel2.SuspendLayout()
        SplitContainer1.SuspendLayout()
        CType(ClientGrid, ComponentModel.ISupportInitialize).BeginInit()
        CType(ResultGrid, ComponentModel.ISupportInitialize).BeginInit()
        Panel1.SuspendLayout()
        ModernPanel6.SuspendLayout()
        ContextMenuStrip1.SuspendLayout()
        pnlTitleBar.SuspendLayout()
        CType(PictureBox1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Pic_Logo, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' Panel5
        ' 
        Panel5.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Panel5.BackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        Panel5.Controls.Add(LB_관심)
        Panel5.Controls.Add(CO_SortClient)
        Panel5.Controls.Add(CK_관심)
        Panel5.Controls.Add(ModernPanel1)
        Panel5.Controls.Add(Btn_Sync2)
        Panel5.Controls.Add(CO_SearchType)
        Panel5.Controls.Add(Btn_Sync)
        Panel5.Controls.Add(Btn_Delete)
        Panel5.Controls.Add(Btn_Add)
        Panel5.Controls.Add(LB_Total)
        Panel5.Location = New Point(1, 1)
        Panel5.Name = "Panel5"
        Panel5.Size = New Size(874, 31)
        Panel5.TabIndex = 9
        ' 
        ' LB_관심
        ' 
        LB_관심.AutoSize = True
        LB_관심.Location = New Point(235, 10)
        LB_관심.Name = "LB_관심"
        LB_관심.Size = New Size(29, 12)
        LB_관심.TabIndex = 22
        LB_관심.Text = "관심"
        LB_관심.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' CO_SortClient
        ' 
        CO_SortClient.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_SortClient.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_SortClient.CornerRadius = 4
        CO_SortClient.DefaultIndex = 0
        CO_SortClient.DrawMode = DrawMode.OwnerDrawFixed
        CO_SortClient.DropDownStyle = ComboBoxStyle.DropDownList
        CO_SortClient.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        CO_SortClient.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_SortClient.FormattingEnabled = True
        CO_SortClient.HighlightColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        CO_SortClient.ItemHeight = 14
        CO_SortClient.ItemHoverColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        CO_SortClient.Items.AddRange(New Object() {"모든고객", "임차고객", "임대고객"})
        CO_SortClient.Location = New Point(119, 6)
        CO_SortClient.Name = "CO_SortClient"
        CO_SortClient.Size = New Size(92, 20)
        CO_SortClient.TabIndex = 22
        CO_SortClient.Text = "모든고객"
        ' 
        ' CK_관심
        ' 
        CK_관심.ActiveColor = ModernCheckBox.CheckColorTheme.Green
        CK_관심.BackColor = Color.Transparent
        CK_관심.BorderColor = Color.FromArgb(CByte(120), CByte(90), CByte(74), CByte(63))
        CK_관심.Checked = False
        CK_관심.CornerRadius = 3
        CK_관심.Cursor = Cursors.Hand
        CK_관심.Location = New Point(216, 8)
        CK_관심.Name = "CK_관심"
        CK_관심.Size = New Size(16, 16)
        CK_관심.TabIndex = 23
        CK_관심.Text = "ModernCheckBox3"
        CK_관심.UncheckedBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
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
        ModernPanel1.Location = New Point(482, 3)
        ModernPanel1.Name = "ModernPanel1"
        ModernPanel1.Size = New Size(149, 25)
        ModernPanel1.TabIndex = 21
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
        Btn_Search_Grid.Location = New Point(117, 2)
        Btn_Search_Grid.Name = "Btn_Search_Grid"
        Btn_Search_Grid.NormalBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_Search_Grid.NormalBorderColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_Search_Grid.NormalForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Search_Grid.Size = New Size(22, 21)
        Btn_Search_Grid.TabIndex = 8
        ' 
        ' TX_Search_Grid
        ' 
        TX_Search_Grid.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_Search_Grid.BorderStyle = BorderStyle.None
        TX_Search_Grid.Font = New Font("굴림", 9F, FontStyle.Bold)
        TX_Search_Grid.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_Search_Grid.Location = New Point(8, 5)
        TX_Search_Grid.Name = "TX_Search_Grid"
        TX_Search_Grid.Size = New Size(103, 14)
        TX_Search_Grid.TabIndex = 6
        ' 
        ' Btn_Sync2
        ' 
        Btn_Sync2.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Btn_Sync2.BackColor = Color.Transparent
        Btn_Sync2.BorderThickness = 1
        Btn_Sync2.ButtonImage = My.Resources.Resources.Sync
        Btn_Sync2.CornerRadius = 6
        Btn_Sync2.Cursor = Cursors.Hand
        Btn_Sync2.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Btn_Sync2.HoverBackColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_Sync2.HoverBorderColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_Sync2.HoverForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Sync2.ImageSize = New Size(20, 20)
        Btn_Sync2.ImageSpacing = 8
        Btn_Sync2.LayoutStyle = ModernHoverButton.ButtonLayoutType.ImageLeftTextRight
        Btn_Sync2.Location = New Point(639, 3)
        Btn_Sync2.Name = "Btn_Sync2"
        Btn_Sync2.NormalBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_Sync2.NormalBorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Sync2.NormalForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Sync2.Size = New Size(75, 24)
        Btn_Sync2.TabIndex = 20
        Btn_Sync2.Text = "동기화"
        ' 
        ' CO_SearchType
        ' 
        CO_SearchType.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_SearchType.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_SearchType.CornerRadius = 4
        CO_SearchType.DefaultIndex = 0
        CO_SearchType.DrawMode = DrawMode.OwnerDrawFixed
        CO_SearchType.DropDownStyle = ComboBoxStyle.DropDownList
        CO_SearchType.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        CO_SearchType.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_SearchType.FormattingEnabled = True
        CO_SearchType.HighlightColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        CO_SearchType.ItemHeight = 14
        CO_SearchType.ItemHoverColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        CO_SearchType.Items.AddRange(New Object() {"모든고객", "성명", "전화번호", "담당자", "주소", "진행상황"})
        CO_SearchType.Location = New Point(386, 6)
        CO_SearchType.Name = "CO_SearchType"
        CO_SearchType.Size = New Size(92, 20)
        CO_SearchType.TabIndex = 19
        CO_SearchType.Text = "모든고객"
        ' 
        ' Btn_Sync
        ' 
        Btn_Sync.BackColor = Color.Transparent
        Btn_Sync.BorderThickness = 1
        Btn_Sync.ButtonImage = My.Resources.Resources.Sync
        Btn_Sync.CornerRadius = 6
        Btn_Sync.Cursor = Cursors.Hand
        Btn_Sync.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Btn_Sync.HoverBackColor = Color.FromArgb(CByte(0), CByte(200), CByte(150))
        Btn_Sync.HoverBorderColor = Color.FromArgb(CByte(0), CByte(200), CByte(150))
        Btn_Sync.HoverForeColor = Color.FromArgb(CByte(0), CByte(200), CByte(150))
        Btn_Sync.ImageSize = New Size(20, 20)
        Btn_Sync.ImageSpacing = 8
        Btn_Sync.LayoutStyle = ModernHoverButton.ButtonLayoutType.ImageLeftTextRight
        Btn_Sync.Location = New Point(266, 4)
        Btn_Sync.Name = "Btn_Sync"
        Btn_Sync.NormalBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_Sync.NormalBorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Sync.NormalForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Sync.Size = New Size(32, 23)
        Btn_Sync.TabIndex = 15
        ' 
        ' Btn_Delete
        ' 
        Btn_Delete.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Btn_Delete.BackColor = Color.Transparent
        Btn_Delete.BorderThickness = 1
        Btn_Delete.ButtonImage = My.Resources.Resources.delete
        Btn_Delete.CornerRadius = 6
        Btn_Delete.Cursor = Cursors.Hand
        Btn_Delete.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Btn_Delete.HoverBackColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_Delete.HoverBorderColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_Delete.HoverForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Delete.ImageSize = New Size(20, 20)
        Btn_Delete.ImageSpacing = 8
        Btn_Delete.LayoutStyle = ModernHoverButton.ButtonLayoutType.ImageLeftTextRight
        Btn_Delete.Location = New Point(795, 3)
        Btn_Delete.Name = "Btn_Delete"
        Btn_Delete.NormalBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_Delete.NormalBorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Delete.NormalForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Delete.Size = New Size(75, 24)
        Btn_Delete.TabIndex = 18
        Btn_Delete.Text = "삭제"
        ' 
        ' Btn_Add
        ' 
        Btn_Add.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Btn_Add.BackColor = Color.Transparent
        Btn_Add.BorderThickness = 1
        Btn_Add.ButtonImage = My.Resources.Resources.add
        Btn_Add.CornerRadius = 6
        Btn_Add.Cursor = Cursors.Hand
        Btn_Add.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Btn_Add.HoverBackColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_Add.HoverBorderColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_Add.HoverForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Add.ImageSize = New Size(20, 20)
        Btn_Add.ImageSpacing = 8
        Btn_Add.LayoutStyle = ModernHoverButton.ButtonLayoutType.ImageLeftTextRight
        Btn_Add.Location = New Point(717, 3)
        Btn_Add.Name = "Btn_Add"
        Btn_Add.NormalBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_Add.NormalBorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Add.NormalForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Add.Size = New Size(75, 24)
        Btn_Add.TabIndex = 16
        Btn_Add.Text = "추가"
        ' 
        ' LB_Total
        ' 
        LB_Total.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        LB_Total.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        LB_Total.ButtonColor = Color.FromArgb(CByte(30), CByte(90), CByte(74), CByte(63))
        LB_Total.CornerRadius = 6
        LB_Total.Cursor = Cursors.Hand
        LB_Total.Font = New Font("Pretendard", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        LB_Total.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        LB_Total.IsRunning = False
        LB_Total.Location = New Point(9, 6)
        LB_Total.Name = "LB_Total"
        LB_Total.PulseDotColor = Color.FromArgb(CByte(0), CByte(200), CByte(150))
        LB_Total.Size = New Size(107, 20)
        LB_Total.TabIndex = 6
        LB_Total.Text = "전체 : 0"
        ' 
        ' SplitContainer1
        ' 
        SplitContainer1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        SplitContainer1.Location = New Point(5, 53)
        SplitContainer1.Name = "SplitContainer1"
        ' 
        ' SplitContainer1.Panel1
        ' 
        SplitContainer1.Panel1.Controls.Add(ProgressBar1)
        SplitContainer1.Panel1.Controls.Add(ClientGrid)
        SplitContainer1.Panel1.Controls.Add(Panel5)
        ' 
        ' SplitContainer1.Panel2
        ' 
        SplitContainer1.Panel2.Controls.Add(ResultGrid)
        SplitContainer1.Panel2.Controls.Add(Btn_Result_Cnt)
        SplitContainer1.Panel2.Controls.Add(Panel1)
        SplitContainer1.Size = New Size(1303, 719)
        SplitContainer1.SplitterDistance = 876
        SplitContainer1.TabIndex = 10
        ' 
        ' ProgressBar1
        ' 
        ProgressBar1.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        ProgressBar1.Location = New Point(0, 697)
        ProgressBar1.Name = "ProgressBar1"
        ProgressBar1.Size = New Size(875, 21)
        ProgressBar1.TabIndex = 13
        ProgressBar1.Visible = False
        ' 
        ' ClientGrid
        ' 
        ClientGrid.AllowUserToAddRows = False
        ClientGrid.AllowUserToOrderColumns = True
        ClientGrid.AllowUserToResizeRows = False
        ClientGrid.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        ClientGrid.BackgroundColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ClientGrid.CellBorderStyle = DataGridViewCellBorderStyle.None
        ClientGrid.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
        DataGridViewCellStyle5.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        DataGridViewCellStyle5.Font = New Font("굴림", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        DataGridViewCellStyle5.ForeColor = Color.FromArgb(CByte(70), CByte(74), CByte(63))
        DataGridViewCellStyle5.SelectionBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        DataGridViewCellStyle5.SelectionForeColor = Color.Black
        DataGridViewCellStyle5.WrapMode = DataGridViewTriState.True
        ClientGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        ClientGrid.ColumnHeadersHeight = 30
        DataGridViewCellStyle1.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        DataGridViewCellStyle1.Font = New Font("굴림", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        DataGridViewCellStyle1.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        DataGridViewCellStyle1.SelectionBackColor = Color.FromArgb(CByte(255), CByte(224), CByte(192))
        DataGridViewCellStyle1.SelectionForeColor = Color.Black
        DataGridViewCellStyle1.WrapMode = DataGridViewTriState.False
        ClientGrid.DefaultCellStyle = DataGridViewCellStyle1
        ClientGrid.EditMode = DataGridViewEditMode.EditProgrammatically
        ClientGrid.EnableHeadersVisualStyles = False
        ClientGrid.GridColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ClientGrid.Location = New Point(0, 33)
        ClientGrid.Name = "ClientGrid"
        ClientGrid.ReadOnly = True
        ClientGrid.RowHeadersVisible = False
        ClientGrid.RowTemplate.Height = 35
        ClientGrid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        ClientGrid.Size = New Size(874, 684)
        ClientGrid.TabIndex = 10
        ' 
        ' ResultGrid
        ' 
        ResultGrid.AllowUserToAddRows = False
        ResultGrid.AllowUserToOrderColumns = True
        ResultGrid.AllowUserToResizeRows = False
        ResultGrid.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        ResultGrid.BackgroundColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ResultGrid.CellBorderStyle = DataGridViewCellBorderStyle.None
        ResultGrid.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
        DataGridViewCellStyle2.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        DataGridViewCellStyle2.Font = New Font("굴림", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        DataGridViewCellStyle2.ForeColor = Color.FromArgb(CByte(70), CByte(74), CByte(63))
        DataGridViewCellStyle2.SelectionBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        DataGridViewCellStyle2.SelectionForeColor = Color.Black
        DataGridViewCellStyle2.WrapMode = DataGridViewTriState.True
        ResultGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        ResultGrid.ColumnHeadersHeight = 30
        DataGridViewCellStyle3.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        DataGridViewCellStyle3.Font = New Font("굴림", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        DataGridViewCellStyle3.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        DataGridViewCellStyle3.SelectionBackColor = Color.FromArgb(CByte(255), CByte(224), CByte(192))
        DataGridViewCellStyle3.SelectionForeColor = Color.Black
        DataGridViewCellStyle3.WrapMode = DataGridViewTriState.False
        ResultGrid.DefaultCellStyle = DataGridViewCellStyle3
        ResultGrid.EditMode = DataGridViewEditMode.EditProgrammatically
        ResultGrid.EnableHeadersVisualStyles = False
        ResultGrid.GridColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ResultGrid.Location = New Point(0, 247)
        ResultGrid.Name = "ResultGrid"
        ResultGrid.ReadOnly = True
        ResultGrid.RowHeadersVisible = False
        ResultGrid.RowTemplate.Height = 35
        ResultGrid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        ResultGrid.Size = New Size(421, 472)
        ResultGrid.TabIndex = 12
        ' 
        ' Btn_Result_Cnt
        ' 
        Btn_Result_Cnt.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Btn_Result_Cnt.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_Result_Cnt.BorderColor = Color.FromArgb(CByte(120), CByte(90), CByte(74), CByte(63))
        Btn_Result_Cnt.ButtonColor = Color.FromArgb(CByte(30), CByte(90), CByte(74), CByte(63))
        Btn_Result_Cnt.CornerRadius = 6
        Btn_Result_Cnt.Cursor = Cursors.Hand
        Btn_Result_Cnt.Font = New Font("Pretendard", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        Btn_Result_Cnt.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Result_Cnt.IsRunning = False
        Btn_Result_Cnt.Location = New Point(7, 223)
        Btn_Result_Cnt.Name = "Btn_Result_Cnt"
        Btn_Result_Cnt.PulseDotColor = Color.FromArgb(CByte(0), CByte(200), CByte(150))
        Btn_Result_Cnt.Size = New Size(406, 21)
        Btn_Result_Cnt.TabIndex = 6
        Btn_Result_Cnt.Text = "검색결과 : 0"
        ' 
        ' Panel1
        ' 
        Panel1.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Panel1.BackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        Panel1.Controls.Add(CO_월세범위)
        Panel1.Controls.Add(CO_보증금범위)
        Panel1.Controls.Add(CO_매매범위)
        Panel1.Controls.Add(ModernPanel6)
        Panel1.Controls.Add(LB_범위월세V)
        Panel1.Controls.Add(LB_범위월세)
        Panel1.Controls.Add(ModernRangeSlider3)
        Panel1.Controls.Add(LB_범위보증금V)
        Panel1.Controls.Add(LB_범위보증금)
        Panel1.Controls.Add(ModernRangeSlider2)
        Panel1.Controls.Add(LB_범위매매V)
        Panel1.Controls.Add(LB_범위매매)
        Panel1.Controls.Add(ModernRangeSlider1)
        Panel1.Controls.Add(CO_Search단지)
        Panel1.Location = New Point(1, 1)
        Panel1.Name = "Panel1"
        Panel1.Size = New Size(420, 220)
        Panel1.TabIndex = 11
        ' 
        ' CO_월세범위
        ' 
        CO_월세범위.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_월세범위.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_월세범위.CornerRadius = 4
        CO_월세범위.DefaultIndex = 0
        CO_월세범위.DrawMode = DrawMode.OwnerDrawFixed
        CO_월세범위.DropDownStyle = ComboBoxStyle.DropDownList
        CO_월세범위.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        CO_월세범위.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_월세범위.FormattingEnabled = True
        CO_월세범위.HighlightColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        CO_월세범위.ItemHeight = 14
        CO_월세범위.ItemHoverColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        CO_월세범위.Items.AddRange(New Object() {"0원 ~ 1천만", "1천만 ~ 2천만", "2천만 ~ 3천만"})
        CO_월세범위.Location = New Point(298, 166)
        CO_월세범위.Name = "CO_월세범위"
        CO_월세범위.Size = New Size(114, 20)
        CO_월세범위.TabIndex = 45
        CO_월세범위.Text = "0원 ~ 1천만"
        ' 
        ' CO_보증금범위
        ' 
        CO_보증금범위.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_보증금범위.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_보증금범위.CornerRadius = 4
        CO_보증금범위.DefaultIndex = 0
        CO_보증금범위.DrawMode = DrawMode.OwnerDrawFixed
        CO_보증금범위.DropDownStyle = ComboBoxStyle.DropDownList
        CO_보증금범위.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        CO_보증금범위.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_보증금범위.FormattingEnabled = True
        CO_보증금범위.HighlightColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        CO_보증금범위.ItemHeight = 14
        CO_보증금범위.ItemHoverColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        CO_보증금범위.Items.AddRange(New Object() {"0원 ~ 30억", "30억 ~ 60억", "60억 ~ 90억", "90억 ~ 120억", "120억 ~ 150억", "150억 ~ 180억", "180억 ~ 210억", "210억 ~ 240억", "240억 ~ 270억", "270억 ~ 300억", "300억 ~ 전체"})
        CO_보증금범위.Location = New Point(298, 119)
        CO_보증금범위.Name = "CO_보증금범위"
        CO_보증금범위.Size = New Size(114, 20)
        CO_보증금범위.TabIndex = 44
        CO_보증금범위.Text = "0원 ~ 30억"
        ' 
        ' CO_매매범위
        ' 
        CO_매매범위.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_매매범위.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_매매범위.CornerRadius = 4
        CO_매매범위.DefaultIndex = 0
        CO_매매범위.DrawMode = DrawMode.OwnerDrawFixed
        CO_매매범위.DropDownStyle = ComboBoxStyle.DropDownList
        CO_매매범위.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        CO_매매범위.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_매매범위.FormattingEnabled = True
        CO_매매범위.HighlightColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        CO_매매범위.ItemHeight = 14
        CO_매매범위.ItemHoverColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        CO_매매범위.Items.AddRange(New Object() {"0원 ~ 30억", "30억 ~ 60억", "60억 ~ 90억", "90억 ~ 120억", "120억 ~ 150억", "150억 ~ 180억", "180억 ~ 210억", "210억 ~ 240억", "240억 ~ 270억", "270억 ~ 300억", "300억 ~ 전체"})
        CO_매매범위.Location = New Point(298, 71)
        CO_매매범위.Name = "CO_매매범위"
        CO_매매범위.Size = New Size(114, 20)
        CO_매매범위.TabIndex = 43
        CO_매매범위.Text = "0원 ~ 30억"
        ' 
        ' ModernPanel6
        ' 
        ModernPanel6.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel6.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        ModernPanel6.BorderThickness = 1
        ModernPanel6.Controls.Add(CK_전세)
        ModernPanel6.Controls.Add(Label46)
        ModernPanel6.Controls.Add(CK_월세)
        ModernPanel6.Controls.Add(CK_매매)
        ModernPanel6.Controls.Add(Label15)
        ModernPanel6.Controls.Add(Label13)
        ModernPanel6.Controls.Add(Btn_Search)
        ModernPanel6.CornerRadius = 7
        ModernPanel6.ForeColor = Color.Black
        ModernPanel6.Location = New Point(6, 32)
        ModernPanel6.Name = "ModernPanel6"
        ModernPanel6.Size = New Size(406, 32)
        ModernPanel6.TabIndex = 42
        ' 
        ' CK_전세
        ' 
        CK_전세.ActiveColor = ModernCheckBox.CheckColorTheme.Green
        CK_전세.BackColor = Color.Transparent
        CK_전세.BorderColor = Color.FromArgb(CByte(38), CByte(43), CByte(52))
        CK_전세.Checked = False
        CK_전세.CornerRadius = 3
        CK_전세.Cursor = Cursors.Hand
        CK_전세.Location = New Point(62, 8)
        CK_전세.Name = "CK_전세"
        CK_전세.Size = New Size(16, 16)
        CK_전세.TabIndex = 16
        CK_전세.Text = "ModernCheckBox2"
        CK_전세.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label46
        ' 
        Label46.AutoSize = True
        Label46.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label46.Location = New Point(80, 11)
        Label46.Name = "Label46"
        Label46.Size = New Size(31, 12)
        Label46.TabIndex = 15
        Label46.Text = "전세"
        ' 
        ' CK_월세
        ' 
        CK_월세.ActiveColor = ModernCheckBox.CheckColorTheme.Green
        CK_월세.BackColor = Color.Transparent
        CK_월세.BorderColor = Color.FromArgb(CByte(38), CByte(43), CByte(52))
        CK_월세.Checked = False
        CK_월세.CornerRadius = 3
        CK_월세.Cursor = Cursors.Hand
        CK_월세.Location = New Point(117, 8)
        CK_월세.Name = "CK_월세"
        CK_월세.Size = New Size(16, 16)
        CK_월세.TabIndex = 14
        CK_월세.Text = "ModernCheckBox3"
        CK_월세.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' CK_매매
        ' 
        CK_매매.ActiveColor = ModernCheckBox.CheckColorTheme.Green
        CK_매매.BackColor = Color.Transparent
        CK_매매.BorderColor = Color.FromArgb(CByte(38), CByte(43), CByte(52))
        CK_매매.Checked = False
        CK_매매.CornerRadius = 3
        CK_매매.Cursor = Cursors.Hand
        CK_매매.Location = New Point(7, 8)
        CK_매매.Name = "CK_매매"
        CK_매매.Size = New Size(16, 16)
        CK_매매.TabIndex = 14
        CK_매매.Text = "ModernCheckBox1"
        CK_매매.UncheckedBackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ' 
        ' Label15
        ' 
        Label15.AutoSize = True
        Label15.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label15.Location = New Point(135, 11)
        Label15.Name = "Label15"
        Label15.Size = New Size(31, 12)
        Label15.TabIndex = 11
        Label15.Text = "월세"
        ' 
        ' Label13
        ' 
        Label13.AutoSize = True
        Label13.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label13.Location = New Point(25, 11)
        Label13.Name = "Label13"
        Label13.Size = New Size(31, 12)
        Label13.TabIndex = 11
        Label13.Text = "매매"
        ' 
        ' Btn_Search
        ' 
        Btn_Search.BackColor = Color.Transparent
        Btn_Search.BorderColor = Color.FromArgb(CByte(34), CByte(49), CByte(71))
        Btn_Search.ButtonColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Search.CornerRadius = 6
        Btn_Search.Cursor = Cursors.Hand
        Btn_Search.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold)
        Btn_Search.ForeColor = Color.FromArgb(CByte(255), CByte(192), CByte(128))
        Btn_Search.IsRunning = False
        Btn_Search.Location = New Point(321, 4)
        Btn_Search.Name = "Btn_Search"
        Btn_Search.PulseDotColor = Color.FromArgb(CByte(0), CByte(200), CByte(150))
        Btn_Search.Size = New Size(78, 25)
        Btn_Search.TabIndex = 32
        Btn_Search.Text = "매물검색"
        ' 
        ' LB_범위월세V
        ' 
        LB_범위월세V.AutoSize = True
        LB_범위월세V.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        LB_범위월세V.Location = New Point(67, 169)
        LB_범위월세V.Name = "LB_범위월세V"
        LB_범위월세V.Size = New Size(31, 12)
        LB_범위월세V.TabIndex = 41
        LB_범위월세V.Text = "전체"
        ' 
        ' LB_범위월세
        ' 
        LB_범위월세.AutoSize = True
        LB_범위월세.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        LB_범위월세.Location = New Point(12, 169)
        LB_범위월세.Name = "LB_범위월세"
        LB_범위월세.Size = New Size(56, 12)
        LB_범위월세.TabIndex = 40
        LB_범위월세.Text = "월  세 : "
        ' 
        ' ModernRangeSlider3
        ' 
        ModernRangeSlider3.BackColor = Color.Transparent
        ModernRangeSlider3.Location = New Point(14, 184)
        ModernRangeSlider3.Maximum = 100
        ModernRangeSlider3.Minimum = 0
        ModernRangeSlider3.Name = "ModernRangeSlider3"
        ModernRangeSlider3.RangeColor = Color.FromArgb(CByte(9), CByte(171), CByte(73))
        ModernRangeSlider3.Size = New Size(398, 30)
        ModernRangeSlider3.TabIndex = 39
        ModernRangeSlider3.Text = "ModernRangeSlider3"
        ModernRangeSlider3.ThumbColor = Color.White
        ModernRangeSlider3.TrackColor = Color.FromArgb(CByte(220), CByte(222), CByte(224))
        ModernRangeSlider3.ValueMax = 100
        ModernRangeSlider3.ValueMin = 0
        ' 
        ' LB_범위보증금V
        ' 
        LB_범위보증금V.AutoSize = True
        LB_범위보증금V.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        LB_범위보증금V.Location = New Point(67, 122)
        LB_범위보증금V.Name = "LB_범위보증금V"
        LB_범위보증금V.Size = New Size(31, 12)
        LB_범위보증금V.TabIndex = 38
        LB_범위보증금V.Text = "전체"
        ' 
        ' LB_범위보증금
        ' 
        LB_범위보증금.AutoSize = True
        LB_범위보증금.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        LB_범위보증금.Location = New Point(12, 122)
        LB_범위보증금.Name = "LB_범위보증금"
        LB_범위보증금.Size = New Size(59, 12)
        LB_범위보증금.TabIndex = 37
        LB_범위보증금.Text = "보증금 : "
        ' 
        ' ModernRangeSlider2
        ' 
        ModernRangeSlider2.BackColor = Color.Transparent
        ModernRangeSlider2.Location = New Point(14, 136)
        ModernRangeSlider2.Maximum = 300
        ModernRangeSlider2.Minimum = 0
        ModernRangeSlider2.Name = "ModernRangeSlider2"
        ModernRangeSlider2.RangeColor = Color.FromArgb(CByte(9), CByte(171), CByte(73))
        ModernRangeSlider2.Size = New Size(398, 30)
        ModernRangeSlider2.TabIndex = 36
        ModernRangeSlider2.Text = "ModernRangeSlider2"
        ModernRangeSlider2.ThumbColor = Color.White
        ModernRangeSlider2.TrackColor = Color.FromArgb(CByte(220), CByte(222), CByte(224))
        ModernRangeSlider2.ValueMax = 300
        ModernRangeSlider2.ValueMin = 0
        ' 
        ' LB_범위매매V
        ' 
        LB_범위매매V.AutoSize = True
        LB_범위매매V.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        LB_범위매매V.Location = New Point(67, 74)
        LB_범위매매V.Name = "LB_범위매매V"
        LB_범위매매V.Size = New Size(31, 12)
        LB_범위매매V.TabIndex = 35
        LB_범위매매V.Text = "전체"
        ' 
        ' LB_범위매매
        ' 
        LB_범위매매.AutoSize = True
        LB_범위매매.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        LB_범위매매.Location = New Point(12, 74)
        LB_범위매매.Name = "LB_범위매매"
        LB_범위매매.Size = New Size(59, 12)
        LB_범위매매.TabIndex = 34
        LB_범위매매.Text = "매매가 : "
        ' 
        ' ModernRangeSlider1
        ' 
        ModernRangeSlider1.BackColor = Color.Transparent
        ModernRangeSlider1.Location = New Point(14, 89)
        ModernRangeSlider1.Maximum = 300
        ModernRangeSlider1.Minimum = 0
        ModernRangeSlider1.Name = "ModernRangeSlider1"
        ModernRangeSlider1.RangeColor = Color.FromArgb(CByte(9), CByte(171), CByte(73))
        ModernRangeSlider1.Size = New Size(398, 30)
        ModernRangeSlider1.TabIndex = 33
        ModernRangeSlider1.Text = "ModernRangeSlider1"
        ModernRangeSlider1.ThumbColor = Color.White
        ModernRangeSlider1.TrackColor = Color.FromArgb(CByte(220), CByte(222), CByte(224))
        ModernRangeSlider1.ValueMax = 300
        ModernRangeSlider1.ValueMin = 0
        ' 
        ' CO_Search단지
        ' 
        CO_Search단지.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        CO_Search단지.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_Search단지.CornerRadius = 4
        CO_Search단지.DefaultIndex = 0
        CO_Search단지.DrawMode = DrawMode.OwnerDrawFixed
        CO_Search단지.DropDownStyle = ComboBoxStyle.DropDownList
        CO_Search단지.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        CO_Search단지.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        CO_Search단지.FormattingEnabled = True
        CO_Search단지.HighlightColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        CO_Search단지.ItemHeight = 14
        CO_Search단지.ItemHoverColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        CO_Search단지.Items.AddRange(New Object() {"모든단지"})
        CO_Search단지.Location = New Point(6, 6)
        CO_Search단지.Name = "CO_Search단지"
        CO_Search단지.Size = New Size(406, 20)
        CO_Search단지.TabIndex = 19
        CO_Search단지.Text = "모든단지"
        ' 
        ' TextBox1
        ' 
        TextBox1.Location = New Point(0, 0)
        TextBox1.Name = "TextBox1"
        TextBox1.Size = New Size(100, 21)
        TextBox1.TabIndex = 0
        ' 
        ' TextBox2
        ' 
        TextBox2.Location = New Point(0, 0)
        TextBox2.Name = "TextBox2"
        TextBox2.Size = New Size(100, 21)
        TextBox2.TabIndex = 0
        ' 
        ' Label5
        ' 
        Label5.Location = New Point(0, 0)
        Label5.Name = "Label5"
        Label5.Size = New Size(100, 23)
        Label5.TabIndex = 0
        ' 
        ' TX_Password
        ' 
        TX_Password.Location = New Point(0, 0)
        TX_Password.Name = "TX_Password"
        TX_Password.Size = New Size(100, 21)
        TX_Password.TabIndex = 0
        ' 
        ' Label4
        ' 
        Label4.Location = New Point(0, 0)
        Label4.Name = "Label4"
        Label4.Size = New Size(100, 23)
        Label4.TabIndex = 0
        ' 
        ' ContextMenuStrip1
        ' 
        ContextMenuStrip1.Items.AddRange(New ToolStripItem() {mnuFavoriteToggle})
        ContextMenuStrip1.Name = "ContextMenuStrip1"
        ContextMenuStrip1.Size = New Size(123, 26)
        ' 
        ' mnuFavoriteToggle
        ' 
        mnuFavoriteToggle.Name = "mnuFavoriteToggle"
        mnuFavoriteToggle.Size = New Size(122, 22)
        mnuFavoriteToggle.Text = "관심고객"
        ' 
        ' pnlTitleBar
        ' 
        pnlTitleBar.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        pnlTitleBar.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        pnlTitleBar.BorderColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        pnlTitleBar.BorderThickness = 0
        pnlTitleBar.Controls.Add(PictureBox1)
        pnlTitleBar.Controls.Add(LB_Title)
        pnlTitleBar.Controls.Add(Pic_Logo)
        pnlTitleBar.Controls.Add(Btn_END)
        pnlTitleBar.Controls.Add(Btn_Expend)
        pnlTitleBar.Controls.Add(Btn_Mini)
        pnlTitleBar.CornerRadius = 15
        pnlTitleBar.ForeColor = Color.Black
        pnlTitleBar.Location = New Point(5, 8)
        pnlTitleBar.Name = "pnlTitleBar"
        pnlTitleBar.Size = New Size(1303, 43)
        pnlTitleBar.TabIndex = 11
        ' 
        ' PictureBox1
        ' 
        PictureBox1.BackgroundImage = My.Resources.Resources.Customer
        PictureBox1.BackgroundImageLayout = ImageLayout.Stretch
        PictureBox1.Location = New Point(70, 9)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New Size(33, 29)
        PictureBox1.TabIndex = 1117
        PictureBox1.TabStop = False
        ' 
        ' LB_Title
        ' 
        LB_Title.BackColor = Color.Transparent
        LB_Title.Font = New Font("맑은 고딕", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        LB_Title.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        LB_Title.Location = New Point(99, 12)
        LB_Title.Name = "LB_Title"
        LB_Title.Size = New Size(100, 22)
        LB_Title.TabIndex = 1116
        LB_Title.Text = "고객장부"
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
        Btn_END.Location = New Point(1262, 11)
        Btn_END.Name = "Btn_END"
        Btn_END.NormalBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_END.NormalBorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_END.NormalForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_END.Size = New Size(24, 22)
        Btn_END.TabIndex = 2
        Btn_END.Text = "X"
        ' 
        ' Btn_Expend
        ' 
        Btn_Expend.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Btn_Expend.BackColor = Color.Transparent
        Btn_Expend.BorderThickness = 1
        Btn_Expend.ButtonImage = Nothing
        Btn_Expend.CornerRadius = 6
        Btn_Expend.Cursor = Cursors.Hand
        Btn_Expend.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Btn_Expend.HoverBackColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_Expend.HoverBorderColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_Expend.HoverForeColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        Btn_Expend.ImageSize = New Size(24, 24)
        Btn_Expend.ImageSpacing = 8
        Btn_Expend.LayoutStyle = ModernHoverButton.ButtonLayoutType.ImageLeftTextRight
        Btn_Expend.Location = New Point(1235, 11)
        Btn_Expend.Name = "Btn_Expend"
        Btn_Expend.NormalBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_Expend.NormalBorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Expend.NormalForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Expend.Size = New Size(24, 22)
        Btn_Expend.TabIndex = 4
        Btn_Expend.Text = "□"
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
        Btn_Mini.Location = New Point(1208, 11)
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
        ' Client_Form
        ' 
        AutoScaleDimensions = New SizeF(96F, 96F)
        AutoScaleMode = AutoScaleMode.Dpi
        BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ClientSize = New Size(1315, 782)
        Controls.Add(pnlTitleBar)
        Controls.Add(SplitContainer1)
        FormBorderStyle = FormBorderStyle.None
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        Name = "Client_Form"
        StartPosition = FormStartPosition.CenterScreen
        Text = "고객관리"
        Panel5.ResumeLayout(False)
        Panel5.PerformLayout()
        ModernPanel1.ResumeLayout(False)
        ModernPanel1.PerformLayout()
        SplitContainer1.Panel1.ResumeLayout(False)
        SplitContainer1.Panel2.ResumeLayout(False)
        CType(SplitContainer1, ComponentModel.ISupportInitialize).EndInit()
        SplitContainer1.ResumeLayout(False)
        CType(ClientGrid, ComponentModel.ISupportInitialize).EndInit()
        CType(ResultGrid, ComponentModel.ISupportInitialize).EndInit()
        Panel1.ResumeLayout(False)
        Panel1.PerformLayout()
        ModernPanel6.ResumeLayout(False)
        ModernPanel6.PerformLayout()
        ContextMenuStrip1.ResumeLayout(False)
        pnlTitleBar.ResumeLayout(False)
        CType(PictureBox1, ComponentModel.ISupportInitialize).EndInit()
        CType(Pic_Logo, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub
    Friend WithEvents FormEllipse As FormEllipse
    Friend WithEvents Panel5 As Panel
    Friend WithEvents CO_SearchType As ModernComboBox
    Friend WithEvents Btn_Delete As ModernHoverButton
    Friend WithEvents Btn_Add As ModernHoverButton
    Friend WithEvents Btn_Sync As ModernHoverButton
    Friend WithEvents LB_Total As ModernTradeButton
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents ClientGrid As DataGridView
    Friend WithEvents Panel1 As Panel
    Friend WithEvents CO_Search단지 As ModernComboBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Btn_Result_Cnt As ModernTradeButton
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TX_Password As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents ResultGrid As DataGridView
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents Btn_Sync2 As ModernHoverButton
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents mnuFavoriteToggle As ToolStripMenuItem
    Friend WithEvents pnlTitleBar As ModernPanel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents LB_Title As Label
    Friend WithEvents Pic_Logo As PictureBox
    Friend WithEvents Btn_END As ModernHoverButton
    Friend WithEvents Btn_Expend As ModernHoverButton
    Friend WithEvents Btn_Mini As ModernHoverButton
    Friend WithEvents ModernPanel1 As ModernPanel
    Friend WithEvents Btn_Search_Grid As ModernHoverButton
    Friend WithEvents TX_Search_Grid As TextBox
    Friend WithEvents LB_관심 As Label
    Friend WithEvents CK_관심 As ModernCheckBox
    Friend WithEvents Btn_Search As ModernTradeButton
    Friend WithEvents ModernRangeSlider1 As ModernRangeSlider
    Friend WithEvents LB_범위매매V As Label
    Friend WithEvents LB_범위매매 As Label
    Friend WithEvents LB_범위월세V As Label
    Friend WithEvents LB_범위월세 As Label
    Friend WithEvents ModernRangeSlider3 As ModernRangeSlider
    Friend WithEvents LB_범위보증금V As Label
    Friend WithEvents LB_범위보증금 As Label
    Friend WithEvents ModernRangeSlider2 As ModernRangeSlider
    Friend WithEvents CO_SortClient As ModernComboBox
    Friend WithEvents CO_매매범위 As ModernComboBox
    Friend WithEvents ModernPanel6 As ModernPanel
    Friend WithEvents CK_전세 As ModernCheckBox
    Friend WithEvents Label46 As Label
    Friend WithEvents CK_월세 As ModernCheckBox
    Friend WithEvents CK_매매 As ModernCheckBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents CO_보증금범위 As ModernComboBox
    Friend WithEvents CO_월세범위 As ModernComboBox
End Class
