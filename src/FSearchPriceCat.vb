''' <summary>
''' Lists price categories whose names match the search text and returns the chosen row's id and
''' name to the form that opened this one. On load the form is styled, the grid columns are built,
''' and a first search runs with whatever is already in the text box. Pressing the search button or
''' Enter refills the grid. Clicking the arrow column passes MVariable.VarSearchPriceCat to
''' SelectData, so that variable must be set before this form is shown.
''' </summary>
Public Class FSearchPriceCat


   
    ''' <summary>
    ''' Builds the grid's columns. The id and code columns are hidden but still hold values, because
    ''' SelectData reads the id by column name. These column names must match the ones used in
    ''' GetSave_PriceCategory and SelectData.
    ''' </summary>
    Sub PreformatDGVA()
        Dim ColSelect As New DataGridViewImageColumn
        ColSelect.HeaderText = ""
        ColSelect.Name = "ColSel"
        ColSelect.Image = My.Resources.right_arrow
        ColSelect.ImageLayout = DataGridViewImageCellLayout.NotSet
        DGV1.Columns.Add("pricecatid", "id")
        DGV1.Columns.Add("pricecatcode", "Kode Kategori")
        DGV1.Columns.Add("pricecatname", "Nama Kategori")
        DGV1.Columns.Add(ColSelect)

        DGV1.Columns("pricecatid").Visible = False
        DGV1.Columns("pricecatcode").Visible = False
        DGV1.Columns("pricecatname").Width = 200
        DGV1.Columns("ColSel").Width = 30

    End Sub

    Sub GetSave_PriceCategory(ByVal VPcName As String)
        Dim vdtB As New DataTable
        ' Backslashes and quotes are escaped, and spaces become % wildcards, so "gas biru" also
        ' matches "gas 12kg biru". Empty input gives '%%', which lists every active category with
        ' a non-empty name.
        Call MConnJSON.JsonSpecial("select * from t_pricecategory" & _
                                   " where (pcname like '%" & VPcName.Replace("\", "\\").Replace("'", "''").Replace(" ", "%") & "%') and pcstatus = '' and pcname <> '' and status = ''", vdtB)
        DGV1.Rows.Clear()
        For I As Integer = 0 To vdtB.Rows.Count - 1
            DGV1.Rows.Add()
            DGV1.Rows(I).Cells("pricecatid").Value = vdtB.Rows(I)("pcid")
            DGV1.Rows(I).Cells("pricecatcode").Value = vdtB.Rows(I)("pccode")
            DGV1.Rows(I).Cells("pricecatname").Value = vdtB.Rows(I)("pcname")

        Next
    End Sub

    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        GetSave_PriceCategory(tbsearch.Text)
    End Sub

    Private Sub FSearchPriceCat_Load(sender As Object, e As EventArgs) Handles Me.Load


        Call MView.FormView(Me)

        ' The columns must exist before GetSave_PriceCategory writes cells by name.
        Call PreformatDGVA()

        MView.DGVView(DGV1, DGV1, DGV1, DGV1)

        GetSave_PriceCategory(tbsearch.Text)

    End Sub
    ''' <summary>
    ''' Each recognised key calls a setter on one form and closes this one. An unrecognised key does
    ''' nothing and leaves the form open.
    ''' </summary>
    Sub SelectData(ByVal VVarPriceCat As String)
        Dim VPriceCatID As String = DGV1.CurrentRow.Cells("pricecatid").Value
        Dim VPriceCatName As String = DGV1.CurrentRow.Cells("pricecatname").Value

        If VVarPriceCat = "CustAddFirst" Then
            FMasterCustomer.SetDataPCFirst(VPriceCatID, VPriceCatName)
            Me.Close()
        End If
        If VVarPriceCat = "CustAddSecond" Then
            FMasterCustomer.SetDataPCSecond(VPriceCatID, VPriceCatName)
            Me.Close()
        End If
        If VVarPriceCat = "CustAddThird" Then
            FMasterCustomer.SetDataPCThird(VPriceCatID, VPriceCatName)
            Me.Close()
        End If

        If VVarPriceCat = "CustEditFirst" Then
            FMasterCustomerEdit.SetDataPCFirst(VPriceCatID, VPriceCatName)
            Me.Close()
        End If
        If VVarPriceCat = "CustEditSecond" Then
            FMasterCustomerEdit.SetDataPCSecond(VPriceCatID, VPriceCatName)
            Me.Close()
        End If
        If VVarPriceCat = "CustEditThird" Then
            FMasterCustomerEdit.SetDataPCThird(VPriceCatID, VPriceCatName)
            Me.Close()
        End If

        If VVarPriceCat = "TubePrice" Then
            FMasterTubePrice.SetDataPriceCat(VPriceCatID, VPriceCatName)
            Me.Close()
        End If

        If VVarPriceCat = "ReportHargaA" Then
            FReportHarga.SetDataPriceCatA(VPriceCatID, VPriceCatName)
            Me.Close()
        End If

    End Sub

    Private Sub DGV1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV1.CellContentClick
        ' Header clicks report a RowIndex of -1 and have no data row.
        If e.RowIndex < 0 Then Exit Sub
        If DGV1.Columns(DGV1.CurrentCell.ColumnIndex).Name = "ColSel" Then
            Call SelectData(MVariable.VarSearchPriceCat)
        End If
        If DGV1.Columns(DGV1.CurrentCell.ColumnIndex).Name = "ColEdit" Then

        End If
        If DGV1.Columns(DGV1.CurrentCell.ColumnIndex).Name = "ColDel" Then

        End If
    End Sub

    Private Sub tbsearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbsearch.KeyPress
        ' Enter runs the same search as the button. Setting Handled stops the key from being
        ' processed further.
        If e.KeyChar = ChrW(Keys.Enter) Then
            BtnSearch.PerformClick()
            e.Handled = True
        End If
    End Sub

    Private Sub tbsearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbsearch.TextChanged

    End Sub
End Class
