''' <summary>
''' Lets the user search customers by name and hand the chosen customer's id, name and PPN flag back
''' to whichever form opened the search. On load the grid columns are built first, then the search
''' runs once with the current text. Results fill the grid, and a single match is selected at once.
''' Otherwise the user picks a row through the arrow column. SelectData routes the choice by the
''' global VarSearchCust key to one calling form's setter, then closes this form.
''' </summary>
Public Class FSearchCustomer

    Sub PreformatDGVA()
        Dim ColSelect As New DataGridViewImageColumn
        ColSelect.HeaderText = ""
        ColSelect.Name = "ColSel"
        ColSelect.Image = My.Resources.right_arrow
        ColSelect.ImageLayout = DataGridViewImageCellLayout.NotSet
        ' The hidden id and PPN columns carry the values that SelectData needs, and the selection
        ' handler reads them back by these column names.
        DGV1.Columns.Add("custid", "id")
        DGV1.Columns.Add("custname", "Customer")
        DGV1.Columns.Add("custppn", "PPN")
        DGV1.Columns.Add(ColSelect)

        DGV1.Columns("custid").Visible = False
        DGV1.Columns("custppn").Visible = False

        DGV1.Columns("custname").Width = 200
        DGV1.Columns("ColSel").Width = 30
    End Sub

    Sub GetSave_Cust(ByVal VCustName As String)

        Dim dtab As New DataTable
        ' Backslashes and quotes are doubled and spaces become wildcards, so "ab c" gives the
        ' pattern '%ab%c%'. An empty box gives '%%', which matches every name that passes the two
        ' status filters.
        JsonSpecial("select * from a_customer where (custname like '%" & VCustName.Replace("\", "\\").Replace("'", "''").Replace(" ", "%") & "%') and custstatus = '' and status = ''", dtab)
        ' Rows are appended in the table's order, so grid row i always holds table row i.
        DGV1.Rows.Clear()
        For i = 0 To dtab.Rows.Count - 1
            DGV1.Rows.Add()
            DGV1.Rows(i).Cells("custid").Value = dtab.Rows(i).Item("custid")
            DGV1.Rows(i).Cells("custname").Value = dtab.Rows(i).Item("custname")
            DGV1.Rows(i).Cells("custppn").Value = dtab.Rows(i).Item("hasppn")
        Next

        ' With exactly one match the choice is made without a click and the form closes, including
        ' during Load.
        If dtab.Rows.Count = 1 Then
            SelectData(VarSearchCust, dtab.Rows(0).Item("custid"), dtab.Rows(0).Item("custname"), dtab.Rows(0).Item("hasppn"))
        End If
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        GetSave_Cust(tbsearch.Text)
    End Sub

    Private Sub FSearchCustomer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormView(Me)
        ' This must run before the first search, because GetSave_Cust writes cells by these column
        ' names.
        PreformatDGVA()

        DGVView(DGV1, DGV1, DGV1, DGV1)
        GetSave_Cust(tbsearch.Text)
    End Sub

    ''' <summary>
    ''' Each key is a separate If, and a key that matches none of them leaves the form open. Only
    ''' the sales transaction target receives the PPN value.
    ''' </summary>
    Sub SelectData(ByVal VVarCust As String, ByVal VCustID As String, ByVal VCustName As String, ByVal VCustPPN As String)

        If VVarCust = "TubeAdd" Then
            FMasterTube.SetDataOwn(VCustID, VCustName)
            Me.Close()
        End If

        If VVarCust = "TubeEdit" Then
            FMasterTubeEdit.SetDataOwn(VCustID, VCustName)
            Me.Close()
        End If

        If VVarCust = "TransactionPenjualan" Then
            FTransactionPenjualan.SetDataCust(VCustID, VCustName, VCustPPN)
            Me.Close()
        End If

        If VVarCust = "TubeReturn" Then
            FTubeReturn.SetDataCust(VCustID, VCustName)
            Me.Close()
        End If

        If VVarCust = "TubeMove" Then
            FTubeMutation.SetDataCust(VCustID, VCustName)
            Me.Close()
        End If

        If VVarCust = "PiutangPelunasan" Then
            FTransactionPayment.SetDataCust(VCustID, VCustName)
            Me.Close()
        End If

        If VVarCust = "ReportHargaB" Then
            FReportHarga.SetDataCustB(VCustID, VCustName)
            Me.Close()
        End If

        If VVarCust = "ReportPenjualanA" Then
            FReportPenjualan.SetDataCustA(VCustID, VCustName)
            Me.Close()
        End If

        If VVarCust = "ReportTabungB" Then
            FReportTabung.SetDataCustB(VCustID, VCustName)
            Me.Close()
        End If

        If VVarCust = "ReportPiutangA" Then
            FReportPiutang.SetDataCustA(VCustID, VCustName)
            Me.Close()
        End If

        If VVarCust = "ReportPenerimaanA" Then
            FReportPenerimaan.SetDataCustA(VCustID, VCustName)
            Me.Close()
        End If

        If VVarCust = "ReportTabungOwnerA" Then
            FReportTabungOwner.SetDataCustA(VCustID, VCustName)
            Me.Close()
        End If


    End Sub

    Private Sub DGV1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV1.CellContentClick
        ' A negative row index means the header was clicked, and it has no customer values.
        If e.RowIndex < 0 Then Exit Sub
        ' The values come from CurrentRow rather than e.RowIndex, so they are those of the row
        ' holding the current cell.
        Dim LID As String = DGV1.CurrentRow.Cells("custid").Value
        Dim LName As String = DGV1.CurrentRow.Cells("custname").Value
        Dim LPPN As String = DGV1.CurrentRow.Cells("custppn").Value

        If DGV1.Columns(DGV1.CurrentCell.ColumnIndex).Name = "ColSel" Then
            SelectData(VarSearchCust, LID, LName, LPPN)
        End If

        If DGV1.Columns(DGV1.CurrentCell.ColumnIndex).Name = "ColEdit" Then

        End If

        If DGV1.Columns(DGV1.CurrentCell.ColumnIndex).Name = "ColDel" Then

        End If
    End Sub

    Private Sub tbsearch_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbsearch.KeyPress
        ' Enter runs the same search as the button. Setting Handled stops the key's default
        ' handling in the text box.
        If e.KeyChar = ChrW(Keys.Enter) Then
            BtnSearch.PerformClick()
            e.Handled = True
        End If
    End Sub

    Private Sub tbsearch_RightToLeftChanged(sender As Object, e As EventArgs) Handles tbsearch.RightToLeftChanged

    End Sub

    Private Sub tbsearch_TextChanged(sender As Object, e As EventArgs) Handles tbsearch.TextChanged

    End Sub
End Class
