' Handles the events of a form that combines a WebView2 browser with a grid of RealEstateModel
' rows. The URL box, back, forward and refresh buttons drive Web_Browser, and each successful
' navigation writes the loaded address back into the URL box. The grid handlers draw O/X marks in
' the flag column, colour rows that have new ads, sort the bound list when a header is clicked and
' open a detail form on double-click. The 검색중 flag is shared: Btn_Stop clears it, and Timer1_Tick
' starts a scheduled run only while it is False.
Imports Microsoft.Web.WebView2.Core

Partial Public Class Temp_Form
    Inherits System.Windows.Forms.Form

    Private Sub Web_Browser_NavigationCompleted(sender As Object, e As CoreWebView2NavigationCompletedEventArgs) Handles Web_Browser.NavigationCompleted
        ' 페이지 로딩 성공 시 URL 창 업데이트
        If e.IsSuccess Then
            ' Only successful loads update the box, so after a failed navigation the box keeps
            ' whatever the user typed.
            TX_URL.Text = Web_Browser.Source.AbsoluteUri
        End If
    End Sub
    Private Sub TX_URL_KeyDown(sender As Object, e As KeyEventArgs) Handles TX_URL.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True ' 엔터 키 입력음 제거

            Dim url As String = TX_URL.Text.Trim()

            ' http:// 나 https:// 로 시작하지 않으면 자동 추가
            If Not url.StartsWith("http://") AndAlso Not url.StartsWith("https://") Then
                url = "https://" & url
            End If

            ' 웹 페이지로 이동
            Try
                ' New Uri throws on malformed text. The catch shows a warning and leaves the
                ' current page as it is.
                Web_Browser.Source = New Uri(url)
            Catch ex As Exception
                MessageBox.Show("올바른 URL 형식이 아닙니다.", "알림", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End If
    End Sub

    Private Sub Btn_Back_Click(sender As Object, e As EventArgs) Handles Btn_Back.Click
        If Web_Browser IsNot Nothing AndAlso Web_Browser.CanGoBack Then
            Web_Browser.GoBack()
        End If
    End Sub
    Private Sub Btn_Forward_Click(sender As Object, e As EventArgs) Handles Btn_Forward.Click
        If Web_Browser IsNot Nothing AndAlso Web_Browser.CanGoForward Then
            Web_Browser.GoForward()
        End If
    End Sub
    Private Sub Btn_Refresh_Click(sender As Object, e As EventArgs) Handles Btn_Refresh.Click
        If Web_Browser IsNot Nothing Then
            Web_Browser.Reload() ' 페이지 새로고침
        End If
    End Sub
    ''' <summary>
    ''' Returns the trimmed text between the first startStr and the next endStr after it, or "" if
    ''' either marker is not found. InStr is 1-based and returns 0 on a miss, so startIndex &gt; 1
    ''' means startStr was found. For example, with source "xab123;", startStr "ab" and endStr ";":
    ''' InStr gives 2, startIndex becomes 3 and then 4, endIdx is 7, and Mid(source, 4, 3) returns
    ''' "123".
    ''' </summary>
    Private Function GetStringBetween(ByVal source As String, ByVal startStr As String, ByVal endStr As String) As String
        Dim startIndex As Integer = InStr(source, startStr) + 1
        If (startIndex > 1) Then
            startIndex += (startStr.Length - 1)
            Dim endIdx As Integer = InStr(startIndex, source, endStr)
            If (endIdx > 0) Then
                Return Mid(source, startIndex, endIdx - startIndex).Trim
            End If
        End If
        Return ""
    End Function

    Private Sub Btn_단지설정_Click(sender As Object, e As EventArgs) Handles Btn_단지설정.Click
        Danji_Form.Show()
    End Sub
    ''' <summary>
    ''' Clearing this flag also lets Timer1_Tick trigger scheduled starts again.
    ''' </summary>
    Private Sub Btn_Stop_Click(sender As Object, e As EventArgs) Handles Btn_Stop.Click
        검색중 = False
    End Sub

    Private Sub Btn_RefreshList_Click(sender As Object, e As EventArgs) Handles Btn_RefreshList.Click

        ' Reloads the list for the selected 단지 with the other two arguments empty, and clears the
        ' grid search text so it does not suggest a filter that is no longer applied.
        LoadRealEstateData(CO_Search단지.Text.Trim, "", "")
        TX_Search_Grid.Text = ""
    End Sub

    Private Sub CO_Search단지_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CO_Search단지.SelectedIndexChanged
        LoadRealEstateData(CO_Search단지.Text.Trim, "", "")
        TX_Search_Grid.Text = ""
    End Sub

    Private Sub ResultDataGrid_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles ResultDataGrid.CellPainting
        Dim grid As DataGridView = CType(sender, DataGridView)

        ' 네이버매물선택 열 확인
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 AndAlso grid.Columns(e.ColumnIndex).Name = "Natchingflag" Then
            ' 배경 그리기
            e.PaintBackground(e.CellBounds, True)

            ' 값이 True이면 체크
            Dim isChecked As Boolean = False
            ' Anything that is not a Boolean, including Nothing, is treated as unchecked and drawn
            ' as a red X.
            If e.Value IsNot Nothing AndAlso TypeOf e.Value Is Boolean Then
                isChecked = CType(e.Value, Boolean)
            End If

            ' O/X 표시할 문자열과 색상
            Dim displayText As String = If(isChecked, "O", "X")
            Dim textColor As Color = If(isChecked, Color.Green, Color.Red)

            ' 가운데 정렬을 위한 StringFormat
            Using stringFormat As New StringFormat() With {
            .Alignment = StringAlignment.Center,
            .LineAlignment = StringAlignment.Center
        }

                ' 텍스트 그리기 (굵게 + 색상)
                Using boldFont As New Font(grid.Font, FontStyle.Bold)
                    Using brush As New SolidBrush(textColor)
                        ' The text is centred in the cell bounds. Setting e.Handled afterwards
                        ' stops the grid from drawing its default content over the O/X mark.
                        e.Graphics.DrawString(displayText, boldFont, brush, e.CellBounds, stringFormat)
                    End Using
                End Using
            End Using

            ' 기본 텍스트는 그리지 않음
            e.Handled = True
        End If
    End Sub

    Private Sub ResultDataGrid_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles ResultDataGrid.ColumnHeaderMouseClick
        ' Only a List(Of RealEstateModel) data source can be sorted here. Any other source, or an
        ' empty list, leaves the grid unchanged.
        Dim data As List(Of RealEstateModel) = TryCast(ResultDataGrid.DataSource, List(Of RealEstateModel))

        If data Is Nothing OrElse data.Count = 0 Then Return

        ' 클릭한 열의 속성 이름을 얻기
        Dim columnName As String = ResultDataGrid.Columns(e.ColumnIndex).Name

        ' 정렬 방향 토글
        sortAscending = Not sortAscending

        ' Both status columns sort by colour rank: green 1, red 2, blue 3, yellow 4, brown 5.
        ' Nothing or any other text ranks 6.
        If columnName = "NatchingImage" OrElse columnName = "NatchingStatus" Then
            ' NatchingStatus 문자열 → 숫자로 매핑 (정렬 사용자 정의)
            Dim GetColorOrder = Function(status As String) As Integer
                                    Select Case (If(status, "")).Trim()
                                        Case "초록색" : Return 1
                                        Case "빨간색" : Return 2
                                        Case "파란색" : Return 3
                                        Case "황색" : Return 4
                                        Case "갈색" : Return 5
                                        Case Else : Return 6
                                    End Select
                                End Function

            ' OrderBy 또는 OrderByDescending을 사용하여 정렬
            If sortAscending Then
                data = data.OrderBy(Function(x) GetColorOrder(x.NatchingStatus)).ToList()
            Else
                data = data.OrderByDescending(Function(x) GetColorOrder(x.NatchingStatus)).ToList()
            End If
        Else
            Try
                If sortAscending Then
                    ' Each grid column name must match a RealEstateModel property name. If no
                    ' property matches, or the values cannot be compared, an exception is raised
                    ' inside ToList and caught. The handler then returns without rebinding,
                    ' although sortAscending has already been flipped.
                    data = data.OrderBy(Function(x) GetType(RealEstateModel).GetProperty(columnName).GetValue(x, Nothing)).ToList()
                Else
                    data = data.OrderByDescending(Function(x) GetType(RealEstateModel).GetProperty(columnName).GetValue(x, Nothing)).ToList()
                End If
            Catch ex As Exception
                ' 속성 이름이 잘못된 경우에 대한 처리
                Return
            End Try
        End If

        ' 정렬된 데이터를 DataGridView에 설정
        ResultDataGrid.DataSource = data
        ' The styling is reapplied because the DataSource has just been replaced with the newly
        ' sorted list.
        ApplyGridDesign()

    End Sub

    Private Sub ResultDataGrid_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles ResultDataGrid.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub

        Dim selectedData = TryCast(ResultDataGrid.Rows(e.RowIndex).DataBoundItem, RealEstateModel)
        ' The detail form opens only when the row has at least one detail entry; otherwise the
        ' user gets a notice.
        If selectedData IsNot Nothing AndAlso selectedData.Details IsNot Nothing AndAlso selectedData.Details.Count > 0 Then
            Dim detailForm As New NDetail_Form()
            detailForm.SetDetailData(selectedData)
            detailForm.Show()
        Else
            MessageBox.Show("상세 매물 정보가 없습니다.", "알림", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub ResultDataGrid_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles ResultDataGrid.CellFormatting
        If e.RowIndex < 0 Then Exit Sub

        Dim data = TryCast(ResultDataGrid.Rows(e.RowIndex).DataBoundItem, RealEstateModel)
        If data IsNot Nothing AndAlso data.Details IsNot Nothing Then
            ' If any detail is a new ad, every cell in that row gets the orange-brown RGB(192, 64,
            ' 0) text colour.
            Dim hasNew = data.Details.Any(Function(d) d.IsNewAd) ' True/False 리턴
            If hasNew Then
                e.CellStyle.ForeColor = Color.FromArgb(&HC0, &H40, 0)
            End If
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        If 검색중 = False Then
            Dim 실행시간 As Integer
            Dim 현재시간 As Integer
            Dim 현재분 As Integer

            ' Execution_Time is indexed by hour, 0 to 23. Each active slot is compared with the
            ' current clock time.
            For i As Integer = 0 To 23
                If Set_Option.Execution_Time IsNot Nothing Then
                    If Set_Option.Execution_Time(i) IsNot Nothing Then
                        If Set_Option.Execution_Time(i).Active = True Then
                            실행시간 = i
                            현재시간 = Now.Hour
                            현재분 = Now.Minute
                            ' A run starts only during minute 0 of an active hour. For example, if
                            ' slot 9 is active, a tick at 09:00 starts a run, but a tick at 09:01
                            ' does not.
                            If 실행시간 = 현재시간 And 현재분 = 0 Then
                                로그기록("[시간설정에 의해 동작시작]-" & CStr(현재시간) & "시 스타트!")
                                AddLog("[시간설정에 의해 동작시작]-" & CStr(현재시간) & "시 스타트!")
                                ' Clicking Btn_Start in code reuses the manual start path. Exit
                                ' For then stops the scan after the first matching slot.
                                Btn_Start.PerformClick()

                                Exit For
                            End If
                        End If
                    End If
                End If
            Next

        End If

    End Sub

End Class
