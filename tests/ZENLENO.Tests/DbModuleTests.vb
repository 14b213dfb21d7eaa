' DB_Module: settings JSON, the Naver ad store (NaverAD.sqlite), the ad list and the ad matching.
Public Class DbModuleTests
    Implements IClassFixture(Of TestServer)

    ''' <summary>
    ''' Nothing is cleared here, so each test works on its own complex name, and the 모든단지 count
    ''' below is only a lower bound.
    ''' </summary>
    Public Sub New(server As TestServer)
        server.Use()
    End Sub

    Private Shared Function Ad(complex As String, building As String, floor As String, trade As String, price As String, agent As String) As RealEstateModel
        ' A fresh GUID per ad keeps every ad in its own group; its one detail repeats the title
        ' price with the given agent and is marked as a new ad.
        Dim m As New RealEstateModel With {.ComplexName = complex, .Building = building, .Floor = floor, .Trade_Type = trade, .Title_Price = price, .GroupID = Guid.NewGuid().ToString()}
        m.Details.Add(New RealEstateDetailModel With {.Price = price, .AgentName = agent, .IsNewAd = True})
        Return m
    End Function

    <Fact>
    Public Sub Settings_RoundTrip()
        Dim path = IO.Path.Combine(Application.StartupPath, "Setting.json")
        ' The real Setting.json is kept and, in Finally, put back, or deleted if there was none,
        ' so the test leaves the settings file as it found it.
        Dim saved = If(IO.File.Exists(path), IO.File.ReadAllText(path), Nothing)
        Try
            ' Fresh objects plus a load give the values from the file, or the defaults, before the
            ' edits.
            Set_Option = New OptionInfo : 저장단지 = New DanjiInfo
            LoadSettingsFromJson()
            Set_Option.CompanyName = "제니스부동산"
            ' Only header 5 is switched off; header 4, asserted active below, is not touched.
            CheckHeader(5).Active = False
            Execution_Time(3).Active = True
            저장단지.단지명(2) = "테스트단지" : 저장단지.주소(2) = "서울시 강남구"
            SaveSettingsToJson()
            Set_Option = New OptionInfo : 저장단지 = New DanjiInfo
            LoadSettingsFromJson()
            Assert.Equal("제니스부동산", Set_Option.CompanyName)
            Assert.False(CheckHeader(5).Active)
            Assert.True(CheckHeader(4).Active)
            Assert.True(Execution_Time(3).Active)
            ' Time_H of entry 3 is not set here and still reads 3 after the round trip.
            Assert.Equal(3, Execution_Time(3).Time_H)
            ' After a load, CheckHeader is the same array as Set_Option.CheckHeaders, so edits
            ' made through CheckHeader are what SaveSettingsToJson writes.
            Assert.Same(CheckHeader, Set_Option.CheckHeaders)
            Assert.Equal("서울시 강남구", 저장단지.주소(2))
        Finally
            If saved Is Nothing Then IO.File.Delete(path) Else IO.File.WriteAllText(path, saved)
            ' Fresh objects are reloaded from the restored file, so later tests see the original
            ' settings.
            Set_Option = New OptionInfo : 저장단지 = New DanjiInfo
            LoadSettingsFromJson()
        End Try
    End Sub

    <Fact>
    Public Sub AdStore_RoundTrip_NewSearchReplaces()
        ' PrepareNaverSearch comes before each save; the second call below shows that a new search
        ' for the same complex drops the ads stored before it.
        PrepareNaverSearch("DB저장")
        Dim first = Ad("DB저장", "101동", "5/15", "매매", "5억", "가중개")
        first.Natchingflag = True
        SaveRealEstateToDB({first, Ad("DB저장", "102동", "3/15", "전세", "3억", "나중개")}.ToList())
        Dim got = GetRealEstateListByComplex("DB저장")
        Assert.Equal({"101동", "102동"}, got.Select(Function(a) a.Building))
        ' Natchingflag is stored per ad, and First_Agent comes back as the AgentName of the first
        ' detail.
        Assert.True(got(0).Natchingflag)
        Assert.False(got(1).Natchingflag)
        Assert.Equal("가중개", got(0).First_Agent)
        Assert.True(got(0).Details(0).IsNewAd)
        ' At least 2, since the store also holds the other tests' complexes.
        Assert.True(GetRealEstateListByComplex("모든단지").Count >= 2)

        PrepareNaverSearch("DB저장")
        SaveRealEstateToDB({Ad("DB저장", "103동", "7/15", "월세", "1억/100", "다중개")}.ToList())
        ' Only 103동 remains after the second search; 101동 and 102동 are gone.
        Assert.Equal({"103동"}, GetRealEstateListByComplex("DB저장").Select(Function(a) a.Building))
    End Sub

    <Fact>
    Public Sub LoadRealEstateData_FiltersAndTotals()
        PrepareNaverSearch("DB목록")
        SaveRealEstateToDB({Ad("DB목록", "101동", "5/15", "매매", "5억", "가중개"), Ad("DB목록", "101동", "7/15", "전세", "3억", "나중개"),
                            Ad("DB목록", "102동", "9/15", "월세", "1억/100", "가중개")}.ToList())
        UiThread.Run(Sub()
                         Dim f = Global.ZENLENO.My.MyProject.Forms.Temp_Form
                         ' LoadRealEstateData fills Temp_Form's grid; TX_Total counts all rows,
                         ' and TX_Total1 to 3 split them by trade type, one each here.
                         LoadRealEstateData("DB목록", "", "")
                         Assert.Equal(3, f.ResultDataGrid.Rows.Count)
                         Assert.Equal({"3", "1", "1", "1"}, {f.TX_Total.Text, f.TX_Total1.Text, f.TX_Total2.Text, f.TX_Total3.Text})
                         ' The match column is shown, while GroupID is not in the grid at all.
                         Assert.True(f.ResultDataGrid.Columns("NatchingImage").Visible)
                         Assert.False(f.ResultDataGrid.Columns.Contains("GroupID"))
                         ' 동 101 keeps the 매매 and 전세 ads of 101동 and drops the 102동 월세 ad, so
                         ' TX_Total3, the 월세 count, goes to 0.
                         LoadRealEstateData("DB목록", "동", "101")
                         Assert.Equal({"2", "1", "1", "0"}, {f.TX_Total.Text, f.TX_Total1.Text, f.TX_Total2.Text, f.TX_Total3.Text})
                         LoadRealEstateData("DB목록", "중개사", "가중개")
                         Assert.Equal("2", f.TX_Total.Text)
                         ' With no search type the keyword still narrows the list: only the 나중개 ad
                         ' is left.
                         LoadRealEstateData("DB목록", "", "나중개")
                         Assert.Equal("1", f.TX_Total.Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub Matching_MarksAdsAndWritesProperties()
        ' 101/501 and 102동/301호 both match their 동 ads below, so the 동 and 호 suffixes do not stop
        ' a match, and the floor is read from 호 (501 is the 5th floor, 301 the 3rd).
        dbManager.InsertPropertiesBulk({
            New PropertyModel With {.ComplexName = "DB매칭", .Dong = "101", .Ho = "501", .Type_Maemae = "Y", .Price_Maemae = "53,000"},
            New PropertyModel With {.ComplexName = "DB매칭", .Dong = "102동", .Ho = "301호", .Type_Jeonse = "Y", .Price_Jeonse = "30000"},
            New PropertyModel With {.ComplexName = "DB매칭", .Dong = "103", .Ho = "701", .Floor = "7층", .Type_Maemae = "Y", .Price_Maemae = "60000", .Type_Wulse = "N"},
            New PropertyModel With {.ComplexName = "DB매칭", .Dong = "104", .Ho = "1203", .Type_Maemae = "Y", .Price_Maemae = "50000"}}.ToList())
        PrepareNaverSearch("DB매칭")
        ' 101동 at 5억 3,000 equals 53,000 (가격일치); 102동 at 3억 5,000 is 35000 against 30000 (가격상이);
        ' the fifth ad repeats 101동 at a higher price.
        SaveRealEstateToDB({Ad("DB매칭", "101동", "5/15", "매매", "5억 3,000", "가중개"), Ad("DB매칭", "102동", "3/20", "전세", "3억 5,000", "나중개"),
                            Ad("DB매칭", "103동", "7/15", "월세", "1억/100", "다중개"), Ad("DB매칭", "104동", "5/15", "매매", "5억", "라중개"),
                            Ad("DB매칭", "101동", "5/15", "매매", "5억 5,000", "마중개")}.ToList())

        ' Wait blocks until the async matching has finished.
        RunAdMatchingForComplexAsync("DB매칭", dbManager).Wait()

        Dim props = dbManager.GetPropertyListByComplex("DB매칭").ToDictionary(Function(p) p.Dong)
        Dim all = GetRealEstateListByComplex("DB매칭")
        ' Take(4) relies on the ads coming back in save order: the fifth repeats 101동 and would
        ' make ToDictionary throw on the duplicate key.
        Dim ads = all.Take(4).ToDictionary(Function(a) a.Building)
        Assert.Equal(5, all.Count)
        ' Values enumerate in insertion order here, so the colours line up with 101동 to 104동: the
        ' price match is 초록색 and the price gap 빨간색; the 103동 월세 ad is 파란색 without being matched,
        ' and 104동 gets no colour.
        Assert.Equal({"초록색", "빨간색", "파란색", ""}, ads.Values.Select(Function(a) a.NatchingStatus))
        Assert.Equal({True, True, False, False}, ads.Values.Select(Function(a) a.Natchingflag))
        Assert.Equal(props("101").ID.ToString(), ads("101동").NatchingID)
        Assert.Equal(props("102동").ID.ToString(), ads("102동").NatchingID)
        Assert.Equal("", ads("103동").NatchingID)
        ' the later, dearer 101동 ad is marked too, but does not overwrite what the first ad wrote
        Assert.Equal({"빨간색", props("101").ID.ToString()}, {all(4).NatchingStatus, all(4).NatchingID})

        Dim p1 = props("101")
        ' The first 101동 ad's facts are written to property 101: its price text, floor, agent and
        ' trade type, with 가격일치 as the status.
        Assert.Equal({"O", "5억 3,000", "5/15", "가격일치", "가중개", "매매"}, {p1.Matching, p1.AdPrice, p1.Adfloor, p1.Maemul_Status, p1.AgencyGroup, p1.Type_Maemul})
        Assert.Equal("가격상이", props("102동").Maemul_Status)
        Assert.True(String.IsNullOrEmpty(props("103").Matching))
        ' without 층수 the floor comes from 호: 1203 is the 12th floor, so the 5th-floor 104동 ad does not match
        Assert.True(String.IsNullOrEmpty(props("104").Matching))
    End Sub
End Class
