' Stand-in for the vendor's local API server ZENLENO_Server.exe, which Splash_Form starts from DB/ and
' ApiClientManager calls at http://host:port/api/: serves GET /api/test and every properties/* and clients/*
' path of DatabaseManager and ClientDatabaseManager from PropertyDB.sqlite and ClientDB.sqlite in the
' working folder. Usage: mono ZENLENO_Server.exe [port]   (port 5000 by default)
Module Server
    Private ReadOnly Props As New SqlTable(Of PropertyModel)("PropertyDB.sqlite", "Properties")
    Private ReadOnly Clients As New SqlTable(Of ClientModel)("ClientDB.sqlite", "Clients")

    ' Client_Form's search types and the columns they look in.
    Private ReadOnly SearchCols As New Dictionary(Of String, String()) From {
        {"성명", {"ClientName1", "ClientName2", "ClientName3"}}, {"전화번호", {"ClientContact1", "ClientContact2", "ClientContact3"}},
        {"담당자", {"ManagerInCharge"}}, {"주소", {"ClientAddress"}}, {"진행상황", {"ProgressStatus"}}}

    Sub Main(args As String())
        Dim port = If(args.Length > 0, args(0), "5000")
        Dim listener As New System.Net.HttpListener()
        listener.Prefixes.Add($"http://localhost:{port}/")
        listener.Prefixes.Add($"http://127.0.0.1:{port}/")
        listener.Start()
        Console.WriteLine($"ZENLENO_Server: port {port}, folder {Environment.CurrentDirectory}")
        Do
            Dim ctx = listener.GetContext()
            Dim result As Object
            Try
                Dim body = New System.IO.StreamReader(ctx.Request.InputStream, System.Text.Encoding.UTF8).ReadToEnd()
                result = Handle(ctx.Request.Url.AbsolutePath.ToLower(), ctx.Request.QueryString, If(body = "", Nothing, Newtonsoft.Json.Linq.JToken.Parse(body)))
                ctx.Response.StatusCode = If(result Is Nothing, 404, 200)
            Catch ex As Exception
                result = ex.Message
                ctx.Response.StatusCode = 500
            End Try
            Dim bytes = System.Text.Encoding.UTF8.GetBytes(Newtonsoft.Json.JsonConvert.SerializeObject(result))
            ctx.Response.ContentType = "application/json; charset=utf-8"
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
            ctx.Response.Close()
        Loop
    End Sub

    ' The answer is sent as JSON (a DataTable as an array of row objects); Nothing means 404.
    Private Function Handle(path As String, q As System.Collections.Specialized.NameValueCollection, j As Newtonsoft.Json.Linq.JToken) As Object
        Select Case path
            Case "/api/test"
                Return True
            Case "/api/properties/treedata"
                Return Props.Rows(New Filter(), "PropertyType, ComplexName, Pyeong, COUNT(*) AS Count", " GROUP BY 1, 2, 3 ORDER BY 1, 2, 3")
            Case "/api/properties/filter", "/api/properties/searchall"
                Return Props.Rows(New Filter().Eq("PropertyType", q("type")).Eq("ComplexName", q("complex")).Eq("Pyeong", q("pyeong")).Has(LookIn(Props, q("searchType")), q("keyword")))
            Case "/api/properties/add", "/api/properties/bulkadd"
                Return Props.Insert(Models(Of PropertyModel)(j))
            Case "/api/properties/update", "/api/properties/bulkupdate"
                Return Props.Update(Models(Of PropertyModel)(j))
            Case "/api/properties/delete"
                Return Props.Exec("DELETE FROM Properties WHERE ID = ?", j.Value(Of Integer)("id"))
            Case "/api/properties/get"
                Return Props.Items(New Filter().Add("ID = ?", CInt(q("id")))).FirstOrDefault()
            Case "/api/properties/getidbydetails"
                Dim t = Props.Rows(New Filter().Eq("ComplexName", q("complex")).Eq("Dong", q("dong")).Eq("Ho", q("ho")).Eq("Floor", q("floor")).Eq("PropertyType", q("propType")), "ID")
                Return If(t.Rows.Count > 0, t.Rows(0)(0), 0)
            Case "/api/properties/updatefavorite"
                Return Props.Exec("UPDATE Properties SET Favorite = ? WHERE ID = ?", j.Value(Of String)("Favorite"), j.Value(Of Integer)("ID"))
            Case "/api/properties/getbycomplex"
                Return Props.Items(New Filter().Add("ComplexName = ?", q("complex")))
            Case "/api/properties/resetad"
                ' The ad facts that the Naver ad matching writes into a property.
                Return Props.Exec("UPDATE Properties SET Matching = '', AdPrice = '', Maemul_Status = '', Adfloor = '', AgencyGroup = '', Type_Maemul = '' WHERE ComplexName = ?", j.Value(Of String)("complexName"))
            Case "/api/properties/getbyids"
                Dim ids = j.ToObject(Of List(Of Integer))()
                Return Props.Rows(New Filter().Add($"ID IN ({String.Join(", ", ids.Select(Function(i) "?"))})", ids.Cast(Of Object)().ToArray()))
            Case "/api/properties/linkownersbulk"
                ' Each owner slot whose contact is a key of the map gets that client ID.
                Dim map = j.ToObject(Of Dictionary(Of String, Integer))()
                For i = 1 To 3
                    Props.Batch($"UPDATE Properties SET OwnerClientID{i} = ? WHERE TRIM(OwnerContact{i}) = ?", map.Select(Function(kv) New Object() {kv.Value, kv.Key}))
                Next
                Return True
            Case "/api/properties/searchmatch"
                ' Each checked kind (매매, 전세, 월세) admits the properties that offer it at a price in 만원 (commas
                ' ignored) from its Min to its Max, or with no upper bound when its MaxUnlimited flag is set. A
                ' property matches when any checked kind admits it; with no kind checked the price is not asked.
                Dim complex = j.Value(Of String)("ComplexName")
                Dim f = New Filter().Eq("ComplexName", If(complex = "모든단지", "", complex))
                Dim kinds As New List(Of String), bounds As New List(Of Object)
                For Each k In {("Maemae", "Mae"), ("Jeonse", "Jeonse"), ("Wulse", "Wulse")}
                    If j.Value(Of Boolean)("Is" & k.Item1) Then
                        kinds.Add($"(Type_{k.Item1} = 'Y' AND CAST(REPLACE(Price_{k.Item1}, ',', '') AS INTEGER) BETWEEN ? AND ?)")
                        bounds.AddRange({j.Value(Of Long)("Min" & k.Item2), If(j.Value(Of Boolean)($"Is{k.Item2}MaxUnlimited"), Long.MaxValue, j.Value(Of Long)("Max" & k.Item2))})
                    End If
                Next
                If kinds.Count > 0 Then f.Add("(" & String.Join(" OR ", kinds) & ")", bounds.ToArray())
                Return Props.Rows(f, "ID, PropertyType, ComplexName, Dong, Ho")
            Case "/api/properties/allcomplexnames"
                Return Props.Rows(New Filter().Add("ComplexName <> ''"), "DISTINCT ComplexName", " ORDER BY 1").Rows.Cast(Of DataRow)().Select(Function(r) r(0)).ToList()
            Case "/api/properties/clearall"
                Return Props.Exec("DELETE FROM Properties")
            Case "/api/clients/add"
                Return Clients.Insert(Models(Of ClientModel)(j))
            Case "/api/clients/update"
                Return Clients.Update(Models(Of ClientModel)(j))
            Case "/api/clients/delete"
                Return Clients.Exec("DELETE FROM Clients WHERE ID = ?", j.Value(Of Integer)("id"))
            Case "/api/clients/get"
                Return Clients.Items(New Filter().Add("ID = ?", CInt(q("id")))).FirstOrDefault()
            Case "/api/clients/search"
                Return Clients.Rows(ClientTypeFilter(q("type")).Has(Clients.TextCols, q("keyword")))
            Case "/api/clients/searchdetail"
                Return Clients.Rows(ClientTypeFilter(q("clientType")).Eq("Favorite", If(q("isFav") = "True", "Y", "")).Has(LookIn(Clients, q("searchType")), q("keyword")))
            Case "/api/clients/bulkadd"
                ' Answers each new client's ClientContact1 with its new ID.
                Dim list = Models(Of ClientModel)(j), ids = Clients.Insert(list), added As New Dictionary(Of String, Long)
                For i = 0 To list.Count - 1
                    added(list(i).ClientContact1) = ids(i)
                Next
                Return added
            Case "/api/clients/updatefavorite"
                Return Clients.Exec("UPDATE Clients SET Favorite = ? WHERE ID = ?", j.Value(Of String)("Favorite"), j.Value(Of Integer)("ID"))
            Case "/api/clients/checkduplicate"
                Return Clients.Rows(New Filter().Eq("ClientName1", q("name")).Eq("ClientContact1", q("contact")), "ID").Rows.Count > 0
            Case "/api/clients/clearall"
                Return Clients.Exec("DELETE FROM Clients")
        End Select
        Return Nothing
    End Function

    ' One model or an array of them.
    Private Function Models(Of T)(j As Newtonsoft.Json.Linq.JToken) As List(Of T)
        Return If(TypeOf j Is Newtonsoft.Json.Linq.JArray, j.ToObject(Of List(Of T))(), New List(Of T) From {j.ToObject(Of T)()})
    End Function

    ' The text columns that a search type names (a Client_Form search type or a column name); any other type names them all.
    Private Function LookIn(Of T As New)(table As SqlTable(Of T), searchType As String) As String()
        Dim cols = If(searchType <> "" AndAlso SearchCols.ContainsKey(searchType), SearchCols(searchType), {searchType}).Intersect(table.TextCols).ToArray()
        Return If(cols.Length > 0, cols, table.TextCols)
    End Function

    ' "전체", "모든고객" or "" is every client; another category (임차고객, 임대고객) the client types that start like it (임대인).
    Private Function ClientTypeFilter(clientType As String) As Filter
        Dim f As New Filter()
        If clientType <> "" AndAlso clientType <> "전체" AndAlso clientType <> "모든고객" Then f.Add("ClientType LIKE ?", clientType.Replace("고객", "") & "%")
        Return f
    End Function
End Module
