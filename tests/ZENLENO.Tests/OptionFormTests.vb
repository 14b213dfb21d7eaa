' Option_Form and Ini_Form (issue 6) through the server replacement: the settings round trip, the rules
' of LoadServerConfig, saving through Btn_Edit (columns, font, server settings, the port rule, the main
' list reloaded) and Ini_Form's clear-all calls, each only after its confirmation.
Public Class OptionFormTests
    Implements IClassFixture(Of TestServer), IDisposable

    Private ReadOnly server As TestServer
    ''' <summary>
    ''' Both files sit next to the executable, where the settings code reads and writes them.
    ''' </summary>
    Private ReadOnly settingFile As String = IO.Path.Combine(Application.StartupPath, "Setting.json")
    Private ReadOnly serverFile As String = IO.Path.Combine(Application.StartupPath, "ServerConfig.json")

    ''' <summary>
    ''' Each test starts with no properties, no clients, default options and neither settings file.
    ''' </summary>
    Public Sub New(server As TestServer)
        Me.server = server
        server.Use()
        dbManager.ClearAllProperties()
        Call New ClientDatabaseManager().ClearAllClients()
        ResetOptions()
        UiThread.TakeMessages()
    End Sub

    ''' <summary>
    ''' Restores defaults and calls Use again. A save here writes server settings (port 5000 after a
    ''' bad port) that would otherwise stay in effect for the next test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ResetOptions()
        server.Use()
    End Sub

    ''' <summary>
    ''' Points the CheckHeader and Execution_Time globals at the new option object's arrays; left
    ''' alone they would still refer to the previous object.
    ''' </summary>
    Private Sub ResetOptions()
        Set_Option = New OptionInfo
        CheckHeader = Set_Option.CheckHeaders
        Execution_Time = Set_Option.Execution_Time
        IO.File.Delete(settingFile)
        IO.File.Delete(serverFile)
    End Sub

    ''' <summary>
    ''' Reaches a non-public, parameterless instance method by name. An exception inside that method
    ''' arrives wrapped in TargetInvocationException.
    ''' </summary>
    Private Shared Sub CallPrivate(target As Object, name As String)
        target.GetType().GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, Nothing)
    End Sub

    ''' <summary>
    ''' Adds one property and one client, so the clear-all and reload checks have something to
    ''' count.
    ''' </summary>
    Private Shared Sub AddSampleData()
        dbManager.InsertProperty(New PropertyModel With {.PropertyType = "아파트", .ComplexName = "옵션단지", .Pyeong = "32", .Dong = "101", .Ho = "1203", .Floor = "12"})
        Call New ClientDatabaseManager().InsertClient(New ClientModel With {.ClientType = "임차고객", .ClientName1 = "옵션고객"})
    End Sub

    <Fact>
    Public Sub Settings_RoundTrip_ThroughTheForm()
        UiThread.Run(Sub()
                         Using f As New Option_Form()
                             ' LoadUIFromVariables copies the globals into the checkboxes and text
                             ' fields, and UpdateVariablesFromUI copies them back.
                             CallPrivate(f, "LoadUIFromVariables")
                             f.CK_Header_3.Checked = False
                             f.CK_Header_20.Checked = False
                             f.CK_동작시간_7.Checked = True
                             f.CK_동작시간_23.Checked = True
                             f.TX_CompanyName.Text = "한빛부동산"
                             f.TX_UserName.Text = "김담당"
                             f.CO_Font.Text = "굴림"
                             f.CO_F_Size.Text = "12"
                             CallPrivate(f, "UpdateVariablesFromUI")
                         End Using
                         ' Writes Setting.json from the globals just updated.
                         SaveSettingsToJson()
                         Assert.True(IO.File.Exists(settingFile))

                         ' As after a restart: fresh options, then the saved file.
                         Set_Option = New OptionInfo
                         LoadSettingsFromJson()
                         ' Entries the form did not change keep their defaults after loading:
                         ' header 4 stays active and hour 8 stays inactive.
                         Assert.False(CheckHeader(3).Active)
                         Assert.False(CheckHeader(20).Active)
                         Assert.True(CheckHeader(4).Active)
                         Assert.True(Execution_Time(7).Active)
                         Assert.False(Execution_Time(8).Active)
                         Assert.Equal("한빛부동산", Set_Option.CompanyName)
                         Assert.Equal("김담당", Set_Option.UserName)
                         Assert.Equal("굴림", Set_Option.ListFont)
                         ' The size typed as "12" comes back as the number 12.
                         Assert.Equal(12, Set_Option.ListFontSize)

                         ' A second form shows the loaded values, so the file round trip reaches
                         ' the UI as well.
                         Using g As New Option_Form()
                             CallPrivate(g, "LoadUIFromVariables")
                             Assert.False(g.CK_Header_3.Checked)
                             Assert.True(g.CK_Header_0.Checked)
                             Assert.True(g.CK_동작시간_23.Checked)
                             Assert.False(g.CK_동작시간_0.Checked)
                             Assert.Equal("한빛부동산", g.TX_CompanyName.Text)
                             Assert.Equal("김담당", g.TX_UserName.Text)
                             Assert.Equal("굴림", g.CO_Font.Text)
                             Assert.Equal("12", g.CO_F_Size.Text)
                         End Using
                     End Sub)
    End Sub

    <Fact>
    Public Sub LoadServerConfig_WritesMissingFile_AndLevelDecidesPCType()
        ' 유저직급 is a global, so its value is restored in Finally and other tests are not affected.
        Dim level = 유저직급
        Try
            유저직급 = ""
            ' With no file present, one is written with 메인PC and port 5000 for an empty level.
            ServerConfigManager.LoadServerConfig()
            Assert.True(IO.File.Exists(serverFile))
            Assert.Equal("메인PC", ServerConfigManager.Set_Server.PC_Type)
            Assert.Equal(5000, ServerConfigManager.Set_Server.Port)

            ' A sub-member's first start writes 추가PC.
            IO.File.Delete(serverFile)
            유저직급 = "하부회원"
            ' For 하부회원 the new file is written with 추가PC.
            ServerConfigManager.LoadServerConfig()
            Assert.Equal("추가PC", ServerConfigManager.Set_Server.PC_Type)
            Assert.Contains("추가PC", IO.File.ReadAllText(serverFile))

            ' An existing file keeps its IP and port, but the level overrides its PC type: 하부회원
            ' forces 추가PC.
            IO.File.WriteAllText(serverFile, "{""PC_Type"":""메인PC"",""Main_IP"":""10.0.0.5"",""Port"":6000}")
            ServerConfigManager.LoadServerConfig()
            Assert.Equal("추가PC", ServerConfigManager.Set_Server.PC_Type)
            Assert.Equal("10.0.0.5", ServerConfigManager.Set_Server.Main_IP)
            Assert.Equal(6000, ServerConfigManager.Set_Server.Port)

            IO.File.WriteAllText(serverFile, "{""PC_Type"":""추가PC"",""Main_IP"":""10.0.0.5"",""Port"":6000}")
            유저직급 = "대표"
            ' 대표 turns a stored 추가PC back into 메인PC.
            ServerConfigManager.LoadServerConfig()
            Assert.Equal("메인PC", ServerConfigManager.Set_Server.PC_Type)
        Finally
            유저직급 = level
        End Try
    End Sub

    <Fact>
    Public Sub Save_WritesBothFiles_AndReloadsMainListWithColumnsAndFont()
        UiThread.Run(Sub()
                         ' Runs on the UI thread because Btn_Edit reloads Main_Form's grid and
                         ' tree.
                         AddSampleData()
                         Using f As New Option_Form()
                             CallPrivate(f, "LoadUIFromVariables")
                             f.CK_Header_3.Checked = False
                             f.CO_F_Size.Text = "11"
                             f.CO_PCType.Text = "메인PC"
                             f.TX_MainIP.Text = "127.0.0.1"
                             ' Uses the test server's own port, so the reload that Btn_Edit
                             ' triggers finds a running server.
                             f.TX_Port.Text = server.Port.ToString()
                             ' Btn_Edit saves both files, then reloads the main list with the new
                             ' columns and font.
                             Click(f.Btn_Edit)

                             Assert.Contains("저장 되었습니다.", UiThread.TakeMessages())
                             Dim grid = Forms.Main_Form.ResultDataGrid
                             Assert.Equal(1, grid.Rows.Count)
                             ' Header 3 controls the ComplexName column; the other columns stay
                             ' visible.
                             Assert.False(grid.Columns("ComplexName").Visible)
                             Assert.True(grid.Columns("PropertyType").Visible)
                             Assert.Equal(11.0F, grid.DefaultCellStyle.Font.Size)
                             Assert.Equal("옵션단지:1", Forms.Main_Form.TV_Property.Nodes(1).Nodes(0).Text & ":" & Forms.Main_Form.TV_Property.Nodes(1).Nodes(0).Count)
                             ' Setting.json nests the headers under Set_Option.CheckHeaders, each
                             ' entry with an Active flag.
                             Assert.False(Newtonsoft.Json.Linq.JObject.Parse(IO.File.ReadAllText(settingFile))("Set_Option")("CheckHeaders")(3)("Active").ToObject(Of Boolean)())
                             Dim saved = Newtonsoft.Json.JsonConvert.DeserializeObject(Of ServerSettings)(IO.File.ReadAllText(serverFile))
                             Assert.Equal(server.Port, saved.Port)
                             Assert.Equal("127.0.0.1", saved.Main_IP)
                             Assert.Equal("메인PC", saved.PC_Type)

                             ' A port that is not a number saves 5000 (the reload after it then finds no server there).
                             f.TX_Port.Text = "abc"
                             ' The reload that follows a save to the unreachable port surfaces as
                             ' TargetInvocationException and is ignored. Only the saved file is
                             ' checked.
                             Try
                                 Click(f.Btn_Edit)
                             Catch ex As Reflection.TargetInvocationException
                             End Try
                             Assert.Equal(5000, Newtonsoft.Json.JsonConvert.DeserializeObject(Of ServerSettings)(IO.File.ReadAllText(serverFile)).Port)
                         End Using
                     End Sub)
    End Sub

    <Fact>
    Public Sub IniForm_ClearsPropertiesAndClients_OnlyAfterConfirmation()
        UiThread.Run(Sub()
                         AddSampleData()
                         ' Shown without a modal loop, so its buttons can be clicked directly.
                         Dim ini As New Ini_Form()
                         ini.Show()

                         ' Not confirmed (the box is closed): nothing is cleared.
                         Click(ini.Btn_ClearProperty)
                         Click(ini.Btn_ClearClient)
                         Assert.Equal({"모든 매물을 삭제합니다. 계속하시겠습니까?", "모든 고객을 삭제합니다. 계속하시겠습니까?"}, UiThread.TakeMessages())
                         ' The tree query returns one group for the single property.
                         Assert.Equal(1, dbManager.GetTreeDataWithCount().Rows.Count)
                         Assert.Equal(1, New ClientDatabaseManager().SearchClients("", "").Rows.Count)

                         ' AnswerYes confirms the box the click raises. The properties are removed
                         ' and Main_Form is refreshed to an empty grid and a bare 전체 node, while
                         ' the clients stay.
                         UiThread.AnswerYes(Sub() Click(ini.Btn_ClearProperty))
                         Assert.Equal(0, dbManager.GetTreeDataWithCount().Rows.Count)
                         Assert.Equal(0, Forms.Main_Form.ResultDataGrid.Rows.Count)
                         Assert.Equal({"전체"}, Forms.Main_Form.TV_Property.Nodes.Select(Function(n) n.Text).ToArray())
                         Assert.Equal(1, New ClientDatabaseManager().SearchClients("", "").Rows.Count)

                         ' Clearing clients needs its own confirmation.
                         UiThread.AnswerYes(Sub() Click(ini.Btn_ClearClient))
                         Assert.Equal(0, New ClientDatabaseManager().SearchClients("", "").Rows.Count)

                         ' Btn_Close disposes the form.
                         Click(ini.Btn_Close)
                         Assert.True(ini.IsDisposed)
                     End Sub)
    End Sub
End Class
