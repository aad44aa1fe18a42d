''' <summary>
''' Builds sales reports for a chosen date range, optionally narrowed to one customer and, for the
''' detail report, to one item category. The search dialogs and clear buttons fill or reset the
''' customer and item arrays through SetDataCustA and SetDataItemA. The two report buttons then read
''' those arrays to build SQL filters. Each report button turns the tax radio buttons into a T/F
''' flag, loads query results into DataTables through JsonSpecial, and binds them to the tax or
''' non-tax report class shown in CRV1.
''' </summary>
Public Class FReportPenjualan
    ''' <summary>
    ''' Slots 1 and 2 hold the selected ID and display name, and slot 0 is never used. Until a
    ''' selection or clear happens the slots are Nothing. SqlText turns Nothing into an empty
    ''' string, and VB compares Nothing equal to "", so an untouched filter matches everything.
    ''' </summary>
    Dim ItemDataA(2), CustDataA(2) As String

    ''' <summary>
    ''' Makes a value fit inside a single-quoted SQL literal by doubling backslashes and quotes, so
    ''' a'b becomes a''b and a\b becomes a\\b. Nothing yields an empty string, which the report
    ''' queries treat as no filter.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

    Sub GetPriceCat()

    End Sub

    Sub PrintPreviewSJ()

    End Sub

    ''' <summary>
    ''' Stores the chosen item and shows its name. The clear button passes empty strings here, which
    ''' removes the item filter from the detail report.
    ''' </summary>
    Sub SetDataItemA(ByVal VItemID As String, ByVal VItemName As String)
        ItemDataA(1) = VItemID
        ItemDataA(2) = VItemName
        tbitemA.Text = ItemDataA(2)
    End Sub

    Private Sub BtnSearchItemA_Click(sender As Object, e As EventArgs) Handles BtnSearchItemA.Click
        Dim f As New FSearchItem
        ' Set before the modal ShowDialog so the value is already in place while the search form
        ' is open.
        VarSearchItem = "ReportPenjualanA"
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same layout as SetDataItemA: ID in slot 1 for the SQL filter, name in slot 2 for display and
    ''' the report parameter.
    ''' </summary>
    Sub SetDataCustA(ByVal VCustID As String, ByVal VCustName As String)
        CustDataA(1) = VCustID
        CustDataA(2) = VCustName
        tbcustA.Text = CustDataA(2)
    End Sub

    Private Sub BtnCustSearchA_Click(sender As Object, e As EventArgs) Handles BtnCustSearchA.Click
        Dim f As New FSearchCustomer
        VarSearchCust = "ReportPenjualanA"
        f.ShowDialog()
    End Sub

    Private Sub BtnRepA_Click(sender As Object, e As EventArgs) Handles BtnRepA.Click
        ' Dates enter the SQL as yyyy-MM-dd. Because the column is wrapped in date(), BETWEEN
        ' includes both the first and the last day whatever the time of day.
        Dim datefrom As String = Format(DTP1A.Value, "yyyy-MM-dd")
        Dim dateto As String = Format(DTP2A.Value, "yyyy-MM-dd")
        ' Stays empty if neither radio button is checked. The query then filters on transppn = '',
        ' and neither report branch below runs.
        Dim ppn As String = ""
        If rbppn.Checked = True Then
            ppn = "T"
        ElseIf rbnonppn.Checked = True Then
            ppn = "F"
        End If

        Dim dt As New DataTable
        Dim Str As String

        Str = " SELECT transid , transcode, custname, transppn, date_format(transdate,'%d/%m/%y') as `transdate`,  transgtotal as `grandtotal`, "
        ' Worked example: with grand total 111000, divider 1.11 and multiplier 0.11, dpp is 100000
        ' and ppn is 11000, both rounded to whole numbers.
        Str += " round(a.transgtotal/" & PrmTaxDivided.ToString() & ",0) as `dpp`,"
        Str += " round(a.transgtotal/" & PrmTaxDivided.ToString() & " * " & PrmTaxMultiplied.ToString() & ", 0) as `ppn`"
        Str += " FROM c_transaction a"
        Str += " WHERE "
        Str += " (date(a.transdate) between '" & datefrom & "' and '" & dateto & "') "
        ' With no customer chosen the escaped ID is empty, so the IF picks custid like '%%' and
        ' every row passes. Otherwise custid must equal the chosen ID.
        Str += " and  (if ('" & SqlText(CustDataA(1)) & "'='',custid like '%%', custid = '" & SqlText(CustDataA(1)) & "'))  "
        Str += " and (a.transppn = '" & ppn & "')"
        Str += " and (a.status = '')"
        Dim cust As String
        cust = CustDataA(2)
        ' The report parameter shows "Semua" when no customer name is set.
        If CustDataA(2) = "" Then
            cust = "Semua"
        End If


        JsonSpecial(Str, dt)
        ' On an empty result the viewer keeps whatever report it showed before.
        If dt.Rows.Count() = 0 Then
            SMessage("Data Tidak Ditemukan")
        Else


            'Load Report berdasarkan file .rpt pada project
            If ppn = "T" Then
                Dim RSummary_PPN = New CRReportPenjualanSummary_PPN()
                RSummary_PPN.SetDataSource(dt)
                RSummary_PPN.SetParameterValue("VarCustName", cust)
                RSummary_PPN.SetParameterValue("VUserName", VUserName)
                CRV1.ReportSource = RSummary_PPN
            ElseIf ppn = "F" Then
                Dim RSummary_NonPPN = New CRReportPenjualanSummary_NonPPN()
                RSummary_NonPPN.SetDataSource(dt)
                RSummary_NonPPN.SetParameterValue("VarCustName", cust)
                RSummary_NonPPN.SetParameterValue("VUserName", VUserName)
                CRV1.ReportSource = RSummary_NonPPN
            End If

            CRV1.Zoom(80)
        End If

    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub FReportPenjualan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Sizes the viewer from WidthRes and HeightRes, leaving fixed margins of 320 and 250 for
        ' the surrounding controls.
        CRV1.Width = WidthRes - 320
        CRV1.Height = HeightRes - 250
    End Sub

    Private Sub BtnRepB_Click(sender As Object, e As EventArgs) Handles BtnRepB.Click
        Dim datefrom As String = Format(DTP1A.Value, "yyyy-MM-dd")
        Dim dateto As String = Format(DTP2A.Value, "yyyy-MM-dd")
        Dim ppn As String = ""
        If rbppn.Checked = True Then
            ppn = "T"
        ElseIf rbnonppn.Checked = True Then
            ppn = "F"
        End If

        '=============================================================== master
        Dim dt As New DataTable
        Dim Str As String

        ' Master query: one row per detail line, since each transaction is joined to its
        ' c_transactiondetail rows. Header values such as grandtotal therefore repeat on every
        ' line of the same transaction.
        Str = " SELECT convert(a.transid, varchar(10)) as `transid` , a.transcode, a.custname, a.transppn, date_format(a.transdate,'%d/%m/%y') as `transdate`,  a.transgtotal as `grandtotal`, "
        Str += " round(a.transgtotal/" & PrmTaxDivided.ToString() & ",0) as `dpp`,"
        Str += " round(a.transgtotal/" & PrmTaxDivided.ToString() & " * " & PrmTaxMultiplied.ToString() & ", 0) as `ppn`,"
        Str += "a.ttube as `ttube`,"
        Str += "a.ttubemr as `ttubemr`,"
        Str += "concat(a.ttube, ' FENSAREX + ', a.ttubemr,' MR') as `ttabung`,"
        Str += "b.catname as `itemname`,"
        Str += "b.qty as `itemqty`,"
        Str += "b.subtotal as `itempricedpp`,"
        Str += "b.metric as `itemmetric`,"
        Str += "b.total as `itemsubtotal`,"
        Str += "round(b.subtotal /" & PrmTaxDivided.ToString() & ",0) as `itemdpp`,"
        Str += "round(b.total /" & PrmTaxDivided.ToString() & ",0) as `itemsubtotaldpp`"
        Str += " FROM c_transaction a, c_transactiondetail b"
        Str += " WHERE "
        Str += " (a.transid = b.transid) "
        Str += " and (date(a.transdate) between '" & datefrom & "' and '" & dateto & "') "
        Str += " and  (if ('" & SqlText(CustDataA(1)) & "'='',custid like '%%', custid = '" & SqlText(CustDataA(1)) & "'))  "
        ' The item filter is switched on by the ID in slot 1 but compares catname against the name
        ' in slot 2.
        Str += " and  (if ('" & SqlText(ItemDataA(1)) & "'='',catname like '%%', catname = '" & SqlText(ItemDataA(2)) & "'))  "
        Str += " and (a.transppn = '" & ppn & "')"
        Str += " and (a.status = '')"
        JsonSpecial(Str, dt)
        ' Returns before the summary and tube queries run, so those two only execute when master
        ' rows exist.
        If dt.Rows.Count() = 0 Then
            SMessage("Data Tidak Ditemukan")
            Exit Sub
        End If


        '=============================================================== Summary
        Dim dts As New DataTable
        Dim Str_1 As String

        Str_1 = ""

        ' Same filters as the master query, reused by the per-category summary, which sums qty and
        ' total per catname.
        Str_1 += " (a.transid = b.transid) "
        Str_1 += " and (date(a.transdate) between '" & datefrom & "' and '" & dateto & "') "
        Str_1 += " and  (if ('" & SqlText(CustDataA(1)) & "'='',custid like '%%', custid = '" & SqlText(CustDataA(1)) & "'))  "
        Str_1 += " and  (if ('" & SqlText(ItemDataA(1)) & "'='',catname like '%%', catname = '" & SqlText(ItemDataA(2)) & "'))  "
        Str_1 += " and (a.transppn = '" & ppn & "')"
        Str_1 += " and (a.status = '')"

        JsonSpecial("select  b.catname as `itemname`,sum(b.qty) as `itemqty`,b.metric as `itemmetric`,sum(b.total) as `itemsubtotal` from c_transaction a, c_transactiondetail b where " & Str_1 & "  group by catname order by a.transid", dts)

        '=============================================================== Transtube
        Dim dtt As New DataTable
        Dim Str_2 As String

        Str_2 = ""
        ' The tube query drops the item filter, so it lists serials from c_transactionsj for every
        ' matching transaction, whatever the category.
        Str_2 += " (a.transid = b.transid) "
        Str_2 += " and (date(a.transdate) between '" & datefrom & "' and '" & dateto & "') "
        Str_2 += " and  (if ('" & SqlText(CustDataA(1)) & "'='',custid like '%%', custid = '" & SqlText(CustDataA(1)) & "'))  "
        Str_2 += " and (a.transppn = '" & ppn & "')"
        Str_2 += " and (a.status = '')"
        JsonSpecial("select convert(a.transid, varchar(10)) as `transid` , b.tubeserial from c_transaction a, c_transactionsj b where " & Str_2, dtt)


        Dim cust As String
        cust = CustDataA(2)
        If CustDataA(2) = "" Then
            cust = "Semua"
        End If


        Dim itemname As String
        itemname = ItemDataA(2)
        If ItemDataA(2) = "" Then
            itemname = "Semua"
        End If


        'Load Report berdasarkan file .rpt pada project
        If ppn = "T" Then
            Dim RDetail_PPN = New CRReportPenjualanDetail_PPN()
            RDetail_PPN.SetDataSource(dt)

            ' Subreport names must match those defined in the report class, or OpenSubreport
            ' cannot find them. Data must be bound before the parameters are set.
            RDetail_PPN.OpenSubreport("RepTubeDetail").SetDataSource(dtt)
            RDetail_PPN.OpenSubreport("RepSummary").SetDataSource(dts)

            RDetail_PPN.SetParameterValue("VarCustName", cust)
            RDetail_PPN.SetParameterValue("VarItemName", itemname)
            RDetail_PPN.SetParameterValue("VarTitle", "PENJUALAN DETAIL")
            RDetail_PPN.SetParameterValue("VUserName", VUserName)
            CRV1.ReportSource = RDetail_PPN
        ElseIf ppn = "F" Then
            Dim RDetail_NonPPN = New CRReportPenjualanDetail_NonPPN()
            RDetail_NonPPN.SetDataSource(dt)

            RDetail_NonPPN.OpenSubreport("RepTubeDetail").SetDataSource(dtt)
            RDetail_NonPPN.OpenSubreport("RepSummary").SetDataSource(dts)
            RDetail_NonPPN.SetParameterValue("VarCustName", cust)
            RDetail_NonPPN.SetParameterValue("VarItemName", itemname)
            RDetail_NonPPN.SetParameterValue("VarTitle", "PENJUALAN DETAIL")
            RDetail_NonPPN.SetParameterValue("VUserName", VUserName)
            CRV1.ReportSource = RDetail_NonPPN
        End If
    End Sub

    Private Sub BtnCustClearA_Click(sender As Object, e As EventArgs) Handles BtnCustClearA.Click
        ' Resetting to empty strings restores the match-all customer filter and the "Semua" label.
        SetDataCustA("", "")
    End Sub

    Private Sub BtnItemClearA_Click(sender As Object, e As EventArgs) Handles BtnItemClearA.Click
        SetDataItemA("", "")
    End Sub
End Class
