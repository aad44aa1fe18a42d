''' <summary>
''' Builds a tube ownership report for one customer or for all customers. The search dialog returns
''' the chosen customer through SetDataCustA. The report button then queries tubes joined to their
''' last position, filtered by that owner, and binds the rows to the viewer.
''' </summary>
Public Class FReportTabungOwner
    ''' <summary>
    ''' Slot 1 holds the customer ID and slot 2 the name; slot 0 is unused.
    ''' </summary>
    Dim CustDataA(2) As String

    Public Sub SetDataCustA(ByVal VCustID As String, ByVal VCustName As String)
        CustDataA(1) = VCustID
        CustDataA(2) = VCustName
        tbcustA.Text = CustDataA(2)
    End Sub
    Private Sub BtnCustSearchA_Click(sender As Object, e As EventArgs) Handles BtnCustSearchA.Click
        Dim cSrch As New FSearchCustomer
        ' Tells the shared search form which caller should receive the selection.
        VarSearchCust = "ReportTabungOwnerA"
        cSrch.ShowDialog()
    End Sub

    Private Sub BtnRepA_Click(sender As Object, e As EventArgs) Handles BtnRepA.Click
        Dim dt As New DataTable
        Dim rpt As CRReportTabungOwnerA
        ' Doubling backslashes and single quotes stops the ID from ending the SQL string literal
        ' it is pasted into.
        Dim VCustID As String = Replace(Replace(CustDataA(1), "\", "\\"), "'", "''")
        Dim statement As String = " SELECT a.tubeserial, a.tubeownername, a.tubeownerid, b.lastposition_name as `lastposition` "
        statement += " FROM t_tubelist a , t_tubeposition b"
        statement += " WHERE "
        statement += " (a.tubeid = b.tubeid)  "
        ' An empty ID makes this condition match every non-null owner ID; otherwise only an exact
        ' match passes.
        statement += " and  (if ('" & VCustID & "'='',tubeownerid like '%%', tubeownerid = '" & VCustID & "'))  "
        statement += " and (a.status = '')"
        Dim VCustName As String = CustDataA(2)
        ' With no customer picked, the report's owner parameter reads "Semua".
        If CustDataA(2) = "" Then
            VCustName = "Semua"
        End If
        JsonSpecial(statement, dt)
        If dt.Rows.Count = 0 Then
            SMessage("Data Tidak Ditemukan")
        Else
            rpt = New CRReportTabungOwnerA
            rpt.SetDataSource(dt)

            rpt.SetParameterValue("VarOwnerName", VCustName)
            rpt.SetParameterValue("VUserName", VUserName)
            rpt.SetParameterValue("VarTitle", "Laporan Kepemilikan Tabung")

            Me.CRV1.ReportSource = rpt
        End If
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub FReportTabungOwner_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The viewer size follows the stored screen resolution minus fixed margins.
        Me.CRV1.Width = WidthRes - 320
        Me.CRV1.Height = HeightRes - 250
    End Sub

    Private Sub BtnCustClearA_Click(sender As Object, e As EventArgs) Handles BtnCustClearA.Click
        ' Blanking both values returns the filter to all owners.
        SetDataCustA("", "")
    End Sub
End Class
