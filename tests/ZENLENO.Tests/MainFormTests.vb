' Main_Form (issue 3) through the server replacement: the property tree (매물분류 > 단지명 > 평수 with
' counts) and the list built from its answers, a tree node filtering the list, double-click opening
' Detail_Form and a save refreshing tree and list, the new-property button, the buttons that open the
' other screens, and closing (log-out, the hidden Login_Form closed).
Public Class MainFormTests
    Implements IClassFixture(Of TestServer)

    ''' <summary>
    ''' Empties the properties and resets the three filter globals, so each test starts with an
    ''' unfiltered tree and counts from zero.
    ''' </summary>
    Public Sub New(server As TestServer)
        server.Use()
        dbManager.ClearAllProperties()
        NowPropertyType = "" : NowComplex = "" : NowPyeong = ""
        UiThread.TakeMessages()
    End Sub

    Private Shared Sub Add(type As String, complex As String, pyeong As String)
        ' Sets only the fields the tree groups by, plus the rate.
        dbManager.InsertProperty(New PropertyModel With {.PropertyType = type, .ComplexName = complex, .Pyeong = pyeong, .Converted4Percent = "4%"})
    End Sub

    ''' <summary>
    ''' Formats one level of the tree as "text:count", so a whole level compares in one assertion.
    ''' </summary>
    Private Shared Function Texts(nodes As IEnumerable(Of FMPropertyTree.FMPropertyNode)) As String()
        Return nodes.Select(Function(n) $"{n.Text}:{n.Count}").ToArray()
    End Function

    ''' <summary>Shows the default Main_Form (its Load runs) and hands it to the test on the UI thread; closes it after.</summary>
    Private Shared Sub WithMain(test As Action(Of Main_Form))
        ' Uses the default instance under Forms, the same one Option_Form's save reloads.
        WithShown(Function() Forms.Main_Form, test)
    End Sub

    <Fact>
    Public Sub Load_BuildsTreeAndList_NodeFiltersList()
        Add("아파트", "래미안", "34") : Add("아파트", "래미안", "34") : Add("아파트", "래미안", "25") : Add("오피스텔", "민락", "12")
        WithMain(Sub(f)
                     Dim tv = f.TV_Property
                     ' The root 전체 counts every property, and the type nodes follow in text order.
                     Assert.Equal({"전체:4", "아파트:3", "오피스텔:1"}, Texts(tv.Nodes))
                     Assert.Equal({"래미안:3"}, Texts(tv.Nodes(1).Nodes))
                     ' Pyeong nodes get the 평 suffix and sort 25 before 34; two identical
                     ' properties count as 2.
                     Assert.Equal({"25평:1", "34평:2"}, Texts(tv.Nodes(1).Nodes(0).Nodes))
                     Assert.Equal(4, f.ResultDataGrid.Rows.Count)
                     ' Selecting a node sets the three filter globals and reloads the grid with
                     ' only the matching rows.
                     tv.SelectedNode = tv.Nodes(1).Nodes(0).Nodes(1)
                     Assert.Equal({"아파트", "래미안", "34"}, {NowPropertyType, NowComplex, NowPyeong})
                     Assert.Equal({"34", "34"}, Column(f.ResultDataGrid, "Pyeong"))
                     ' A type node clears the complex and pyeong filters.
                     tv.SelectedNode = tv.Nodes(2)
                     Assert.Equal({"오피스텔", "", ""}, {NowPropertyType, NowComplex, NowPyeong})
                     Assert.Equal({"민락"}, Column(f.ResultDataGrid, "ComplexName"))
                     tv.SelectedNode = tv.Nodes(0)
                     Assert.Equal(4, f.ResultDataGrid.Rows.Count)
                 End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClick_OpensDetailForm_SaveRefreshesTreeAndList()
        Add("아파트", "래미안", "34") : Add("오피스텔", "민락", "12")
        Dim id = dbManager.GetPropertyListByComplex("래미안").Single().ID.Value
        WithMain(Sub(f)
                     f.TV_Property.SelectedNode = f.TV_Property.Nodes(1)
                     ' Invokes the protected OnCellDoubleClick through reflection, which raises
                     ' CellDoubleClick as a user's double-click would. Row 0 is the first row
                     ' under the type filter just set.
                     GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.ResultDataGrid, {New DataGridViewCellEventArgs(0, 0)})
                     ' The double-click opens exactly one Detail_Form, on that row's ID.
                     Dim d = Application.OpenForms.OfType(Of Detail_Form).Single()
                     Try
                         Assert.Equal(id, d.TargetID)
                         Assert.Equal("래미안", d.TX_ComplexName.Text)
                         d.TX_ComplexName.Text = "자이"
                         Click(d.Btn_Edit)
                     Finally
                         ' Closing in Finally means a failed assertion leaves no form open for
                         ' later tests.
                         d.Close()
                     End Try
                     ' The save refreshed the tree and the grid while the type filter stayed
                     ' selected.
                     Assert.Equal({"전체:2", "아파트:1", "오피스텔:1"}, Texts(f.TV_Property.Nodes))
                     Assert.Equal({"자이:1"}, Texts(f.TV_Property.Nodes(1).Nodes))
                     Assert.Equal({"자이"}, Column(f.ResultDataGrid, "ComplexName"))
                 End Sub)
        Assert.Equal({"데이터가 수정되었습니다."}, UiThread.TakeMessages())
    End Sub

    <Fact>
    Public Sub NewPropertyButton_OpensEmptyDetailForm_AddRefreshes()
        Add("아파트", "래미안", "34")
        WithMain(Sub(f)
                     ' The new-property button opens an empty Detail_Form with TargetID 0.
                     Click(f.Btn_신규매물)
                     Dim d = Application.OpenForms.OfType(Of Detail_Form).Single()
                     Try
                         Assert.Equal(0, d.TargetID)
                         Assert.Equal("", d.TX_ComplexName.Text)
                         d.CO_PropertyType.Text = "상가"
                         d.TX_ComplexName.Text = "중앙상가"
                         Click(d.Btn_Add)
                     Finally
                         d.Close()
                     End Try
                     ' The new type gets its own node, and 상가 sorts before 아파트.
                     Assert.Equal({"전체:2", "상가:1", "아파트:1"}, Texts(f.TV_Property.Nodes))
                     Assert.Equal(2, f.ResultDataGrid.Rows.Count)
                 End Sub)
        Assert.Equal({"신규 데이터가 추가되었습니다."}, UiThread.TakeMessages())
    End Sub

    <Fact>
    Public Sub Buttons_OpenTheDefaultScreens()
        WithMain(Sub(f)
                     Click(f.Btn_고객장부)
                     Assert.True(Forms.Client_Form.Visible)
                     Forms.Client_Form.Close()
                     Click(f.Btn_네이버매물)
                     Assert.True(Forms.Temp_Form.Visible)
                 End Sub)
        ' Temp_Form's and Option_Form's Load go on after an await; each is closed once it is done.
        Assert.True(UiThread.WaitFor(Function() Forms.Temp_Form.Timer1.Enabled))
        ' Temp_Form is closed only after its asynchronous Load has enabled the timer.
        UiThread.Run(Sub() Forms.Temp_Form.Close())
        UiThread.Run(Sub() Click(Forms.Main_Form.Btn_환경설정))
        ' Option_Form's Load is done once it has filled the public-IP label.
        Assert.True(UiThread.WaitFor(Function() Forms.Option_Form.Label_PublicIP.Text.StartsWith("외부망(공인)")))
        UiThread.Run(Sub()
                         Assert.True(Forms.Option_Form.Visible)
                         Forms.Option_Form.Close()
                         Forms.Main_Form.Close()
                     End Sub)
    End Sub

    <Fact>
    Public Sub Close_LogsOutAndClosesTheHiddenLogin()
        UiThread.Run(Sub()
                         ' Login_Form is shown and then hidden, the state it stays in after a
                         ' log-in.
                         Dim login = Forms.Login_Form
                         login.Show()
                         login.Hide()
                         세션토큰 = "token"
                         Forms.Main_Form.Show()
                         ' Btn_END clears the session token and disposes the hidden login form.
                         Click(Forms.Main_Form.Btn_END)
                         Assert.Equal("", 세션토큰)
                         Assert.True(login.IsDisposed)
                     End Sub)
    End Sub
End Class
