<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Login_Form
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
        ModernPanel1 = New ModernPanel()
        TX_ID = New TextBox()
        Label2 = New Label()
        ModernPanel2 = New ModernPanel()
        TX_PW = New TextBox()
        Btn_Login = New ModernTradeButton()
        pnlTitleBar = New ModernPanel()
        LB_Title = New Label()
        Pic_Logo = New PictureBox()
        Btn_END = New ModernHoverButton()
        Btn_Mini = New ModernHoverButton()
        FormEllipse = New FormEllipse()
        ModernPanel1.SuspendLayout()
        ModernPanel2.SuspendLayout()
        pnlTitleBar.SuspendLayout()
        CType(Pic_Logo, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label1.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label1.Location = New Point(30, 76)
        Label1.Name = "Label1"
        Label1.Size = New Size(44, 12)
        Label1.TabIndex = 0
        Label1.Text = "아이디"
        ' 
        ' ModernPanel1
        ' 
        ModernPanel1.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel1.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        ModernPanel1.BorderThickness = 1
        ModernPanel1.Controls.Add(TX_ID)
        ModernPanel1.CornerRadius = 8
        ModernPanel1.ForeColor = Color.Black
        ModernPanel1.Location = New Point(100, 68)
        ModernPanel1.Name = "ModernPanel1"
        ModernPanel1.Size = New Size(220, 27)
        ModernPanel1.TabIndex = 1
        ' 
        ' TX_ID
        ' 
        TX_ID.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_ID.BorderStyle = BorderStyle.None
        TX_ID.Font = New Font("굴림", 9F, FontStyle.Bold)
        TX_ID.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_ID.Location = New Point(8, 6)
        TX_ID.Name = "TX_ID"
        TX_ID.Size = New Size(204, 14)
        TX_ID.TabIndex = 1
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Font = New Font("굴림", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        Label2.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Label2.Location = New Point(30, 116)
        Label2.Name = "Label2"
        Label2.Size = New Size(57, 12)
        Label2.TabIndex = 2
        Label2.Text = "비밀번호"
        ' 
        ' ModernPanel2
        ' 
        ModernPanel2.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        ModernPanel2.BorderColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        ModernPanel2.BorderThickness = 1
        ModernPanel2.Controls.Add(TX_PW)
        ModernPanel2.CornerRadius = 8
        ModernPanel2.ForeColor = Color.Black
        ModernPanel2.Location = New Point(100, 108)
        ModernPanel2.Name = "ModernPanel2"
        ModernPanel2.Size = New Size(220, 27)
        ModernPanel2.TabIndex = 3
        ' 
        ' TX_PW
        ' 
        TX_PW.BackColor = Color.FromArgb(CByte(203), CByte(183), CByte(159))
        TX_PW.BorderStyle = BorderStyle.None
        TX_PW.Font = New Font("굴림", 9F, FontStyle.Bold)
        TX_PW.ForeColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        TX_PW.Location = New Point(8, 6)
        TX_PW.Name = "TX_PW"
        TX_PW.PasswordChar = "●"c
        TX_PW.Size = New Size(204, 14)
        TX_PW.TabIndex = 2
        ' 
        ' Btn_Login
        ' 
        Btn_Login.BackColor = Color.Transparent
        Btn_Login.BorderColor = Color.FromArgb(CByte(34), CByte(49), CByte(71))
        Btn_Login.ButtonColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_Login.CornerRadius = 6
        Btn_Login.Cursor = Cursors.Hand
        Btn_Login.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold)
        Btn_Login.ForeColor = Color.FromArgb(CByte(255), CByte(192), CByte(128))
        Btn_Login.IsRunning = False
        Btn_Login.Location = New Point(100, 152)
        Btn_Login.Name = "Btn_Login"
        Btn_Login.PulseDotColor = Color.FromArgb(CByte(0), CByte(200), CByte(150))
        Btn_Login.Size = New Size(220, 32)
        Btn_Login.TabIndex = 4
        Btn_Login.Text = "로그인"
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
        pnlTitleBar.Size = New Size(350, 43)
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
        LB_Title.Text = "로그인"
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
        Btn_END.Location = New Point(318, 11)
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
        Btn_Mini.Location = New Point(291, 11)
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
        ' Login_Form
        ' 
        AutoScaleDimensions = New SizeF(96F, 96F)
        AutoScaleMode = AutoScaleMode.Dpi
        BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ClientSize = New Size(360, 210)
        Controls.Add(Label1)
        Controls.Add(ModernPanel1)
        Controls.Add(Label2)
        Controls.Add(ModernPanel2)
        Controls.Add(Btn_Login)
        Controls.Add(pnlTitleBar)
        FormBorderStyle = FormBorderStyle.None
        Name = "Login_Form"
        StartPosition = FormStartPosition.CenterScreen
        Text = "ZENLENO 로그인"
        ModernPanel1.ResumeLayout(False)
        ModernPanel1.PerformLayout()
        ModernPanel2.ResumeLayout(False)
        ModernPanel2.PerformLayout()
        pnlTitleBar.ResumeLayout(False)
        CType(Pic_Logo, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents FormEllipse As FormEllipse
    Friend WithEvents Label1 As Label
    Friend WithEvents ModernPanel1 As ModernPanel
    Friend WithEvents TX_ID As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents ModernPanel2 As ModernPanel
    Friend WithEvents TX_PW As TextBox
    Friend WithEvents Btn_Login As ModernTradeButton
    Friend WithEvents pnlTitleBar As ModernPanel
    Friend WithEvents LB_Title As Label
    Friend WithEvents Pic_Logo As PictureBox
    Friend WithEvents Btn_END As ModernHoverButton
    Friend WithEvents Btn_Mini As ModernHoverButton
End Class
