' The branches that DatabaseManager, ClientDatabaseManager and ApiClientManager own (issue 3): the ad
' reset that a new Naver search starts with, the empty inputs that send nothing, and what a failed
' request gives back (False, 0, an empty table) after its message.
Public Class ApiTests
    Implements IClassFixture(Of TestServer)

    Private ReadOnly server As TestServer

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before every test: Use points the
    ''' client at the shared TestServer, and clearing the properties and draining the pending
    ''' messages keeps one test's rows and messages out of the next.
    ''' </summary>
    Public Sub New(server As TestServer)
        Me.server = server
        server.Use()
        dbManager.ClearAllProperties()
        UiThread.TakeMessages()
    End Sub

    <Fact>
    Public Sub ResetAd_ClearsTheAdFactsOfThatComplexOnly()
        dbManager.InsertPropertiesBulk(New List(Of PropertyModel) From {
            New PropertyModel With {.ComplexName = "래미안", .Dong = "101", .Matching = "O", .AdPrice = "5억", .Maemul_Status = "가격일치"},
            New PropertyModel With {.ComplexName = "자이", .Dong = "201", .Matching = "O", .AdPrice = "7억"}})
        ' Both complexes start matched and only 래미안 is reset, so 자이 must keep Matching O and its
        ' AdPrice.
        dbManager.ResetAdInfoByComplexName("래미안")
        Dim byComplex = Function(name As String) dbManager.GetPropertyListByComplex(name).Single()
        ' If(v, "") lets a reset that writes null and one that writes an empty string both pass;
        ' Dong staying 101 shows that only the ad columns are cleared.
        Assert.Equal({"", "", "", "101"}, {byComplex("래미안").Matching, byComplex("래미안").AdPrice, byComplex("래미안").Maemul_Status, byComplex("래미안").Dong}.Select(Function(v) If(v, "")).ToArray())
        Assert.Equal({"O", "7억"}, {byComplex("자이").Matching, byComplex("자이").AdPrice})
    End Sub

    <Fact>
    Public Sub EmptyInputs_SendNothing_AndFailedRequests_GiveEmptyResults()
        ' A port where nothing listens: any request that is sent fails with a message.
        ServerConfigManager.Set_Server.Port = 1
        Try
            ' Each call here has nothing to send (no ids, no models, a null list, no name), so
            ' even with the dead port it returns its empty result without a request and leaves no
            ' message.
            UiThread.Run(Sub()
                             Assert.Equal(0, dbManager.GetPropertiesByIds(New List(Of Integer)).Rows.Count)
                             dbManager.UpdatePropertiesBulk(New List(Of PropertyModel))
                             dbManager.LinkOwnerClientIdsBulk(Nothing)
                             Assert.False(New ClientDatabaseManager().IsDuplicateClient("", "010-1111-2222"))
                         End Sub)
            Assert.Empty(UiThread.TakeMessages())

            ' Each of these five calls does send a request, so each fails and leaves one message,
            ' in call order; the expected values are what a failure gives back.
            UiThread.Run(Sub()
                             Assert.False(ApiClientManager.PostData("properties/add", New PropertyModel))
                             Assert.Equal(0, dbManager.GetPropertyIdByDetails("래미안", "101", "1203", "12", "아파트"))
                             Assert.Equal(0, dbManager.GetTreeDataWithCount().Rows.Count)
                             Assert.Empty(dbManager.GetPropertyListByComplex("래미안"))
                             Assert.False(New ClientDatabaseManager().IsDuplicateClient("김철수", "010-1111-2222"))
                         End Sub)
            Dim messages = UiThread.TakeMessages()
            Assert.Equal(5, messages.Count)
            Assert.StartsWith("서버 통신 오류 (properties/add)", messages(0))
            Assert.StartsWith("데이터 수신 오류 (properties/getidbydetails", messages(1))
        Finally
            ' Use runs in Finally as well, so the dead port does not stay set after this test,
            ' even when an assertion throws.
            server.Use()
        End Try
    End Sub
End Class
