Imports System.IO
Imports System.Net
Imports Newtonsoft.Json
Module MConnJSON
    ''' <summary>
    ''' Base URL prefix that the request methods join in front of each relative address. It starts
    ''' empty, so until it is set, addresses are used exactly as given.
    ''' </summary>
    Public JSONPATH As String = ""

    ''' <summary>
    ''' Each purpose has its own WebClient. A WebClient throws if asked to start an operation while
    ''' another is still running on it. JsonExecute then repeats the request on the "Second" pair.
    ''' </summary>
    Private CLiDownload As New System.Net.WebClient
    Private CLiUpload As New System.Net.WebClient
    Private CLiUploadAuto As New System.Net.WebClient
    Private CLiDownloadSecond As New System.Net.WebClient
    Private CLiUploadSecond As New System.Net.WebClient
    Private CLiUploadScalar As New System.Net.WebClient

    ''' <summary>
    ''' Builds one JSON object from parallel arrays, starting at index 1, so element 0 is ignored
    ''' and ValPrm must be at least as long as ColPrm. Values are quoted and escaped by
    ''' JsonConvert.ToString; names are not escaped. For example, TablePrm "t", ColPrm {"", "id",
    ''' "nm"} and ValPrm {"", "7", "A"} give "t":{"id" : "7","nm" : "A"}. StartArr and EndArr are
    ''' pasted around the braces, for example "[" and "]".
    ''' </summary>
    Public Function QInstJSON(ByVal TablePrm As String, ByVal ColPrm() As String, ByVal ValPrm() As String, Optional StartArr As String = "", Optional EndArr As String = "")
        Dim I As Integer
        Dim Q As String
        Q = ""
        For I = 1 To ColPrm.Length - 1
            Q += """" & ColPrm(I) & """" & " : " & JsonConvert.ToString(ValPrm(I))
            If Not (I = ColPrm.Length - 1) Then
                Q += ","
            End If
        Next
        Q = StartArr & "{" & Q & "}" & EndArr
        If Not TablePrm = "" Then
            Q = """" & TablePrm & """" & ":" & Q
        End If
        Return Q
    End Function

    ''' <summary>
    ''' Joins the JSON fragments TQ(1) onward into one array and logs it to disk. It then sends the
    ''' array with the verb in TQJSON(1, 1) to the address in TQJSON(1, 2) and reports the outcome
    ''' through the shared DValid.
    ''' </summary>
    Public Sub QExecuteJSON(ByVal TQ() As String, ByVal TQJSON(,) As String, ByRef dtx As DataTable, Optional varbracketstart As String = "", Optional varbracketend As String = "")
        Dim I As Integer
        dtx = New DataTable
        DValid = ""
        Dim VarSaveTXT As String
        VarSaveTXT = ""
        Try
            For I = 1 To TQ.Length - 1
                ' Commas go only between fragments, and each fragment gets a leading space, so two
                ' fragments give "[ {..}, {..}]". CR and LF become the two-character escape \n, so
                ' raw line breaks never reach the server inside JSON strings.
                If I = TQ.Length - 1 Then
                    VarSaveTXT = VarSaveTXT & " " & TQ(I).Replace(vbCr, "\n").Replace(vbLf, "\n") & ""
                Else
                    VarSaveTXT = VarSaveTXT & " " & TQ(I).Replace(vbCr, "\n").Replace(vbLf, "\n") & ","
                End If
            Next
            VarSaveTXT = "[" & varbracketstart & VarSaveTXT & varbracketend & "]"

            ' A logging failure is swallowed so that the request is still sent.
            Try
                saveJsontoText(TQJSON(1, 1), TQJSON(1, 2), VarSaveTXT)
            Catch ex As Exception
            End Try
            JsonExecute(VarSaveTXT, TQJSON(1, 1), TQJSON(1, 2), dtx)
            ' A POST reply must hold a "status" column whose first row is "1". An empty reply
            ' table makes Rows(0) throw, and the outer Catch turns that into DValid = "Error".
            ' Other verbs leave DValid empty.
            If TQJSON(1, 1) = "POST" Then
                If dtx.Rows(0).Item("status") = "1" Then
                    DValid = ""
                Else
                    DValid = "Error"
                End If
            End If
        Catch ex As Exception
            DValid = "Error"
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as QExecuteJSON, except that the verb and address are passed directly instead of
    ''' inside a two-dimensional array.
    ''' </summary>
    Public Sub QExecuteJSONSingle(ByVal TQ() As String, ByVal vType As String, ByVal vFlight As String, ByRef dtx As DataTable, Optional varbracketstart As String = "", Optional varbracketend As String = "")
        Dim I As Integer
        dtx = New DataTable
        DValid = ""
        Dim VarSaveTXT As String
        VarSaveTXT = ""
        Try
            For I = 1 To TQ.Length - 1
                If I = TQ.Length - 1 Then
                    VarSaveTXT = VarSaveTXT & " " & TQ(I).Replace(vbCr, "\n").Replace(vbLf, "\n") & ""
                Else
                    VarSaveTXT = VarSaveTXT & " " & TQ(I).Replace(vbCr, "\n").Replace(vbLf, "\n") & ","
                End If
            Next
            VarSaveTXT = "[" & varbracketstart & VarSaveTXT & varbracketend & "]"

            Try
                saveJsontoText(vType, vFlight, VarSaveTXT)
            Catch ex As Exception
            End Try
            JsonExecute(VarSaveTXT, vType, vFlight, dtx)
            If vType = "POST" Then
                If dtx.Rows(0).Item("status") = "1" Then
                    DValid = ""
                Else
                    DValid = "Error"
                End If
            End If
        Catch ex As Exception
            DValid = "Error"
        End Try
    End Sub

    ''' <summary>
    ''' Builds the same bracketed array as QExecuteJSON but only writes it to the given file,
    ''' replacing any existing content. Nothing is sent, and dtx stays a new empty table.
    ''' </summary>
    Public Sub QCreateJSONRaw(ByVal vPathandNameInTXT As String, ByVal TQ() As String, ByVal TQJSON(,) As String, ByRef dtx As DataTable, Optional varbracketstart As String = "", Optional varbracketend As String = "")

        Dim I As Integer
        dtx = New DataTable
        DValid = ""
        Dim VarSaveTXT As String
        VarSaveTXT = ""
        Try
            For I = 1 To TQ.Length - 1
                If I = TQ.Length - 1 Then
                    VarSaveTXT = VarSaveTXT & " " & TQ(I).Replace(vbCr, "\n").Replace(vbLf, "\n") & ""
                Else
                    VarSaveTXT = VarSaveTXT & " " & TQ(I).Replace(vbCr, "\n").Replace(vbLf, "\n") & ","
                End If

            Next

            VarSaveTXT = "[" & varbracketstart & VarSaveTXT & varbracketend & "]"

            Try
                Dim sSaveLocation As String
                Dim appendFile1 As StreamWriter

                sSaveLocation = vPathandNameInTXT

                appendFile1 = My.Computer.FileSystem.OpenTextFileWriter(sSaveLocation, False)
                appendFile1.WriteLine(VarSaveTXT)
                appendFile1.Close()


            Catch ex As Exception
                DValid = "Error"
            End Try
        Catch ex As Exception
            DValid = "Error"
        End Try

    End Sub

    ''' <summary>
    ''' Posts a ready JSON string on its own client so it cannot collide with a call running in
    ''' JsonExecute. An empty QJSON sends nothing and leaves dtJSON empty. A failure sets DValid to
    ''' "Error" and shows a dialog.
    ''' </summary>
    Public Sub QExecuteJSONRawPOST(ByVal QJSON As String, ByVal AddressJSON As String, ByRef dtJSON As DataTable)
        Dim TRes As String
        DValid = ""
        Try
            dtJSON = New DataTable
            ' These ServicePointManager settings are process-wide, so forcing TLS 1.2 here applies
            ' to every later connection in the program.
            ServicePointManager.Expect100Continue = True
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
            CLiUploadAuto.Headers(HttpRequestHeader.ContentType) = "application/json"
            AddressJSON = JSONPATH & AddressJSON

            If Not QJSON = "" Then
                TRes = CLiUploadAuto.UploadString(AddressJSON, "POST", QJSON)
                dtJSON = jsonToDataTable(TRes)
            End If
        Catch ex As Exception
            DValid = "Error"
            MCommon.SDialog("Koneksi ke Server tidak terhubung" & vbCrLf & "Lanjutkan?")

        End Try
    End Sub

    ''' <summary>
    ''' Newtonsoft turns only a JSON array into a DataTable, so a reply containing no "[" is wrapped
    ''' and becomes a one-row table. Each object property becomes a column.
    ''' </summary>
    Public Function jsonToDataTable(ByVal response As String) As DataTable
        If Not response.Contains("[") Then
            response = "[" & response & "]"

        End If
        Dim dt As DataTable = JsonConvert.DeserializeObject(response, GetType(DataTable))
        Return dt
    End Function

    ''' <summary>
    ''' Central dispatcher: it prefixes JSONPATH, sends with the verb named in Method, and parses
    ''' the reply into dtJSON. GET ignores QJSON. POST is skipped when QJSON is empty, which leaves
    ''' dtJSON as a new empty table.
    ''' </summary>
    Public Sub JsonExecute(ByVal QJSON As String, ByVal Method As String, ByVal AddressJSON As String, ByRef dtJSON As DataTable)

        Dim TRes As String
        Try
            dtJSON = New DataTable
            ServicePointManager.Expect100Continue = True
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
            CLiDownload.Headers(HttpRequestHeader.ContentType) = "application/json"
            CLiUpload.Headers(HttpRequestHeader.ContentType) = "application/json"
            AddressJSON = JSONPATH & AddressJSON
            If Method = "GET" Then
                TRes = CLiDownload.DownloadString(AddressJSON)
                dtJSON = jsonToDataTable(TRes)
            ElseIf Method = "POST" Then
                If Not QJSON = "" Then
                    TRes = CLiUpload.UploadString(AddressJSON, "POST", QJSON)
                    dtJSON = jsonToDataTable(TRes)
                End If
            ElseIf Method = "PUT" Then
                ' This check runs on the address after the JSONPATH prefix has been added.
                If Not AddressJSON = "" Then
                    TRes = CLiUpload.UploadString(AddressJSON, "PUT", QJSON)
                    dtJSON = jsonToDataTable(TRes)
                End If
            ElseIf Method = "DELETE" Then
                If Not AddressJSON = "" Then
                    TRes = CLiUpload.UploadString(AddressJSON, "DELETE", QJSON)
                    dtJSON = jsonToDataTable(TRes)
                End If
            Else
                ' Any other verb only shows a message box and returns an empty table.
                MsgBox("GET/POST not selected")
            End If
        Catch ex As Exception
            ' Err.Description holds the caught exception's message. A client still busy with an
            ' earlier call throws this text, and the request is repeated on the second client
            ' pair. AddressJSON already carries the prefix at this point, so JsonExecuteSecond
            ' does not add JSONPATH again.
            If Err.Description = "WebClient does not support concurrent I/O operations." Then
                JsonExecuteSecond(QJSON, Method, AddressJSON, dtJSON)
            Else
                MsgBox(ex.Message)
                MCommon.SMessage("Kendala Internet / Program")
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Retry path for JsonExecute on separate clients; it expects a full address. Any failure here
    ''' shows the error text and a dialog. It then ends the program unless the shared ResConf is
    ''' "1".
    ''' </summary>
    Public Sub JsonExecuteSecond(ByVal QJSON As String, ByVal Method As String, ByVal AddressJSON As String, ByRef dtJSON As DataTable)

        Dim TRes As String
        Try
            dtJSON = New DataTable
            ServicePointManager.Expect100Continue = True
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
            CLiDownloadSecond.Headers(HttpRequestHeader.ContentType) = "application/json"
            CLiUploadSecond.Headers(HttpRequestHeader.ContentType) = "application/json"
            If Method = "GET" Then
                TRes = CLiDownloadSecond.DownloadString(AddressJSON)
                dtJSON = jsonToDataTable(TRes)
            ElseIf Method = "POST" Then
                If Not QJSON = "" Then
                    TRes = CLiUploadSecond.UploadString(AddressJSON, "POST", QJSON)
                    dtJSON = jsonToDataTable(TRes)
                End If
            ElseIf Method = "PUT" Then
                If Not AddressJSON = "" Then
                    TRes = CLiUploadSecond.UploadString(AddressJSON, "PUT", QJSON)
                    dtJSON = jsonToDataTable(TRes)
                End If
            ElseIf Method = "DELETE" Then
                If Not AddressJSON = "" Then
                    TRes = CLiUploadSecond.UploadString(AddressJSON, "DELETE", QJSON)
                    dtJSON = jsonToDataTable(TRes)
                End If
            Else
                MsgBox("GET/POST not selected")
            End If
        Catch ex As Exception
            MsgBox(MErrorCode.ShowError(Err.Description))
            MCommon.SDialog("Koneksi ke Server tidak terhubung" & vbCrLf & "Lanjutkan?")
            If Not ResConf = "1" Then
                Application.Exit()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs a query text on the "special" endpoint. The text gets a trailing ";" and is
    ''' JSON-escaped into [{"query":"..."}], then sent as a POST through JsonExecute.
    ''' </summary>
    Public Sub JsonSpecial(ByVal QJSON As String, ByRef dtJSON As DataTable)
        JsonExecute("[{""query"":" & JsonConvert.ToString(QJSON & ";") & "}]", "POST", "special", dtJSON)
        Try
            ' A reply of exactly one row whose every field converts to an empty string counts as
            ' no data and is removed, so callers can test Rows.Count = 0. Errors during this check
            ' are ignored.
            If dtJSON.Rows.Count = 1 Then
                Dim ICol As Integer
                Dim IsChar As Boolean = False
                For ICol = 0 To dtJSON.Columns.Count - 1
                    If Not dtJSON.Rows(0).Item(ICol).ToString() = "" Then
                        IsChar = True
                    End If
                Next
                If IsChar = False Then
                    dtJSON.Rows.RemoveAt(0)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Posts a query the same way as JsonSpecial, but to "specialscalar" on its own client. It
    ''' returns the raw reply text with CR and LF removed instead of a table.
    ''' </summary>
    Public Function JsonSpecialScalar(ByVal QJSON As String, Optional NumericResult As Boolean = False) As String
        Try
            ServicePointManager.Expect100Continue = True
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
            CLiUploadScalar.Headers(HttpRequestHeader.ContentType) = "application/json"
            Dim TRes As String
            TRes = ""
            If Not QJSON = "" Then
                TRes = CLiUploadScalar.UploadString(JSONPATH & "specialscalar", "POST", "[{""query"":" & JsonConvert.ToString(QJSON & ";") & "}]")
            End If
            TRes = TRes.Replace(vbLf, "")
            TRes = TRes.Replace(vbCr, "")
            If NumericResult Then
                ' With NumericResult, an empty reply becomes "0" (the integer 0 converted to a
                ' string), so callers can parse it as a number. An empty QJSON sends nothing and
                ' also ends up here.
                If TRes = "" Then
                    TRes = 0
                End If
            End If
            Return TRes
        Catch ex As Exception
            MsgBox(MErrorCode.ShowError(Err.Description))
            ' Without NumericResult, the Catch returns nothing explicitly, so the function yields
            ' Nothing.
            If NumericResult Then Return "0"
        End Try
    End Function

    ''' <summary>
    ''' Downloads a base64 text from "logo/" plus the outlet id and decodes it into an Image. An
    ''' empty id or empty reply gives Nothing, and any download or decode error also ends in
    ''' Nothing. It shares CLiDownload with GET requests made through JsonExecute.
    ''' </summary>
    Public Function JsonLogo(ByVal outletid As String) As Image
        Try
            ServicePointManager.Expect100Continue = True
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
            CLiDownload.Headers(HttpRequestHeader.ContentType) = "application/json"
            Dim TRes As String
            TRes = ""
            If Not outletid = "" Then
                TRes = CLiDownload.DownloadString(JSONPATH & "logo/" & outletid)
            End If
            Dim imgLogo As Image = Nothing
            If Not TRes = "" Then
                Dim arrImage() As Byte = Convert.FromBase64String(TRes)

                If arrImage.Length > 0 Then
                    ' Image.FromStream needs its stream to stay open for as long as the Image is
                    ' used, so this stream is left open.
                    Dim strmImage As New MemoryStream(arrImage, 0, arrImage.Length)
                    strmImage.Write(arrImage, 0, arrImage.Length)
                    imgLogo = Image.FromStream(strmImage, True)
                End If
            End If
            Return imgLogo
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Logs a request body to jsonquery under the startup folder as type_name_timestamp.txt.
    ''' Slashes in the name become "#", so "sales/1" becomes "sales#1" instead of a subfolder path.
    ''' The timestamp is to the second and the file opens in append mode, so calls in the same
    ''' second with the same type and name share one file.
    ''' </summary>
    Public Sub saveJsontoText(ByVal JsonType As String, ByVal JsonName As String, ByVal Content As String)
        Dim appendFile1 As StreamWriter
        JsonName = JsonName.Replace("\", "#").Replace("/", "#")
        Dim mdate As String = Format(Now, "yyyyMMddHHmmss")
        Dim sSaveLocation As String = Application.StartupPath & "/jsonquery/" & JsonType & "_" & JsonName & "_" & mdate & ".txt"

        appendFile1 = My.Computer.FileSystem.OpenTextFileWriter(sSaveLocation, True)
        appendFile1.WriteLine(Content)
        appendFile1.Close()
    End Sub

    ''' <summary>
    ''' Builds a SELECT string from index 1 onward: ColPrm is comma-joined and WHRPrm is
    ''' space-joined. If the where parts are only blanks, WHERE is dropped. AddPrm is appended with
    ''' no separator, so it needs its own leading space. For example, "t", {"", "a", "b"} and {"",
    ''' "a='1'"} give "Select a,b FROM t WHERE  a='1';".
    ''' </summary>
    Public Function QSlctStr(ByVal TablePrm As String, ByVal ColPrm() As String, ByVal WHRPrm() As String, Optional ByVal AddPrm As String = "")
        'Ex : Getting Data by Flagging ID
        'Table : TableToko. Column : idtoko,NamaToko. WHR : idtoko='T01', Addition Postfix
        'TableToko AS TT, TDNA AS TD WHERE TT.idProduct=TD. idProduct Group By TT.idProduct
        Dim I, IB As Integer
        Dim Csv, Wrp, TSlct As String
        Csv = ""
        For I = 1 To ColPrm.Length - 1
            Csv = Csv & ColPrm(I)
            If Not I = ColPrm.Length - 1 Then
                Csv += ","
            End If
        Next
        Dim TotWrp As Integer = WHRPrm.Length - 1
        Wrp = ""
        For IB = 1 To TotWrp
            Wrp = Wrp & " " & WHRPrm(IB)
        Next
        If Wrp.Replace(" ", "") = "" Then
            TSlct = "Select " & Csv & " FROM " & TablePrm & AddPrm & ";"
        Else
            TSlct = "Select " & Csv & " FROM " & TablePrm & " WHERE " & Wrp & AddPrm & ";"
        End If

        Return TSlct
    End Function

    ''' <summary>
    ''' Each ColValPrm item is a ready "col='value'" pair, read from index 1. Every quote strictly
    ''' between the first and last quote gets a backslash, so "n='a'b'" becomes "n='a\'b'". Items
    ''' with fewer than two quotes make the inner loop run zero times. The edits are stored back
    ''' into the caller's array, and WHERE is always emitted.
    ''' </summary>
    Public Function QUpdtStr(ByVal TablePrm As String, ByVal ColValPrm() As String, ByVal WHRPrm() As String)
        'Table : TableToko. Column : idtoko,NamaToko. WHR : idtoko='T01'
        Dim I, IB As Integer
        Dim Csv, Wrp, TQuery As String
        Dim TotWrp As Integer = WHRPrm.Length - 1
        Csv = ""
        Wrp = ""
        Dim ti1, ti2, ti3 As Integer
        For I = 1 To ColValPrm.Length - 1
            ti1 = ColValPrm(I).IndexOf("'")
            ti2 = ColValPrm(I).LastIndexOf("'")
            ' The loop walks right to left so that each inserted backslash shifts only positions
            ' that have already been checked.
            For ti3 = ti2 - 1 To ti1 + 1 Step -1
                If ColValPrm(I)(ti3) = "'" Then
                    ColValPrm(I) = ColValPrm(I).Insert(ti3, "\")
                End If
            Next
            Csv = Csv & ColValPrm(I)
            If Not I = ColValPrm.Length - 1 Then
                Csv += ","
            End If
        Next
        For IB = 1 To TotWrp
            Wrp = Wrp & " " & WHRPrm(IB)
        Next
        TQuery = "UPDATE " & TablePrm & " SET " & Csv & " WHERE " & Wrp & ";"

        Return TQuery
    End Function
    ''' <summary>
    ''' Builds an INSERT from index 1 onward. Each value is single-quoted, with backslashes doubled
    ''' before quotes are escaped, so the added escapes are not doubled again: O'Neil becomes
    ''' 'O\'Neil'. The value "GETLASTINDEX" becomes the unquoted call last_insert_id() instead.
    ''' </summary>
    Public Function QInstStr(ByVal TablePrm As String, ByVal ColPrm() As String, ByVal ValPrm() As String)
        'Table : TableToko. Column : idtoko,NamaToko
        Dim I As Integer
        Dim Csv, TValPrm As String
        Dim TQuery As String
        Csv = ""
        TValPrm = ""
        For I = 1 To ColPrm.Length - 1
            Csv = Csv & ColPrm(I)
            If Not ValPrm(I) = "GETLASTINDEX" Then
                TValPrm = TValPrm & "'" & ValPrm(I).Replace("\", "\\").Replace("'", "\'") & "'"
            Else
                TValPrm = TValPrm & "last_insert_id()"
            End If

            If Not I = ColPrm.Length - 1 Then
                Csv += ","
                TValPrm += ","
            End If
        Next
        TQuery = "Insert into " & TablePrm & " (" & Csv & ") VALUES (" & TValPrm & ");"
        Return TQuery
    End Function
End Module
