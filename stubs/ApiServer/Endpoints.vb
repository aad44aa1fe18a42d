' Stand-in API: the save endpoints. Each gets the JSON array the client built and runs in one
' database transaction; values always go to the database as parameters. A delete marks the row's
' status, so the client's status = '' filters hide it.
Imports System.Text.Json
Imports System.Text.RegularExpressions
Imports MySqlConnector

Friend Class Db
    Private ReadOnly Conn As MySqlConnection
    Private ReadOnly Tx As MySqlTransaction

    Public Sub New(conn As MySqlConnection, tx As MySqlTransaction)
        Me.Conn = conn
        Me.Tx = tx
    End Sub

    Public Function Rows(sql As String, ParamArray args As Object()) As List(Of Dictionary(Of String, String))
        Return Query(Conn, Tx, sql, False, args)
    End Function

    ''' <summary>Runs a statement; gives the id it inserted, if any.</summary>
    Public Function Exec(sql As String, ParamArray args As Object()) As Long
        Using cmd As New MySqlCommand(sql, Conn, Tx)
            For i As Integer = 0 To args.Length - 1 Step 2
                cmd.Parameters.AddWithValue(CStr(args(i)), args(i + 1))
            Next
            cmd.ExecuteNonQuery()
            Return cmd.LastInsertedId
        End Using
    End Function

    ''' <summary>The object's fields as name/value pairs, leaving out the names given.</summary>
    Public Shared Function Fields(obj As JsonElement, ParamArray leaveOut As String()) As List(Of KeyValuePair(Of String, Object))
        Dim list As New List(Of KeyValuePair(Of String, Object))
        For Each p As JsonProperty In obj.EnumerateObject()
            If p.Name = "" OrElse leaveOut.Contains(p.Name) Then Continue For
            If Not Regex.IsMatch(p.Name, "^[a-z_]+$") Then Throw New ArgumentException("Bad field " & p.Name)
            list.Add(New KeyValuePair(Of String, Object)(p.Name, Text(obj, p.Name)))
        Next
        Return list
    End Function

    Public Shared Function Text(obj As JsonElement, name As String) As String
        Dim v As JsonElement
        If Not obj.TryGetProperty(name, v) Then Return ""
        Return If(v.ValueKind = JsonValueKind.String, v.GetString(), v.GetRawText())
    End Function

    Public Function Insert(table As String, fields As List(Of KeyValuePair(Of String, Object))) As Long
        Dim args As New List(Of Object)
        For Each f In fields
            args.Add("@" & f.Key) : args.Add(f.Value)
        Next
        Return Exec("INSERT INTO " & table & " (" & String.Join(",", fields.Select(Function(f) f.Key)) & ") VALUES (" & String.Join(",", fields.Select(Function(f) "@" & f.Key)) & ")", args.ToArray())
    End Function

    Public Sub Update(table As String, fields As List(Of KeyValuePair(Of String, Object)), keyName As String, keyValue As String)
        Dim args As New List(Of Object) From {"@key", keyValue}
        For Each f In fields
            args.Add("@" & f.Key) : args.Add(f.Value)
        Next
        Exec("UPDATE " & table & " SET " & String.Join(",", fields.Select(Function(f) f.Key & "=@" & f.Key)) & " WHERE " & keyName & "=@key", args.ToArray())
    End Sub

    ''' <summary>Moves a cylinder and writes its history row; with toid Nothing it stays where it is.</summary>
    Public Sub MoveTube(tubeid As String, histdate As String, histcat As String, remarks As String, refcode As String, toid As String, toname As String, createdname As String)
        Dim serial As String = "", fromid As String = "", fromname As String = ""
        For Each p In Rows("SELECT tubeserial, lastposition_id, lastposition_name FROM t_tubeposition WHERE tubeid=@t", "@t", tubeid)
            serial = p("tubeserial") : fromid = p("lastposition_id") : fromname = p("lastposition_name")
        Next
        If toid Is Nothing Then toid = fromid : toname = fromname
        Exec("UPDATE t_tubeposition SET lastposition_id=@i, lastposition_name=@n, lastupdate_date=now() WHERE tubeid=@t", "@i", toid, "@n", toname, "@t", tubeid)
        Exec("INSERT INTO t_tubehistory (tubeid, tubeserial, histdate, histcat, histremarks, histrefcode, fromid, fromname, toid, toname, createdname) VALUES (@t,@s,@d,@c,@r,@f,@fi,@fn,@ti,@tn,@u)",
             "@t", tubeid, "@s", serial, "@d", histdate, "@c", histcat, "@r", remarks, "@f", refcode, "@fi", fromid, "@fn", fromname, "@ti", toid, "@tn", toname, "@u", createdname)
    End Sub
End Class

Module Endpoints
    Private Function First(body As JsonElement) As JsonElement
        Return body(0)
    End Function

    Private Function List(obj As JsonElement, name As String) As IEnumerable(Of JsonElement)
        Dim v As JsonElement
        If obj.TryGetProperty(name, v) AndAlso v.ValueKind = JsonValueKind.Array Then Return v.EnumerateArray().ToList()
        Return New List(Of JsonElement)
    End Function

    Private Function MarkDeleted(table As String, keyName As String) As Func(Of Db, JsonElement, String)
        Return Function(db, body)
                   db.Exec("UPDATE " & table & " SET status='D' WHERE " & keyName & "=@k", "@k", Db.Text(First(body), keyName))
                   Return Nothing
               End Function
    End Function

    ''' <summary>Inserts the row and gives it a code from its id where the client sent "".</summary>
    Private Function AddWithCode(table As String, idName As String, codeName As String, prefix As String) As Func(Of Db, JsonElement, String)
        Return Function(db, body)
                   Dim id As Long = db.Insert(table, Db.Fields(First(body)))
                   db.Exec("UPDATE " & table & " SET " & codeName & "=concat(@p, lpad(" & idName & ",5,'0')) WHERE " & idName & "=@id AND " & codeName & "=''", "@p", prefix, "@id", id)
                   Return Nothing
               End Function
    End Function

    Private Function Edit(table As String, idName As String, ParamArray leaveOut As String()) As Func(Of Db, JsonElement, String)
        Return Function(db, body)
                   db.Update(table, Db.Fields(First(body), leaveOut.Concat({idName}).ToArray()), idName, Db.Text(First(body), idName))
                   Return Nothing
               End Function
    End Function

    Public ReadOnly Handlers As New Dictionary(Of String, Func(Of Db, JsonElement, String)) From {
        {"ax_addcustomer", AddWithCode("a_customer", "custid", "custcode", "C")},
        {"ax_editcustomer", Edit("a_customer", "custid", "custcode")},
        {"ax_deletecustomer", MarkDeleted("a_customer", "custid")},
        {"ax_addpricecategory", AddWithCode("t_pricecategory", "pcid", "pccode", "PC")},
        {"ax_deletepricecategory", MarkDeleted("t_pricecategory", "pcid")},
        {"ax_addtubecategory_items", AddressOf AddItem},
        {"ax_edittubecategory_items", Edit("t_tubecategory", "tubecatid")},
        {"ax_deletetubecategory_items", MarkDeleted("t_tubecategory", "tubecatid")},
        {"ax_addtube", AddressOf AddTube},
        {"ax_edittube", AddressOf EditTube},
        {"ax_deletetube", AddressOf DeleteTube},
        {"ax_settubeprice", AddressOf SetTubePrice},
        {"cy_transinvoice", AddressOf TransInvoice},
        {"cy_transinvoicepayment", AddressOf TransInvoicePayment},
        {"cy_transtubereturn", AddressOf TransTubeReturn},
        {"cy_transtubemutation", AddressOf TransTubeMutation},
        {"cy_transtubedefect", AddressOf TransTubeDefect}}

    Private Function AddItem(db As Db, body As JsonElement) As String
        db.Insert("t_tubecategory", Db.Fields(First(body)))
        Return Nothing
    End Function

    ''' <summary>A new cylinder starts at the depot, with its input ('R') in the history.</summary>
    Private Function AddTube(db As Db, body As JsonElement) As String
        Dim t As JsonElement = First(body)
        Dim id As Long = db.Insert("t_tubelist", Db.Fields(t))
        db.Exec("INSERT INTO t_tubeposition (tubeid, tubeserial, lastposition_id, lastposition_name) VALUES (@id, @s, '0', 'FENSAREX')", "@id", id, "@s", Db.Text(t, "tubeserial"))
        db.MoveTube(id.ToString(), Date.Today.ToString("yyyy-MM-dd"), "R", Db.Text(t, "tuberemarks"), "", "0", "FENSAREX", Db.Text(t, "createdname"))
        Return Nothing
    End Function

    Private Function EditTube(db As Db, body As JsonElement) As String
        Dim t As JsonElement = First(body)
        db.Update("t_tubelist", Db.Fields(t, "tubeid"), "tubeid", Db.Text(t, "tubeid"))
        db.Exec("UPDATE t_tubeposition SET tubeserial=@s WHERE tubeid=@id", "@s", Db.Text(t, "tubeserial"), "@id", Db.Text(t, "tubeid"))
        Return Nothing
    End Function

    Private Function DeleteTube(db As Db, body As JsonElement) As String
        Dim id As String = Db.Text(First(body), "tubeid")
        db.Exec("UPDATE t_tubelist SET status='D' WHERE tubeid=@id", "@id", id)
        db.Exec("UPDATE t_tubeposition SET status='D' WHERE tubeid=@id", "@id", id)
        Return Nothing
    End Function

    ''' <summary>One price for each price category and item.</summary>
    Private Function SetTubePrice(db As Db, body As JsonElement) As String
        Dim p As JsonElement = First(body)
        Dim found = db.Rows("SELECT tubepriceid FROM t_tubeprice WHERE pricecatid=@pc AND tubecatid=@tc AND status=''", "@pc", Db.Text(p, "pricecatid"), "@tc", Db.Text(p, "tubecatid"))
        If found.Count = 0 Then
            db.Insert("t_tubeprice", Db.Fields(p))
        Else
            db.Update("t_tubeprice", Db.Fields(p), "tubepriceid", found(0)("tubepriceid"))
        End If
        Return Nothing
    End Function

    ''' <summary>A sale: header, lines and cylinders; the cylinders go to the customer, a HUTANG sale
    ''' opens a receivable and a CASH sale records its receipt. Gives the new transaction id.</summary>
    Private Function TransInvoice(db As Db, body As JsonElement) As String
        Dim all As JsonElement = First(body)
        Dim h As JsonElement = all.GetProperty("cy_addinvoice")
        Dim id As Long = db.Insert("c_transaction", Db.Fields(h))
        db.Exec("UPDATE c_transaction SET transcode=if(transcode='transcode', concat('INV/', date_format(transdate,'%y%m'), '/', lpad(transid,5,'0')), transcode), " &
                "sjcode=if(sjcode='sjcode', concat('SJ/', date_format(transdate,'%y%m'), '/', lpad(transid,5,'0')), sjcode) WHERE transid=@id", "@id", id)
        Dim trans = db.Rows("SELECT transcode, transdate, custid, custname, transgtotal, transtype, paymentbyid, paymentbyname, createdname FROM c_transaction WHERE transid=@id", "@id", id)(0)
        For Each d As JsonElement In List(all, "cy_addinvoicedetail")
            Dim f = Db.Fields(d)
            f.Add(New KeyValuePair(Of String, Object)("transid", id))
            db.Insert("c_transactiondetail", f)
        Next
        For Each t As JsonElement In List(all, "cy_tubedetail")
            If Db.Text(t, "tubeid") = "-1" Then Continue For
            db.Exec("INSERT INTO c_transactionsj (transid, tubeid, tubeserial, tubeowner) VALUES (@id,@t,@s,@o)", "@id", id, "@t", Db.Text(t, "tubeid"), "@s", Db.Text(t, "tubeserial"), "@o", Db.Text(t, "tubeowner"))
            db.MoveTube(Db.Text(t, "tubeid"), trans("transdate"), "A", "JUAL", trans("transcode"), trans("custid"), trans("custname"), trans("createdname"))
        Next
        If trans("transtype") = "HUTANG" Then
            db.Exec("INSERT INTO d_artrans (transid, custid, custname, ardate, total) VALUES (@id,@c,@n,@d,@t)", "@id", id, "@c", trans("custid"), "@n", trans("custname"), "@d", trans("transdate"), "@t", trans("transgtotal"))
        ElseIf trans("transtype") = "CASH" Then
            AddCash(db, trans("transdate"), "PENJUALAN TUNAI", trans("transcode"), trans("custid"), trans("custname"), trans("paymentbyid"), trans("paymentbyname"), trans("transgtotal"), trans("createdname"))
        End If
        Return id.ToString()
    End Function

    Private Sub AddCash(db As Db, csdate As String, csname As String, noref As String, sourceid As String, sourcename As String, plid As String, plname As String, total As String, createdname As String)
        db.Exec("INSERT INTO d_cashsyst (csdate, csname, csnoref, sourceid, sourcename, plid, plname, total, createdname) VALUES (@d,@n,@r,@si,@sn,@pi,@pn,@t,@u)",
                "@d", csdate, "@n", csname, "@r", noref, "@si", sourceid, "@sn", sourcename, "@pi", plid, "@pn", plname, "@t", total, "@u", createdname)
    End Sub

    ''' <summary>Pays the ticked receivables and records each receipt.</summary>
    Private Function TransInvoicePayment(db As Db, body As JsonElement) As String
        For Each p As JsonElement In body.EnumerateArray()
            db.Exec("UPDATE d_artrans SET totalpaid = totalpaid + @paid WHERE id=@id", "@paid", Db.Text(p, "artotalpaid"), "@id", Db.Text(p, "arid"))
            AddCash(db, Db.Text(p, "paiddate"), "PELUNASAN PIUTANG", Db.Text(p, "transcode"), Db.Text(p, "custid"), Db.Text(p, "custname"), Db.Text(p, "paymentbyid"), Db.Text(p, "paymentbyname"), Db.Text(p, "artotalpaid"), Db.Text(p, "createdname"))
        Next
        Return Nothing
    End Function

    ''' <summary>Cylinders come back from a customer to the depot.</summary>
    Private Function TransTubeReturn(db As Db, body As JsonElement) As String
        Dim all As JsonElement = First(body)
        Dim h As JsonElement = all.GetProperty("cy_tubereturn")
        For Each t As JsonElement In List(all, "cy_tubedetail")
            db.MoveTube(Db.Text(t, "tubeid"), Db.Text(h, "rdate"), "B", Db.Text(h, "remarks"), Db.Text(h, "transnoref"), "0", "FENSAREX", Db.Text(h, "createdname"))
        Next
        Return Nothing
    End Function

    ''' <summary>Cylinders move to the chosen position.</summary>
    Private Function TransTubeMutation(db As Db, body As JsonElement) As String
        Dim all As JsonElement = First(body)
        Dim h As JsonElement = all.GetProperty("cy_tubemutation")
        For Each t As JsonElement In List(all, "cy_tubedetail")
            db.MoveTube(Db.Text(t, "tubeid"), Db.Text(h, "mutdate"), "C", Db.Text(h, "remarks"), "", Db.Text(t, "toid"), Db.Text(t, "toname"), Db.Text(h, "createdname"))
        Next
        Return Nothing
    End Function

    ''' <summary>Cylinders are written off: an 'AF' history row with its reference code, and the
    ''' cylinder leaves the lists.</summary>
    Private Function TransTubeDefect(db As Db, body As JsonElement) As String
        Dim all As JsonElement = First(body)
        Dim h As JsonElement = all.GetProperty("cy_tubedefect")
        For Each t As JsonElement In List(all, "cy_tubedetail")
            Dim id As String = Db.Text(t, "tubeid")
            db.MoveTube(id, Db.Text(h, "defectdate"), "AF", Db.Text(h, "remarks"), "", Nothing, Nothing, Db.Text(h, "createdname"))
            db.Exec("UPDATE t_tubehistory SET histrefcode=concat('AF/', date_format(histdate,'%y%m'), '/', lpad(histid,5,'0')) WHERE histid=last_insert_id()")
            db.Exec("UPDATE t_tubelist SET tubestatus='AF', status='AF' WHERE tubeid=@t", "@t", id)
            db.Exec("UPDATE t_tubeposition SET status='AF' WHERE tubeid=@t", "@t", id)
        Next
        Return Nothing
    End Function
End Module
