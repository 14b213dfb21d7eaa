<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class NDetail_Form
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
        ModernPanel1 = New ModernPanel()
        Label1 = New Label()
        LB_단지명 = New Label()
        Label2 = New Label()
        LB_유형 = New Label()
        Label3 = New Label()
        LB_동 = New Label()
        Label4 = New Label()
        LB_층 = New Label()
        Label5 = New Label()
        LB_면적 = New Label()
        Label6 = New Label()
        LB_가격 = New Label()
        DetailGrid = New DataGridView()
        Col_가격 = New DataGridViewTextBoxColumn()
        Col_구분 = New DataGridViewTextBoxColumn()
        Col_확인일자 = New DataGridViewTextBoxColumn()
        Col_중개사 = New DataGridViewTextBoxColumn()
        Col_사이트 = New DataGridViewTextBoxColumn()
        Col_신규 = New DataGridViewTextBoxColumn()
        ModernPanel1.SuspendLayout()
        CType(DetailGrid, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' ModernPanel1
        ' 
        ModernPanel1.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        ModernPanel1.BackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ModernPanel1.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        ModernPanel1.BorderThickness = 1
        ModernPanel1.Controls.Add(Label1)
        ModernPanel1.Controls.Add(LB_단지명)
        ModernPanel1.Controls.Add(Label2)
        ModernPanel1.Controls.Add(LB_유형)
        ModernPanel1.Controls.Add(Label3)
        ModernPanel1.Controls.Add(LB_동)
        ModernPanel1.Controls.Add(Label4)
        ModernPanel1.Controls.Add(LB_층)
        ModernPanel1.Controls.Add(Label5)
        ModernPanel1.Controls.Add(LB_면적)
        ModernPanel1.Controls.Add(Label6)
        ModernPanel1.Controls.Add(LB_가격)
        ModernPanel1.CornerRadius = 10
        ModernPanel1.ForeColor = Color.Black
        ModernPanel1.Location = New Point(10, 10)
        ModernPanel1.Name = "ModernPanel1"
        ModernPanel1.Size = New Size(620, 96)
        ModernPanel1.TabIndex = 0
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.BackColor = Color.Transparent
        Label1.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label1.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label1.Location = New Point(12, 14)
        Label1.Name = "Label1"
        Label1.Size = New Size(43, 12)
        Label1.TabIndex = 0
        Label1.Text = "단지명"
        ' 
        ' LB_단지명
        ' 
        LB_단지명.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        LB_단지명.Font = New Font("굴림", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        LB_단지명.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        LB_단지명.Location = New Point(70, 12)
        LB_단지명.Name = "LB_단지명"
        LB_단지명.Size = New Size(230, 18)
        LB_단지명.TabIndex = 1
        LB_단지명.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.BackColor = Color.Transparent
        Label2.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label2.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label2.Location = New Point(320, 14)
        Label2.Name = "Label2"
        Label2.Size = New Size(31, 12)
        Label2.TabIndex = 2
        Label2.Text = "유형"
        ' 
        ' LB_유형
        ' 
        LB_유형.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        LB_유형.Font = New Font("굴림", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        LB_유형.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        LB_유형.Location = New Point(378, 12)
        LB_유형.Name = "LB_유형"
        LB_유형.Size = New Size(230, 18)
        LB_유형.TabIndex = 3
        LB_유형.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.BackColor = Color.Transparent
        Label3.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label3.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label3.Location = New Point(12, 42)
        Label3.Name = "Label3"
        Label3.Size = New Size(19, 12)
        Label3.TabIndex = 4
        Label3.Text = "동"
        ' 
        ' LB_동
        ' 
        LB_동.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        LB_동.Font = New Font("굴림", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        LB_동.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        LB_동.Location = New Point(70, 40)
        LB_동.Name = "LB_동"
        LB_동.Size = New Size(230, 18)
        LB_동.TabIndex = 5
        LB_동.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.BackColor = Color.Transparent
        Label4.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label4.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label4.Location = New Point(320, 42)
        Label4.Name = "Label4"
        Label4.Size = New Size(19, 12)
        Label4.TabIndex = 6
        Label4.Text = "층"
        ' 
        ' LB_층
        ' 
        LB_층.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        LB_층.Font = New Font("굴림", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        LB_층.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        LB_층.Location = New Point(378, 40)
        LB_층.Name = "LB_층"
        LB_층.Size = New Size(230, 18)
        LB_층.TabIndex = 7
        LB_층.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Label5
        ' 
        Label5.AutoSize = True
        Label5.BackColor = Color.Transparent
        Label5.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label5.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label5.Location = New Point(12, 70)
        Label5.Name = "Label5"
        Label5.Size = New Size(31, 12)
        Label5.TabIndex = 8
        Label5.Text = "면적"
        ' 
        ' LB_면적
        ' 
        LB_면적.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        LB_면적.Font = New Font("굴림", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        LB_면적.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        LB_면적.Location = New Point(70, 68)
        LB_면적.Name = "LB_면적"
        LB_면적.Size = New Size(230, 18)
        LB_면적.TabIndex = 9
        LB_면적.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Label6
        ' 
        Label6.AutoSize = True
        Label6.BackColor = Color.Transparent
        Label6.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label6.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label6.Location = New Point(320, 70)
        Label6.Name = "Label6"
        Label6.Size = New Size(31, 12)
        Label6.TabIndex = 10
        Label6.Text = "가격"
        ' 
        ' LB_가격
        ' 
        LB_가격.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        LB_가격.Font = New Font("굴림", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        LB_가격.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        LB_가격.Location = New Point(378, 68)
        LB_가격.Name = "LB_가격"
        LB_가격.Size = New Size(230, 18)
        LB_가격.TabIndex = 11
        LB_가격.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' DetailGrid
        ' 
        DetailGrid.AllowUserToAddRows = False
        DetailGrid.AllowUserToResizeRows = False
        DetailGrid.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        DetailGrid.BackgroundColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        DetailGrid.CellBorderStyle = DataGridViewCellBorderStyle.None
        DetailGrid.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
        DataGridViewCellStyle1.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        DataGridViewCellStyle1.Font = New Font("굴림", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        DataGridViewCellStyle1.ForeColor = Color.FromArgb(CByte(70), CByte(74), CByte(63))
        DataGridViewCellStyle1.SelectionBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        DataGridViewCellStyle1.SelectionForeColor = Color.Black
        DataGridViewCellStyle1.WrapMode = DataGridViewTriState.True
        DetailGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        DetailGrid.ColumnHeadersHeight = 30
        DetailGrid.Columns.AddRange(New DataGridViewColumn() {Col_가격, Col_구분, Col_확인일자, Col_중개사, Col_사이트, Col_신규})
        DataGridViewCellStyle2.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        DataGridViewCellStyle2.Font = New Font("굴림", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        DataGridViewCellStyle2.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        DataGridViewCellStyle2.SelectionBackColor = Color.FromArgb(CByte(255), CByte(224), CByte(192))
        DataGridViewCellStyle2.SelectionForeColor = Color.Black
        DataGridViewCellStyle2.WrapMode = DataGridViewTriState.False
        DetailGrid.DefaultCellStyle = DataGridViewCellStyle2
        DetailGrid.EditMode = DataGridViewEditMode.EditProgrammatically
        DetailGrid.EnableHeadersVisualStyles = False
        DetailGrid.GridColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        DetailGrid.Location = New Point(10, 114)
        DetailGrid.Name = "DetailGrid"
        DetailGrid.ReadOnly = True
        DetailGrid.RowHeadersVisible = False
        DetailGrid.RowTemplate.Height = 28
        DetailGrid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DetailGrid.Size = New Size(620, 296)
        DetailGrid.TabIndex = 1
        ' 
        ' Col_가격
        ' 
        Col_가격.HeaderText = "가격"
        Col_가격.Name = "Col_가격"
        Col_가격.ReadOnly = True
        Col_가격.Width = 110
        ' 
        ' Col_구분
        ' 
        Col_구분.HeaderText = "구분"
        Col_구분.Name = "Col_구분"
        Col_구분.ReadOnly = True
        Col_구분.Width = 80
        ' 
        ' Col_확인일자
        ' 
        Col_확인일자.HeaderText = "확인일자"
        Col_확인일자.Name = "Col_확인일자"
        Col_확인일자.ReadOnly = True
        Col_확인일자.Width = 90
        ' 
        ' Col_중개사
        ' 
        Col_중개사.HeaderText = "중개사"
        Col_중개사.Name = "Col_중개사"
        Col_중개사.ReadOnly = True
        Col_중개사.Width = 150
        ' 
        ' Col_사이트
        ' 
        Col_사이트.HeaderText = "사이트"
        Col_사이트.Name = "Col_사이트"
        Col_사이트.ReadOnly = True
        Col_사이트.Width = 90
        ' 
        ' Col_신규
        ' 
        Col_신규.HeaderText = "신규"
        Col_신규.Name = "Col_신규"
        Col_신규.ReadOnly = True
        Col_신규.Width = 60
        ' 
        ' NDetail_Form
        ' 
        AutoScaleDimensions = New SizeF(96F, 96F)
        AutoScaleMode = AutoScaleMode.Dpi
        BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ClientSize = New Size(640, 420)
        Controls.Add(DetailGrid)
        Controls.Add(ModernPanel1)
        Name = "NDetail_Form"
        StartPosition = FormStartPosition.CenterScreen
        Text = "네이버 광고 상세"
        ModernPanel1.ResumeLayout(False)
        ModernPanel1.PerformLayout()
        CType(DetailGrid, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub
    Friend WithEvents ModernPanel1 As ModernPanel
    Friend WithEvents Label1 As Label
    Friend WithEvents LB_단지명 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents LB_유형 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents LB_동 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents LB_층 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents LB_면적 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents LB_가격 As Label
    Friend WithEvents DetailGrid As DataGridView
    Friend WithEvents Col_가격 As DataGridViewTextBoxColumn
    Friend WithEvents Col_구분 As DataGridViewTextBoxColumn
    Friend WithEvents Col_확인일자 As DataGridViewTextBoxColumn
    Friend WithEvents Col_중개사 As DataGridViewTextBoxColumn
    Friend WithEvents Col_사이트 As DataGridViewTextBoxColumn
    Friend WithEvents Col_신규 As DataGridViewTextBoxColumn
End Class
