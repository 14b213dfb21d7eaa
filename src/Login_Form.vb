Public Class Login_Form
    Private Sub pnlTitleBar_MouseDown(sender As Object, e As MouseEventArgs) Handles pnlTitleBar.MouseDown, Pic_Logo.MouseDown, LB_Title.MouseDown
        If e.Button = MouseButtons.Left Then
            ReleaseCapture()
            SendMessageA(Me.Handle, 161, 2, 0)
        End If
    End Sub
    Private Sub Btn_END_Click(sender As Object, e As EventArgs) Handles Btn_END.Click
        Me.Close()
    End Sub
    Private Sub Btn_Mini_Click(sender As Object, e As EventArgs) Handles Btn_Mini.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ' 로그인 성공 시 이 폼은 숨긴 채로 남아 있어야 합니다. (메인 폼이 닫히면 프로그램 종료)
    Private Sub Btn_Login_Click(sender As Object, e As EventArgs) Handles Btn_Login.Click
        Log_ini.P_ID = TX_ID.Text.Trim()
        Log_ini.P_PW = TX_PW.Text
        If SendLogin() Then
            ' 직급에 따라 PC 타입이 정해지므로 로그인 후에 읽습니다.
            ServerConfigManager.LoadServerConfig()
            Me.Hide()
            Splash_Form.Show()
        Else
            MessageBox.Show(에러메세지, "로그인", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub TX_PW_KeyDown(sender As Object, e As KeyEventArgs) Handles TX_PW.KeyDown
        ' 엔터키 입력 시 로그인
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            Btn_Login_Click(sender, e)
        End If
    End Sub
End Class
