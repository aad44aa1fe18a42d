''' <summary>
''' Lets the user find an item category by name and hand the chosen row to whichever form opened
''' this search. On load, the grid's columns are built, then a search runs with the box's current
''' text. Clicking the search button or pressing Enter in the box reruns it. Clicking the arrow
''' column or pressing Enter in the grid passes the current row to SelectData, which reads the
''' shared VarSearchItem to decide which form receives the item.
''' </summary>
Public Class FSearchItem
    Public Sub PreformatDGVA()
        Dim ColSelect As New DataGridViewImageColumn
        ColSelect.HeaderText = ""
        ColSelect.Name = "ColSel"
        ColSelect.Image = My.Resources.right_arrow
        ColSelect.ImageLayout = DataGridViewImageCellLayout.NotSet

        DGV1.Columns.Add("itemid", "id")
        DGV1.Columns.Add("itemname", "Item")
        DGV1.Columns.Add("itemprefix", "Prefix")
        DGV1.Columns.Add("itemmetric", "Satuan")
        DGV1.Columns.Add("isformula", "Formula")

        ' The arrow column is added last, so it sits to the right of the data columns; its name
        ' ColSel is what the click handler matches.
        DGV1.Columns.Add(ColSelect)
        ' Hidden columns still hold values, and SelectData reads the id, prefix and formula flag
        ' from them.
        DGV1.Columns("itemid").Visible = False
        DGV1.Columns("isformula").Visible = False
        DGV1.Columns("itemprefix").Visible = False

        DGV1.Columns("itemname").Width = 140
        DGV1.Columns("itemprefix").Width = 80
        DGV1.Columns("ColSel").Width = 30

    End Sub
    Sub GetSave_Item(ByVal VItemName As String)
        Dim DTItem As New DataTable
        ' Before the text goes into the LIKE pattern, backslashes and apostrophes are doubled and
        ' spaces become wildcards. For example, gas 12 becomes '%gas%12%', which matches any name
        ' containing gas and later 12. Only rows whose tubecatstatus and status are both empty are
        ' listed, in name order.
        JsonSpecial("select * from t_tubecategory where " &
                    "(tubecatname like '%" & VItemName.Replace("\", "\\").Replace("'", "''").Replace(" ", "%") & "%') and " &
                    "tubecatstatus = '' and status = '' order by tubecatname", DTItem)

        ' Clearing first keeps grid row i lined up with DTItem row i, which the index-based copy
        ' below relies on.
        DGV1.Rows.Clear()
        For i = 0 To DTItem.Rows.Count - 1
            DGV1.Rows.Add()
            DGV1.Rows(i).Cells("itemid").Value = DTItem.Rows(i)("tubecatid")
            DGV1.Rows(i).Cells("itemname").Value = DTItem.Rows(i)("tubecatname")
            DGV1.Rows(i).Cells("itemprefix").Value = DTItem.Rows(i)("tubecatprefix")
            DGV1.Rows(i).Cells("itemmetric").Value = DTItem.Rows(i)("tubecatmetric")
            DGV1.Rows(i).Cells("isformula").Value = DTItem.Rows(i)("isformula")
        Next
    End Sub
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        GetSave_Item(tbsearch.Text)
    End Sub
    Private Sub FSearchItem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormView(Me)
        PreformatDGVA()
        DGVView(DGV1, DGV1, DGV1, DGV1)
        GetSave_Item(tbsearch.Text)
    End Sub
    ''' <summary>
    ''' The VarSearchItem values compared here are distinct, so at most one branch matches. If none
    ''' matches, the form stays open.
    ''' </summary>
    Sub SelectData(ByVal VVarItem As String)
        If DGV1.CurrentRow Is Nothing Then
            Exit Sub
        End If
        Dim VId As String = DGV1.CurrentRow.Cells("itemid").Value
        Dim VItem As String = DGV1.CurrentRow.Cells("itemname").Value
        Dim VPrefix As String = DGV1.CurrentRow.Cells("itemprefix").Value
        Dim VisFormula As String = DGV1.CurrentRow.Cells("isformula").Value

        If VVarItem = "TubeAdd" Then
            FMasterTube.SetDataItem(VId, VItem, VPrefix)
            Me.Close()
        End If
        If VVarItem = "TubeEdit" Then
            FMasterTubeEdit.SetDataItem(VId, VItem)
            Me.Close()
        End If
        If VVarItem = "TubePrice" Then
            FMasterTubePrice.SetDataItem(VId, VItem)
            Me.Close()
        End If

        If VVarItem = "TransactionPenjualan" Then
            ' Only F or T closes the form here; any other flag value leaves the search open with
            ' nothing inserted.
            If VisFormula = "F" Then
                FTransactionPenjualan.InsertItemQty(VId)
                Me.Close()
            ElseIf VisFormula = "T" Then
                FTransactionPenjualan.InsertItemWithFormula(VId)
                Me.Close()
            End If
        End If
        If VVarItem = "ReportHargaA" Then
            FReportHarga.SetDataItemA(VId, VItem)
            Me.Close()
        End If
        If VVarItem = "ReportPenjualanA" Then
            FReportPenjualan.SetDataItemA(VId, VItem)
            Me.Close()
        End If
        If VVarItem = "ReportTabungA" Then
            FReportTabung.SetDataItemA(VId, VItem)
            Me.Close()
        End If
        If VVarItem = "ReportTabungB" Then
            FReportTabung.SetDataItemB(VId, VItem)
            Me.Close()
        End If

    End Sub
    Private Sub DGV1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV1.CellContentClick
        ' A header click gives a row index of -1 and is ignored.
        If e.RowIndex < 0 Then Exit Sub
        If DGV1.Columns(DGV1.CurrentCell.ColumnIndex).Name = "ColSel" Then
            SelectData(VarSearchItem)
        End If

        If DGV1.Columns(DGV1.CurrentCell.ColumnIndex).Name = "ColEdit" Then

        End If
        If DGV1.Columns(DGV1.CurrentCell.ColumnIndex).Name = "ColDel" Then

        End If
    End Sub

    Private Sub tbsearch_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbsearch.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            BtnSearch.PerformClick()
            ' Marking the key handled keeps the Enter character from reaching the text box.
            e.Handled = True
        End If
    End Sub

    Private Sub tbsearch_TextChanged(sender As Object, e As EventArgs) Handles tbsearch.TextChanged

    End Sub

    Private Sub DGV1_KeyDown(sender As Object, e As KeyEventArgs) Handles DGV1.KeyDown
        ' Enter picks the highlighted row here, before the grid's own Enter moves it down a row.
        If e.KeyCode = Keys.Enter Then
            SelectData(VarSearchItem)
            e.SuppressKeyPress = True
        End If
    End Sub

End Class
