' Detail_Form (issue 5): load, edit and save through the form and the server replacement, add, the
' address combos against the shipped EVLAFEN_Address.db, AutoSetAddress matching, the conversion and
' its reverse calculation, and the consultation stamp.
Public Class DetailFormTests
    Implements IClassFixture(Of TestServer)

    Private ReadOnly Server As TestServer

    ''' <summary>
    ''' xUnit creates a new instance for each test, so Use runs and queued UI messages are drained
    ''' before every test. This keeps messages from earlier tests out of the message assertions.
    ''' </summary>
    Public Sub New(server As TestServer)
        Me.Server = server
        server.Use()
        UiThread.TakeMessages()
    End Sub

    ''' <summary>
    ''' Returns each combo entry as the combo displays it (GetItemText), so the lists compare as
    ''' plain strings whatever the item objects are.
    ''' </summary>
    Private Shared Function Items(cb As ComboBox) As String()
        Return cb.Items.Cast(Of Object).Select(Function(o) cb.GetItemText(o)).ToArray()
    End Function

    ''' <summary>Shows a Detail_Form (its Load runs) and hands it to the test on the UI thread; closes it after.</summary>
    Private Shared Sub WithForm(id As Integer, test As Action(Of Detail_Form))
        WithShown(Function() New Detail_Form With {.TargetID = id}, test)
    End Sub

    ''' <summary>
    ''' Single fails when the complex name matches zero or several stored properties, so each test
    ''' uses a complex name of its own.
    ''' </summary>
    Private Shared Function Stored(complex As String) As PropertyModel
        Return dbManager.GetPropertyListByComplex(complex).Single()
    End Function

    <Fact>
    Public Sub LoadEditSave_RoundTripsThroughServer()
        dbManager.InsertProperty(New PropertyModel With {.PropertyType = "아파트", .ComplexName = "래미안역삼", .Dong = "101", .Ho = "1203",
            .AddressOld = "서울 강남구 역삼동 123-4", .AddressC = "", .Direction = "남향", .Converted4Percent = "4%", .Type_Maemae = "Y",
            .Type_Wulse = "Y", .Price_Maemae = "185000", .Price_Wulse = "10000", .Price_Imdae = "150", .OwnerName1 = "홍길동",
            .OwnerType1 = "본인", .OwnerCarrier1 = "SKT", .OwnershipType = "일반", .ProgressStatus = "진행중", .ContractAt = "2025-03-01", .EXPAt = "0000-00-00"})
        Dim id = Stored("래미안역삼").ID.Value
        Dim saved = 0
        WithForm(id, Sub(f)
                         AddHandler f.DataSaved, Sub(s, e) saved += 1
                         Assert.Equal("아파트", f.CO_PropertyType.Text)
                         ' The stored "185000" is shown with thousands separators. The saved
                         ' record later reads back "185,000", so the formatted text is what a save
                         ' stores.
                         Assert.Equal("185,000", f.TX_Price_Maemae.Text)
                         Assert.True(f.CK_Type_Maemae.Checked AndAlso f.CK_Type_Wulse.Checked AndAlso Not f.CK_Type_Jeonse.Checked)
                         ' The stored old-style address is split across the three combos, and the
                         ' rest goes to TX_DetailAD. The short 서울 is resolved to the combo's
                         ' 서울특별시.
                         Assert.Equal({"서울특별시", "강남구", "역삼동", "123-4"}, {f.cmbSido.Text, f.cmbGugun.Text, f.cmbDong.Text, f.TX_DetailAD.Text})
                         Assert.Equal({"남향", "4%", "본인", "SKT", "일반", "진행중"}, {f.CO_Direction.Text, f.CO_환산P.Text, f.CO_OwnerType1.Text, f.CO_OwnerCarrier1.Text, f.CO_OwnershipType.Text, f.CO_ProgressStatus.Text})
                         ' Expected conversion is 10000 + 150 × 1000 ÷ 4 = 47,500, the same rule
                         ' 환산계산 follows further down.
                         Assert.Equal("47,500", f.TX_ConvertedPercent.Text)
                         Assert.Equal("2025-03-01", f.Picker_ContractAt.Text)
                         Assert.Equal("0000-00-00", f.Picker_EXPAt.Text)
                         f.TX_ComplexName.Text = "래미안역삼2"
                         f.CO_Direction.Text = "동향"
                         ' Only the 동 combo changes. The saved AddressOld is rebuilt from all
                         ' three combos plus the detail text.
                         f.cmbDong.SelectedItem = "삼성동"
                         Click(f.Btn_Edit)
                     End Sub)
        ' Btn_Edit reports through the message queue and raises DataSaved exactly once.
        Assert.Equal({"데이터가 수정되었습니다."}, UiThread.TakeMessages())
        Assert.Equal(1, saved)
        Dim p = Stored("래미안역삼2")
        ' Edit updates the same row, so the ID survives the rename.
        Assert.Equal(id, p.ID.Value)
        Assert.Equal({"서울특별시", "강남구", "삼성동", "123-4", "서울특별시 강남구 삼성동 123-4"}, {p.AddressC, p.AddressG, p.AddressD, p.AddressDetail, p.AddressOld})
        ' The unchecked 전세 box is saved as "N" and the checked 매매 box as "Y".
        Assert.Equal({"동향", "185,000", "Y", "N", "2025-03-01"}, {p.Direction, p.Price_Maemae, p.Type_Maemae, p.Type_Jeonse, p.ContractAt})
        ' Reopening reads the renamed complex back from the server.
        WithForm(id, Sub(f) Assert.Equal("래미안역삼2", f.TX_ComplexName.Text))
    End Sub

    <Fact>
    Public Sub Add_NewPropertyWithAddressCombos()
        Dim saved = 0
        ' TargetID 0 opens the form in add mode with its defaults: 4% rate, 일반 ownership and
        ' today's contract date.
        WithForm(0, Sub(f)
                        AddHandler f.DataSaved, Sub(s, e) saved += 1
                        Assert.Equal({"4%", "일반", Today.ToString("yyyy-MM-dd")}, {f.CO_환산P.Text, f.CO_OwnershipType.Text, f.Picker_ContractAt.Text})
                        f.CO_PropertyType.Text = "오피스텔"
                        f.TX_ComplexName.Text = "민락오피스텔"
                        f.cmbSido.SelectedItem = "경기도"
                        f.cmbGugun.SelectedItem = "의정부시"
                        f.cmbDong.SelectedItem = "민락동"
                        f.CK_Type_Jeonse.Checked = True
                        f.TX_Price_Jeonse.Text = "30000"
                        Click(f.Btn_Add)
                    End Sub)
        Assert.Equal({"신규 데이터가 추가되었습니다."}, UiThread.TakeMessages())
        Assert.Equal(1, saved)
        Dim p = Stored("민락오피스텔")
        ' A typed price is saved as typed ("30000" without separators). The defaults shown on open
        ' are stored unchanged.
        Assert.Equal({"오피스텔", "경기도", "의정부시", "민락동", "Y", "30000", "4%", "일반"}, {p.PropertyType, p.AddressC, p.AddressG, p.AddressD, p.Type_Jeonse, p.Price_Jeonse, p.Converted4Percent, p.OwnershipType})
    End Sub

    ''' <summary>Issue 11: an opened property shows its split address and 중개사메모, 수정 keeps them; no address selects no 시도.</summary>
    <Fact>
    Public Sub Open_ShowsSavedAddressAndMemo_AndEditKeepsThem()
        WithForm(0, Sub(f)
                        f.TX_ComplexName.Text = "래미안대치"
                        f.cmbSido.SelectedItem = "서울특별시"
                        f.cmbGugun.SelectedItem = "강남구"
                        f.cmbDong.SelectedItem = "대치동"
                        f.TX_DetailAD.Text = "316 래미안대치"
                        f.TX_ADMemo.Text = "광고 메모"
                        Click(f.Btn_Add)
                    End Sub)
        Dim id = Stored("래미안대치").ID.Value
        ' Two open-and-edit passes check that the first edit does not change what the second open
        ' shows, so the split address and memo survive a save round trip.
        For pass = 1 To 2
            WithForm(id, Sub(f)
                             Assert.Equal({"서울특별시", "강남구", "대치동", "316 래미안대치", "광고 메모"}, {f.cmbSido.Text, f.cmbGugun.Text, f.cmbDong.Text, f.TX_DetailAD.Text, f.TX_ADMemo.Text})
                             Click(f.Btn_Edit)
                         End Sub)
        Next
        Dim p = Stored("래미안대치")
        Assert.Equal({"서울특별시", "강남구", "대치동", "316 래미안대치", "광고 메모"}, {p.AddressC, p.AddressG, p.AddressD, p.AddressDetail, p.ADMemo})

        ' Adds a property with no address at all.
        WithForm(0, Sub(f)
                        f.TX_ComplexName.Text = "주소없음"
                        Click(f.Btn_Add)
                    End Sub)
        WithForm(Stored("주소없음").ID.Value, Sub(f)
                                                ' No 시도 is selected when the stored address is
                                                ' empty, and editing such a property keeps AddressC
                                                ' empty.
                                                Assert.Equal(-1, f.cmbSido.SelectedIndex)
                                                Click(f.Btn_Edit)
                                            End Sub)
        Assert.Equal("", Stored("주소없음").AddressC)
        ' Drains the add and edit messages, which this test does not check.
        UiThread.TakeMessages()
    End Sub

    <Fact>
    Public Sub AddressCombos_FollowTheShippedFile()
        ' The combos read this file from the working directory; without it the item lists below
        ' would have nothing to show.
        Assert.True(IO.File.Exists("EVLAFEN_Address.db"))
        WithForm(0, Sub(f)
                        ' 시도 items come sorted, and none is selected on open.
                        Assert.Equal({"경기도", "부산광역시", "서울특별시", "인천광역시"}, Items(f.cmbSido))
                        Assert.Equal(-1, f.cmbSido.SelectedIndex)
                        f.cmbSido.SelectedItem = "경기도"
                        Assert.Equal({"남양주시", "양주시", "의정부시", "포천시"}, Items(f.cmbGugun))
                        f.cmbGugun.SelectedItem = "양주시"
                        Assert.Equal({"고읍동", "덕정동", "백석읍", "삼숭동", "옥정동", "장흥면"}, Items(f.cmbDong))
                        ' Choosing another 시도 reloads 구군 and empties 동 until a 구군 is picked.
                        f.cmbSido.SelectedItem = "부산광역시"
                        Assert.Equal({"해운대구"}, Items(f.cmbGugun))
                        Assert.Empty(Items(f.cmbDong))
                        ' ClearControls empties the dependent combos as well as clearing the
                        ' selection.
                        f.ClearControls()
                        Assert.Empty(Items(f.cmbGugun))
                        Assert.Empty(Items(f.cmbDong))
                    End Sub)
    End Sub

    <Fact>
    Public Sub AutoSetAddress_MatchesByCharactersThenSubstring()
        WithForm(0, Sub(f)
                        ' Each word is matched against one combo in turn. 서울 selects 서울특별시, 강남
                        ' selects 강남구, 역삼동 matches exactly, and the leftover words become the
                        ' detail text.
                        f.AutoSetAddress("서울 강남 역삼동 12-3 101호")
                        Assert.Equal({"서울특별시", "강남구", "역삼동", "12-3 101호"}, {f.cmbSido.Text, f.cmbGugun.Text, f.cmbDong.Text, f.TX_DetailAD.Text})
                        ' Every character of the key in any order: the first such item wins, so 양주시 picks 남양주시.
                        f.AutoSetAddress("경기 양주시 다산동")
                        Assert.Equal({"경기도", "남양주시", "다산동"}, {f.cmbSido.Text, f.cmbGugun.Text, f.cmbDong.Text})
                        ' An unknown 동 still selects the 구군 found from 의정부 and leaves the 동 combo
                        ' unselected.
                        f.AutoSetAddress("경기도 의정부 없는동")
                        Assert.Equal("의정부시", f.cmbGugun.Text)
                        Assert.Equal(-1, f.cmbDong.SelectedIndex)
                        ' This input leaves the 시도 from the previous call in place rather than
                        ' selecting 부산광역시.
                        f.AutoSetAddress("부산 해운대구")
                        Assert.Equal("경기도", f.cmbSido.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Conversion_AndReverseCalculationBranches()
        WithForm(0, Sub(f)
                        ' 환산계산 adds the deposit to the monthly rent times 1000 ÷ rate: 1000 + 50 ×
                        ' 250 = 13500 at 4%. A rate of 0 returns the deposit alone.
                        f.TX_Price_Wulse.Text = "1000"
                        f.TX_Price_WulseD.Text = "50"
                        Assert.Equal(13500, f.환산계산(4))
                        Assert.Equal(1000, f.환산계산(0))
                        ' Changing the rate combo recomputes TX_ConvertedPercent at once, here
                        ' without separators: 1000 + 50 × 200 = 11000 at 5%.
                        f.CO_환산P.Text = "5%"
                        Assert.Equal("11000", f.TX_ConvertedPercent.Text)
                        f.CO_환산P.Text = "4%"
                        Assert.Equal("13500", f.TX_ConvertedPercent.Text)

                        ' With the deposit cleared, the button solves for it from the total: 13500
                        ' − 50 × 250 = 1000.
                        f.TX_Price_Wulse.Text = ""
                        Click(f.Btn_환산계산)
                        Assert.Equal("1000", f.TX_Price_Wulse.Text)
                        ' With the rent cleared instead: (13500 − 1000) ÷ 250 = 50.
                        f.TX_Price_WulseD.Text = ""
                        Click(f.Btn_환산계산)
                        Assert.Equal("50", f.TX_Price_WulseD.Text)
                        ' The refusals follow, each with its own message in the order asserted
                        ' below: both values present, both empty, a non-numeric value, and an
                        ' empty total.
                        Click(f.Btn_환산계산)
                        f.TX_Price_Wulse.Text = ""
                        f.TX_Price_WulseD.Text = ""
                        Click(f.Btn_환산계산)
                        f.TX_Price_Wulse.Text = "x"
                        Click(f.Btn_환산계산)
                        f.TX_ConvertedPercent.Text = ""
                        Click(f.Btn_환산계산)
                    End Sub)
        ' Each click reports exactly one message, so the six texts line up with the six clicks
        ' above.
        Assert.Equal({"보증금이 계산되었습니다.", "월세가 계산되었습니다.",
                      "보증금과 월세가 모두 입력되어 있습니다. 역계산할 항목을 지우고 다시 눌러주세요.",
                      "보증금과 월세 중 하나는 입력되어 있어야 역계산이 가능합니다.",
                      "입력된 값이 올바른 숫자인지 확인해주세요.",
                      "환산율(%)과 총 환산보증금(환산금)이 입력되어야 역계산이 가능합니다."}, UiThread.TakeMessages())
    End Sub

    <Fact>
    Public Sub ConsultationStamp_AndNaverAdWithoutComplex()
        ' The stamp takes the user name from Set_Option at the time of the click.
        Set_Option.UserName = "김실장"
        WithForm(0, Sub(f)
                         f.TX_ProgressMemo.Text = "첫 상담"
                         ' Btn_상담내용 puts a "[date time][user] : " line and a line break in front
                         ' of the existing memo text.
                         Click(f.Btn_상담내용)
                         Assert.Matches("^\[\d{4}-\d\d-\d\d \d\d:\d\d:\d\d\]\[김실장\] : \r?\n첫 상담$", f.TX_ProgressMemo.Text)
                         ' With no complex name there is nothing to match, so the ad button only
                         ' reports and opens no form.
                         Click(f.Btn_NaverAd_Open)
                     End Sub)
        Assert.Equal({"단지명 정보가 없어 매칭된 네이버 매물을 찾을 수 없습니다."}, UiThread.TakeMessages())
    End Sub
End Class
