''' <summary>
''' Builds two price reports in one viewer. Report A lists tube prices filtered by price category
''' and item, and report B lists customers with their three price category names, tube count and
''' outstanding balance. Search buttons open lookup dialogs, and the selections come back through
''' the public SetData methods. Those methods fill module-level arrays whose slot 1 holds the ID
''' used in SQL and slot 2 the name used in the textbox and report parameter. Clear buttons reset a
''' selection so its filter matches everything again.
''' </summary>
Public Class FReportHarga

    'DECLAEARTION FOR PRICE CAT DATA
    Dim PriceCatDataA(2) As String
    Sub GetPriceCat()

    End Sub

    Sub PrintPreviewSJ()

    End Sub
    'Get Price Cat Data From Form Search, without return format
    Public Sub SetDataPriceCatA(ByVal VPCID As String, ByVal VPCName As String)
        ' Slot 0 is never used; the SQL reads slot 1 and the report heading reads slot 2.
        PriceCatDataA(1) = VPCID
        PriceCatDataA(2) = VPCName
        tbcatpriceA.Text = PriceCatDataA(2)
    End Sub

    'DECLAEARTION FOR ITEM DATA
    Dim ItemDataA(2) As String

    'Get Item Category Data From Form Search, without return format
    Public Sub SetDataItemA(ByVal VItemID As String, ByVal VItemName As String)
        ItemDataA(1) = VItemID
        ItemDataA(2) = VItemName
        tbitemA.Text = ItemDataA(2)
    End Sub

    Private Sub BtnPCSearchA_Click(sender As Object, e As EventArgs) Handles BtnPCSearchA.Click
        Dim FSrc As New FSearchPriceCat
        ' The flag is set before ShowDialog, so it is already in place while the search dialog
        ' runs.
        MVariable.VarSearchPriceCat = "ReportHargaA"
        FSrc.ShowDialog()
    End Sub

    Private Sub BtnSearchItemA_Click(sender As Object, e As EventArgs) Handles BtnSearchItemA.Click
        Dim FSrc As New FSearchItem
        MVariable.VarSearchItem = "ReportHargaA"
        FSrc.ShowDialog()
    End Sub


    'DECLAEARTION FOR CUST DATA
    Dim CustDataB(2) As String

    'Get Customer Data From Form Search, without return format
    Public Sub SetDataCustB(ByVal VCustID As String, ByVal VCustName As String)
        CustDataB(1) = VCustID
        CustDataB(2) = VCustName
        tbcustB.Text = CustDataB(2)
    End Sub

    Private Sub BtnCustSearchB_Click(sender As Object, e As EventArgs) Handles BtnCustSearchB.Click
        Dim FSrc As New FSearchCustomer
        MVariable.VarSearchCust = "ReportHargaB"
        FSrc.ShowDialog()
    End Sub

    'Escape a value for use inside a quoted SQL literal
    Private Function SqlEsc(ByVal VValue As String) As String
        ' A Nothing array slot, as before any selection, becomes an empty string, so the query
        ' treats it as no filter.
        If VValue Is Nothing Then Return ""
        ' Backslashes are doubled and single quotes doubled, e.g. O'Neil\x becomes O''Neil\\x, so
        ' the value stays inside the quoted literal.
        Return VValue.Replace("\", "\\").Replace("'", "''")
    End Function

    Private Sub BtnRepA_Click(sender As Object, e As EventArgs) Handles BtnRepA.Click

        Dim dta As DataTable = New DataTable
        Dim cr As CRReportPriceA
        Dim VSQL, VPriceCat, VItem As String

        ' When an ID is empty, the if() falls back to like '%%', which matches every row, so one
        ' query covers both the filtered and the unfiltered case; only rows with an empty status
        ' are included.
        VSQL = " SELECT pricecatid as `pcid`, pricecatname as `pcname`, " _
            & "tubecatid as `itemid`, tubecatname as `itemname`, tubeprice as `itemprice` " _
            & "FROM t_tubeprice where " _
            & " (if ('" & SqlEsc(PriceCatDataA(1)) & "'='',pricecatid like '%%', pricecatid = '" & SqlEsc(PriceCatDataA(1)) & "')) " _
            & "and (if ('" & SqlEsc(ItemDataA(1)) & "'='',tubecatid like '%%',tubecatid = '" & SqlEsc(ItemDataA(1)) & "')) " _
            & "and ( status = '') order by pricecatname, tubecatname; "

        VPriceCat = PriceCatDataA(2)
        VItem = ItemDataA(2)

        ' An unset slot is Nothing, and VB treats Nothing = "" as True, so the heading shows Semua
        ' before any selection too.
        If PriceCatDataA(2) = "" Then
            VPriceCat = "Semua"
        End If
        If ItemDataA(2) = "" Then
            VItem = "Semua"
        End If

        Call MConnJSON.JsonSpecial(VSQL, dta)
        ' On an empty result the method returns before touching CRV1, so the previously shown
        ' report stays visible.
        If dta.Rows.Count = 0 Then
            Call MCommon.SMessage("Data Tidak Ditemukan")
            Exit Sub
        End If
        cr = New CRReportPriceA
        cr.SetDataSource(dta)
        cr.SetParameterValue("VarPriceCatName", VPriceCat)
        cr.SetParameterValue("VarItemName", VItem)
        cr.SetParameterValue("VUserName", MVariable.VUserName)
        CRV1.ReportSource = cr
        CRV1.Zoom(80)
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub FReportHarga_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The viewer is sized from the stored resolution minus fixed margins, e.g. a width of 1366
        ' gives 1046.
        CRV1.Width = MVariable.WidthRes - 320
        CRV1.Height = MVariable.HeightRes - 250

    End Sub

    Private Sub BtnRepB_Click(sender As Object, e As EventArgs) Handles BtnRepB.Click

        Dim dtb As DataTable = New DataTable
        Dim crb As CRReportPriceB_Cust
        Dim VSQL, VQueryCustid, VCustname As String

        VSQL = "SELECT custid, custname, pcname_first as `pricecatnameA`,pcname_second as `pricecatnameB`, pcname_third as `pricecatnameC`,"
        ' The correlated subqueries add per-customer totals: tubes whose last position is this
        ' customer, and the unpaid remainder total-totalpaid of open transactions, with ifnull
        ' giving 0 when nothing matches.
        VSQL = VSQL + " (select ifnull(count(*),0) from t_tubeposition b where (b.lastposition_id = a.custid) and (b.status = '')) as `tubetotal` ,"
        VSQL = VSQL + "(select ifnull(sum(total-totalpaid),0) from d_artrans c where (c.custid = a.custid) and (c.arstatus = '') and (c.status = ''))  as `artotal`"
        VSQL = VSQL + " FROM a_customer a "
        VQueryCustid = " WHERE  (if ('" & SqlEsc(CustDataB(1)) & "'='',custid like '%%', custid = '" & SqlEsc(CustDataB(1)) & "'))  "
        VSQL = VSQL & VQueryCustid
        VSQL = VSQL + " and (a.status = '')"

        VCustname = CustDataB(2)

        If CustDataB(2) = "" Then
            VCustname = "Semua"
        End If

        Call MConnJSON.JsonSpecial(VSQL, dtb)
        If dtb.Rows.Count = 0 Then
            Call MCommon.SMessage("Data Tidak Ditemukan")
            Exit Sub
        End If
        crb = New CRReportPriceB_Cust
        crb.SetDataSource(dtb)
        crb.SetParameterValue("VarCustName", VCustname)
        crb.SetParameterValue("VUserName", MVariable.VUserName)
        CRV1.ReportSource = crb
        CRV1.Zoom(80)
    End Sub

    Private Sub BtnPCClearA_Click(sender As Object, e As EventArgs) Handles BtnPCClearA.Click
        ' Clearing through the setter empties both the ID used by the query and the visible
        ' textbox in one step.
        SetDataPriceCatA("", "")
    End Sub

    Private Sub BtnItemClearA_Click(sender As Object, e As EventArgs) Handles BtnItemClearA.Click
        SetDataItemA("", "")
    End Sub

    Private Sub BtnCustClearB_Click(sender As Object, e As EventArgs) Handles BtnCustClearB.Click
        SetDataCustB("", "")
    End Sub

End Class
