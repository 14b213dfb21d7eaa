<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Ini_Form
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
        Btn_ClearProperty = New ModernTradeButton()
        Btn_ClearClient = New ModernTradeButton()
        Btn_Close = New ModernTradeButton()
        SuspendLayout()
        ' 
        ' Btn_ClearProperty
        ' 
        Btn_ClearProperty.BackColor = Color.Transparent
        Btn_ClearProperty.ButtonColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_ClearProperty.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold)
        Btn_ClearProperty.ForeColor = Color.FromArgb(CByte(255), CByte(192), CByte(128))
        Btn_ClearProperty.Location = New Point(20, 20)
        Btn_ClearProperty.Name = "Btn_ClearProperty"
        Btn_ClearProperty.Size = New Size(120, 40)
        Btn_ClearProperty.TabIndex = 0
        Btn_ClearProperty.Text = "매물 초기화"
        ' 
        ' Btn_ClearClient
        ' 
        Btn_ClearClient.BackColor = Color.Transparent
        Btn_ClearClient.ButtonColor = Color.FromArgb(CByte(90), CByte(74), CByte(63))
        Btn_ClearClient.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold)
        Btn_ClearClient.ForeColor = Color.FromArgb(CByte(255), CByte(192), CByte(128))
        Btn_ClearClient.Location = New Point(150, 20)
        Btn_ClearClient.Name = "Btn_ClearClient"
        Btn_ClearClient.Size = New Size(120, 40)
        Btn_ClearClient.TabIndex = 1
        Btn_ClearClient.Text = "고객 초기화"
        ' 
        ' Btn_Close
        ' 
        Btn_Close.BackColor = Color.Transparent
        Btn_Close.ButtonColor = Color.FromArgb(CByte(166), CByte(140), CByte(114))
        Btn_Close.Font = New Font("맑은 고딕", 9.75F, FontStyle.Bold)
        Btn_Close.ForeColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        Btn_Close.Location = New Point(85, 75)
        Btn_Close.Name = "Btn_Close"
        Btn_Close.Size = New Size(120, 30)
        Btn_Close.TabIndex = 2
        Btn_Close.Text = "닫기"
        ' 
        ' Ini_Form
        ' 
        AutoScaleDimensions = New SizeF(96F, 96F)
        AutoScaleMode = AutoScaleMode.Dpi
        BackColor = Color.FromArgb(CByte(247), CByte(241), CByte(231))
        ClientSize = New Size(290, 120)
        Controls.Add(Btn_ClearProperty)
        Controls.Add(Btn_ClearClient)
        Controls.Add(Btn_Close)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        Name = "Ini_Form"
        StartPosition = FormStartPosition.CenterScreen
        Text = "초기화"
        ResumeLayout(False)
    End Sub
    Friend WithEvents Btn_ClearProperty As ModernTradeButton
    Friend WithEvents Btn_ClearClient As ModernTradeButton
    Friend WithEvents Btn_Close As ModernTradeButton
End Class
