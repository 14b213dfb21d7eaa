' Naver ads screen (issue 8): Temp_Form and its partners (Danji_Form, NDetail_Form, Detail_Form) as the
' program joins them, on the stored ads (NaverAD.sqlite) and the server replacement's properties.
' The WebView2 search itself cannot run here; its start path is checked up to the first navigation.
Public Class TempFormTests
    Implements IClassFixture(Of TestServer), IDisposable

    ''' <summary>
    ''' Only points the program at the test server; each test seeds its own ads.
    ''' </summary>
    Public Sub New(server As TestServer)
        server.Use()
    End Sub

    ' Closes the screens a test opened (an open Temp_Form would stay behind for the next test class).
    Public Sub Dispose() Implements IDisposable.Dispose
        UiThread.Run(Sub()
                         ' The list is copied with ToList first because closing a form removes it
                         ' from OpenForms during the loop.
                         For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is Temp_Form OrElse TypeOf x Is NDetail_Form OrElse TypeOf x Is Danji_Form OrElse TypeOf x Is Detail_Form).ToList()
                             f.Close()
                         Next
                     End Sub)
    End Sub

    ''' <summary>
    ''' Builds one detail row with a fixed badge, date and site; only the price, agent and new-ad
    ''' flag vary.
    ''' </summary>
    Private Shared Function Detail(price As String, agent As String, Optional isNew As Boolean = False) As RealEstateDetailModel
        Return New RealEstateDetailModel With {.Price = price, .badgeType = "일반", .ConfirmDate = "25.12.01", .AgentName = agent, .SiteName = "네이버", .IsNewAd = isNew}
    End Function

    ''' <summary>
    ''' Builds a stored ad with fixed areas and check time. Each ad gets a fresh GroupID so the ads
    ''' stay distinct, and an ad given no details has an empty Details list.
    ''' </summary>
    Private Shared Function Ad(complex As String, building As String, trade As String, floor As String, price As String, status As String, ParamArray details As RealEstateDetailModel()) As RealEstateModel
        Return New RealEstateModel With {.ComplexName = complex, .PropertyType = "아파트", .Trade_Type = trade, .Building = building, .Floor = floor,
            .SupplyArea = "112", .PrivateArea = "84", .Title_Price = price, .NatchingStatus = status, .NatchingID = "", .GroupID = Guid.NewGuid().ToString(),
            .CheckedTime = "2026-12-16 09:00:00", .Details = details.ToList()}
    End Function

    ' Two saved complexes; four stored ads (the 103동 one without details).
    Private Shared Sub Seed()
        ' Calls PrepareNaverSearch for every complex that already has stored ads before storing
        ' the seed ads, so each test starts from the same four ads.
        For Each n In DB_Module.GetRealEstateListByComplex("").Select(Function(a) a.ComplexName).Distinct().ToList()
            DB_Module.PrepareNaverSearch(n)
        Next
        ' Complex slots are numbered 1 to 5, and slot 0 is not used.
        DB_Module.저장단지 = New DanjiInfo
        DB_Module.저장단지.단지명(1) = "한빛아파트" : DB_Module.저장단지.주소(1) = "서울시 중구 한빛동 1"
        DB_Module.저장단지.단지명(2) = "푸른마을" : DB_Module.저장단지.주소(2) = "서울시 동구 푸른동 2"
        ' The four ads carry one of each match colour plus an empty status, and 101동's first
        ' detail is marked new.
        DB_Module.SaveRealEstateToDB(New List(Of RealEstateModel) From {
            Ad("한빛아파트", "101동", "매매", "5/15", "5억", "초록색", Detail("5억", "한빛공인중개사", True), Detail("5억 1,000", "미래부동산")),
            Ad("한빛아파트", "102동", "전세", "3/15", "3억", "빨간색", Detail("3억", "미래부동산")),
            Ad("한빛아파트", "103동", "월세", "7/15", "1억/100", ""),
            Ad("푸른마을", "201동", "매매", "9/20", "7억", "파란색", Detail("7억", "푸른공인중개사"))})
    End Sub

    ' Opens Temp_Form as Main_Form does and waits for its Load.
    Private Shared Function OpenTemp() As Temp_Form
        ' Shows the form the way Main_Form does. Its Load finishes after an await, and the enabled
        ' timer marks the end.
        UiThread.Run(Sub() Forms.Temp_Form.Show())
        Assert.True(UiThread.WaitFor(Function() Forms.Temp_Form.Timer1.Enabled))
        ' Returns the default instance, read on the UI thread.
        Return UiThread.Run(Function() Forms.Temp_Form)
    End Function

    Private Shared Function Buildings(f As Temp_Form) As String()
        ' Reads the building of each row, in display order, from the bound RealEstateModel.
        Return f.ResultDataGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, RealEstateModel).Building).ToArray()
    End Function

    ''' <summary>
    ''' Finds the protected handler by name and by the exact type of the event arguments, so the
    ''' overload for that argument type is the one invoked.
    ''' </summary>
    Private Shared Sub CallProtected(target As Object, name As String, e As EventArgs)
        target.GetType().GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    <Fact>
    Public Sub Opens_WithSavedComplexesAndStoredAds()
        Seed()
        UiThread.TakeMessages()
        Dim f = OpenTemp()
        UiThread.Run(Sub()
                         ' The complex combo lists 모든단지 and then the saved complexes in slot
                         ' order. It starts on 모든단지, so every stored ad is shown.
                         Assert.Equal({"모든단지", "한빛아파트", "푸른마을"}, f.CO_Search단지.Items.Cast(Of String).ToArray())
                         Assert.Equal("모든단지", f.CO_Search단지.Text)
                         Assert.Equal({"101동", "102동", "103동", "201동"}, Buildings(f))
                         ' TX_Total counts all rows, and TX_Total1 to TX_Total3 count 매매, 전세 and
                         ' 월세: 4 = 2 + 1 + 1.
                         Assert.Equal({"4", "2", "1", "1"}, {f.TX_Total.Text, f.TX_Total1.Text, f.TX_Total2.Text, f.TX_Total3.Text})
                         Assert.Equal({"동", "거래유형", "층", "중개사"}, f.CO_SearchType.Items.Cast(Of String).ToArray())
                         Assert.InRange(f.Timer1.Interval, 1, 60000)
                     End Sub)
        ' WebView2 cannot start here, so Load reports exactly one initialisation failure and
        ' carries on.
        Assert.Single(UiThread.TakeMessages().Where(Function(m) m.StartsWith("WebView2 초기화 실패")))
    End Sub

    <Fact>
    Public Sub DanjiForm_EditsTheFiveComplexes_AndTheyPersist()
        Seed()
        Dim f = OpenTemp()
        UiThread.Run(Sub()
                         ' Btn_단지설정 opens the default Danji_Form, filled from the saved slots.
                         f.Btn_단지설정.PerformClick()
                         Dim d = Forms.Danji_Form
                         Assert.True(d.Visible)
                         Assert.Equal({"한빛아파트", "서울시 중구 한빛동 1", "푸른마을", ""}, {d.TX_단지명1.Text, d.TX_주소1.Text, d.TX_단지명2.Text, d.TX_단지명3.Text})
                         ' Slot 2 is emptied, and slot 5 gets a name with spaces around it.
                         d.TX_단지명2.Text = "" : d.TX_주소2.Text = ""
                         d.TX_단지명5.Text = " 새솔단지 " : d.TX_주소5.Text = "서울시 서구 새솔동 5"
                         ' Saving closes the form, and the combo is rebuilt with the name trimmed
                         ' and without the empty slots.
                         d.Btn_저장.PerformClick()
                         Assert.True(d.IsDisposed)
                         Assert.Equal({"모든단지", "한빛아파트", "새솔단지"}, f.CO_Search단지.Items.Cast(Of String).ToArray())
                     End Sub)
        ' Reloading into a fresh DanjiInfo shows that the edit reached the settings file, with
        ' empty slots stored as empty strings.
        DB_Module.저장단지 = New DanjiInfo
        DB_Module.LoadSettingsFromJson()
        Assert.Equal({"한빛아파트", "", "", "", "새솔단지"}, DB_Module.저장단지.단지명.Skip(1).ToArray())
        Assert.Equal({"서울시 중구 한빛동 1", "", "", "", "서울시 서구 새솔동 5"}, DB_Module.저장단지.주소.Skip(1).ToArray())
    End Sub

    <Fact>
    Public Sub ComplexChoiceRefreshAndGridSearch_ReloadTheGrid()
        Seed()
        Dim f = OpenTemp()
        UiThread.Run(Sub()
                         ' Each search type matches its text within one field; "102" is found in
                         ' 102동.
                         f.CO_SearchType.SelectedItem = "동" : f.TX_Search_Grid.Text = "102"
                         f.Btn_Search_Grid.PerformClick()
                         Assert.Equal({"102동"}, Buildings(f))
                         f.CO_SearchType.SelectedItem = "거래유형" : f.TX_Search_Grid.Text = "매매"
                         f.Btn_Search_Grid.PerformClick()
                         Assert.Equal({"101동", "201동"}, Buildings(f))
                         ' The totals follow the filtered rows, not the stored ones.
                         Assert.Equal({"2", "2", "0", "0"}, {f.TX_Total.Text, f.TX_Total1.Text, f.TX_Total2.Text, f.TX_Total3.Text})
                         ' The agent search finds only 102동, although 101동 lists the same agent in
                         ' its second detail.
                         f.CO_SearchType.SelectedItem = "중개사" : f.TX_Search_Grid.Text = "미래"
                         f.Btn_Search_Grid.PerformClick()
                         Assert.Equal({"102동"}, Buildings(f))
                         ' A floor search on "9/" finds 9/20.
                         f.CO_SearchType.SelectedItem = "층" : f.TX_Search_Grid.Text = "9/"
                         f.Btn_Search_Grid.PerformClick()
                         Assert.Equal({"201동"}, Buildings(f))

                         ' Choosing a complex reloads the grid with its ads and clears the search
                         ' text. A search after that runs within that complex only.
                         f.CO_Search단지.SelectedItem = "한빛아파트"
                         Assert.Equal({"101동", "102동", "103동"}, Buildings(f))
                         Assert.Equal("", f.TX_Search_Grid.Text)
                         f.CO_SearchType.SelectedItem = "거래유형" : f.TX_Search_Grid.Text = "매매"
                         f.Btn_Search_Grid.PerformClick()
                         Assert.Equal({"101동"}, Buildings(f))
                     End Sub)
        ' A new ad is stored without the form knowing; only Btn_RefreshList brings it into the
        ' grid.
        DB_Module.SaveRealEstateToDB(New List(Of RealEstateModel) From {Ad("한빛아파트", "104동", "전세", "1/15", "2억", "", Detail("2억", "새공인중개사"))})
        UiThread.Run(Sub()
                         f.Btn_RefreshList.PerformClick()
                         Assert.Equal({"101동", "102동", "103동", "104동"}, Buildings(f))
                         Assert.Equal("", f.TX_Search_Grid.Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub HeaderClicks_SortByColumnAndByMatchColour()
        Seed()
        Dim f = OpenTemp()
        UiThread.Run(Sub()
                         ' Raises a header click through the protected handler; row index -1 marks
                         ' a header cell.
                         Dim click = Sub(name As String) CallProtected(f.ResultDataGrid, "OnColumnHeaderMouseClick",
                                         New DataGridViewCellMouseEventArgs(f.ResultDataGrid.Columns(name).Index, -1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
                         ' The first click on Floor sorts descending (9/20, 7/15, 5/15, 3/15), and
                         ' the second click sorts ascending.
                         click("Floor")
                         Assert.Equal({"201동", "103동", "101동", "102동"}, Buildings(f))
                         click("Floor")
                         Assert.Equal({"102동", "101동", "103동", "201동"}, Buildings(f))
                         ' 초록색, 빨간색, 파란색, then no status; the image column and the status sort alike
                         click("NatchingImage")
                         Assert.Equal({"103동", "201동", "102동", "101동"}, Buildings(f))
                         click("NatchingImage")
                         Assert.Equal({"101동", "102동", "201동", "103동"}, Buildings(f))
                         ' Sorting on the image column leaves that column visible.
                         Assert.True(f.ResultDataGrid.Columns("NatchingImage").Visible)
                     End Sub)
    End Sub

    <Fact>
    Public Sub ExcelButton_WritesTheVisibleColumnsAsCsv_WithTheNewAdColumn()
        Seed()
        Dim f = OpenTemp()
        ' Uses a unique temp path, which is deleted after reading.
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "zenleno-ads-" & Guid.NewGuid().ToString("N") & ".csv")
        ' The SaveFileDialog is modal: a timer on the UI thread types the file name into it and saves.
        Dim typer As Timer = Nothing
        UiThread.Run(Sub()
                         ' A UI-thread timer still ticks while the modal dialog runs its own
                         ' message loop, so it can fill in the dialog.
                         typer = New Timer With {.Interval = 200}
                         AddHandler typer.Tick, Sub()
                                                    ' Message boxes are skipped, so only the file dialog
                                                    ' is driven.
                                                    For Each dlg In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso Not x.GetType().Name.Contains("MessageBox")).ToList()
                                                        Dim all = New List(Of Control)
                                                        ' Collects every control of the dialog recursively.
                                                        Dim walk As Action(Of Control) = Sub(c)
                                                                                             all.Add(c)
                                                                                             For Each k As Control In c.Controls : walk(k) : Next
                                                                                         End Sub
                                                        walk(dlg)
                                                        ' The file name box is taken as the first editable
                                                        ' drop-down combo, and the save button is found by
                                                        ' its English or Korean caption.
                                                        all.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                                                        all.OfType(Of Button).First(Function(b) b.Text.Contains("Save") OrElse b.Text.Contains("저장")).PerformClick()
                                                    Next
                                                End Sub
                         typer.Start()
                     End Sub)
        UiThread.TakeMessages()
        ' PerformClick returns only after the dialog has closed and the file is written, so the
        ' timer can be disposed afterwards.
        UiThread.Run(Sub() f.Btn_엑셀출력.PerformClick())
        UiThread.Run(Sub() typer.Dispose())
        Assert.Contains("CSV 저장이 완료되었습니다.", UiThread.TakeMessages())
        Dim lines = IO.File.ReadAllLines(file, System.Text.Encoding.UTF8)
        IO.File.Delete(file)
        ' The expected headers are the visible columns except Natchingflag, in display order.
        Dim headers = UiThread.Run(Function() f.ResultDataGrid.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible AndAlso c.Name <> "Natchingflag").OrderBy(Function(c) c.DisplayIndex).Select(Function(c) c.HeaderText).ToList())
        ' Each line is a row of quoted fields joined by commas. Dropping the outer quotes and
        ' splitting on the quote-comma-quote sequence gives the fields.
        Dim cells = lines.Select(Function(l) l.Substring(1, l.Length - 2).Split({""","""}, StringSplitOptions.None)).ToList()
        ' One header line plus the four ads.
        Assert.Equal(5, cells.Count)
        ' The file puts 신규여부 before the grid's columns.
        Assert.Equal({"신규여부"}.Concat(headers), cells(0))
        ' Looks a column up by its header, offset by 1 for the extra first column.
        Dim column = Function(header As String) cells.Skip(1).Select(Function(c) c(headers.IndexOf(header) + 1)).ToArray()
        Assert.Equal({"101동", "102동", "103동", "201동"}, column("동"))
        ' 101동, whose details include one marked new, reads 신규, and the others read 기존.
        Assert.Equal({"신규", "기존", "기존", "기존"}, cells.Skip(1).Select(Function(c) c(0)).ToArray())
        ' The empty status of 103동 is written as 검은색.
        Assert.Equal({"초록색", "빨간색", "검은색", "파란색"}, column("상태"))
        Assert.Equal({"5억", "3억", "1억/100", "7억"}, column("가격"))
    End Sub

    <Fact>
    Public Sub DoubleClick_OpensNDetailForm_OrTellsThereIsNoDetail()
        Seed()
        Dim f = OpenTemp()
        UiThread.TakeMessages()
        UiThread.Run(Sub()
                         ' Column 2 of row 0 is the 101동 ad.
                         CallProtected(f.ResultDataGrid, "OnCellDoubleClick", New DataGridViewCellEventArgs(2, 0))
                         Dim nd = Application.OpenForms.OfType(Of NDetail_Form).Single()
                         Assert.Equal({"한빛아파트", "101동", "5/15", "5억"}, {nd.LB_단지명.Text, nd.LB_동.Text, nd.LB_층.Text, nd.LB_가격.Text})
                         Assert.Contains("매매", nd.LB_유형.Text)
                         Assert.Equal(2, nd.DetailGrid.Rows.Count)
                         ' Detail cells run price, badge, date, agent, site and then the new-ad
                         ' mark 신규.
                         Assert.Equal({"5억", "일반", "25.12.01", "한빛공인중개사", "네이버", "신규"}, nd.DetailGrid.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value.ToString()).ToArray())
                         ' A detail not marked new shows an empty mark.
                         Assert.Equal("", nd.DetailGrid.Rows(1).Cells("Col_신규").Value)
                         nd.Close()

                         ' Row 2 is 103동, which has no details, so a message appears instead of a
                         ' form.
                         CallProtected(f.ResultDataGrid, "OnCellDoubleClick", New DataGridViewCellEventArgs(2, 2))
                         Assert.Empty(Application.OpenForms.OfType(Of NDetail_Form))
                     End Sub)
        Assert.Equal({"상세 매물 정보가 없습니다."}, UiThread.TakeMessages())
    End Sub

    <Fact>
    Public Sub MatchingButton_MatchesTheComplexAdsAgainstItsProperties()
        Seed()
        ' Only the four properties below exist when matching runs.
        dbManager.ClearAllProperties()
        dbManager.InsertProperty(New PropertyModel With {.PropertyType = "아파트", .ComplexName = "한빛아파트", .Dong = "101", .Ho = "501", .Floor = "5", .Type_Maemae = "Y", .Price_Maemae = "50000", .Converted4Percent = "4%"})
        dbManager.InsertProperty(New PropertyModel With {.PropertyType = "아파트", .ComplexName = "한빛아파트", .Dong = "102", .Ho = "301", .Floor = "3", .Type_Jeonse = "Y", .Price_Jeonse = "28000"})
        dbManager.InsertProperty(New PropertyModel With {.PropertyType = "아파트", .ComplexName = "한빛아파트", .Dong = "103", .Ho = "701", .Floor = "7", .Type_Maemae = "Y", .Price_Maemae = "90000"})
        dbManager.InsertProperty(New PropertyModel With {.PropertyType = "아파트", .ComplexName = "푸른마을", .Dong = "201", .Ho = "901", .Floor = "9", .Type_Maemae = "Y", .Price_Maemae = "70000"})
        ' Sorted by 동, so indexes 0, 1 and 2 are 101, 102 and 103.
        Dim props = dbManager.GetPropertyListByComplex("한빛아파트").OrderBy(Function(p) p.Dong).ToList()
        Dim f = OpenTemp()
        UiThread.Run(Sub()
                         f.CO_Search단지.SelectedItem = "한빛아파트"
                         ' The matching completes after the click returns, so the test waits for
                         ' its result in the database.
                         f.Btn_Matching.PerformClick()
                     End Sub)
        Assert.True(UiThread.WaitFor(Function() dbManager.GetPropertyById(props(0).ID).Matching = "O"))
        ' Ads ordered by building line up with the properties sorted by 동.
        Dim ads = DB_Module.GetRealEstateListByComplex("한빛아파트").OrderBy(Function(a) a.Building).ToList()
        ' same 동/층 and trade type: green when the price is the same, red when it differs; blue without the trade type
        Assert.Equal({"초록색", "빨간색", "파란색"}, ads.Select(Function(a) a.NatchingStatus).ToArray())
        ' 101동 matches on 동, on floor 5 against 5/15, on 매매, and on 50000 against 5억 (equal in
        ' units of 10,000 won). 102동 matches but 28000 differs from 3억. 103동 is a 매매 property
        ' against a 월세 ad.
        Assert.Equal({True, True, False}, ads.Select(Function(a) a.Natchingflag).ToArray())
        ' NatchingID holds the matched property's ID, and the unmatched ad keeps an empty one.
        Assert.Equal({props(0).ID.ToString(), props(1).ID.ToString(), ""}, ads.Select(Function(a) a.NatchingID).ToArray())
        ' The other complex's ad stays 파란색, even though a property with the same 동, floor, trade
        ' and price exists, because only the selected complex was matched.
        Assert.Equal("파란색", DB_Module.GetRealEstateListByComplex("푸른마을").Single().NatchingStatus)

        Dim p1 = dbManager.GetPropertyById(props(0).ID)
        ' The matched property receives the ad's price, floor text, status and trade type.
        Assert.Equal({"O", "5억", "5/15", "가격일치", "매매"}, {p1.Matching, p1.AdPrice, p1.Adfloor, p1.Maemul_Status, p1.Type_Maemul})
        Assert.Contains("한빛공인중개사", p1.AgencyGroup)
        Assert.Equal("가격상이", dbManager.GetPropertyById(props(1).ID).Maemul_Status)
        ' An unmatched property gets no Matching mark.
        Assert.True(String.IsNullOrEmpty(dbManager.GetPropertyById(props(2).ID).Matching))

        ' Detail_Form's 네이버 광고 button now finds the ad of the matched property
        UiThread.Run(Sub()
                         ' A Detail_Form opened on the matched property now finds its ad through
                         ' the stored match.
                         Dim d As New Detail_Form With {.TargetID = props(0).ID}
                         d.Show()
                         d.Btn_NaverAd_Open.PerformClick()
                         Assert.Equal("101동", Application.OpenForms.OfType(Of NDetail_Form).Single().LB_동.Text)
                         d.Close()
                     End Sub)
    End Sub

    <Fact>
    Public Sub TimerAtAnActiveHour_AndStartButton_ReachTheNaverSearch()
        Seed()
        Dim f = OpenTemp()
        ' Makes the current hour an active execution hour for this test.
        Dim hour = Now.Hour
        UiThread.Run(Sub() f.CO_Search단지.SelectedItem = "푸른마을")
        DB_Module.Set_Option.Execution_Time(hour).Active = True
        Try
            ' The timer starts the search only at minute 0 of an active hour.
            Dim atZero = UiThread.Run(Function()
                                          Dim zero = Now.Minute = 0 AndAlso Now.Hour = hour
                                          ' Timer1_Tick is private, so it is invoked by reflection
                                          ' with the form's own timer as the sender.
                                          GetType(Temp_Form).GetMethod("Timer1_Tick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {f.Timer1, EventArgs.Empty})
                                          Return zero
                                      End Function)
            Assert.Equal(If(atZero, "검색중", "N검색시작"), UiThread.Run(Function() f.Btn_Start.Text))
            If Not atZero Then
                ' Outside minute 0, the start button begins the same search.
                UiThread.Run(Sub() f.Btn_Start.PerformClick())
            End If
            UiThread.Run(Sub()
                             Assert.Equal("검색중", f.Btn_Start.Text)
                             ' Func_Module.검색중 is the global flag that a running search sets.
                             Assert.True(Func_Module.검색중)
                             Dim log = f.Log_Box.Items.Cast(Of String).ToList()
                             Assert.Contains(log, Function(l) l.EndsWith("▶검색을 시작합니다."))
                             Assert.Contains(log, Function(l) l.EndsWith("푸른마을 N검색 시작"))
                         End Sub)
            ' the new search replaces the complex's stored ads; the other complex keeps its own
            Assert.Empty(DB_Module.GetRealEstateListByComplex("푸른마을"))
            ' The first complex keeps its three ads.
            Assert.Equal(3, DB_Module.GetRealEstateListByComplex("한빛아파트").Count)
            ' Btn_Stop clears the flag.
            UiThread.Run(Sub() f.Btn_Stop.PerformClick())
            Assert.False(Func_Module.검색중)
        Finally
            ' Restores the hour and the flag even when an assertion fails, so later tests start
            ' with no search running.
            DB_Module.Set_Option.Execution_Time(hour).Active = False
            Func_Module.검색중 = False
        End Try
    End Sub

End Class
