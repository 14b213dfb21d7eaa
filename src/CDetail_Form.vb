''' <summary>
''' Edits one client record. On load with a positive TargetID it fetches the stored model and fills
''' every control from it. On save it copies every control back into that same model, then either
''' updates it or, for a new client, checks the trimmed first name and contact for a duplicate and
''' inserts. A successful save refreshes the client list on Client_Form and closes the form.
''' Pressing the left mouse button on the title bar, logo or title label goes through one shared
''' handler.
''' </summary>
Public Class CDetail_Form
    ' 0 = 신규 고객
    Public Property TargetID As Integer
    Private clientDB As New ClientDatabaseManager()
    ' 수정 시에는 불러온 모델에 입력값을 덮어써서 관심/등록일 등 화면에 없는 값을 유지합니다.
    Private client As New ClientModel With {.Favorite = "N"}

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

    Private Sub CDetail_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If TargetID > 0 Then
            ' Only a positive TargetID loads a record; zero or a negative value keeps the blank
            ' model and empty controls, and Save then takes the insert branch.
            client = clientDB.GetClientById(TargetID)
            CO_ClientType.Text = client.ClientType
            TX_ClientGrade.Text = client.ClientGrade
            TX_ClientName1.Text = client.ClientName1
            TX_ClientContact1.Text = client.ClientContact1
            TX_ClientName2.Text = client.ClientName2
            TX_ClientContact2.Text = client.ClientContact2
            TX_ClientName3.Text = client.ClientName3
            TX_ClientContact3.Text = client.ClientContact3
            TX_ManagerInCharge.Text = client.ManagerInCharge
            TX_ProgressStatus.Text = client.ProgressStatus
            CO_DesiredType.Text = client.DesiredType
            CO_Trade_Type.Text = client.Trade_Type
            TX_TargetComplex.Text = client.TargetComplex
            TX_TargetPyeong.Text = client.TargetPyeong
            TX_Budget.Text = client.Budget
            TX_BudgetLoan.Text = client.BudgetLoan
            TX_ConvertedP.Text = client.ConvertedP
            TX_DesiredPrice.Text = client.DesiredPrice
            TX_DesiredDate.Text = client.DesiredDate
            TX_ClientAddress.Text = client.ClientAddress
            TX_ClientMemo.Text = client.ClientMemo
        End If
    End Sub

    Private Sub Btn_Save_Click(sender As Object, e As EventArgs) Handles Btn_Save.Click
        client.ClientType = CO_ClientType.Text
        client.ClientGrade = TX_ClientGrade.Text
        ' Only the first name and contact are trimmed, and they are the pair passed to
        ' IsDuplicateClient below; every other field is stored exactly as typed.
        client.ClientName1 = TX_ClientName1.Text.Trim()
        client.ClientContact1 = TX_ClientContact1.Text.Trim()
        client.ClientName2 = TX_ClientName2.Text
        client.ClientContact2 = TX_ClientContact2.Text
        client.ClientName3 = TX_ClientName3.Text
        client.ClientContact3 = TX_ClientContact3.Text
        client.ManagerInCharge = TX_ManagerInCharge.Text
        client.ProgressStatus = TX_ProgressStatus.Text
        client.DesiredType = CO_DesiredType.Text
        client.Trade_Type = CO_Trade_Type.Text
        client.TargetComplex = TX_TargetComplex.Text
        client.TargetPyeong = TX_TargetPyeong.Text
        client.Budget = TX_Budget.Text
        client.BudgetLoan = TX_BudgetLoan.Text
        client.ConvertedP = TX_ConvertedP.Text
        client.DesiredPrice = TX_DesiredPrice.Text
        client.DesiredDate = TX_DesiredDate.Text
        client.ClientAddress = TX_ClientAddress.Text
        client.ClientMemo = TX_ClientMemo.Text
        ' A year-month-day text date; for new clients the same string becomes CreateAt as well.
        client.UpdateDate = Date.Now.ToString("yyyy-MM-dd")

        If TargetID > 0 Then
            clientDB.UpdateClient(client)
        Else
            ' On a duplicate the handler returns before inserting, so the form stays open with the
            ' entered values and the list is not refreshed.
            If clientDB.IsDuplicateClient(client.ClientName1, client.ClientContact1) Then
                MessageBox.Show("이미 등록된 고객입니다. (성명, 연락처 중복)", "중복 확인", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If
            ' CreateAt is set only on insert; an update keeps whatever CreateAt the loaded model
            ' carried.
            client.CreateAt = client.UpdateDate
            clientDB.InsertClient(client)
        End If

        ' 고객장부 목록 갱신
        Client_Form.PerformSearch()
        ' Reached only after an update or insert; the duplicate branch returned earlier.
        Me.Close()
    End Sub
End Class
