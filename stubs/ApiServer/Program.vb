' Stand-in for the client's JSON web API (MConnJSON.JSONPATH). It listens on this machine only and
' does the real work against the MariaDB of db/:
'   special / specialscalar  run the client's SQL as it is sent and answer its rows as text;
'   ax_... / cy_...          the save endpoints, each one database transaction with parameters.
' Settings: RALLABEX_DB (connection string) and RALLABEX_API (listening prefix).
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.Json
Imports MySqlConnector

Module Program
    Private ConnString As String

    Sub Main()
        ConnString = If(Environment.GetEnvironmentVariable("RALLABEX_DB"), "Server=127.0.0.1;Port=3307;User ID=root;Database=rallabex")
        Dim listener As New HttpListener()
        listener.Prefixes.Add(If(Environment.GetEnvironmentVariable("RALLABEX_API"), "http://127.0.0.1:8686/"))
        listener.Start()
        Console.WriteLine("API listening on " & listener.Prefixes.First())
        Do
            Dim ctx As HttpListenerContext = listener.GetContext()
            Try
                Handle(ctx)
            Catch ex As Exception
                Console.WriteLine(ex.Message)
            End Try
        Loop
    End Sub

    Private Sub Handle(ctx As HttpListenerContext)
        Dim name As String = ctx.Request.Url.AbsolutePath.TrimEnd("/"c).Split("/"c).Last()
        Dim body As String = New StreamReader(ctx.Request.InputStream, Encoding.UTF8).ReadToEnd()
        Dim code As Integer = 200
        Dim answer As String
        Try
            Using conn As New MySqlConnection(ConnString)
                conn.Open()
                If name = "special" OrElse name = "specialscalar" Then
                    Dim rows = Query(conn, Nothing, ClientSql(body), True)
                    If name = "special" Then
                        answer = JsonSerializer.Serialize(rows)
                    Else
                        answer = If(rows.Count > 0 AndAlso rows(0).Count > 0, rows(0).Values.First(), "")
                    End If
                ElseIf Handlers.ContainsKey(name) Then
                    Using tx As MySqlTransaction = conn.BeginTransaction()
                        Dim saveid As String = Handlers(name)(New Db(conn, tx), JsonDocument.Parse(body).RootElement)
                        tx.Commit()
                        answer = If(saveid Is Nothing, "[{""status"":""1""}]", "[{""status"":""1"",""saveid"":""" & saveid & """}]")
                    End Using
                Else
                    code = 404
                    answer = "[{""status"":""0""}]"
                End If
            End Using
        Catch ex As Exception
            code = 500
            answer = ex.Message
            Console.WriteLine(name & ": " & ex.Message)
        End Try
        Dim bytes As Byte() = Encoding.UTF8.GetBytes(answer)
        ctx.Response.StatusCode = code
        ctx.Response.ContentType = "application/json"
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
        ctx.Response.Close()
    End Sub

    ''' <summary>The SQL of a special body, [{"query":"SQL;"}].</summary>
    Private Function ClientSql(body As String) As String
        Return JsonDocument.Parse(body).RootElement(0).GetProperty("query").GetString().TrimEnd(" "c, ";"c, vbCr(0), vbLf(0), vbTab(0))
    End Function

    ''' <summary>Runs SQL and gives its rows with every value as text; a repeated column name keeps
    ''' its first value. For the client, a query without rows answers one row of empty values, so
    ''' that its columns are known (MConnJSON.JsonSpecial drops that row).</summary>
    Friend Function Query(conn As MySqlConnection, tx As MySqlTransaction, sql As String, Optional forClient As Boolean = False, Optional args As Object() = Nothing) As List(Of Dictionary(Of String, String))
        Dim rows As New List(Of Dictionary(Of String, String))
        Using cmd As New MySqlCommand(sql, conn, tx)
            For i As Integer = 0 To If(args Is Nothing, 0, args.Length) - 1 Step 2
                cmd.Parameters.AddWithValue(CStr(args(i)), args(i + 1))
            Next
            Using r As MySqlDataReader = cmd.ExecuteReader()
                While r.Read()
                    Dim row As New Dictionary(Of String, String)
                    For c As Integer = 0 To r.FieldCount - 1
                        If Not row.ContainsKey(r.GetName(c)) Then row(r.GetName(c)) = AsText(r, c)
                    Next
                    rows.Add(row)
                End While
                If forClient AndAlso rows.Count = 0 AndAlso r.FieldCount > 0 Then
                    rows.Add(Enumerable.Range(0, r.FieldCount).Select(Function(c) r.GetName(c)).Distinct().ToDictionary(Function(n) n, Function(n) ""))
                End If
            End Using
        End Using
        Return rows
    End Function

    Private Function AsText(r As MySqlDataReader, c As Integer) As String
        If r.IsDBNull(c) Then Return ""
        Dim v As Object = r.GetValue(c)
        If TypeOf v Is DateTime Then
            Return CDate(v).ToString(If(r.GetDataTypeName(c).ToUpperInvariant() = "DATE", "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss"), CultureInfo.InvariantCulture)
        End If
        Return Convert.ToString(v, CultureInfo.InvariantCulture)
    End Function
End Module
