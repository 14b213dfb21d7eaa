' Runs a scrape of property listings in an embedded WebView2 browser for up to five saved
' complexes, one at a time. For each selected complex, the start handler loads its stored
' listings, resets its ad info and navigates to the listing site. It waits for the page and a
' search input, then opens the complex by address, opens its listing tab and scrolls to the end.
' It then scrapes the listings, flags new ads, saves them and runs ad matching. The shared flag
' 검색중 is re-checked after each awaited stage, and once it is False the remaining stages are
' skipped and the loop ends. NavigateAsync and the two wait helpers turn browser events and script
' polling into awaitable tasks.
Imports System.Net.Http
Imports System.Web.Script.Serialization
Imports ExcelDataReader
Imports Microsoft.Web.WebView2.Core
Imports Newtonsoft.Json
Imports Microsoft.Web.WebView2.WinForms
Imports System.Threading.Tasks
Imports System.Runtime.Versioning

Partial Public Class Temp_Form
    Inherits Form

    Private Async Sub Btn_Start_Click(sender As Object, e As EventArgs) Handles Btn_Start.Click

        Dim select단지명 As String = CO_Search단지.Text.Trim()

        ' A click while a search is already running does nothing, so two scrape loops never run at
        ' once.
        If (검색중 = False) Then

            Btn_Start.Text = "검색중"

            Call AddLog("▶검색을 시작합니다.")
            검색중 = True
            ' The saved-complex arrays are read at slots 1 through 5; slot 0 is never visited.
            For 단지_index As Integer = 1 To 5 Step 1
                Dim 단지_condition = False
                ' A slot is selected when its name equals the combo box text, or when the text is
                ' "모든단지", which selects every slot.
                If 저장단지.단지명(단지_index) = select단지명 Then 단지_condition = True Else If select단지명 = "모든단지" Then 단지_condition = True

                If 저장단지.단지명(단지_index) <> "" And 저장단지.주소(단지_index) <> "" And 단지_condition = True Then
                    Call AddLog($"{저장단지.단지명(단지_index)} N검색 시작")

                    ' 매물검색 전 기존 상태 DB조회
                    Dim 검색등록 = GetRealEstateListByComplex(저장단지.단지명(단지_index))
                    ' The stored listings are read on the line above, before this reset, so the
                    ' new-ad comparison below sees the state from before this run.
                    dbManager.ResetAdInfoByComplexName(저장단지.단지명(단지_index))
                    PrepareNaverSearch(저장단지.단지명(단지_index))

                    Await NavigateAsync("https://fin.land.naver.com/")

                    Await WaitUntilPageReady()

                    Await WaitSearchBox()
                    Await Task.Delay(100)

                    ' A False result, like the failures below, shows a message box and moves on to
                    ' the next slot instead of stopping the whole run.
                    Dim searchResult As Boolean = Await ClickDanjiByAddressAsync(저장단지.단지명(단지_index), 저장단지.주소(단지_index))
                    Await Task.Delay(100)

                    If 검색중 Then
                        If searchResult = False Then
                            MessageBox.Show("단지를 찾지 못했습니다.")
                            Continue For
                        End If

                        Dim boolSuccessMaemul As Boolean = Await ClickMaeMulTabAndWaitAsync()

                        If 검색중 Then
                            If boolSuccessMaemul = False Then
                                MessageBox.Show("매물 화면 로딩에 실패했거나 시간이 초과되었습니다.")
                                Continue For
                            End If

                            ' 스크롤 및 매물 수집
                            Dim boolSuccessScroll As Boolean = Await ScrollMaeMulListToEndAsync()

                            If 검색중 Then

                                If boolSuccessScroll = False Then
                                    MessageBox.Show("스크롤 동작 중 문제가 발생했습니다.")
                                    Continue For
                                End If
                                Dim validList As List(Of RealEstateModel) = Await ScrapeRealEstateDataAsync()
                                If 검색중 Then
                                    ' 광고/확인매물 is_new 체크
                                    If 검색등록 IsNot Nothing AndAlso 검색등록.Count > 0 Then
                                        For Each item In validList
                                            ' Every field is compared exactly. Any match marks the
                                            ' listing as not new.
                                            Dim oldResult = 검색등록.FirstOrDefault(Function(x) (item.Building = x.Building) AndAlso x.ComplexName = item.ComplexName AndAlso (item.PropertyType = x.PropertyType) AndAlso x.Floor = item.Floor AndAlso (item.Direction = x.Direction) AndAlso (item.SupplyArea = x.SupplyArea) AndAlso (item.First_Agent = x.First_Agent))
                                            ' The empty branch leaves IsNewAd unchanged for
                                            ' listings already on record; only unmatched listings
                                            ' get every detail flagged.
                                            If oldResult IsNot Nothing Then

                                            Else
                                                For Each info In item.Details
                                                    info.IsNewAd = True
                                                Next
                                            End If
                                        Next
                                    Else
                                        ' With no stored listings for the complex, every scraped
                                        ' detail counts as a new ad.
                                        For Each item In validList
                                            For Each info In item.Details
                                                info.IsNewAd = True
                                            Next
                                        Next
                                    End If

                                    ' validList를 DB에 저장
                                    If validList.Count > 0 Then
                                        SaveRealEstateToDB(validList)
                                    End If
                                    Call AddLog($"{저장단지.단지명(단지_index)} N검색 종료")

                                    Await RunAdMatchingForComplexAsync(저장단지.단지명(단지_index), dbManager)
                                    Await Task.Delay(100)

                                    Call AddLog($"{저장단지.단지명(단지_index)} 매칭 작업 완료")

                                End If
                            End If
                        End If
                    End If
                End If
                ' A cleared flag ends the loop here, after a pass through the stage checks has
                ' skipped the rest of the work.
                If 검색중 = False Then Exit For
            Next

            Btn_Start.Text = "N검색시작"

            Call AddLog("▶모든 검색을 종료합니다.")
            ProgressBar1.Value = 0
            MessageBox.Show("검색을 완료 했습니다.")
            ' The list reloads with the combo box's current text, so the shown data follows
            ' whatever is selected when the run finishes.
            Call LoadRealEstateData(CO_Search단지.Text.Trim, "", "")

            검색중 = False
        End If

    End Sub

    ''' <summary>
    ''' Completes with True or False from the next NavigationCompleted event. The handler is
    ''' attached before navigation starts, so a fast completion is not missed.
    ''' </summary>
    Private Async Function NavigateAsync(url As String) As Task(Of Boolean)
        Dim handler As EventHandler(Of CoreWebView2NavigationCompletedEventArgs)
        Dim tcs As New TaskCompletionSource(Of Boolean)

        handler = Sub(sender, e)
                      ' The handler detaches itself on its first call, so later navigations cannot
                      ' touch this completed TaskCompletionSource.
                      RemoveHandler Web_Browser.NavigationCompleted, handler ' 1회성
                      If e.IsSuccess Then
                          tcs.TrySetResult(True)
                      Else
                          tcs.TrySetResult(False)
                      End If
                  End Sub

        AddHandler Web_Browser.NavigationCompleted, handler
        ' Navigate starts a navigation even when the page already shows url; setting an unchanged
        ' Source would not.
        If Web_Browser.CoreWebView2 IsNot Nothing Then Web_Browser.CoreWebView2.Navigate(url) Else Web_Browser.Source = New Uri(url) ' 페이지 이동
        Return Await tcs.Task
    End Function

    ''' <summary>
    ''' Polls every 100 ms until the page has at least one input element. There is no timeout, so
    ''' the await lasts until one appears.
    ''' </summary>
    Private Async Function WaitSearchBox() As Task

        Dim readyState As String

        Do
            readyState = Await Web_Browser.ExecuteScriptAsync("
                document.querySelector('input')
                    ? 'OK'
                    : 'WAIT';
            ")

            ' ExecuteScriptAsync returns its result JSON-encoded, so the string comes back wrapped
            ' in quotes, such as "OK" with the quotes; stripping them allows a plain comparison.
            readyState = readyState.Replace("""", "")


            If readyState = "OK" Then
                Exit Do
            End If
            Await Task.Delay(100)
        Loop
    End Function

    ''' <summary>
    ''' Polls document.readyState every 100 ms and returns only once it reads complete, with the
    ''' JSON quotes removed the same way as in WaitSearchBox.
    ''' </summary>
    Private Async Function WaitUntilPageReady() As Task

        Dim readyState As String

        ' 페이지 DOM 준비
        Do
            readyState = Await Web_Browser.ExecuteScriptAsync("document.readyState")

            readyState = readyState.Replace("""", "")


            If readyState = "complete" Then
                Exit Do
            End If
            Await Task.Delay(100)
        Loop

    End Function

End Class
