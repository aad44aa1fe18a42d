''' <summary>
''' Windows form that builds a receipts report from d_cashsyst rows filtered by date range, customer
''' and payment method, and shows it in a report viewer. The chosen customer and payment are kept in
''' two small arrays, CustDataA and PaymentData, which BtnRepA_Click reads when it builds its SQL.
''' SetDataCustA fills the customer array, and the payment combo's selection fills the payment array
''' through SetPaymentData. An empty id in either array means no filter on that field. On load, the
''' viewer is sized and the payment list is filled.
''' </summary>
Public Class FReportPenerimaan
    ''' <summary>
    ''' Slot 1 holds the payment id and slot 2 its name; slot 0 is unused. Until a payment is picked
    ''' both slots are Nothing, which the report treats as no payment filter.
    ''' </summary>
    Dim PaymentData(2) As String
    Sub SetPaymentData(ByVal VPaymentID As String, ByVal VPaymentName As String)
        PaymentData(1) = VPaymentID
        PaymentData(2) = VPaymentName
    End Sub
    Sub GetPayment()
        Dim DT As New DataTable
        ' The UNION puts an extra row with an empty plid labelled 'Semua' ahead of the real list,
        ' so picking it clears the payment filter.
        JsonSpecial("select '' as plid, 'Semua' as `plname`  UNION select plid, plname from a_paymentlist where status = ''", DT)

        cbpayment.DataSource = DT
        cbpayment.DisplayMember = "plname"
    End Sub
    Private Sub BtnSearchItemA_Click(sender As Object, e As EventArgs)
        Dim SIT As New FSearchItem
        VarSearchItem = "ReportPenjualanA"
        SIT.ShowDialog()
    End Sub
    ''' <summary>
    ''' Same layout as PaymentData: slot 1 is the customer id and slot 2 the name shown in tbcustA.
    ''' </summary>
    Dim CustDataA(2) As String
    Sub SetDataCustA(ByVal VCustID As String, ByVal VCustName As String)
        CustDataA(1) = VCustID
        CustDataA(2) = VCustName
        tbcustA.Text = CustDataA(2)
    End Sub
    Private Sub BtnCustSearchA_Click(sender As Object, e As EventArgs) Handles BtnCustSearchA.Click
        Dim CSC As New FSearchCustomer
        VarSearchCust = "ReportPenerimaanA"
        CSC.ShowDialog()
    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so a value stays inside its quoted SQL literal, e.g.
    ''' O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal Value As String) As String
        If Value Is Nothing Then Return ""
        Return Value.Replace("\", "\\").Replace("'", "''")
    End Function

    Private Sub BtnRepA_Click(sender As Object, e As EventArgs) Handles BtnRepA.Click
        ' date(a.csdate) is compared against these bounds, so both end days are included.
        Dim VarDateFrom As String = Format(DTP1A.Value, "yyyy-MM-dd 00:00:00")
        Dim VarDateUntil As String = Format(DTP2A.Value, "yyyy-MM-dd 23:59:59")

        Dim VarTextPeriode As String = ""
        ' When CheckBox5 is checked the date range is ignored: the label becomes 'Semua' and the
        ' condition becomes 1 = 1.
        If CheckBox5.Checked = False Then
            VarTextPeriode = Format(DTP1A.Value, "dd/MM/yy") & " s/d " & Format(DTP2A.Value, "dd/MM/yy")
        Else
            VarTextPeriode = "Semua"
        End If
        Dim VarCustName As String
        Dim VarPaymentName As String
        Dim cm As String
        Dim dt As New DataTable

        cm = " SELECT date_format(a.csdate,'%d/%m/%y') as `transdate`,a.sourcename as `custname`,a.sourceid as `custid`,(a.total) as `total`,a.csnoref as `transcode`, "
        cm &= " a.plname as `paymentname`,a.csname as `remarks` "
        cm &= " FROM d_cashsyst a"
        cm &= " WHERE "
        If CheckBox5.Checked = False Then
            cm &= " (date(a.csdate) between '" & VarDateFrom & "' and '" & VarDateUntil & "') "
        Else
            cm &= " (1 = 1) "
        End If
        ' If the id is empty, ''='' is true and the like '%%' branch matches any non-null
        ' sourceid; otherwise sourceid must equal the id exactly.
        cm &= " and  (if ('" & SqlText(CustDataA(1)) & "'='',sourceid like '%%', sourceid = '" & SqlText(CustDataA(1)) & "'))  "
        cm &= " and  (if ('" & SqlText(PaymentData(1)) & "'='',plid like '%%', plid = '" & SqlText(PaymentData(1)) & "'))  "
        cm &= " and (a.status = '')"
        VarCustName = CustDataA(2)
        VarPaymentName = PaymentData(2)
        ' In VB, Nothing = "" is True, so a filter that was never set is also labelled 'Semua'.
        If CustDataA(2) = "" Then
            VarCustName = "Semua"
        End If
        If PaymentData(2) = "" Then
            VarPaymentName = "Semua"
        End If
        JsonSpecial(cm, dt)
        ' With no rows, only a message is shown and the viewer keeps whatever report it already
        ' displays.
        If dt.Rows.Count = 0 Then
            SMessage("Data Tidak Ditemukan")
        Else
            Dim R As New CRReportPenerimaanA
            R.SetDataSource(dt)
            R.SetParameterValue("VarCustName", VarCustName)
            R.SetParameterValue("VarPaymentName", VarPaymentName)
            R.SetParameterValue("VUserName", VUserName)
            R.SetParameterValue("VarPeriode", VarTextPeriode)
            R.SetParameterValue("VarTitle", "Laporan Penerimaan")
            CRV1.ReportSource = R
        End If
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub FReportPenerimaan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CRV1.Width = WidthRes - 320
        CRV1.Height = HeightRes - 250

        GetPayment()
    End Sub

    Private Sub BtnCustClearA_Click(sender As Object, e As EventArgs) Handles BtnCustClearA.Click
        ' An empty id makes the query match all customers.
        SetDataCustA("", "")
    End Sub

    Private Sub cbpayment_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cbpayment.KeyPress
        ' Discarding key presses stops typing in the combo, so a payment can only be set by
        ' picking a listed row.
        e.Handled = True
    End Sub

    Private Sub cbpayment_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbpayment.SelectedIndexChanged
        ' SelectedIndex is -1 when no row is selected, and SelectedItem cannot be read as a row
        ' then.
        If cbpayment.SelectedIndex >= 0 Then
            Dim PayView As DataRowView = cbpayment.SelectedItem
            SetPaymentData(PayView.Row.Item("plid").ToString, PayView.Row.Item("plname").ToString)
        End If
    End Sub

    Private Sub CRV1_Load(sender As Object, e As EventArgs) Handles CRV1.Load

    End Sub
End Class
