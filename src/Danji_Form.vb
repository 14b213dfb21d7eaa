''' <summary>
''' Edits the five saved complexes in DB_Module.저장단지, slots 1 to 5, through text boxes found by
''' name. Saving trims the values, writes the settings file, then rebuilds Temp_Form's complex list
''' with "모든단지" first, followed by each non-empty name.
''' </summary>
Public Class Danji_Form

    Private Sub Danji_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For i As Integer = 1 To 5
            Controls.Find("TX_단지명" & i, True)(0).Text = DB_Module.저장단지.단지명(i)
            Controls.Find("TX_주소" & i, True)(0).Text = DB_Module.저장단지.주소(i)
        Next
    End Sub

    Private Sub Btn_저장_Click(sender As Object, e As EventArgs) Handles Btn_저장.Click
        For i As Integer = 1 To 5
            DB_Module.저장단지.단지명(i) = Controls.Find("TX_단지명" & i, True)(0).Text.Trim()
            DB_Module.저장단지.주소(i) = Controls.Find("TX_주소" & i, True)(0).Text.Trim()
        Next
        DB_Module.SaveSettingsToJson()

        Temp_Form.CO_Search단지.Items.Clear()
        Temp_Form.CO_Search단지.Items.Add("모든단지")
        For idx As Integer = 1 To 5
            If DB_Module.저장단지.단지명(idx) <> "" Then
                Temp_Form.CO_Search단지.Items.Add(DB_Module.저장단지.단지명(idx))
            End If
        Next
        Close()
    End Sub

End Class
