<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Danji_Form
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
        ModernPanel1 = New ModernPanel()
        Label1 = New Label()
        Label2 = New Label()
        TX_단지명1 = New ModernTextBox()
        TX_주소1 = New ModernTextBox()
        TX_단지명2 = New ModernTextBox()
        TX_주소2 = New ModernTextBox()
        TX_단지명3 = New ModernTextBox()
        TX_주소3 = New ModernTextBox()
        TX_단지명4 = New ModernTextBox()
        TX_주소4 = New ModernTextBox()
        TX_단지명5 = New ModernTextBox()
        TX_주소5 = New ModernTextBox()
        Btn_저장 = New ModernHoverButton()
        ModernPanel1.SuspendLayout()
        SuspendLayout()
        ' 
        ' ModernPanel1
        ' 
        ModernPanel1.BackColor = Color.FromArgb(CByte(230), CByte(214), CByte(195))
        ModernPanel1.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        ModernPanel1.BorderThickness = 1
        ModernPanel1.Controls.Add(Label1)
        ModernPanel1.Controls.Add(Label2)
        ModernPanel1.Controls.Add(TX_단지명1)
        ModernPanel1.Controls.Add(TX_주소1)
        ModernPanel1.Controls.Add(TX_단지명2)
        ModernPanel1.Controls.Add(TX_주소2)
        ModernPanel1.Controls.Add(TX_단지명3)
        ModernPanel1.Controls.Add(TX_주소3)
        ModernPanel1.Controls.Add(TX_단지명4)
        ModernPanel1.Controls.Add(TX_주소4)
        ModernPanel1.Controls.Add(TX_단지명5)
        ModernPanel1.Controls.Add(TX_주소5)
        ModernPanel1.CornerRadius = 10
        ModernPanel1.ForeColor = Color.Black
        ModernPanel1.Location = New Point(10, 10)
        ModernPanel1.Name = "ModernPanel1"
        ModernPanel1.Size = New Size(500, 196)
        ModernPanel1.TabIndex = 0
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.BackColor = Color.Transparent
        Label1.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label1.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label1.Location = New Point(12, 12)
        Label1.Name = "Label1"
        Label1.Size = New Size(43, 12)
        Label1.TabIndex = 0
        Label1.Text = "단지명"
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.BackColor = Color.Transparent
        Label2.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label2.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label2.Location = New Point(182, 12)
        Label2.Name = "Label2"
        Label2.Size = New Size(31, 12)
        Label2.TabIndex = 1
        Label2.Text = "주소"
        ' 
        ' TX_단지명1
        ' 
        TX_단지명1.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_단지명1.CornerRadius = 4
        TX_단지명1.Font = New Font("굴림", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        TX_단지명1.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_단지명1.InnerBackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        TX_단지명1.Location = New Point(12, 30)
        TX_단지명1.Name = "TX_단지명1"
        TX_단지명1.Size = New Size(160, 26)
        TX_단지명1.TabIndex = 2
        ' 
        ' TX_주소1
        ' 
        TX_주소1.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_주소1.CornerRadius = 4
        TX_주소1.Font = New Font("굴림", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        TX_주소1.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_주소1.InnerBackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        TX_주소1.Location = New Point(182, 30)
        TX_주소1.Name = "TX_주소1"
        TX_주소1.Size = New Size(306, 26)
        TX_주소1.TabIndex = 3
        ' 
        ' TX_단지명2
        ' 
        TX_단지명2.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_단지명2.CornerRadius = 4
        TX_단지명2.Font = New Font("굴림", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        TX_단지명2.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_단지명2.InnerBackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        TX_단지명2.Location = New Point(12, 62)
        TX_단지명2.Name = "TX_단지명2"
        TX_단지명2.Size = New Size(160, 26)
        TX_단지명2.TabIndex = 4
        ' 
        ' TX_주소2
        ' 
        TX_주소2.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_주소2.CornerRadius = 4
        TX_주소2.Font = New Font("굴림", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        TX_주소2.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_주소2.InnerBackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        TX_주소2.Location = New Point(182, 62)
        TX_주소2.Name = "TX_주소2"
        TX_주소2.Size = New Size(306, 26)
        TX_주소2.TabIndex = 5
        ' 
        ' TX_단지명3
        ' 
        TX_단지명3.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_단지명3.CornerRadius = 4
        TX_단지명3.Font = New Font("굴림", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        TX_단지명3.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_단지명3.InnerBackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        TX_단지명3.Location = New Point(12, 94)
        TX_단지명3.Name = "TX_단지명3"
        TX_단지명3.Size = New Size(160, 26)
        TX_단지명3.TabIndex = 6
        ' 
        ' TX_주소3
        ' 
        TX_주소3.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_주소3.CornerRadius = 4
        TX_주소3.Font = New Font("굴림", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        TX_주소3.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_주소3.InnerBackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        TX_주소3.Location = New Point(182, 94)
        TX_주소3.Name = "TX_주소3"
        TX_주소3.Size = New Size(306, 26)
        TX_주소3.TabIndex = 7
        ' 
        ' TX_단지명4
        ' 
        TX_단지명4.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_단지명4.CornerRadius = 4
        TX_단지명4.Font = New Font("굴림", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        TX_단지명4.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_단지명4.InnerBackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        TX_단지명4.Location = New Point(12, 126)
        TX_단지명4.Name = "TX_단지명4"
        TX_단지명4.Size = New Size(160, 26)
        TX_단지명4.TabIndex = 8
        ' 
        ' TX_주소4
        ' 
        TX_주소4.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_주소4.CornerRadius = 4
        TX_주소4.Font = New Font("굴림", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        TX_주소4.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_주소4.InnerBackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        TX_주소4.Location = New Point(182, 126)
        TX_주소4.Name = "TX_주소4"
        TX_주소4.Size = New Size(306, 26)
        TX_주소4.TabIndex = 9
        ' 
        ' TX_단지명5
        ' 
        TX_단지명5.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_단지명5.CornerRadius = 4
        TX_단지명5.Font = New Font("굴림", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        TX_단지명5.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_단지명5.InnerBackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        TX_단지명5.Location = New Point(12, 158)
        TX_단지명5.Name = "TX_단지명5"
        TX_단지명5.Size = New Size(160, 26)
        TX_단지명5.TabIndex = 10
        ' 
        ' TX_주소5
        ' 
        TX_주소5.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_주소5.CornerRadius = 4
        TX_주소5.Font = New Font("굴림", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        TX_주소5.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_주소5.InnerBackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        TX_주소5.Location = New Point(182, 158)
        TX_주소5.Name = "TX_주소5"
        TX_주소5.Size = New Size(306, 26)
        TX_주소5.TabIndex = 11
        ' 
        ' Btn_저장
        ' 
        Btn_저장.BackColor = Color.Transparent
        Btn_저장.BorderThickness = 1
        Btn_저장.ButtonImage = Nothing
        Btn_저장.CornerRadius = 6
        Btn_저장.Cursor = Cursors.Hand
        Btn_저장.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Btn_저장.HoverBackColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_저장.HoverBorderColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_저장.HoverForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_저장.ImageSize = New Size(20, 20)
        Btn_저장.ImageSpacing = 8
        Btn_저장.LayoutStyle = ModernHoverButton.ButtonLayoutType.ImageLeftTextRight
        Btn_저장.Location = New Point(435, 214)
        Btn_저장.Name = "Btn_저장"
        Btn_저장.NormalBackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        Btn_저장.NormalBorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_저장.NormalForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_저장.Size = New Size(75, 26)
        Btn_저장.TabIndex = 1
        Btn_저장.Text = "저장"
        ' 
        ' Danji_Form
        ' 
        AutoScaleDimensions = New SizeF(96F, 96F)
        AutoScaleMode = AutoScaleMode.Dpi
        BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ClientSize = New Size(520, 250)
        Controls.Add(ModernPanel1)
        Controls.Add(Btn_저장)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        Name = "Danji_Form"
        StartPosition = FormStartPosition.CenterScreen
        Text = "단지설정"
        ModernPanel1.ResumeLayout(False)
        ModernPanel1.PerformLayout()
        ResumeLayout(False)
    End Sub
    Friend WithEvents ModernPanel1 As ModernPanel
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents TX_단지명1 As ModernTextBox
    Friend WithEvents TX_주소1 As ModernTextBox
    Friend WithEvents TX_단지명2 As ModernTextBox
    Friend WithEvents TX_주소2 As ModernTextBox
    Friend WithEvents TX_단지명3 As ModernTextBox
    Friend WithEvents TX_주소3 As ModernTextBox
    Friend WithEvents TX_단지명4 As ModernTextBox
    Friend WithEvents TX_주소4 As ModernTextBox
    Friend WithEvents TX_단지명5 As ModernTextBox
    Friend WithEvents TX_주소5 As ModernTextBox
    Friend WithEvents Btn_저장 As ModernHoverButton
End Class
