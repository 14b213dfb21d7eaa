<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Main_Form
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
        Dim DataGridViewCellStyle1 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As DataGridViewCellStyle = New DataGridViewCellStyle()
        TV_Property = New FMPropertyTree()
        ResultDataGrid = New DataGridView()
        pnlTitleBar = New ModernPanel()
        LB_Title = New Label()
        Pic_Logo = New PictureBox()
        Btn_END = New ModernHoverButton()
        Btn_Mini = New ModernHoverButton()
        Btn_신규매물 = New ModernHoverButton()
        Btn_고객장부 = New ModernHoverButton()
        Btn_네이버매물 = New ModernHoverButton()
        Btn_환경설정 = New ModernHoverButton()
        FormEllipse = New FormEllipse()
        CType(ResultDataGrid, ComponentModel.ISupportInitialize).BeginInit()
        pnlTitleBar.SuspendLayout()
        CType(Pic_Logo, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' TV_Property
        ' 
        TV_Property.Location = New Point(5, 56)
        TV_Property.Name = "TV_Property"
        TV_Property.Size = New Size(260, 736)
        TV_Property.TabIndex = 0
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
        ResultDataGrid.EditMode = DataGridViewEditMode.EditProgrammatically
        ResultDataGrid.EnableHeadersVisualStyles = False
        ResultDataGrid.GridColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ResultDataGrid.Location = New Point(270, 56)
        ResultDataGrid.Name = "ResultDataGrid"
        ResultDataGrid.ReadOnly = True
        ResultDataGrid.RowHeadersVisible = False
        ResultDataGrid.RowTemplate.Height = 35
        ResultDataGrid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        ResultDataGrid.Size = New Size(1125, 736)
        ResultDataGrid.TabIndex = 1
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
        pnlTitleBar.Controls.Add(Btn_신규매물)
        pnlTitleBar.Controls.Add(Btn_고객장부)
        pnlTitleBar.Controls.Add(Btn_네이버매물)
        pnlTitleBar.Controls.Add(Btn_환경설정)
        pnlTitleBar.CornerRadius = 15
        pnlTitleBar.ForeColor = Color.Black
        pnlTitleBar.Location = New Point(5, 8)
        pnlTitleBar.Name = "pnlTitleBar"
        pnlTitleBar.Size = New Size(1390, 43)
        pnlTitleBar.TabIndex = 11
        ' 
        ' LB_Title
        ' 
        LB_Title.BackColor = Color.Transparent
        LB_Title.Font = New Font("맑은 고딕", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        LB_Title.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        LB_Title.Location = New Point(70, 8)
        LB_Title.Name = "LB_Title"
        LB_Title.Size = New Size(200, 30)
        LB_Title.TabIndex = 1116
        LB_Title.Text = "ZENLENO"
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
        Btn_END.Location = New Point(1355, 11)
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
        Btn_Mini.Location = New Point(1328, 11)
        Btn_Mini.Name = "Btn_Mini"
        Btn_Mini.NormalBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_Mini.NormalBorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Mini.NormalForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Mini.Size = New Size(24, 22)
        Btn_Mini.TabIndex = 3
        Btn_Mini.Text = "-"
        ' 
        ' Btn_신규매물
        ' 
        Btn_신규매물.BackColor = Color.Transparent
        Btn_신규매물.BorderThickness = 1
        Btn_신규매물.ButtonImage = My.Resources.Resources.add
        Btn_신규매물.CornerRadius = 6
        Btn_신규매물.Cursor = Cursors.Hand
        Btn_신규매물.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Btn_신규매물.HoverBackColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_신규매물.HoverBorderColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_신규매물.HoverForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_신규매물.ImageSize = New Size(20, 20)
        Btn_신규매물.ImageSpacing = 8
        Btn_신규매물.LayoutStyle = ModernHoverButton.ButtonLayoutType.ImageLeftTextRight
        Btn_신규매물.Location = New Point(895, 9)
        Btn_신규매물.Name = "Btn_신규매물"
        Btn_신규매물.NormalBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_신규매물.NormalBorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_신규매물.NormalForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_신규매물.Size = New Size(100, 26)
        Btn_신규매물.TabIndex = 4
        Btn_신규매물.Text = "신규매물"
        ' 
        ' Btn_고객장부
        ' 
        Btn_고객장부.BackColor = Color.Transparent
        Btn_고객장부.BorderThickness = 1
        Btn_고객장부.ButtonImage = My.Resources.Resources.Customer
        Btn_고객장부.CornerRadius = 6
        Btn_고객장부.Cursor = Cursors.Hand
        Btn_고객장부.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Btn_고객장부.HoverBackColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_고객장부.HoverBorderColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_고객장부.HoverForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_고객장부.ImageSize = New Size(20, 20)
        Btn_고객장부.ImageSpacing = 8
        Btn_고객장부.LayoutStyle = ModernHoverButton.ButtonLayoutType.ImageLeftTextRight
        Btn_고객장부.Location = New Point(1000, 9)
        Btn_고객장부.Name = "Btn_고객장부"
        Btn_고객장부.NormalBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_고객장부.NormalBorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_고객장부.NormalForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_고객장부.Size = New Size(100, 26)
        Btn_고객장부.TabIndex = 5
        Btn_고객장부.Text = "고객장부"
        ' 
        ' Btn_네이버매물
        ' 
        Btn_네이버매물.BackColor = Color.Transparent
        Btn_네이버매물.BorderThickness = 1
        Btn_네이버매물.ButtonImage = My.Resources.Resources.Naver
        Btn_네이버매물.CornerRadius = 6
        Btn_네이버매물.Cursor = Cursors.Hand
        Btn_네이버매물.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Btn_네이버매물.HoverBackColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_네이버매물.HoverBorderColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_네이버매물.HoverForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_네이버매물.ImageSize = New Size(20, 20)
        Btn_네이버매물.ImageSpacing = 8
        Btn_네이버매물.LayoutStyle = ModernHoverButton.ButtonLayoutType.ImageLeftTextRight
        Btn_네이버매물.Location = New Point(1105, 9)
        Btn_네이버매물.Name = "Btn_네이버매물"
        Btn_네이버매물.NormalBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_네이버매물.NormalBorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_네이버매물.NormalForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_네이버매물.Size = New Size(100, 26)
        Btn_네이버매물.TabIndex = 6
        Btn_네이버매물.Text = "네이버매물"
        ' 
        ' Btn_환경설정
        ' 
        Btn_환경설정.BackColor = Color.Transparent
        Btn_환경설정.BorderThickness = 1
        Btn_환경설정.ButtonImage = My.Resources.Resources.settings
        Btn_환경설정.CornerRadius = 6
        Btn_환경설정.Cursor = Cursors.Hand
        Btn_환경설정.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Btn_환경설정.HoverBackColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_환경설정.HoverBorderColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_환경설정.HoverForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_환경설정.ImageSize = New Size(20, 20)
        Btn_환경설정.ImageSpacing = 8
        Btn_환경설정.LayoutStyle = ModernHoverButton.ButtonLayoutType.ImageLeftTextRight
        Btn_환경설정.Location = New Point(1210, 9)
        Btn_환경설정.Name = "Btn_환경설정"
        Btn_환경설정.NormalBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_환경설정.NormalBorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_환경설정.NormalForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_환경설정.Size = New Size(100, 26)
        Btn_환경설정.TabIndex = 7
        Btn_환경설정.Text = "환경설정"
        ' 
        ' FormEllipse
        ' 
        FormEllipse.CornerRadius = 30
        FormEllipse.TargetForm = Me
        ' 
        ' Main_Form
        ' 
        AutoScaleDimensions = New SizeF(96F, 96F)
        AutoScaleMode = AutoScaleMode.Dpi
        BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ClientSize = New Size(1400, 800)
        Controls.Add(TV_Property)
        Controls.Add(ResultDataGrid)
        Controls.Add(pnlTitleBar)
        FormBorderStyle = FormBorderStyle.None
        Name = "Main_Form"
        StartPosition = FormStartPosition.CenterScreen
        Text = "ZENLENO"
        CType(ResultDataGrid, ComponentModel.ISupportInitialize).EndInit()
        pnlTitleBar.ResumeLayout(False)
        CType(Pic_Logo, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub
    Friend WithEvents FormEllipse As FormEllipse
    Friend WithEvents TV_Property As FMPropertyTree
    Friend WithEvents ResultDataGrid As DataGridView
    Friend WithEvents pnlTitleBar As ModernPanel
    Friend WithEvents LB_Title As Label
    Friend WithEvents Pic_Logo As PictureBox
    Friend WithEvents Btn_END As ModernHoverButton
    Friend WithEvents Btn_Mini As ModernHoverButton
    Friend WithEvents Btn_신규매물 As ModernHoverButton
    Friend WithEvents Btn_고객장부 As ModernHoverButton
    Friend WithEvents Btn_네이버매물 As ModernHoverButton
    Friend WithEvents Btn_환경설정 As ModernHoverButton
End Class
