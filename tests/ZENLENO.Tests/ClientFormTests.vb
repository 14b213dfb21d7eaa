' Client_Form and CDetail_Form (issue 7) through the server replacement: the list on open, the 분류,
' 관심 and search filters (button and Enter), the favourite toggle from the right-click menu, delete after
' confirming, add (with the duplicate check) and edit in CDetail_Form with the list refreshed, the property
' match search with its count and double-click, the owner sync, minimise/full screen/close; and the rules:
' FormatPrice, the range combo bands and slider thumbs, the unlimited flag of the last band, the favourite star
' mapping and the owner sync's matching of existing phones.
Public Class ClientFormTests
    Implements IClassFixture(Of TestServer)

    ''' <summary>
    ''' A fresh instance for each test; the constructor below empties both stores and the message
    ''' queue, so every test starts with no clients and no properties.
    ''' </summary>
    Private ReadOnly clientDB As New ClientDatabaseManager()

    Public Sub New(server As TestServer)
        server.Use()
        clientDB.ClearAllClients()
        dbManager.ClearAllProperties()
        UiThread.TakeMessages()
    End Sub

    ''' <summary>Calls a protected On... method of a control (a click, a key, a mouse press, a cell double-click).</summary>
    Private Shared Sub Raise(c As Control, method As String, e As EventArgs)
        ' GetMethod with DeclaredOnly looks at one type only, so the loop climbs the base types
        ' until one declares the method; Invoke through that base MethodInfo still dispatches to
        ' the most derived override, so the control reacts as to a real event.
        Dim t = c.GetType()
        Do Until t.GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.DeclaredOnly) IsNot Nothing
            t = t.BaseType
        Loop
        t.GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.DeclaredOnly).Invoke(c, {e})
    End Sub

    ''' <summary>
    ''' Looks the new client up by phone to get its ID; if several clients share the phone, the last
    ''' row returned is taken.
    ''' </summary>
    Private Function AddClient(type As String, name As String, phone As String, Optional favorite As String = "N", Optional manager As String = "") As Integer
        clientDB.InsertClient(New ClientModel With {.ClientType = type, .ClientName1 = name, .ClientContact1 = phone, .Favorite = favorite, .ManagerInCharge = manager})
        Return CInt(clientDB.SearchClientsDetail("", False, "전화번호", phone).Rows.Cast(Of DataRow).Last()("ID"))
    End Function

    ''' <summary>
    ''' Returns the ID of the last property listed for the complex, taken to be the one just
    ''' inserted; Converted4Percent is filled before the insert on every property this class adds.
    ''' </summary>
    Private Shared Function AddProperty(p As PropertyModel) As Integer
        p.Converted4Percent = "4%"
        dbManager.InsertProperty(p)
        Return dbManager.GetPropertyListByComplex(p.ComplexName).Last().ID.Value
    End Function

    ''' <summary>
    ''' Sorted so that the assertions do not depend on the grid's row order.
    ''' </summary>
    Private Shared Function Names(f As Client_Form) As String()
        Return Column(f.ClientGrid, "성명").OrderBy(Function(s) s).ToArray()
    End Function

    ''' <summary>Shows the default Client_Form (its Load lists the clients) and hands it to the test on the UI thread; closes it after.</summary>
    Private Shared Sub WithClients(test As Action(Of Client_Form))
        WithShown(Function() Forms.Client_Form, test)
    End Sub

    <Fact>
    Public Sub ListOnOpen_WithFavouriteStars()
        AddClient("임차고객", "김철수", "010-1111-1111", "Y")
        AddClient("임대고객", "이영희", "010-2222-2222", "y")
        AddClient("임대인", "박민수", "010-3333-3333", Nothing)
        AddClient("임차고객", "최지은", "010-4444-4444", "N")
        WithClients(Sub(f)
                        Assert.Equal("전체 : 4명", f.LB_Total.Text)
                        ' Only Y (in any case) is a filled star; N, NULL or anything else an empty one.
                        Assert.Equal({"김철수★", "박민수☆", "이영희★", "최지은☆"},
                                     f.ClientGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) $"{r.Cells("성명").Value}{r.Cells("관심").Value}").OrderBy(Function(s) s).ToArray())
                        Assert.False(f.ClientGrid.Columns("ID").Visible)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Filters_CategoryFavouriteAndSearch()
        AddClient("임차고객", "김철수", "010-1111-1111", "Y")
        AddClient("임대고객", "이영희", "010-2222-2222", "Y", "홍담당")
        AddClient("임대인", "박민수", "010-3333-3333")
        WithClients(Sub(f)
                        ' Setting SelectedItem is enough to refilter: no search click is needed
                        ' for the category or for the 관심 box.
                        f.CO_SortClient.SelectedItem = "임차고객"
                        Assert.Equal({"김철수"}, Names(f))
                        ' 임대고객 also lists the 임대인 client 박민수, so this category covers both the
                        ' 임대고객 and the 임대인 types.
                        f.CO_SortClient.SelectedItem = "임대고객"
                        Assert.Equal({"박민수", "이영희"}, Names(f))
                        ' 관심 narrows within the chosen category: of 박민수 and 이영희, only 이영희 has
                        ' Favorite Y.
                        f.CK_관심.Checked = True
                        Assert.Equal({"이영희"}, Names(f))
                        ' With 모든고객 and 관심 together, both favourites show: 김철수 and 이영희.
                        f.CO_SortClient.SelectedItem = "모든고객"
                        Assert.Equal({"김철수", "이영희"}, Names(f))
                        f.CK_관심.Checked = False
                        f.CO_SearchType.SelectedItem = "담당자"
                        f.TX_Search_Grid.Text = "홍"
                        ' The 담당자 search matches part of ManagerInCharge: 홍 finds 홍담당.
                        Click(f.Btn_Search_Grid)
                        Assert.Equal({"이영희"}, Names(f))
                        f.CO_SearchType.SelectedItem = "전화번호"
                        f.TX_Search_Grid.Text = "3333"
                        ' Enter in the search box runs the same search as the button, and the
                        ' total label then counts only the rows shown.
                        Raise(f.TX_Search_Grid, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                        Assert.Equal({"박민수"}, Names(f))
                        Assert.Equal("전체 : 1명", f.LB_Total.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub FavouriteToggle_FromTheRightClickMenu()
        Dim id = AddClient("임차고객", "김철수", "010-1111-1111")
        WithClients(Sub(f)
                        ' Two passes: the first toggle turns the default N into Y, and the second
                        ' turns it back to N.
                        For Each expected In {"Y", "N"}
                            Dim r = f.ClientGrid.GetRowDisplayRectangle(0, False)
                            ' A right press inside row 0 makes the grid keep that row's client ID
                            ' in Tag, which the menu's toggle then acts on.
                            Raise(f.ClientGrid, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, r.X + 5, r.Y + 5, 0))
                            Assert.Equal(id, CInt(f.ClientGrid.Tag))
                            f.mnuFavoriteToggle.PerformClick()
                            f.ContextMenuStrip1.Close()
                            Assert.Equal(expected, clientDB.GetClientById(id).Favorite)
                            ' The grid is refreshed after the toggle, so the single row's star
                            ' follows the stored value.
                            Assert.Equal({If(expected = "Y", "★", "☆")}, Column(f.ClientGrid, "관심"))
                        Next
                    End Sub)
    End Sub

    <Fact>
    Public Sub Delete_SelectedClientsAfterConfirming()
        AddClient("임차고객", "김철수", "010-1111-1111")
        AddClient("임차고객", "이영희", "010-2222-2222")
        AddClient("임차고객", "박민수", "010-3333-3333")
        WithClients(Sub(f)
                        f.ClientGrid.ClearSelection()
                        ' With nothing selected, Delete only warns and asks no question.
                        Click(f.Btn_Delete)
                        Assert.Equal({"삭제할 고객을 먼저 선택해주세요."}, UiThread.TakeMessages())
                        For Each r As DataGridViewRow In f.ClientGrid.Rows
                            ' Selects 김철수 and 이영희, so the question counts 2 clients.
                            r.Selected = r.Cells("성명").Value.ToString() <> "박민수"
                        Next
                        ' The scaffold's closer cancels the question: nothing is deleted.
                        Click(f.Btn_Delete)
                        Assert.Equal({"선택한 2명의 고객 정보를 정말 삭제하시겠습니까?"}, UiThread.TakeMessages())
                        Assert.Equal(3, f.ClientGrid.Rows.Count)
                        ' AnswerYes confirms this one question, so the two selected rows are
                        ' deleted and the list is reloaded.
                        UiThread.AnswerYes(Sub() Click(f.Btn_Delete))
                        Assert.Equal({"박민수"}, Names(f))
                    End Sub)
        ' Read again from the store after the form has closed, to show that the deletion was saved
        ' and not only hidden.
        Assert.Equal({"박민수"}, clientDB.SearchClientsDetail("", False, "", "").Rows.Cast(Of DataRow).Select(Function(r) r("ClientName1")).ToArray())
    End Sub

    <Fact>
    Public Sub Add_InCDetailForm_WithTheDuplicateCheck_RefreshesTheList()
        AddClient("임차고객", "김철수", "010-1111-1111")
        WithClients(Sub(f)
                        ' Add opens CDetail_Form with TargetID 0, which marks a new client.
                        Click(f.Btn_Add)
                        Dim d = Application.OpenForms.OfType(Of CDetail_Form).Single()
                        Assert.Equal(0, d.TargetID)
                        ' Only these two types are offered; 임대인 is not one of them.
                        Assert.Equal({"임차고객", "임대고객"}, d.CO_ClientType.Items.Cast(Of String).ToArray())
                        d.CO_ClientType.SelectedItem = "임대고객"
                        d.TX_ClientName1.Text = "김철수"
                        ' The same name and phone as 김철수 count as a duplicate even though the type
                        ' differs, and the form stays open after the message.
                        d.TX_ClientContact1.Text = "010-1111-1111"
                        Click(d.Btn_Save)
                        Assert.Equal({"이미 등록된 고객입니다. (성명, 연락처 중복)"}, UiThread.TakeMessages())
                        Assert.False(d.IsDisposed)
                        ' A new phone clears the duplicate check, so Save stores the client,
                        ' closes the form, and the list then counts 2.
                        d.TX_ClientContact1.Text = "010-9999-9999"
                        d.CO_DesiredType.SelectedItem = "오피스텔"
                        d.CO_Trade_Type.SelectedItem = "월세"
                        d.TX_Budget.Text = "5000"
                        d.TX_ClientMemo.Text = "역세권"
                        Click(d.Btn_Save)
                        Assert.True(d.IsDisposed)
                        Assert.Equal("전체 : 2명", f.LB_Total.Text)
                    End Sub)
        Dim c = clientDB.SearchClientsDetail("", False, "전화번호", "9999").Rows(0)
        ' A new client gets Favorite N and CreateAt as today's date in yyyy-MM-dd; Budget is
        ' stored as the text typed.
        Assert.Equal({"임대고객", "김철수", "오피스텔", "월세", "5000", "역세권", "N", Today.ToString("yyyy-MM-dd")},
                     {"ClientType", "ClientName1", "DesiredType", "Trade_Type", "Budget", "ClientMemo", "Favorite", "CreateAt"}.Select(Function(n) c(n).ToString()).ToArray())
    End Sub

    <Fact>
    Public Sub Edit_InCDetailForm_ByDoubleClick_KeepsWhatItDoesNotShow()
        Dim id = AddClient("임대인", "박민수", "010-3333-3333", "Y")
        WithClients(Sub(f)
                        ' Double-clicking cell (0, 0) opens CDetail_Form for that row's client,
                        ' with TargetID set to its ID.
                        Raise(f.ClientGrid, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 0))
                        Dim d = Application.OpenForms.OfType(Of CDetail_Form).Single()
                        Assert.Equal(id, d.TargetID)
                        Assert.Equal({"임대인", "박민수", "010-3333-3333"}, {d.CO_ClientType.Text, d.TX_ClientName1.Text, d.TX_ClientContact1.Text})
                        d.TX_ClientName1.Text = "박민호"
                        d.TX_ProgressStatus.Text = "계약완료"
                        Click(d.Btn_Save)
                        Assert.True(d.IsDisposed)
                        ' The list is reloaded after saving, so the new name shows at once.
                        Assert.Equal({"박민호"}, Names(f))
                    End Sub)
        Dim c = clientDB.GetClientById(id)
        ' Favorite and ClientType, untouched in the form, keep their earlier values, while the
        ' edited fields are saved.
        Assert.Equal({"박민호", "계약완료", "Y", "임대인"}, {c.ClientName1, c.ProgressStatus, c.Favorite, c.ClientType})
    End Sub

    <Fact>
    Public Sub MatchSearch_CountUnlimitedFlagAndDoubleClick()
        ' The counts below fit prices read in 만원: 250,000 (comma and all) is 25억, 350000 is 35억
        ' and 6000000 is 600억.
        AddProperty(New PropertyModel With {.PropertyType = "아파트", .ComplexName = "래미안", .Type_Maemae = "Y", .Price_Maemae = "250,000"})
        AddProperty(New PropertyModel With {.PropertyType = "아파트", .ComplexName = "래미안", .Type_Maemae = "Y", .Price_Maemae = "350000"})
        AddProperty(New PropertyModel With {.PropertyType = "아파트", .ComplexName = "래미안", .Dong = "301", .Type_Maemae = "Y", .Price_Maemae = "6000000"})
        Dim xi = AddProperty(New PropertyModel With {.PropertyType = "아파트", .ComplexName = "자이", .Type_Jeonse = "Y", .Price_Jeonse = "50000"})
        WithClients(Sub(f)
                        ' The complex combo lists 모든단지 first, then each complex that has a
                        ' property.
                        Assert.Equal({"모든단지", "래미안", "자이"}, f.CO_Search단지.Items.Cast(Of String).ToArray())
                        f.CK_매매.Checked = True
                        ' The upper thumb at the top of the 0원 ~ 30억 band: the label says 최대, but 30억 is the limit.
                        f.ModernRangeSlider1.ValueMax = f.ModernRangeSlider1.Maximum
                        Assert.Equal("0 ~ 최대", f.LB_범위매매V.Text)
                        ' Only the 25억 property lies inside 0 ~ 30억, so one result; 35억 is out,
                        ' and 600억 is far out.
                        Click(f.Btn_Search)
                        Assert.Equal("검색결과 : 1건", f.Btn_Result_Cnt.Text)
                        ' The last band, thumbs where the combo put them: no upper limit above 300억.
                        f.CO_매매범위.SelectedItem = "300억 ~ 전체"
                        Click(f.Btn_Search)
                        ' The slider top for this band is 5000, that is 500억, yet the 600억
                        ' property is still found; the 25억 and 35억 ones fall below 300억.
                        Assert.Equal("검색결과 : 1건", f.Btn_Result_Cnt.Text)
                        Assert.Equal({"301"}, Column(f.ResultGrid, "Dong"))
                        f.CK_매매.Checked = False
                        ' 전세 alone, with 자이 chosen, finds the 자이 property, whose only trade is 전세.
                        f.CK_전세.Checked = True
                        f.CO_Search단지.SelectedItem = "자이"
                        Click(f.Btn_Search)
                        Assert.Equal({"자이"}, Column(f.ResultGrid, "ComplexName"))
                        ' Double-clicking the result opens Detail_Form for that property's ID.
                        Raise(f.ResultGrid, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 0))
                        Dim d = Application.OpenForms.OfType(Of Detail_Form).Single()
                        Assert.Equal(xi, d.TargetID)
                        d.Close()
                    End Sub)
    End Sub

    <Fact>
    Public Sub RangeCombos_SetTheSliderBands()
        WithClients(Sub(f)
                        Dim s1 = f.ModernRangeSlider1, s2 = f.ModernRangeSlider2, s3 = f.ModernRangeSlider3
                        ' One unit of this slider is 0.1억 (1000만): 30억 ~ 60억 sets Minimum and
                        ' Maximum to 300 and 600 and puts both thumbs at the ends.
                        f.CO_매매범위.SelectedItem = "30억 ~ 60억"
                        Assert.Equal({300, 600, 300, 600}, {s1.Minimum, s1.Maximum, s1.ValueMin, s1.ValueMax})
                        ' The label is written while the band is still widened, so it names the band's top, not 최대.
                        Assert.Equal("30억 ~ 60억", f.LB_범위매매V.Text)
                        f.CO_매매범위.SelectedItem = "300억 ~ 전체"
                        ' 300억 ~ 전체 gives 3000 to 5000, the band's top slider value being 500억.
                        Assert.Equal({3000, 5000, 3000, 5000}, {s1.Minimum, s1.Maximum, s1.ValueMin, s1.ValueMax})
                        f.CO_보증금범위.SelectedItem = "60억 ~ 90억"
                        Assert.Equal({600, 900, 600, 900}, {s2.Minimum, s2.Maximum, s2.ValueMin, s2.ValueMax})
                        ' The 월세 slider uses 10만 per unit: 1천만 ~ 2천만 gives 100 to 200, and the
                        ' label shows 1000만 ~ 2000만.
                        f.CO_월세범위.SelectedItem = "1천만 ~ 2천만"
                        Assert.Equal({100, 200, 100, 200}, {s3.Minimum, s3.Maximum, s3.ValueMin, s3.ValueMax})
                        Assert.Equal("1000만 ~ 2000만", f.LB_범위월세V.Text)
                        s3.ValueMin = 150
                        ' With the max thumb at the band's top, the label says 최대 for the upper
                        ' end; 150 is 1500만.
                        Assert.Equal("1500만 ~ 최대", f.LB_범위월세V.Text)
                        s3.ValueMin = 100
                        ' With both thumbs at the band's ends, the label becomes 전체.
                        Assert.Equal("전체", f.LB_범위월세V.Text)
                        ' Raising Minimum above ValueMax pulls both values up; no inverted range.
                        s2.ValueMax = 650
                        s2.Minimum = 700
                        Assert.Equal({700, 700}, {s2.ValueMin, s2.ValueMax})
                        ' The max thumb dragged down onto the min thumb at the start can be dragged up again.
                        f.CO_매매범위.SelectedItem = "0원 ~ 30억"
                        Dim y = s1.Height \ 2
                        ' A thumb at Minimum or Maximum is taken to sit 8 px from its end;
                        ' pressing at Width - 8 grabs the max thumb, and dragging it to 8 pulls
                        ' both values to 0.
                        Raise(s1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, s1.Width - 8, y, 0))
                        Raise(s1, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 8, y, 0))
                        Raise(s1, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 8, y, 0))
                        Assert.Equal({0, 0}, {s1.ValueMin, s1.ValueMax})
                        ' Both thumbs now sit at 0; a press there and a drag to the right must
                        ' move the max thumb, so ValueMin stays 0 and ValueMax lands near half of
                        ' 0 ~ 300, checked loosely as 100 to 200.
                        Raise(s1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 8, y, 0))
                        Raise(s1, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, s1.Width \ 2, y, 0))
                        Raise(s1, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, s1.Width \ 2, y, 0))
                        Assert.Equal(0, s1.ValueMin)
                        Assert.InRange(s1.ValueMax, 100, 200)
                    End Sub)
    End Sub

    <Fact>
    Public Sub FormatPrice_EokAndMan()
        ' FormatPrice is a private instance method, so it is reached by reflection on a
        ' Client_Form built on the UI thread and disposed afterwards.
        Dim format = GetType(Client_Form).GetMethod("FormatPrice", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        UiThread.Run(Sub()
                         Using f As New Client_Form()
                             ' The input is in 원: 3550000000 gives 35억 5000만, 100010000 gives 1억
                             ' 1만, zero gives 0, and 9999, under 1만 but not zero, gives an empty
                             ' string.
                             Assert.Equal({"0", "30억", "35억 5000만", "5000만", "1억 1만", ""},
                                          {0L, 3000000000L, 3550000000L, 50000000L, 100010000L, 9999L}.Select(Function(p) format.Invoke(f, {p}).ToString()).ToArray())
                         End Using
                     End Sub)
    End Sub

    <Fact>
    Public Sub OwnerSync_AddsNewOwnersAndLinksExistingPhones()
        Dim kim = AddClient("임차고객", "김철수", "010-1111-1111")
        ' The spaces around this phone are ignored in matching, so the owner links to the existing
        ' 김철수 although the name and type differ: the match is by phone alone.
        Dim p1 = AddProperty(New PropertyModel With {.ComplexName = "A", .OwnerName1 = "김소유", .OwnerContact1 = " 010-1111-1111 "})
        Dim p2 = AddProperty(New PropertyModel With {.ComplexName = "B", .OwnerName1 = "이영희", .OwnerContact1 = "010-2222-3333"})
        ' p3 and p4 share a phone, so a single new 임대인 is made, named after the first owner, 박민수,
        ' and both properties link to it.
        Dim p3 = AddProperty(New PropertyModel With {.ComplexName = "C", .OwnerName1 = "박민수", .OwnerContact1 = "010-4444-5555"})
        Dim p4 = AddProperty(New PropertyModel With {.ComplexName = "D", .OwnerName1 = "박민호", .OwnerContact1 = "010-4444-5555"})
        ' The same number without hyphens is another number.
        Dim p5 = AddProperty(New PropertyModel With {.ComplexName = "E", .OwnerName1 = "정", .OwnerContact1 = "01011111111"})
        ' F has no phone and G no owner name; neither adds a client, which is why 3 are added and
        ' the list counts 4.
        AddProperty(New PropertyModel With {.ComplexName = "F", .OwnerName1 = "최", .OwnerContact1 = ""})
        AddProperty(New PropertyModel With {.ComplexName = "G", .OwnerName1 = "", .OwnerContact1 = "010-7777-7777"})
        UiThread.Run(Sub()
                         Forms.Client_Form.Show()
                         ' AnswerYes answers the confirmation question the sync asks before it
                         ' starts.
                         UiThread.AnswerYes(Sub() Click(Forms.Client_Form.Btn_Sync2))
                     End Sub)
        ' The sync button is disabled while the sync runs in the background, so the test waits for
        ' it to be enabled again before reading the messages.
        Assert.True(UiThread.WaitFor(Function() Forms.Client_Form.Btn_Sync2.Enabled))
        Assert.Equal({"매물 DB의 소유자 정보를 고객 리스트(임대인)로 동기화 하시겠습니까?", "동기화 완료! 총 3명의 신규 임대인이 추가되었습니다."}, UiThread.TakeMessages())
        UiThread.Run(Sub()
                         Assert.Equal("전체 : 4명", Forms.Client_Form.LB_Total.Text)
                         Forms.Client_Form.Close()
                     End Sub)
        Dim ids = clientDB.SearchClientsDetail("", False, "", "").Rows.Cast(Of DataRow).ToDictionary(Function(r) $"{r("ClientName1")}/{r("ClientType")}", Function(r) CInt(r("ID")))
        Assert.Equal({"김철수/임차고객", "박민수/임대인", "이영희/임대인", "정/임대인"}, ids.Keys.OrderBy(Function(k) k).ToArray())
        Dim owner = Function(id As Integer) dbManager.GetPropertyById(id).OwnerClientID1
        ' p1 links to kim, p3 and p4 share the 박민수 client, and p5's phone without hyphens got its
        ' own client, 정.
        Assert.Equal({kim, ids("이영희/임대인"), ids("박민수/임대인"), ids("박민수/임대인"), ids("정/임대인")}, {owner(p1), owner(p2), owner(p3), owner(p4), owner(p5)})
    End Sub

    <Fact>
    Public Sub WindowButtons_MinimiseFullScreenClose()
        UiThread.Run(Sub()
                         Dim f = Forms.Client_Form
                         f.Show()
                         Dim original = f.Bounds
                         ' Btn_Expend toggles: the first click fills the screen's working area,
                         ' and the second restores the bounds from before.
                         Click(f.Btn_Expend)
                         Assert.Equal(Screen.FromControl(f).WorkingArea, f.Bounds)
                         Click(f.Btn_Expend)
                         Assert.Equal(original, f.Bounds)
                         ' Btn_END leaves the form disposed, as closing a form shown modelessly
                         ' does.
                         Click(f.Btn_END)
                         Assert.True(f.IsDisposed)
                         ' Without a window manager (Xvfb) a shown window stays Normal; a form not yet shown keeps the state.
                         Using m As New Client_Form()
                             Click(m.Btn_Mini)
                             Assert.Equal(FormWindowState.Minimized, m.WindowState)
                         End Using
                     End Sub)
    End Sub
End Class
