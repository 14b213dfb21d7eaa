''' <summary>
''' Main window. On load it reads settings, builds the property tree and fills the grid with empty
''' filters. Choosing a tree node stores its {type, complex, pyeong} tag in the module's Now* fields
''' and reloads the grid. Double-clicking a row or pressing the new-property button opens
''' Detail_Form, whose DataSaved event rebuilds the tree and grid with the stored filter. Other
''' buttons open the client, ad and settings forms.
''' </summary>
Public Class Main_Form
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

    Private Sub Main_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Settings must load first, because the tree and grid read the list font and column
        ' visibility from them.
        DB_Module.LoadSettingsFromJson()
        LoadTreeData()
        LoadRealData("", "", "")
    End Sub

    ' 메인 폼을 닫으면 로그아웃 후 숨겨진 Login_Form(애플리케이션 메인 폼)을 닫아 프로그램을 끝냅니다.
    Private Sub Main_Form_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        SendLogOut()
        Login_Form.Close()
    End Sub

    Private Sub TV_Property_SelectedNodeChanged(sender As Object, node As FMPropertyTree.FMPropertyNode) Handles TV_Property.SelectedNodeChanged
        ' Tag = {매물분류, 단지명, 평수}
        Dim keys As String() = CType(node.Tag, String())
        NowPropertyType = keys(0)
        NowComplex = keys(1)
        NowPyeong = keys(2)
        LoadRealData(NowPropertyType, NowComplex, NowPyeong)
    End Sub

    Private Sub ResultDataGrid_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles ResultDataGrid.CellDoubleClick
        ' Header-row clicks have RowIndex -1 and are ignored; the hidden ID column supplies the
        ' record key.
        If e.RowIndex < 0 Then Return
        OpenDetail(Convert.ToInt32(ResultDataGrid.Rows(e.RowIndex).Cells("ID").Value))
    End Sub

    Private Sub Btn_신규매물_Click(sender As Object, e As EventArgs) Handles Btn_신규매물.Click
        OpenDetail(0)
    End Sub

    Private Sub OpenDetail(id As Integer)
        Dim detailForm As New Detail_Form()
        detailForm.TargetID = id
        ' Each detail form gets its own handler, so a save from any open one refreshes the tree
        ' counts and the grid.
        AddHandler detailForm.DataSaved, AddressOf Detail_DataSaved
        detailForm.Show()
    End Sub

    Private Sub Detail_DataSaved(sender As Object, e As EventArgs)
        LoadTreeData()
        LoadRealData(NowPropertyType, NowComplex, NowPyeong)
    End Sub

    Private Sub Btn_고객장부_Click(sender As Object, e As EventArgs) Handles Btn_고객장부.Click
        Client_Form.Show()
    End Sub

    Private Sub Btn_네이버매물_Click(sender As Object, e As EventArgs) Handles Btn_네이버매물.Click
        Temp_Form.Show()
    End Sub

    Private Sub Btn_환경설정_Click(sender As Object, e As EventArgs) Handles Btn_환경설정.Click
        Option_Form.Show()
    End Sub
End Class
