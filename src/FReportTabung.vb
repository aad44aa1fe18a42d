''' <summary>
''' Builds two tube reports into the CRV1 viewer from SQL run through MConnJSON.JsonSpecial into
''' DataTables. The first is a movement report filtered by date range, serial text, checked history
''' codes and an optional item. The second is a position report, listed either by customer or for
''' position '0'. Each search button sets a tag in MVariable and then opens a search dialog.
''' SetDataItemA, SetDataItemB and SetDataCustB keep an ID in slot 1 and a name in slot 2 of small
''' arrays; the ID filters the SQL and the name labels the report and text box.
''' </summary>
Public Class FReportTabung
    ' Data Harga Tabung
    Dim ItemDataA(2) As String
    ''' <summary>
    ''' The clear button calls this with ("","") to drop the item filter again.
    ''' </summary>
    Sub SetDataItemA(ByVal VItemID As String, ByVal VItemName As String)
        ItemDataA(1) = VItemID
        ItemDataA(2) = VItemName
        tbitemA.Text = ItemDataA(2)
    End Sub

    Private Sub BtnSearchItemA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearchItemA.Click
        Dim FSD As New FSearchItem
        ' The tag is set before ShowDialog, so it is already in place while the modal search runs;
        ' "ReportTabungA" marks the movement report's item slot.
        MVariable.VarSearchItem = "ReportTabungA"
        FSD.ShowDialog()
    End Sub
    ' Data Laporan Customer
    Dim CustDataB(2) As String
    Sub SetDataCustB(ByVal VCustID As String, ByVal VCustName As String)
        CustDataB(1) = VCustID
        CustDataB(2) = VCustName
        tbcustB.Text = CustDataB(2)
    End Sub

    ''' <summary>
    ''' Item filter shared by both position reports.
    ''' </summary>
    Dim ItemDataB(2) As String
    Sub SetDataItemB(ByVal VItemID As String, ByVal VItemName As String)
        ItemDataB(1) = VItemID
        ItemDataB(2) = VItemName
        tbitemb.Text = ItemDataB(2)
    End Sub

    Private Sub BtnSearchItemB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearchItemB.Click
        Dim FSD As New FSearchItem
        ' Uses the same search form as item A, but with a different tag so the two item selections
        ' are kept apart.
        MVariable.VarSearchItem = "ReportTabungB"
        FSD.ShowDialog()
    End Sub


    Private Sub BtnCustSearchB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCustSearchB.Click
        Dim FSD As New FSearchCustomer
        ' Customer searches are tagged through their own shared variable, VarSearchCust.
        MVariable.VarSearchCust = "ReportTabungB"
        FSD.ShowDialog()
    End Sub

    Private Sub BtnRepA_Click(sender As Object, e As EventArgs) Handles BtnRepA.Click
        ' The padded number is written back to the box, so "7" shows as "0007"; an empty box stays
        ' empty and reports every serial.
        If tbtubeA.Text <> "" Then tbtubeA.Text = tbtubeA.Text.PadLeft(4, "0"c)
        Dim DA As New DataTable
        ' mendapatkan data item
        Dim SDateA, SDateB As String
        Dim VR As String
        ' Both bounds carry a 00:00:00 time, and BETWEEN compares against these full timestamps.
        SDateA = Format(DTP1A.Value, "yyyy-MM-dd 00:00:00")
        SDateB = Format(DTP2A.Value, "yyyy-MM-dd 00:00:00")
        ' Prefix plus the padded number, e.g. "AB" and "12" give "AB0012"; it is matched with
        ' LIKE '%…%', so any serial containing it is returned.
        Dim VItemSerial As String = cbtubeprefix.Text + tbtubeA.Text
        Dim section As String = ""
        Dim VTitle As String = ""
        ' Each checked box adds a quoted history code with a trailing comma and a title part
        ' ending in " / ". For example, Jual plus Mutasi give "'A','C'," and "Jual / Mutasi / ".
        If cbinput.Checked = True Then section += "'R'," : VTitle += "Input / "
        If cbjual.Checked = True Then section += "'A'," : VTitle += "Jual / "
        If cbmasuk.Checked = True Then section += "'B'," : VTitle += "Masuk (Kembali) / "
        If cbmutasi.Checked = True Then section += "'C'," : VTitle += "Mutasi / "
        If cbafkir.Checked = True Then VTitle += "Afkir / " : section += "'AF',"
        ' With no box checked the viewer is cleared and no query runs, which also keeps the IN
        ' list from being empty.
        If section = "" Then CRV1.ReportSource = Nothing : Exit Sub
        ' Drops the last comma, so "'A','C'," becomes "'A','C'"; the next line cuts "/ ", leaving
        ' "Jual / Mutasi " with a trailing space.
        section = section.Substring(0, section.Length - 1)
        VTitle = VTitle.Substring(0, VTitle.Length - 2)
        VR = "select date_format(a.histdate,'%d/%m/%y') as `mutdate`, a.tubeserial as `tubeserial`, tubecatname ,"
        ' For AF rows the reference code is appended to the remark; both are uppercased.
        VR += " if(a.histcat = 'AF',concat(ucase(a.histremarks),' - ', ucase(a.histrefcode)),ucase(a.histremarks)) as `remarks`"
        VR += " From t_tubehistory a, t_tubelist b "
        VR += " WHERE  (a.tubeid = b.tubeid)  "
        VR += " and (a.histdate between '" & SDateA & "' and '" & SDateB & "')"
        VR += " and (a.tubeserial like '%" & SqlText(VItemSerial) & "%')"
        VR += " and (a.histcat in (" & section & "))"
        ' With no item chosen, the empty ID equals '' and the test becomes LIKE '%%', which
        ' matches any non-null category; otherwise the category must match exactly.
        VR += " and  (if ('" & SqlText(ItemDataA(1)) & "'='',b.tubecatid like '%%', b.tubecatid = '" & SqlText(ItemDataA(1)) & "'))  "
        VR += " and (a.status = '')"
        Dim StringItem As String = ItemDataA(2)
        Dim StringSerial As String = VItemSerial
        ' "Semua" is printed in place of an empty item or serial selection.
        If ItemDataA(2) = "" Then StringItem = "Semua"
        If StringSerial = "" Then StringSerial = "Semua"
        MConnJSON.JsonSpecial(VR, DA)
        ' On an empty result a message is shown and the report already in the viewer is left as it
        ' was.
        If DA.Rows.Count = 0 Then MCommon.SMessage("Data Tidak Ditemukan") : Exit Sub

        Dim CR As New CRReportTabungA
        Dim VStringDate As String = Format(DTP1A.Value, "dd/MM/yyyy") & " s/d " & Format(DTP2A.Value, "dd/MM/yyyy")
        CR.SetDataSource(DA)
        CR.SetParameterValue("VarPeriode", VStringDate)
        CR.SetParameterValue("VarItem", StringItem)
        CR.SetParameterValue("VarJenis", VTitle)
        CR.SetParameterValue("VarTubeSerial", StringSerial)
        CR.SetParameterValue("VUserName", MVariable.VUserName)
        CR.SetParameterValue("VarTitle", "Laporan Pergerakan Tabung")
        CRV1.ReportSource = CR
        CRV1.Zoom(100)
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub FReportTabung_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The viewer is sized from the stored screen resolution minus fixed margins of 320 by 250.
        CRV1.Width = MVariable.WidthRes - 320
        CRV1.Height = MVariable.HeightRes - 250
        GetPrefix()
    End Sub

    Sub GetPrefix()
        Dim DT0 As New DataTable
        ' Only active categories with a non-empty prefix fill the combo, and the combo displays
        ' the prefix column.
        MConnJSON.JsonSpecial("select tubecatid, tubecatname, tubecatprefix from t_tubecategory where tubecatprefix <> '' and status = '';", DT0)
        cbtubeprefix.DataSource = DT0
        cbtubeprefix.DisplayMember = "tubecatprefix"
    End Sub

    ''' <summary>
    ''' Backslashes are doubled and single quotes doubled so the value stays inside a quoted
    ''' literal; O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal Value As String) As String
        If Value Is Nothing Then Return ""
        Return Value.Replace("\", "\\").Replace("'", "''")
    End Function

#Region "LABORATORIUM"


    ''' <summary>
    ''' Handles only "Customer" and "FENSAREX"; any other Type builds nothing and leaves the viewer
    ''' unchanged.
    ''' </summary>
    Sub GetReportTubeB(ByVal Type As String)
        Dim DT As New DataTable
        If Type = "Customer" Then

            ' Position ID '0' is labelled FENSAREX instead of a customer name.
            Dim SQLSelect As String = "SELECT a.tubeserial, a.tubeid,a.tubeownername as `tubeownername`,custid,if(c.lastposition_id = '0','FENSAREX',b.custname) as `custname`,date_format(c.lastupdate_date,'%d/%m/%y') as `datemodified`"
            SQLSelect += " FROM t_tubelist a, a_customer b, t_tubeposition c "
            SQLSelect += " WHERE    (a.tubeid = c.tubeid) "
            SQLSelect += " and (c.lastposition_id = b.custid) "
            SQLSelect += " and  (if ('" & SqlText(CustDataB(1)) & "'='',custid like '%%', custid = '" & SqlText(CustDataB(1)) & "'))  "
            SQLSelect += " and  (if ('" & SqlText(ItemDataB(1)) & "'='',tubecatid like '%%', tubecatid = '" & SqlText(ItemDataB(1)) & "'))  "
            SQLSelect += " and (a.status = '')"
            ' Sorted by last update date, then customer name, then serial.
            SQLSelect += "  order by  c.lastupdate_date,b.custname , a.tubeserial" ' Order If customer
            Dim StringCust As String = CustDataB(2)
            If CustDataB(2) = "" Then StringCust = "Semua"
            Dim StringItem As String = ItemDataB(2)
            If ItemDataB(2) = "" Then StringItem = "Semua"
            MConnJSON.JsonSpecial(SQLSelect, DT)
            ' As in the movement report, the previous report stays shown when nothing is found.
            If DT.Rows.Count = 0 Then MCommon.SMessage("Data Tidak Ditemukan") : Exit Sub
            Dim CR As New CRReportTabungB_Pos
            CR.SetDataSource(DT)
            CR.SetParameterValue("VarPosition", StringCust)
            CR.SetParameterValue("VarItem", StringItem)
            CR.SetParameterValue("VUserName", MVariable.VUserName)
            CR.SetParameterValue("VarTitle", "Laporan Posisi Tabung")
            CRV1.ReportSource = CR
        ElseIf Type = "FENSAREX" Then
            ' Constant custid '0' and name columns give the same shape as the customer query, so
            ' the CRReportTabungB_Pos layout is reused.
            Dim SQLSelect As String = "SELECT a.tubeserial,a.tubeid,a.tubeownername as `tubeownername`,'0' as `custid`, 'FENSAREX' as `custname`,date_format(b.lastupdate_date,'%d/%m/%y')  as `datemodified`"
            SQLSelect += " FROM t_tubelist a, t_tubeposition b "
            SQLSelect += " WHERE (a.tubeid = b.tubeid) and  (b.lastposition_id = '0')  "
            SQLSelect += " and  (if ('" & SqlText(ItemDataB(1)) & "'='',tubecatid like '%%', tubecatid = '" & SqlText(ItemDataB(1)) & "'))  "
            SQLSelect += " and (a.status = '')"
            SQLSelect += "   order by  b.lastupdate_date, a.tubeserial"
            MConnJSON.JsonSpecial(SQLSelect, DT)

            ' Unlike the customer branch, this one also clears the viewer on an empty result.
            If DT.Rows.Count = 0 Then MCommon.SMessage("Data Tidak Ditemukan") : CRV1.ReportSource = Nothing : Exit Sub


            Dim StringItem = ItemDataB(2)
            If ItemDataB(2) = "" Then StringItem = "Semua"

            Dim CR As New CRReportTabungB_Pos
            CR.SetDataSource(DT)
            CR.SetParameterValue("VarPosition", "FENSAREX")
            CR.SetParameterValue("VarItem", StringItem)
            CR.SetParameterValue("VUserName", MVariable.VUserName)
            CR.SetParameterValue("VarTitle", "Laporan Posisi Tabung")
            CRV1.ReportSource = CR
        End If
    End Sub

#End Region

#Region "BORONG"
    Private Sub BtnRepCustB_Click(sender As Object, e As EventArgs) Handles BtnRepCustB.Click
        GetReportTubeB("Customer")
    End Sub

    Private Sub BtnClearItemB_Click(sender As Object, e As EventArgs) Handles BtnClearItemB.Click
        ' Empties both item B slots, so the position queries stop filtering by category.
        SetDataItemB("", "")
    End Sub

    Private Sub BtnItemClearA_Click(sender As Object, e As EventArgs) Handles BtnItemClearA.Click
        SetDataItemA("", "")
    End Sub

    Private Sub BtnCustClearB_Click(sender As Object, e As EventArgs) Handles BtnCustClearB.Click
        SetDataCustB("", "")
    End Sub

    Private Sub BtnRepBBSB_Click(sender As Object, e As EventArgs) Handles BtnRepBBSB.Click
        Call GetReportTubeB("FENSAREX")
    End Sub
#End Region


    Private Sub cbtubeprefix_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cbtubeprefix.KeyPress
        ' Marking every key as handled blocks typing, so a prefix can come only from the bound
        ' list.
        e.Handled = True
    End Sub

    Private Sub cbtubeprefix_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbtubeprefix.SelectedIndexChanged

    End Sub

    Private Sub tbtubeA_TextChanged(sender As Object, e As EventArgs) Handles tbtubeA.TextChanged

    End Sub
End Class
