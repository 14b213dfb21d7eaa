' Exports the result grid to CSV, runs grid searches, and sets up the form and its embedded
' browser on load. Load disables Timer1 until these steps finish: WebView2 startup, grid double
' buffering, filling the complex combo and the first data load. The search button and the Enter
' key in the search box both call DB_Module.LoadRealEstateData with the search type, search text
' and complex name. The browser's response handler reads responses whose URI contains "recentView"
' and logs the floorInfo value found in them.
Imports System.IO
Imports System.Web
Imports System.Runtime.CompilerServices
Imports System.Text
Imports System.Net.Http
Imports Microsoft.Web.WebView2.Core

Partial Public Class Temp_Form
    Inherits System.Windows.Forms.Form

    Private Sub Btn_엑셀출력_Click(sender As Object, e As EventArgs) Handles Btn_엑셀출력.Click

        If ResultDataGrid.Rows.Count = 0 Then
            MessageBox.Show("출력할 데이터가 없습니다.")
            Return
        End If

        Using sfd As New SaveFileDialog()
            sfd.Filter = "CSV 파일 (*.csv)|*.csv"
            ' The time part is built with two-digit fields, so 14:05:09 becomes "140509" after the
            ' yyyyMMdd date.
            sfd.FileName = "네이버단지결과(" & Now.Date.ToString("yyyyMMdd") & " " _
                       & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00") & ").csv"

            If sfd.ShowDialog() <> DialogResult.OK Then Return

            ' UTF8Encoding(True) writes a byte-order mark, so spreadsheet programs read the Korean
            ' text as UTF-8, and False overwrites any existing file.
            Using sw As New StreamWriter(sfd.FileName, False, New System.Text.UTF8Encoding(True))

                ' 1. 보이는 열만, Natchingflag 제외, DisplayIndex 순서로 추출
                Dim visibleCols = ResultDataGrid.Columns.Cast(Of DataGridViewColumn)() _
                                                .Where(Function(c) c.Name <> "Natchingflag" AndAlso c.Visible) _
                                                .OrderBy(Function(c) c.DisplayIndex) _
                                                .ToList()

                ' 2. 헤더줄 작성: 첫 번째 칼럼을 "신규여부"로 지정
                Dim headerCells As New List(Of String)
                ' This extra first column means each header line and each data line has one cell
                ' more than visibleCols.
                headerCells.Add("""신규여부""")
                For Each col As DataGridViewColumn In visibleCols
                    ' CSV escaping doubles embedded quotes, so a"b is written as "a""b".
                    Dim headerText = col.HeaderText.Replace("""", """""")
                    headerCells.Add($"""{headerText}""")
                Next
                sw.WriteLine(String.Join(",", headerCells))


                ' 3. 본문 데이터: 행마다 첫 칼럼에 신규 여부 삽입
                For Each row As DataGridViewRow In ResultDataGrid.Rows
                    ' Skips the grid's placeholder row for new entries, which has no data.
                    If row.IsNewRow Then Continue For

                    Dim lineCells As New List(Of String)

                    ' RealEstateModel에서 Details 기준 신규여부 판단
                    Dim re = TryCast(row.DataBoundItem, RealEstateModel)
                    Dim newStatus As String = "기존"
                    ' A row is new if any of its details has IsNewAd set; unbound rows and null or
                    ' empty Details stay "기존".
                    If re IsNot Nothing AndAlso re.Details IsNot Nothing AndAlso re.Details.Any(Function(d) d.IsNewAd) Then
                        newStatus = "신규"
                    End If

                    ' 첫 칼럼: 신규여부
                    lineCells.Add($"""{newStatus}""")

                    For Each col As DataGridViewColumn In visibleCols
                        Dim cellText As String = ""
                        ' Output order comes from visibleCols, which is sorted by DisplayIndex,
                        ' while col.Index addresses the underlying cell.
                        Dim cellVal = row.Cells(col.Index).Value
                        If cellVal IsNot Nothing Then
                            ' Any image cell is written as the model's NatchingStatus text,
                            ' falling back to "검은색" when there is no model or the status is empty.
                            If TypeOf cellVal Is Bitmap Then
                                ' ▶ Natchingflag 이미지 칼럼인 경우
                                If re IsNot Nothing Then
                                    cellText = If(String.IsNullOrEmpty(re.NatchingStatus), "", re.NatchingStatus)
                                End If
                                If cellText = "" Then cellText = "검은색"
                            Else
                                cellText = cellVal.ToString()
                            End If
                        End If
                        ' A null cell stays "" and is still quoted, so every line keeps the same
                        ' number of fields.
                        cellText = cellText.Replace("""", """""")
                        lineCells.Add($"""{cellText}""")
                    Next

                    sw.WriteLine(String.Join(",", lineCells))
                Next


            End Using
        End Using

        ' Reached only after a save; cancelling the dialog returns earlier without a message.
        MessageBox.Show("CSV 저장이 완료되었습니다.", "완료")
    End Sub

    Private Sub Btn_Search_Grid_Click(sender As Object, e As EventArgs) Handles Btn_Search_Grid.Click
        Dim searchType As String = CO_SearchType.Text.Trim()
        Dim searchText As String = TX_Search_Grid.Text.Trim()
        Dim complexName As String = CO_Search단지.Text.Trim()

        DB_Module.LoadRealEstateData(complexName, searchType, searchText)

    End Sub

    Private Sub TX_Search_Grid_KeyDown(sender As Object, e As KeyEventArgs) Handles TX_Search_Grid.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Suppressing the key stops the Enter keystroke from reaching the text box.
            e.SuppressKeyPress = True
            Me.Btn_Search_Grid.PerformClick()
        End If
    End Sub

    Private Async Sub Temp_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The timer is off while loading so its ticks cannot run against a half-initialised form.
        Timer1.Enabled = False

        Try
            ' The response handler is attached only after CoreWebView2 exists; on failure the
            ' browser is hidden and the rest of Load still runs.
            Await Web_Browser.EnsureCoreWebView2Async(Nothing)
            AddHandler Web_Browser.CoreWebView2.WebResourceResponseReceived, AddressOf CoreWebView2_WebResourceResponseReceived
            Web_Browser.Source = New Uri("https://fin.land.naver.com/")

        Catch ex As Exception
            MessageBox.Show("WebView2 초기화 실패: " & ex.Message, "오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Web_Browser.Visible = False
        End Try


        Dim gridType As Type = ResultDataGrid.GetType()
        ' DoubleBuffered is a protected property, so it is set through reflection with NonPublic
        ' to reduce flicker while redrawing.
        Dim pi = gridType.GetProperty("DoubleBuffered", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)
        pi.SetValue(ResultDataGrid, True, Nothing)

        CO_Search단지.Items.Clear()
        CO_Search단지.Items.Add("모든단지")
        ' Saved complex names occupy slots 1 to 5; empty slots are skipped and "모든단지" always comes
        ' first.
        For idx As Integer = 1 To 5
            If DB_Module.저장단지.단지명(idx) <> "" Then
                CO_Search단지.Items.Add(DB_Module.저장단지.단지명(idx))
            End If
        Next
        ' Empty arguments request the unfiltered data set for the first display.
        DB_Module.LoadRealEstateData("", "", "")

        Timer1.Enabled = True
    End Sub

    Private Async Sub CoreWebView2_WebResourceResponseReceived(sender As Object, e As Microsoft.Web.WebView2.Core.CoreWebView2WebResourceResponseReceivedEventArgs)
        Dim uri As String = e.Request.Uri  ' e에서 Uri 추출

        ' In this Async Sub, a failure while reading or logging is caught below and sent to debug
        ' output.
        If uri.Contains("recentView") Then
            ' e.Response는 CoreWebView2WebResourceResponseView 객체로, nullable입니다.
            If e.Response IsNot Nothing AndAlso e.Response.StatusCode = 200 Then
                Try

                    Dim contentStream As Stream = Await e.Response.GetContentAsync()

                    If contentStream IsNot Nothing Then
                        ' 응답 데이터 읽기
                        Using reader As New StreamReader(contentStream)
                            Dim responseText As String = Await reader.ReadToEndAsync()

                            ' 특정 문자열(floorInfo)이 있는지 체크
                            If responseText.Contains("floorInfo") Then
                                ' The marker includes the closing quote and colon, so the value is
                                ' taken only where floorInfo appears as a JSON key.
                                Dim floorInfo As String = GetStringBetween(responseText, "floorInfo"":", ",")
                                ' 로그기록 함수 호출
                                로그기록("가져온 층: " & floorInfo)
                            End If
                        End Using
                    End If

                Catch ex As Exception
                    ' 예외 발생 시 디버그 출력
                    Debug.WriteLine("데이터를 읽는 중 오류 발생: " & ex.Message)
                End Try
            End If
        End If

    End Sub
End Class
