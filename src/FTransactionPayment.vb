''' <summary>
''' Lists a customer's outstanding receivable entries in a grid and records a payment for the rows
''' the user ticks. On load it builds the grid columns, applies shared view styling and fills the
''' payment-method combo box. Picking a method stores its id and name in PaymentData. SetDataCust
''' stores a customer in CustData and reloads the grid for it. The search button turns each ticked
''' row into one insert statement, posts them all in one call, and reloads that customer's list when
''' MVariable.DValid comes back empty.
''' </summary>
Public Class FTransactionPayment
    ''' <summary>
    ''' Only index 1 (payment id) and index 2 (payment name) are used, filled by SetPaymentData;
    ''' they stay Nothing until a combo item is selected.
    ''' </summary>
    Dim PaymentData(2) As String
    ''' <summary>
    ''' Same layout as PaymentData: index 1 customer id, index 2 name; index 1 is reused to reload
    ''' the grid after a save.
    ''' </summary>
    Dim CustData(2) As String

#Region "NonQuery"
    ''' <summary>
    ''' The hidden arid, transid and custid columns hold the keys that BtnSearch_Click reads back
    ''' when building the insert rows.
    ''' </summary>
    Public Sub PreformatDGVA()
        Dim colPick As New DataGridViewCheckBoxColumn
        colPick.HeaderText = ""
        colPick.Name = "colPick"
        DGV1.Columns.Add(colPick)

        DGV1.Columns.Add("arid", "AR id")
        DGV1.Columns.Add("transid", "id")
        DGV1.Columns.Add("transdate", "Tanggal")
        DGV1.Columns.Add("transcode", "Kode")
        DGV1.Columns.Add("custid", "Customer")
        DGV1.Columns.Add("custname", "Customer")
        DGV1.Columns.Add("total", "Total")

        DGV1.Columns("transid").Visible = False
        DGV1.Columns("arid").Visible = False
        DGV1.Columns("custid").Visible = False

        DGV1.Columns("total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DGV1.Columns("transdate").Width = 100
        DGV1.Columns("transcode").Width = 150
        DGV1.Columns("total").Width = 85
        DGV1.Columns("custname").Width = 170
        DGV1.Columns("colPick").Width = 30

        ' Locks every column, then reopens only the tick box, so the checkbox is the only cell the
        ' user can edit.
        For a = 0 To DGV1.Columns.Count - 1
            DGV1.Columns(a).ReadOnly = True
        Next
        DGV1.Columns("colPick").ReadOnly = False

    End Sub
    Sub SetPaymentData(ByVal VPaymentID As String, ByVal VPaymentName As String)
        PaymentData(1) = VPaymentID
        PaymentData(2) = VPaymentName
    End Sub
    Sub GetPayment()
        Dim dt As New DataTable
        Dim whr As String = "select * from a_paymentlist where status = ''"
        MConnJSON.JsonSpecial(whr, dt)
        cbpayment.DataSource = dt
        ' cbpayment_SelectedIndexChanged reads plid and plname from the bound row, so this query
        ' must return both columns.
        cbpayment.DisplayMember = "plname"
    End Sub

#End Region

#Region "Feature"
    Private Sub FTransactionPayment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MView.FormView(Me)
        ' Columns must exist before MView.DGVView styles the grid.
        PreformatDGVA()
        MView.DGVView(DGV1, DGV1, DGV1, DGV1)
        GetPayment()
    End Sub

#End Region

#Region "DGV"
    Private Sub DGV1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV1.CellContentClick
        ' Pushes a pending checkbox edit into the cell value so later reads see the current tick
        ' state.
        DGV1.CommitEdit(DataGridViewDataErrorContexts.Commit)
        If DGV1.Columns(DGV1.CurrentCell.ColumnIndex).Name = "ColDel" Then

        End If
    End Sub
    Private Sub DTP1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DTP1.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            ' Pressing Enter in the date picker runs the save, not just a search.
            BtnSearch.PerformClick()
        End If
    End Sub
    Private Sub DTP1_ValueChanged(sender As Object, e As EventArgs) Handles DTP1.ValueChanged

    End Sub
#End Region

#Region "Customer"

    Sub SetDataCust(ByVal VCustID As String, ByVal VCustName As String)
        CustData(1) = VCustID
        CustData(2) = VCustName

        tbcustname.Text = CustData(2)

        DGV1.Rows.Clear()

        GetDataPiutang(CustData(1))
    End Sub


    Sub GetDataPiutang(ByVal VCustID As String)
        Dim dt As New DataTable

        ' Doubles backslashes, then single quotes, before the id is placed inside quoted literals;
        ' for example O'Neil becomes O''Neil.
        Dim safeCustID As String = Replace(Replace(VCustID, "\", "\\"), "'", "''")

        Dim whr As String = "select a.id as `arid`,a.transid,a.total,b.transcode,b.custid,b.custname,date_format(b.transdate,'%d/%m/%y') as `transdate` "
        whr += " FROM d_artrans a, c_transaction b "
        whr += " WHERE (a.transid = b.transid)   "
        ' Keeps only entries where total exceeds totalpaid.
        whr += " and (a.total > a.totalpaid)"
        ' An empty id matches every customer through like '%%'; otherwise only that customer's
        ' entries match.
        whr += " and (if ('" & safeCustID & "'='',a.custid like '%%', a.custid = '" & safeCustID & "')) "
        whr += " and (a.arstatus = '') and (a.status = '') "
        whr += " order by a.custid, b.transdate Asc "
        MConnJSON.JsonSpecial(whr, dt)

        DGV1.Rows.Clear()

        ' The grid was just cleared, so grid row a lines up with table row a.
        For a = 0 To dt.Rows.Count - 1
            DGV1.Rows.Add()
            DGV1.Rows(a).Cells("arid").Value = dt.Rows(a).Item("arid")
            DGV1.Rows(a).Cells("transid").Value = dt.Rows(a).Item("transid")
            DGV1.Rows(a).Cells("transcode").Value = dt.Rows(a).Item("transcode")
            DGV1.Rows(a).Cells("transdate").Value = dt.Rows(a).Item("transdate")
            DGV1.Rows(a).Cells("custname").Value = dt.Rows(a).Item("custname")
            DGV1.Rows(a).Cells("custid").Value = dt.Rows(a).Item("custid")
            ' The total is stored through MCommon.FNin and read back through MCommon.FNout when
            ' saving.
            DGV1.Rows(a).Cells("total").Value = MCommon.FNin(dt.Rows(a).Item("total"), 0)
        Next
    End Sub


    Private Sub BtnCustomerPick_Click(sender As Object, e As EventArgs) Handles BtnCustomerPick.Click
        Dim form As New FSearchCustomer
        ' Set before ShowDialog so the value is in place for the whole modal session.
        MVariable.VarSearchCust = "PiutangPelunasan"
        form.ShowDialog()
    End Sub
#End Region

#Region "DTP"

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        DGV1.CommitEdit(DataGridViewDataErrorContexts.Commit)

        Dim count As Integer = 0
        For a = 0 To DGV1.Rows.Count - 1
            If DGV1.Rows(a).Cells("ColPick").Value = True Then
                count = count + 1
            End If
        Next

        ' With no ticked rows, the handler shows a message and returns without posting anything.
        If count = 0 Then
            MCommon.SMessage("Pilih Invoice")
            Exit Sub
        End If

        Dim transdate As String = Format(DTP1.Value, "yyyy-MM-dd HH:mm:ss")

        Dim i As Integer
        i = 0
        ' Starts with one slot at index 0 that is never filled. Each ticked row grows the array by
        ' one, so three ticked rows give length 4 with statements at 1 to 3.
        Dim strsql As String() = New String(i) {}
        For a = 0 To DGV1.Rows.Count - 1
            If DGV1.Rows(a).Cells("ColPick").Value = True Then
                i = i + 1
                ReDim Preserve strsql(i)

                Dim arid As String = DGV1.Rows(a).Cells("arid").Value.ToString
                Dim artotalpaid As String = MCommon.FNout(DGV1.Rows(a).Cells("total").Value.ToString, 0)
                Dim artotalremain As String = MCommon.FNout(DGV1.Rows(a).Cells("total").Value.ToString, 0)

                Dim transid As String = DGV1.Rows(a).Cells("transid").Value.ToString
                Dim transcode As String = DGV1.Rows(a).Cells("transcode").Value.ToString
                Dim custid As String = DGV1.Rows(a).Cells("custid").Value.ToString
                Dim custname As String = DGV1.Rows(a).Cells("custname").Value.ToString

                ' ReDim without Preserve resets the shared arrays for each row. Slot 0 stays empty
                ' and slots 1 to 11 hold the column/value pairs.
                ReDim MVariable.TempCol(11)
                ReDim MVariable.TempVal(11)
                MVariable.TempCol(1) = "arid" : MVariable.TempVal(1) = arid
                MVariable.TempCol(2) = "artotalpaid" : MVariable.TempVal(2) = artotalpaid
                MVariable.TempCol(3) = "artotalremain" : MVariable.TempVal(3) = artotalremain
                MVariable.TempCol(4) = "paiddate" : MVariable.TempVal(4) = transdate

                MVariable.TempCol(5) = "transid" : MVariable.TempVal(5) = transid
                MVariable.TempCol(6) = "transcode" : MVariable.TempVal(6) = transcode
                MVariable.TempCol(7) = "custid" : MVariable.TempVal(7) = custid
                MVariable.TempCol(8) = "custname" : MVariable.TempVal(8) = custname

                ' Comes from the combo selection; it stays Nothing if no method was ever selected.
                MVariable.TempCol(9) = "paymentbyid" : MVariable.TempVal(9) = PaymentData(1)
                MVariable.TempCol(10) = "paymentbyname" : MVariable.TempVal(10) = PaymentData(2)
                MVariable.TempCol(11) = "createdname" : MVariable.TempVal(11) = MVariable.VUserName
                strsql(i) = MConnJSON.QInstJSON("", MVariable.TempCol, MVariable.TempVal, "", "")
            End If
        Next

        Dim strField(1, 2) As String
        ' Row 1 holds the method in column 1 and the target name in column 2; index 0 is unused.
        strField(1, 1) = "POST" : strField(1, 2) = "cy_transinvoicepayment"
        MConnJSON.QExecuteJSON(strsql, strField, MVariable.dtResultJson, "", "")

        ' The list is reloaded for the same customer only when DValid is empty after the call.
        If MVariable.DValid = "" Then
            MCommon.SMessage("Pembayaran Disimpan")
            GetDataPiutang(CustData(1))
        End If

    End Sub
    Private Sub cbpayment_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cbpayment.KeyPress
        ' Swallows typing so the method can change only by choosing from the list.
        e.Handled = True
    End Sub

    Private Sub cbpayment_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbpayment.SelectedIndexChanged
        ' Guards against SelectedIndex -1, where SelectedItem holds no row to cast.
        If cbpayment.SelectedIndex >= 0 Then
            Dim view As DataRowView = DirectCast(cbpayment.SelectedItem, DataRowView)
            SetPaymentData(view.Row("plid").ToString(), view.Row("plname").ToString())
        End If
    End Sub
#End Region
End Class
