''' <summary>
''' Builds an outstanding-balance report, filtered by an optional date range and an optional
''' customer, and shows it in a Crystal Reports viewer. The chosen customer is kept in CustDataA,
''' which SetDataCustA fills and the clear button empties; the report button reads it when composing
''' the SQL text. JsonSpecial fills a DataTable from that query, and the table becomes the report's
''' data source alongside the customer name, user, period and title parameters.
''' </summary>
Public Class FReportPiutang
    ''' <summary>
    ''' Only index 1 (customer ID) and index 2 (customer name) are used; index 0 stays empty.
    ''' </summary>
    Dim CustDataA(2) As String

    Sub SetDataCustA(ByVal VCustID As String, ByVal VCustName As String)
        CustDataA(1) = VCustID
        CustDataA(2) = VCustName
        tbcustA.Text = CustDataA(2)
    End Sub

    Private Sub BtnCustSearchA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCustSearchA.Click
        Dim FSrc As New FSearchCustomer
        ' The shared flag is set before the search dialog opens, and the dialog is shown modally.
        VarSearchCust = "ReportPiutangA"
        FSrc.ShowDialog()
    End Sub

    Private Sub BtnRepA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRepA.Click
        Dim Date1 As String = Format(DTP1A.Value, "yyyy-MM-dd")
        Dim Date2 As String = Format(DTP2A.Value, "yyyy-MM-dd")
        Dim VPeriod As String = ""
        If cball.Checked = False Then
            VPeriod = Format(DTP1A.Value, "dd/MM/yy") & " s/d " & Format(DTP2A.Value, "dd/MM/yy")
        Else
            VPeriod = "Semua"
        End If
        Dim dt As New DataTable
        Dim SQLstring As String
        Dim VarCustName As String
        ' Appending "" turns a Nothing ID into an empty string; backslashes and single quotes are
        ' doubled so the ID can sit inside the quoted SQL literals below.
        Dim VCustID As String = Replace(Replace(CustDataA(1) & "", "\", "\\"), "'", "''")
        SQLstring = " select date_format(a.ardate,'%d/%m/%y') as `transdate`,a.custname as `custname`,a.custid as `custid`,"
        SQLstring += " (a.total - a.totalpaid) as `total`,b.transcode as `transcode`"
        SQLstring += " FROM d_artrans a, c_transaction b"
        SQLstring += " WHERE "
        SQLstring += " (a.transid = b.transid)  "
        If cball.Checked = False Then
            SQLstring += " and (date(a.ardate) between '" & Date1 & "' and '" & Date2 & "') "
        ElseIf cball.Checked = True Then

        End If
        ' An empty ID takes the LIKE '%%' branch, which matches every non-null custid; any other
        ' ID must match exactly.
        SQLstring += " and  (if ('" & VCustID & "'='',b.custid like '%%', b.custid = '" & VCustID & "'))  "
        SQLstring += " and (a.total > a.totalpaid) "
        SQLstring += " and (a.arstatus = '')"
        SQLstring += " and (a.status = '')"

        VarCustName = CustDataA(2)
        If CustDataA(2) = "" Then
            VarCustName = "Semua"
        End If

        JsonSpecial(SQLstring, dt)
        ' An empty result shows a message and leaves the viewer's current report unchanged.
        If dt.Rows.Count = 0 Then
            SMessage("Data Tidak Ditemukan")
        Else
            Dim cryRpt As New CRReportPiutangA
            cryRpt.SetDataSource(dt)
            cryRpt.SetParameterValue("VarCustName", VarCustName)
            cryRpt.SetParameterValue("VUserName", VUserName)
            cryRpt.SetParameterValue("VarPeriode", VPeriod)
            cryRpt.SetParameterValue("VarTitle", "Laporan Piutang")
            CRV1.ReportSource = cryRpt
            CRV1.Zoom(80)
        End If
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub FReportPiutang_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The viewer is sized from the MVariable resolution values; for example, a width of 1366
        ' gives a viewer width of 1046.
        CRV1.Width = MVariable.WidthRes - 320
        CRV1.Height = MVariable.HeightRes - 250
    End Sub

    Private Sub BtnCustClearA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCustClearA.Click
        SetDataCustA("", "")
    End Sub
End Class
