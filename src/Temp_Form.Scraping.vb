' Collects real-estate listing cards from the page in the WebView2 control by injecting JavaScript
' and parsing the returned outerHTML with plain string splits into RealEstateModel groups, each
' holding RealEstateDetailModel entries. ScrollMaeMulListToEndAsync scrolls the tallest visible
' scroller until its height stops changing, then scrolls it back to the top.
' ScrapeRealEstateDataAsync then visits cards by index, expanding collapsed group cards, reading
' and parsing their HTML, and closing them again. All three functions locate cards with the same
' li selector. The scrolling and scraping loops check Func_Module.검색중 between steps and stop once
' it turns False.
Imports System.Drawing.Drawing2D
Imports System.Text.RegularExpressions
Imports Newtonsoft.Json
Imports Microsoft.Web.WebView2.Core
Imports System.Net.Http
Imports System.IO.Compression
Imports Microsoft.Web.WebView2.WinForms

Partial Public Class Temp_Form
    Inherits Form

    ''' <summary>
    ''' JS로 매물 카드 펼치기/접기 -> 추출
    ''' </summary>
    Public Async Function ScrapeRealEstateDataAsync() As Task(Of List(Of RealEstateModel))
        ' This list is returned on every exit path, including cancellation and caught errors, so
        ' callers receive whatever was collected before the stop.
        Dim allData As New List(Of RealEstateModel)

        ' One timestamp is taken per run and written to every group, so all groups from one run
        ' share the same CheckedTime.
        Dim checkedTime As String = Date.Now.ToString("yyyy-MM-dd HH:mm:ss")

        Try

            '매물 갯수 확인하기
            Dim script As String = "
            (function() {
                var cards = document.querySelectorAll('li[class*=""ArticleCard-module""][class*=""_is-in-layer""]');
                return cards.length.toString();
            })();"

            ' When 검색중 is already False on entry, no script runs and the empty list is returned.
            If Func_Module.검색중 = True Then
                Dim str As String
                ' ExecuteScriptAsync returns the JavaScript value JSON-encoded, so a count of 12
                ' arrives as "12" with surrounding quotes, which the parse below strips.
                str = Await Web_Browser.CoreWebView2.ExecuteScriptAsync(script)
                Dim cnt As Integer = 0

                ' A missing, non-numeric or zero count shows a message and returns the empty list,
                ' and the Finally block still resets the progress bar.
                If str Is Nothing OrElse Not Integer.TryParse(str.Replace("""", ""), cnt) OrElse cnt = 0 Then ' 따옴표 제거 후 파싱
                    MessageBox.Show("추출할 매물이 없습니다.")
                    Return allData
                End If

                Me.ProgressBar1.Minimum = 0
                ' The maximum equals the card count and the value is set to i + 1 on each pass, so
                ' the bar is full on the last card.
                Me.ProgressBar1.Maximum = cnt

                Me.ProgressBar1.Value = 0

                Dim i As Integer

                ' cnt is fixed here; if the page later holds fewer cards, the script reports 'eof'
                ' and the loop ends early.
                For i = 0 To cnt - 1
                    Me.ProgressBar1.Value = i + 1

                    ' --- 아코디언 펼치기/접기 로직 ---
                    script = $"
            (function() {{
                var idx = {i};
                var cards = document.querySelectorAll('li[class*=""ArticleCard-module""][class*=""_is-in-layer""]');
                if (idx >= cards.length) return 'eof|||';

                var card = cards[idx];
                var expandBtn = card.querySelector('button[class*=""button-expand""]');
    
                if (expandBtn) {{
                    var blindSpan = expandBtn.querySelector('.blind');
                    if (blindSpan && blindSpan.innerText.indexOf('펼치기') !== -1) {{
                        expandBtn.click();
                        return 'group_clicked|||';
                    }}
                    return 'group_expanded|||' + card.outerHTML;
                }} else {{
                    return 'single|||' + card.outerHTML;
                }}
            }})();"

                    If Func_Module.검색중 = False Then
                        Exit For
                    End If

                    ' The script answers "type|||html": 'group_clicked' when it just clicked a
                    ' collapsed group's expand button, which happens when the button's .blind text
                    ' contains 펼치기, and no HTML is sent; 'group_expanded' with HTML when the group
                    ' was already open; 'single' with HTML for a card without an expand button;
                    ' 'eof' when the index is past the last card.
                    Dim jsResult As String = Await Web_Browser.CoreWebView2.ExecuteScriptAsync(script)
                    jsResult = Regex.Unescape(jsResult.Trim(""""c))
                    ' Only parts(0), the type, and parts(1), the HTML, are read; a result with no
                    ' separator leaves cardHtml empty.
                    Dim parts() As String = jsResult.Split(New String() {"|||"}, StringSplitOptions.None)
                    Dim type As String = parts(0)
                    Dim cardHtml As String = ""
                    If parts.Length > 1 Then cardHtml = parts(1)

                    If type = "group_clicked" Then
                        ' The 800 ms pause gives the page time to render the sub-listings after
                        ' the click, before the same index is read again.
                        Await Task.Delay(800)
                        script = $"
                (function() {{
                    var cards = document.querySelectorAll('li[class*=""ArticleCard-module""][class*=""_is-in-layer""]');
                    if ({i} < cards.length) return cards[{i}].outerHTML;
                    return '';
                }})();"
                        If Func_Module.검색중 = False Then
                            Return allData
                        End If
                        Dim result As String = Await Web_Browser.CoreWebView2.ExecuteScriptAsync(script)
                        ' The second script returns an empty string when the index no longer
                        ' exists, and the parsing below then finds no fields.
                        cardHtml = Regex.Unescape(result.Trim(""""c))
                    ElseIf type = "eof" Then
                        Exit For
                    End If

                    ' Each card becomes a new group with a fresh GUID and with Natchingflag
                    ' cleared and NatchingID empty.
                    Dim currentGroup As New RealEstateModel()
                    currentGroup.GroupID = Guid.NewGuid.ToString
                    currentGroup.CheckedTime = checkedTime
                    currentGroup.Natchingflag = False
                    currentGroup.NatchingID = ""

                    ' The name is the text between the first '__name">' and the next '<'; its
                    ' first word becomes ComplexName and its second Building, so "Alpha 101" gives
                    ' "Alpha" and "101", and any later words are ignored.
                    Dim cardName As String = GetStringBetween(cardHtml, "__name"">", "<")
                    If cardName <> "" Then
                        Dim sp() As String = cardName.Split(New String() {" "}, StringSplitOptions.RemoveEmptyEntries)
                        If sp.Length > 0 Then currentGroup.ComplexName = sp(0)
                        If sp.Length > 1 Then currentGroup.Building = sp(1)
                    End If

                    currentGroup.PropertyType = GetStringBetween(cardHtml, "_item-summary"">", "<")
                    ' Splitting on the summary marker gives index 1 as the property type, 2 as
                    ' area, 3 as floor and 4 as direction. Area, floor and direction are left unset
                    ' when the card has fewer fields.
                    Dim summaryParts() As String = cardHtml.Split(New String() {"_item-summary"">"}, StringSplitOptions.None)

                    If summaryParts.Length > 3 Then
                        currentGroup.Floor = summaryParts(3).Split("<"c)(0).Trim()
                    End If
                    If summaryParts.Length > 4 Then
                        currentGroup.Direction = summaryParts(4).Split("<"c)(0).Trim()
                    End If

                    ' An area such as "110(전용84)" gives SupplyArea "110" and PrivateArea "84"; an
                    ' area without "(" leaves both fields unset.
                    Dim areaString As String = If(summaryParts.Length > 2, summaryParts(2).Split("<"c)(0).Trim(), "")

                    If areaString.Contains("(") Then
                        currentGroup.SupplyArea = areaString.Substring(0, areaString.IndexOf("(")).Trim()
                        currentGroup.PrivateArea = GetStringBetween(areaString, "전용", ")").Trim()
                    End If


                    ' The keywords are tested in the order 매매, 전세, 월세; the first match sets
                    ' Trade_Type and is removed from Title_Price, so "전세 3억" gives "전세" and "3억",
                    ' and text with no keyword leaves both unset.
                    Dim priceText As String = GetStringBetween(cardHtml, "__price"">", "<")

                    If priceText.Contains("매매") Then
                        currentGroup.Trade_Type = "매매"
                        currentGroup.Title_Price = priceText.Replace("매매", "").Trim()
                    ElseIf priceText.Contains("전세") Then
                        currentGroup.Trade_Type = "전세"
                        currentGroup.Title_Price = priceText.Replace("전세", "").Trim()
                    ElseIf priceText.Contains("월세") Then
                        currentGroup.Trade_Type = "월세"
                        currentGroup.Title_Price = priceText.Replace("월세", "").Trim()
                    End If

                    If Func_Module.검색중 = False Then
                        Exit For
                    End If

                    ' 'single' takes this branch, while both 'group_clicked' and 'group_expanded'
                    ' contain "group" and take the next one; 'eof' has already left the loop.
                    If InStr(1, type, "single") > 0 Then
                        ' 단일 매물 처리
                        Dim detail As New RealEstateDetailModel()
                        ' A single card has no sub-listings, so its one detail reuses the group's
                        ' title price.
                        detail.Price = currentGroup.Title_Price

                        ' The badge is the text after the first '>' following "__item-badge", up
                        ' to "</li>". Text containing 확인매물 or 등록 is stored as 일반, any other text
                        ' is kept as is, and a section without '>' leaves badgeType unset.
                        Dim badgeSection As String = GetStringBetween(cardHtml, "__item-badge", "</li>")
                        If badgeSection.Contains(">") Then
                            Dim 구분말 As String = badgeSection.Substring(badgeSection.IndexOf(">") + 1).Trim()
                            If Not (구분말.Contains("확인매물") Or 구분말.Contains("등록")) Then
                                detail.badgeType = 구분말
                            Else
                                detail.badgeType = "일반"
                            End If
                        End If

                        ' ConfirmDate comes from the type-confirmed label with 확인매물 removed, or
                        ' otherwise from the type-registered label with 등록 removed.
                        If InStr(1, cardHtml, "type-confirmed") > 0 Then
                            detail.ConfirmDate = GetStringBetween(cardHtml, "type-confirmed"">", "<").Replace("확인매물", "").Trim()
                        Else
                            detail.ConfirmDate = GetStringBetween(cardHtml, "type-registered"">", "<").Replace("등록", "").Trim()
                        End If

                        ' Splitting on the source marker makes index 1 the agent name and index 2
                        ' the site part, which is read only when present.
                        Dim sourceParts() = cardHtml.Split(New String() {"__item-source"">"}, StringSplitOptions.None)
                        If sourceParts.Length > 1 Then detail.AgentName = sourceParts(1).Split("<"c)(0).Trim()
                        If sourceParts.Length > 2 Then
                            Dim siteNameHtml As String = sourceParts(2) ' <button ...>...</button> 또는 <img ...> 또는 그냥 텍스트
                            If siteNameHtml.StartsWith("<button") Then
                                ' <button class="button_article_support">다방</button> 형태에서 태그 안의 텍스트를 추출합니다.
                                detail.SiteName = siteNameHtml.Substring(siteNameHtml.IndexOf(">") + 1).Split("<"c)(0).Trim()
                            Else
                                ' <img> 태그가 있거나 단순 텍스트인 경우 기존 방식대로 처리합니다.
                                detail.SiteName = siteNameHtml.Split("<"c)(0).Trim()
                            End If
                        End If

                        currentGroup.Details.Add(detail)

                    ElseIf InStr(1, type, "group") > 0 Then
                        ' Element 0 of this split is the parent card's own markup, so the loop
                        ' starts at 1 and each later element is one sub-listing. When no sub-card
                        ' markup is found, UBound is 0, the loop is skipped and the group is added
                        ' with no details.
                        Dim subListings() As String = Split(cardHtml, "<li class=""ArticleCardSub-module")

                        For idx As Integer = 1 To UBound(subListings)
                            Dim itemHtml = subListings(idx)
                            Dim detail As New RealEstateDetailModel()

                            Dim subPrice As String = GetStringBetween(itemHtml, "__price"">", "<")

                            ' The group's trade type is filled from a sub-listing only when the
                            ' card's own price text did not set it, so the first sub-listing
                            ' carrying a keyword decides it.
                            If String.IsNullOrEmpty(currentGroup.Trade_Type) Then
                                If subPrice.Contains("매매") Then
                                    currentGroup.Trade_Type = "매매"
                                ElseIf subPrice.Contains("전세") Then
                                    currentGroup.Trade_Type = "전세"
                                ElseIf subPrice.Contains("월세") Then
                                    currentGroup.Trade_Type = "월세"
                                End If
                            End If

                            ' All three trade keywords are removed, so the detail price holds only
                            ' the amount.
                            detail.Price = subPrice.Replace("매매", "").Replace("전세", "").Replace("월세", "").Trim()

                            Dim subBadgeSection As String = GetStringBetween(itemHtml, "__item-badge", "</li>")
                            If subBadgeSection.Contains(">") Then
                                Dim subBadgeType As String = subBadgeSection.Substring(subBadgeSection.IndexOf(">") + 1).Trim()
                                If Not (subBadgeType.Contains("확인매물") Or subBadgeType.Contains("등록")) Then
                                    detail.badgeType = subBadgeType
                                Else
                                    detail.badgeType = "일반"
                                End If
                            End If

                            If InStr(1, itemHtml, "type-confirmed") > 0 Then
                                detail.ConfirmDate = GetStringBetween(itemHtml, "type-confirmed"">", "<").Replace("확인매물", "").Trim()
                            Else
                                detail.ConfirmDate = GetStringBetween(itemHtml, "type-registered"">", "<").Replace("등록", "").Trim()
                            End If

                            Dim subSourceParts() = itemHtml.Split(New String() {"__item-source"">"}, StringSplitOptions.None)
                            If subSourceParts.Length > 1 Then detail.AgentName = subSourceParts(1).Split("<"c)(0).Trim()
                            If subSourceParts.Length > 2 Then
                                Dim siteNameHtml As String = subSourceParts(2) ' <button ...>...</button> 또는 <img ...> 또는 그냥 텍스트
                                If siteNameHtml.StartsWith("<button") Then
                                    ' <button class="button_article_support">다방</button> 형태에서 태그 안의 텍스트를 추출합니다.
                                    detail.SiteName = siteNameHtml.Substring(siteNameHtml.IndexOf(">") + 1).Split("<"c)(0).Trim()
                                Else
                                    ' <img> 태그가 있거나 단순 텍스트인 경우 기존 방식대로 처리합니다.
                                    detail.SiteName = siteNameHtml.Split("<"c)(0).Trim()
                                End If
                            End If
                            currentGroup.Details.Add(detail)
                            If Func_Module.검색중 = False Then
                                ' Stopping here returns before the current group is added, so a
                                ' partly read group is dropped.
                                Return allData
                            End If
                        Next
                    End If

                    ' The group is added only after all of its details are parsed; a stop at the
                    ' earlier checks leaves this card out.
                    allData.Add(currentGroup)

                    ' Every group card, including one that was already open when visited, has its
                    ' expand button clicked once more to toggle it closed, followed by a 100 ms
                    ' pause before the next index.
                    If InStr(1, type, "group") > 0 Then
                        script = $"
                    (function() {{
                        var idx = {i};
                        var cards = document.querySelectorAll('li[class*=""ArticleCard-module""][class*=""_is-in-layer""]');
                        var expandBtn = cards[idx].querySelector('button[class*=""button-expand""]');
                        if (expandBtn) expandBtn.click();
                    }})();"
                        Await Web_Browser.CoreWebView2.ExecuteScriptAsync(script)
                        Await Task.Delay(100)
                    End If

                    ' The log line shows the building, the price and the raw result type, for
                    ' example "101-3억 완료!group_expanded".
                    AddLog(currentGroup.Building & "-" & currentGroup.Title_Price & " 완료!" & type & "")

                    If Func_Module.검색중 = False Then
                        Exit For
                    End If

                Next
            End If


        Catch ex As Exception
            ' Any exception shows its message and returns the groups collected so far, and the
            ' Finally block still resets the progress bar.
            MessageBox.Show($"데이터 수집 중 오류가 발생했습니다: {ex.Message}")
            Return allData

        Finally
            ' 작업 완료 후에는 프로그레스 바를 0으로 리셋
            ProgressBar1.Value = 0

        End Try

        Return allData
    End Function


    ''' <summary>
    ''' 매물 리스트가 실제로 로딩될 때까지 기다려주는 스크롤 함수입니다.
    ''' </summary>
    Public Async Function ScrollMaeMulListToEndAsync() As Task(Of Boolean)
        Try

            Dim keepScrolling As Boolean = True
            Dim stableCount As Integer = 0
            ' The height must match the previous reading on five passes in a row before scrolling
            ' is treated as finished.
            Dim maxStableChecks As Integer = 5 ' 높이가 5번 연속 변하지 않으면 완료로 간주
            Dim lastHeight As Integer = 0 ' 가장 최근에 확인한 스크롤 높이를 저장


            ' Each pass picks the scroller with the greatest scrollHeight among those with a
            ' nonzero clientHeight, sets its scrollTop to that height to trigger loading, and
            ' returns the height, or '0' when no scroller matches.
            Do While keepScrolling

                ' --- 스크롤 대상(scroller)을 찾아서, 높이를 읽고, 최하단으로 스크롤하는 스크립트 ---
                Dim scriptToScrollAndGetHeight As String = "
            (function() {
                var scrollers = document.querySelectorAll('div[class*=""ScrollBox""][class*=""scroller""]');
                var targetScroller = null;
                var maxHeight = 0;
                for(var i = 0; i < scrollers.length; i++) {
                    if(scrollers[i].scrollHeight > maxHeight && scrollers[i].clientHeight > 0) {
                        maxHeight = scrollers[i].scrollHeight;
                        targetScroller = scrollers[i];
                    }
                }
                if(targetScroller) {
                    targetScroller.scrollTop = targetScroller.scrollHeight;
                    return targetScroller.scrollHeight.toString();
                }
                return '0';
            })();"

                If Func_Module.검색중 = True Then
                    Dim heightResult As String = Await Web_Browser.CoreWebView2.ExecuteScriptAsync(scriptToScrollAndGetHeight)
                    Dim currentHeight As Integer = 0
                    If heightResult IsNot Nothing Then Integer.TryParse(heightResult.Replace("""", ""), currentHeight)

                    ' Stable readings wait 500, 1000, 1500, 2000 and then 2500 ms, so about 7.5 s
                    ' without growth ends the loop, and any change resets the count. A reading of
                    ' 0 never counts as stable, so with no scroller found the loop runs until 검색중
                    ' becomes False.
                    If currentHeight > 0 AndAlso currentHeight = lastHeight Then
                        ' 이전 확인 때와 높이가 같다면, 안정성 카운트 증가
                        stableCount += 1
                        Await Task.Delay(500 * stableCount) ' 대기 시간을 점차 늘림
                    Else
                        ' 높이가 변했다면, 아직 로딩 중인 것
                        stableCount = 0
                        ' 마지막으로 확인한 높이를 갱신
                        lastHeight = currentHeight
                        Await Task.Delay(500) ' 짧게 한 번 더 대기
                    End If

                    ' --- 종료 조건 확인 ---
                    If stableCount >= maxStableChecks Then
                        keepScrolling = False
                    End If
                Else
                    ' Cancellation during scrolling returns False without scrolling back to the
                    ' top.
                    Return False
                End If

            Loop
            ' --- 스크롤 루프가 끝난 후, 최상단으로 스크롤 ---
            Dim scrollToTopScript As String = "
        (function() {
            var scrollers = document.querySelectorAll('div[class*=""ScrollBox""][class*=""scroller""]');
            var targetScroller = null;
            var maxHeight = 0;
            for(var i = 0; i < scrollers.length; i++) {
                if(scrollers[i].scrollHeight > maxHeight && scrollers[i].clientHeight > 0) {
                    maxHeight = scrollers[i].scrollHeight;
                    targetScroller = scrollers[i];
                }
            }
            if(targetScroller) {
                targetScroller.scrollTop = 0;
            }
        })();"

            ' The scroller is chosen by the same rule as during scrolling and set back to
            ' scrollTop 0, unless the search was stopped in the meantime.
            If Func_Module.검색중 = True Then
                Await Web_Browser.CoreWebView2.ExecuteScriptAsync(scrollToTopScript)
            Else
                Return False
            End If

            ' True is returned only after the height has settled and the scroll-to-top script has
            ' run.
            Return True

        Catch ex As Exception
            ' Any exception shows a message and reports failure through the False result.
            MessageBox.Show($"매물 리스트 스크롤 중 오류가 발생했습니다: {ex.Message}")
            Return False
        End Try

    End Function

    ''' <summary>
    ''' 현재 DOM에 로드된 매물 아이템의 총 개수를 반환합니다.
    ''' </summary>
    Private Async Function GetLoadedItemCount() As Task(Of Integer)
        ' 매물 카드의 고유한 class를 포함하는 <li> 태그의 개수를 세는 스크립트
        Dim script As String = "
        (function() {

            var cards = document.querySelectorAll(
                'li[class*=""ArticleCard-module""][class*=""_is-in-layer""]'
            );

            return cards.length.toString();

        })();
        "
        ' Uses the same card selector as the scraping loop and, unlike the other two functions,
        ' does not check 검색중.
        Dim result As String = Await Web_Browser.CoreWebView2.ExecuteScriptAsync(script)
        Dim count As Integer = 0
        ' The JSON quotes are stripped before parsing, and a result that still does not parse
        ' leaves the count at 0.
        Integer.TryParse(result.Replace("""", ""), count)
        Return count
    End Function



End Class
