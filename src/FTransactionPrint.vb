''' <summary>
''' Lists the transactions of one chosen date in a grid and lets the user print an invoice or an SJ
''' document for any row. On load, the form is styled, the grid columns are built, and the date in
''' the date picker is queried. Search, or Enter in the date picker, re-runs that query. Each row
''' keeps a hidden transaction id, which the two print-icon columns pass to PrintInvoice or PrintSJ.
''' </summary>
Public Class FTransactionPrint

    Sub PreformatDGVA()
        Dim prinv As New DataGridViewImageColumn()
        prinv.HeaderText = "INV"
        prinv.Name = "colPrintINV"
        prinv.Image = My.Resources.print
        prinv.ImageLayout = DataGridViewImageCellLayout.NotSet
        Dim prsj As New DataGridViewImageColumn()
        prsj.HeaderText = "SJ"
        prsj.Name = "colPrintSJ"
        prsj.Image = My.Resources.print
        prsj.ImageLayout = DataGridViewImageCellLayout.NotSet

        DGV1.Columns.Add("transid", "id")
        DGV1.Columns.Add("transdate", "Tanggal")
        DGV1.Columns.Add("transcode", "Kode")
        DGV1.Columns.Add("custname", "Customer")
        DGV1.Columns.Add(prinv)
        DGV1.Columns.Add(prsj)

        ' The id stays hidden but must remain a column, since the click handler reads it to choose
        ' what to print.
        DGV1.Columns("transid").Visible = False


        DGV1.Columns("transdate").Width = 90
        DGV1.Columns("transcode").Width = 120
        DGV1.Columns("custname").Width = 200
        DGV1.Columns("colPrintINV").Width = 30
        DGV1.Columns("colPrintSJ").Width = 30

    End Sub
    Sub GetSave_Transaction(ByVal VDate As String)
        Dim dtD As New DataTable
        ' Backslashes and single quotes in the date are doubled before it goes into the SQL
        ' literal. Only rows whose status is empty are returned, and the date comes back as
        ' day/month/year text.
        JsonSpecial("select transid, date_format(transdate,'%d/%m/%Y') as transdate, transcode, custname from c_transaction where date(transdate) = '" & Replace(Replace(VDate, "\", "\\"), "'", "''") & "' and status = ''", dtD)
        ' The grid is emptied before the refill, so rows added at index i line up with dtD's rows
        ' and repeated searches do not append.
        DGV1.Rows.Clear()
        For i As Integer = 0 To dtD.Rows.Count - 1

            DGV1.Rows.Add()
            DGV1.Rows(i).Cells("transid").Value = dtD.Rows(i).Item("transid")
            DGV1.Rows(i).Cells("transdate").Value = dtD.Rows(i).Item("transdate")
            DGV1.Rows(i).Cells("transcode").Value = dtD.Rows(i).Item("transcode")
            DGV1.Rows(i).Cells("custname").Value = dtD.Rows(i).Item("custname")

        Next
    End Sub
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        GetSave_Transaction(Format(DTP1.Value, "yyyy-MM-dd"))
    End Sub

    Private Sub FTransactionPrint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormView(Me)
        PreformatDGVA()
        DGVView(DGV1, DGV1, DGV1, DGV1)
        GetSave_Transaction(Format(DTP1.Value, "yyyy-MM-dd"))
    End Sub


    Private Sub DGV1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV1.CellContentClick
        ' A header click has RowIndex -1 and has no row to print.
        If e.RowIndex < 0 Then Exit Sub

        If DGV1.Columns(DGV1.CurrentCell.ColumnIndex).Name = "colPrintINV" Then
            Dim TransID As String = DGV1.CurrentRow.Cells("transid").Value.ToString
            PrintInvoice(TransID, "PRINT")
        End If

        If DGV1.Columns(DGV1.CurrentCell.ColumnIndex).Name = "colPrintSJ" Then
            Dim TransID As String = DGV1.CurrentRow.Cells("transid").Value.ToString
            PrintSJ(TransID, "PRINT")
        End If
    End Sub

    Private Sub DTP1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DTP1.KeyPress
        ' Enter in the date picker runs the same search as the button.
        If e.KeyChar = ChrW(Keys.Enter) Then
            BtnSearch.PerformClick()
        End If
    End Sub

    Private Sub DTP1_ValueChanged(sender As Object, e As EventArgs) Handles DTP1.ValueChanged

    End Sub
End Class
