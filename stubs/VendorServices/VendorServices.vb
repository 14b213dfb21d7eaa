' VendorServices: a plain stand-in for the vendor's web services that ZENLENO calls, for local runs and tests.
' It is not the vendor's service: the licence API always refuses, so no login passes it.
' Usage: mono VendorServices.exe PORT DB.zip-path   (listens on http://127.0.0.1:PORT/ and http://localhost:PORT/ only)
'   POST /api/auth/app-login, /api/auth/heartbeat, /api/auth/logout -> {"success": false, "message": "..."}
'   GET  /ip                  -> the caller's address as plain text (public-IP lookup)
'   GET  /zenleno/DB.zip      -> the file given on the command line (build output of stubs/ZENLENO_Server)
'   GET  /ZENLENO_Manual.pdf, /입력엑셀.xlsx -> blank placeholders made at start
Module VendorServices

    Sub Main(args As String())
        Dim files As New System.Collections.Generic.Dictionary(Of String, Byte()) From {
            {"/ZENLENO_Manual.pdf", BlankPdf()},
            {"/입력엑셀.xlsx", BlankXlsx()}
        }
        Dim listener As New System.Net.HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & args(0) & "/")
        listener.Prefixes.Add("http://localhost:" & args(0) & "/")
        listener.Start()
        Console.WriteLine("VendorServices listening on port " & args(0))
        Do
            Dim ctx = listener.GetContext()
            Try
                Dim path = Uri.UnescapeDataString(ctx.Request.Url.AbsolutePath)
                Dim body As Byte()
                If path.StartsWith("/api/auth/") Then
                    ctx.Response.ContentType = "application/json; charset=utf-8"
                    body = System.Text.Encoding.UTF8.GetBytes("{""success"": false, ""message"": ""인증 서버 대역입니다. 로그인이 허용되지 않습니다.""}")
                ElseIf path = "/ip" Then
                    ctx.Response.ContentType = "text/plain"
                    body = System.Text.Encoding.ASCII.GetBytes(ctx.Request.RemoteEndPoint.Address.ToString())
                ElseIf path = "/zenleno/DB.zip" Then
                    body = System.IO.File.ReadAllBytes(args(1))
                ElseIf files.ContainsKey(path) Then
                    body = files(path)
                Else
                    ctx.Response.StatusCode = 404
                    body = New Byte() {}
                End If
                ctx.Response.ContentLength64 = body.Length
                ctx.Response.OutputStream.Write(body, 0, body.Length)
                ctx.Response.Close()
            Catch ex As Exception
                Console.WriteLine(ex.Message)
            End Try
        Loop
    End Sub

    ' One empty A4 page.
    Function BlankPdf() As Byte()
        Dim objs = {"<</Type/Catalog/Pages 2 0 R>>", "<</Type/Pages/Kids[3 0 R]/Count 1>>", "<</Type/Page/Parent 2 0 R/MediaBox[0 0 595 842]>>"}
        Dim sb As New System.Text.StringBuilder("%PDF-1.4" & vbLf)
        Dim xref = "xref" & vbLf & "0 4" & vbLf & "0000000000 65535 f " & vbLf
        For i = 0 To 2
            xref &= sb.Length.ToString("D10") & " 00000 n " & vbLf
            sb.Append((i + 1) & " 0 obj" & objs(i) & "endobj" & vbLf)
        Next
        Dim start = sb.Length
        sb.Append(xref & "trailer<</Size 4/Root 1 0 R>>" & vbLf & "startxref" & vbLf & start & vbLf & "%%EOF" & vbLf)
        Return System.Text.Encoding.ASCII.GetBytes(sb.ToString())
    End Function

    ' A workbook with one empty sheet.
    Function BlankXlsx() As Byte()
        Dim rel = "http://schemas.openxmlformats.org/officeDocument/2006/relationships"
        Dim ct = "application/vnd.openxmlformats-officedocument.spreadsheetml."
        Dim parts As New System.Collections.Generic.Dictionary(Of String, String) From {
            {"[Content_Types].xml", "<Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types""><Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Default Extension=""xml"" ContentType=""application/xml""/><Override PartName=""/xl/workbook.xml"" ContentType=""" & ct & "sheet.main+xml""/><Override PartName=""/xl/worksheets/sheet1.xml"" ContentType=""" & ct & "worksheet+xml""/></Types>"},
            {"_rels/.rels", "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""" & rel & "/officeDocument"" Target=""xl/workbook.xml""/></Relationships>"},
            {"xl/workbook.xml", "<workbook xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main"" xmlns:r=""" & rel & """><sheets><sheet name=""Sheet1"" sheetId=""1"" r:id=""rId1""/></sheets></workbook>"},
            {"xl/_rels/workbook.xml.rels", "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""" & rel & "/worksheet"" Target=""worksheets/sheet1.xml""/></Relationships>"},
            {"xl/worksheets/sheet1.xml", "<worksheet xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main""><sheetData/></worksheet>"}
        }
        Using ms As New System.IO.MemoryStream()
            Using zip As New System.IO.Compression.ZipArchive(ms, System.IO.Compression.ZipArchiveMode.Create)
                For Each p In parts
                    Using w As New System.IO.StreamWriter(zip.CreateEntry(p.Key).Open())
                        w.Write(p.Value)
                    End Using
                Next
            End Using
            Return ms.ToArray()
        End Using
    End Function
End Module
