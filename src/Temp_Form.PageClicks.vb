' Drives the page shown in the form's WebView2 control by injecting JavaScript snippets and
' reading back their JSON-encoded string results. One method opens the search capsule, types a
' complex name into the header search input, presses Enter, and clicks the autocomplete entry
' whose name and address both match exactly. Two alternative methods then bring the tab whose
' label holds '매물' into the selected state: one uses a single polling loop that clicks when
' needed, the other uses separate wait, click and confirm phases. Each method re-reads the shared
' 검색중 flag between steps and stops with False once it is False, and each turns any exception into
' a message box and False.
Imports Microsoft.Web.WebView2.Core
Imports Microsoft.Web.WebView2.WinForms

Partial Public Class Temp_Form
    Inherits Form

    ''' <summary>
    ''' Runs three scripts in order, with 1.5 second pauses so the page can render between them, and
    ''' returns True only when the last script reports 'true'.
    ''' </summary>
    Public Async Function ClickDanjiByAddressAsync(complexName As String, targetAddress As String) As Task(Of Boolean)
        Try
            ' Backslashes are doubled before quotes are escaped, so the backslash added for a
            ' quote is not doubled again; for example A'B becomes A\'B and can sit inside the
            ' single-quoted JavaScript literals below.
            Dim safeComplexName As String = complexName.Replace("\", "\\").Replace("'", "\'")
            Dim safeTargetAddr As String = targetAddress.Replace("\", "\\").Replace("'", "\'")

            ' 1. 검색 캡슐 버튼 클릭
            Dim clickSearchScript As String = "
                (function() {
                    var buttons = document.querySelectorAll('button[class*=""SearchCapsule""]');
                    for(var i = 0; i < buttons.length; i++) {
                        if(buttons[i].innerText.indexOf('단지, 지역') !== -1) {
                            buttons[i].click();
                            return 'true';
                        }
                    }
                    return 'false';
                })();"
            ' The returned value is ignored, because the next script also clicks a search button
            ' if one exists, so a missed capsule here does not end the method.
            Await Web_Browser.CoreWebView2.ExecuteScriptAsync(clickSearchScript)

            ' 검색중 is checked after each awaited step because it can change while the method is
            ' suspended at an Await.
            If 검색중 = False Then Return False

            ' Gives the search modal time to open before the script polls for its input.
            Await Task.Delay(1500)

            ' 2. 검색창 찾기 및 텍스트 입력 (단지명으로 검색)
            Dim inputScript As String = "
(async function() {
    // 1. 처음 화면에 있는 검색 캡슐 버튼 클릭 (버튼이 있으면 클릭)
    var searchBtn = document.querySelector('div[role=""search""] button');
    if (searchBtn) {
        searchBtn.click();
    }

    // 2. 모달창 내의 실제 입력창(input)이 나타날 때까지 대기
    return await new Promise((resolve) => {
        let count = 0;
        let checkExist = setInterval(function() {
            
            // 올려주신 HTML의 input ID 적용
            var searchInput = document.getElementById('header-search');
            
            if (searchInput) {
                clearInterval(checkExist);
                
                // 3. React 등 SPA 프레임워크 값 감지 우회 입력 (매우 중요)
                let nativeInputValueSetter = Object.getOwnPropertyDescriptor(window.HTMLInputElement.prototype, 'value').set;
                if (nativeInputValueSetter) {
                    nativeInputValueSetter.call(searchInput, '" & safeComplexName & "');
                } else {
                    searchInput.value = '" & safeComplexName & "';
                }
                
                // 입력(input) 이벤트 강제 발생
                searchInput.dispatchEvent(new Event('input', { bubbles: true }));
                
                // 4. 검색창이 입력을 인식할 아주 짧은 시간을 준 뒤 엔터키 이벤트 발생
                setTimeout(function() {
                    searchInput.dispatchEvent(new KeyboardEvent('keydown', { key: 'Enter', code: 'Enter', keyCode: 13, which: 13, bubbles: true }));
                    searchInput.dispatchEvent(new KeyboardEvent('keyup', { key: 'Enter', code: 'Enter', keyCode: 13, which: 13, bubbles: true }));
                    resolve('true');
                }, 50); // 50ms 딜레이
            }
            
            // 최대 2초(100ms * 20회) 동안 대기, 못 찾으면 실패
            if (++count > 20) {
                clearInterval(checkExist);
                resolve('false');
            }
        }, 100);
    });
})();"

            ' The script sets the value through the native HTMLInputElement setter and raises a
            ' bubbling input event so the page's own handlers see the text, then sends Enter 50 ms
            ' later; it polls every 100 ms for the input and gives up after 20 polls.
            Dim inputResult As String = Await Web_Browser.CoreWebView2.ExecuteScriptAsync(inputScript)
            ' ExecuteScriptAsync returns JSON, so a 'false' string arrives wrapped in double
            ' quotes, which are stripped before comparing; an empty result also counts as failure.
            If String.IsNullOrEmpty(inputResult) OrElse inputResult.Replace("""", "") = "false" Then
                Return False
            End If

            ' 3. 섹션 구조를 타겟팅하여 정확한 단지 클릭 스크립트 실행
            If 검색중 = False Then Return False

            ' Waits for the autocomplete results to appear before the matching script runs.
            Await Task.Delay(1500)

            ' The script looks only inside the parent of the first h2 title whose text contains
            ' '단지', and clicks an item only when its trimmed name and address text both equal the
            ' targets exactly. Otherwise it still reports 'true' when both strings appear anywhere
            ' in the page body.
            Dim clickDanjiScript As String = "
                (function() {
                    var targetComplexName = '" & safeComplexName & "';
                    var targetAddr = '" & safeTargetAddr & "';
                    
                    var headers = document.querySelectorAll('h2[class*=""title""]');
                    var danjiSection = null;
                    
                    // 1. 자동완성 목록 중 '단지' 섹션 영역을 먼저 찾습니다.
                    for (var i = 0; i < headers.length; i++) {
                        if (headers[i].innerText.indexOf('단지') !== -1) {
                            danjiSection = headers[i].parentElement;
                            break;
                        }
                    }

                    // 2. 단지 섹션이 떴을 경우, 해당 섹션 '안에서만' 리스트를 찾습니다.
                    if (danjiSection) {
                        // 문서 전체가 아닌 danjiSection 안에서만 li 요소 검색
                        var listItems = danjiSection.querySelectorAll('li[class*=""item""]');

                        for (var i = 0; i < listItems.length; i++) {
                            var item = listItems[i];
                            
                            // 이름과 주소를 감싸는 최상위 텍스트 요소를 특정
                            var nameEl = item.querySelector('span[class*=""name""]');
                            var addrEl = item.querySelector('span[class*=""address""]');
                            var btn = item.querySelector('button, a');
                            
                            if (nameEl && addrEl && btn) {
                                // 내부 하이라이트 태그 등을 무시하고 전체 텍스트만 가져옵니다.
                                var currentName = nameEl.innerText.trim();
                                var currentAddr = addrEl.innerText.trim();
                                
                                // 단지명과 주소가 '둘 다' 완벽하게 일치(===)하는지 확인
                                if (currentName === targetComplexName && currentAddr === targetAddr) {
                                    btn.click();
                                    return 'true'; // 성공
                                }
                            }
                        }
                    }
                    
                    // [CASE B] 리스트에서 못 찾았고 이미 화면이 단지 상세로 넘어간 경우 방어 로직
                    if (document.body.innerText.indexOf(targetComplexName) !== -1 && document.body.innerText.indexOf(targetAddr) !== -1) {
                        return 'true'; 
                    }
                    
                    // 리스트에도 없고, 화면에도 없으면 최종 실패
                    return 'false';
                })();"

            Dim result As String = Await Web_Browser.CoreWebView2.ExecuteScriptAsync(clickDanjiScript)
            ' The quotes are stripped and the value lowercased, so only the string 'true' yields
            ' success; a null or any other value yields False.
            If result IsNot Nothing AndAlso result.Replace("""", "").ToLower() = "true" Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Any error is shown to the user and reported as False, so callers only ever see a
            ' Boolean.
            MessageBox.Show("단지 검색 및 클릭 중 오류가 발생했습니다: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Polls one script that finds the first tab whose text starts with '매물', clicks it if it is
    ''' not yet selected, and reports 'true' once it carries is-selected or aria-selected="true".
    ''' </summary>
    Public Async Function ClickMaeMulTabAndWaitAsync() As Task(Of Boolean)
        Try
            ' Twenty polls with 500 ms between them allow about ten seconds for the tab to appear
            ' and switch.
            Dim maxRetry As Integer = 20
            Dim checkScript As String = "
            (function() {
                // 기존 버튼 태그와 새로 바뀐 a 태그 모두 검색 (클래스명 기준)
                var tabs = document.querySelectorAll('a[class*=""LineTab-module_link""], button[class*=""LineTab-module_link""]');
                var maemulTab = null;
                
                // 1. 매물 탭 찾기 ('매물'이라는 글자로 시작하는지 검사)
                for (var i = 0; i < tabs.length; i++) {
                    // a 태그 안에 span이 있어도 textContent는 하위 텍스트를 모두 합쳐서 가져오므로 정상 동작함
                    if (tabs[i].textContent.trim().indexOf('매물') === 0) {
                        maemulTab = tabs[i];
                        break;
                    }
                }
                
                if (maemulTab) {
                    // 2. 이미 선택된(is-selected) 상태인지 확인
                    var isSelected = maemulTab.className.indexOf('is-selected') !== -1 || 
                                     maemulTab.getAttribute('aria-selected') === 'true';
                    
                    if (isSelected) {
                        return 'true'; // 전환 완료됨
                    } else {
                        // 선택이 안 되어있다면 클릭 이벤트를 발생시킴
                        maemulTab.click();
                        maemulTab.dispatchEvent(new MouseEvent('click', { bubbles: true, cancelable: true, view: window }));
                        return 'clicked'; // 클릭했으니 VB.NET에게 기다리라고 신호 줌
                    }
                }
                
                return 'not_found'; // 탭을 아직 못 찾음
            })();"

            ' Example: the first poll returns 'clicked', which falls through to the delay; the
            ' second poll sees the tab selected and returns 'true', so the method finishes after
            ' about one second plus the settle delay.
            For i As Integer = 1 To maxRetry
                If 검색중 = False Then Return False

                Dim resultJson As String = Await Web_Browser.CoreWebView2.ExecuteScriptAsync(checkScript)
                ' A null result becomes an empty string, which matches no outcome and leads to
                ' another poll.
                Dim result As String = If(resultJson IsNot Nothing, resultJson.Replace("""", ""), "")

                If result = "true" Then
                    ' Extra pause so the content of the newly selected tab can load before the
                    ' caller continues.
                    Await Task.Delay(500)
                    Return True ' 완전히 완료됨
                End If

                ' 탭이 나오거나 클릭해서 전환 진행 중일 때까지 대기
                Await Task.Delay(500)
            Next

            ' Reached when 'true' was never seen in all the polls, whether the tab was missing or
            ' never became selected.
            Return False
        Catch ex As Exception
            MessageBox.Show("매물 화면 탭 전환 중 오류가 발생했습니다: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Waits for a button-type tab containing '매물' anywhere in its text, clicks it once, and then
    ''' polls until it is selected. Unlike the method above, it matches only button tags and accepts
    ''' the label at any position.
    ''' </summary>
    Public Async Function ClickMaeMulTabAndWaitAsync2() As Task(Of Boolean)
        Try
            ' Each of the two polling phases may use up to 30 polls 500 ms apart, about fifteen
            ' seconds each.
            Dim maxRetriesCount As Integer = 30

            ' 1. DOM에 '매물' 탭이 존재하는지 확인
            Dim checkTabExists As String = "
            (function() {
                var buttons = document.querySelectorAll('button[class*=""LineTab-module_link""]');
                for (var i = 0; i < buttons.length; i++) {
                    if (buttons[i].textContent.trim().indexOf('매물') !== -1) {
                        return 'true';
                    }
                }
                return 'false';
            })();"

            Dim maemulTabLoaded As Boolean = False

            For i As Integer = 1 To maxRetriesCount
                If 검색중 = False Then Return False

                Dim result As String = Await Web_Browser.CoreWebView2.ExecuteScriptAsync(checkTabExists)

                ' The quote stripping handles the JSON string encoding of the script's 'true'.
                If result IsNot Nothing AndAlso result.Replace("""", "") = "true" Then
                    maemulTabLoaded = True
                    Exit For
                End If

                Await Task.Delay(500)
            Next

            ' The click phase runs only after the tab has been seen in the DOM.
            If Not maemulTabLoaded Then Return False

            ' 2. '매물' 탭 클릭 및 React 이벤트 강제 발생
            Dim clickScript As String = "
            (function() {
                var buttons = document.querySelectorAll('button[class*=""LineTab-module_link""]');
                for (var i = 0; i < buttons.length; i++) {
                    if (buttons[i].textContent.trim().indexOf('매물') !== -1) {
                        buttons[i].click();
                        // React 등 SPA 환경을 위한 추가 클릭 이벤트 발생
                        buttons[i].dispatchEvent(new MouseEvent('click', { bubbles: true, cancelable: true, view: window }));
                        return 'true';
                    }
                }
                return 'false';
            })();"

            If 검색중 = False Then Return False
            ' The click result is not read; the selection polling that follows decides the
            ' outcome.
            Await Web_Browser.CoreWebView2.ExecuteScriptAsync(clickScript)

            ' 3. '매물' 탭의 'is-selected' 상태 확인
            Dim checkSelectedScript As String = "
            (function() {
                var buttons = document.querySelectorAll('button[class*=""LineTab-module_link""]');
                for (var i = 0; i < buttons.length; i++) {
                    var text = buttons[i].textContent.trim();
                    if (text.indexOf('매물') !== -1) {
                        // 선택된 클래스 패턴 (LineTab-module_is-selected__...) 확인
                        var isSelected = buttons[i].className.indexOf('is-selected') !== -1 || 
                                         buttons[i].getAttribute('aria-selected') === 'true';
                        
                        if (isSelected) {
                            return 'true';
                        }
                    }
                }
                return 'false';
            })();"

            Dim maemulTabSelected As Boolean = False

            ' The first matching button that is selected ends the wait; a click that never takes
            ' effect uses up all 30 polls.
            For i As Integer = 1 To maxRetriesCount
                If 검색중 = False Then Return False

                Dim result As String = Await Web_Browser.CoreWebView2.ExecuteScriptAsync(checkSelectedScript)

                If result IsNot Nothing AndAlso result.Replace("""", "") = "true" Then
                    maemulTabSelected = True
                    Exit For
                End If

                Await Task.Delay(500)
            Next

            ' False here means the tab was clicked but never showed a selected state within the
            ' polling window.
            Return maemulTabSelected
        Catch ex As Exception
            MessageBox.Show("매물 화면 로드 중 오류가 발생했습니다: " & ex.Message)
            Return False
        End Try
    End Function

End Class
