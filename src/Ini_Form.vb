''' <summary>
''' Offers two confirmed wipes, each done only on a Yes answer. Deleting all properties then
''' rebuilds the main tree and grid with the current selection. Deleting all clients refreshes no
''' list.
''' </summary>
Public Class Ini_Form

    '매물 초기화
    Private Sub Btn_ClearProperty_Click(sender As Object, e As EventArgs) Handles Btn_ClearProperty.Click
        If MessageBox.Show("모든 매물을 삭제합니다. 계속하시겠습니까?", "매물 초기화", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
            dbManager.ClearAllProperties()
            LoadTreeData()
            LoadRealData(NowPropertyType, NowComplex, NowPyeong)
        End If
    End Sub

    '고객 초기화
    Private Sub Btn_ClearClient_Click(sender As Object, e As EventArgs) Handles Btn_ClearClient.Click
        If MessageBox.Show("모든 고객을 삭제합니다. 계속하시겠습니까?", "고객 초기화", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
            Dim clientDB As New ClientDatabaseManager()
            clientDB.ClearAllClients()
        End If
    End Sub

    '닫기
    Private Sub Btn_Close_Click(sender As Object, e As EventArgs) Handles Btn_Close.Click
        Me.Close()
    End Sub

End Class
