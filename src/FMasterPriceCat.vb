''' <summary>
''' Maintains price categories: DGV1 lists the active rows of t_pricecategory, the save button adds
''' a category by name and the trash column deletes one, each through the JSON endpoints. On load
''' the columns are built before MView.DGVView and the fill, since every method reads cells by those
''' column names. Saving refills the grid and checks the name against it before posting, and both
''' save and delete count as done only when DValid is empty afterwards.
''' </summary>
Public Class FMasterPriceCat
    ''' <summary>
    ''' The column names pcid, pccode, pcname and ColDel are the keys all other methods read cells
    ''' by.
    ''' </summary>
    Sub PreformatDGVA()
        Dim ImgCol As New DataGridViewImageColumn
        With ImgCol
            .HeaderText = ""
            .Name = "ColDel"
            .Image = My.Resources.trash
            .ImageLayout = DataGridViewImageCellLayout.NotSet
        End With

        DGV1.Columns.Add("pcid", "id")
        DGV1.Columns.Add("pccode", "Kode Kategori")
        DGV1.Columns.Add("pcname", "Nama Kategori")
        DGV1.Columns.Add(ImgCol)

        DGV1.Columns("pcid").Visible = False
        DGV1.Columns("pccode").Width = 100
        DGV1.Columns("pcname").Width = 200
        DGV1.Columns("ColDel").Width = 30
    End Sub

    Sub GetSave_PriceCat()
        Dim DTResult As New DataTable
        JsonSpecial("select * from t_pricecategory where pcstatus = '' and status = '' order by pcname", DTResult)
        ' Cleared first so repeated calls do not duplicate rows, and grid row vLoop matches
        ' DTResult row vLoop.
        DGV1.Rows.Clear()
        For vLoop = 0 To DTResult.Rows.Count - 1
            DGV1.Rows.Add()
            DGV1.Rows(vLoop).Cells("pcid").Value = DTResult.Rows(vLoop).Item("pcid")
            DGV1.Rows(vLoop).Cells("pccode").Value = DTResult.Rows(vLoop).Item("pccode")
            DGV1.Rows(vLoop).Cells("pcname").Value = DTResult.Rows(vLoop).Item("pcname")
        Next
    End Sub

    Private Sub FMasterPriceCat_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call MView.FormView(Me)
        PreformatDGVA()
        Call MView.DGVView(DGV1, DGV1, DGV1, DGV1)
        GetSave_PriceCat()
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Dim vPcName As String = tbpcname.Text
        ' Spaces are stripped only for this test: a name of blanks alone is refused, but vPcName
        ' is saved as typed.
        If vPcName.Replace(" ", "") = "" Then
            tbpcname.Focus()
            SMessage("Isi Nama Kategori")
            Exit Sub
        End If

        ' The list holds every active category, so a name in use is found there.
        GetSave_PriceCat()
        ' A text comparison that ignores case and trailing spaces, so "gas " matches a stored
        ' "GAS".
        For vLoop = 0 To DGV1.Rows.Count - 1
            If StrComp(DGV1.Rows(vLoop).Cells("pcname").Value.ToString.TrimEnd, vPcName.TrimEnd, CompareMethod.Text) = 0 Then
                SMessage("Nama Kategori sudah tersimpan")
                Exit Sub
            End If
        Next

        ' Sized 3 and filled from index 1; index 0 is left unset.
        TempCol = New String(3) {}
        TempVal = New String(3) {}
        TempCol(1) = "pccode"
        TempCol(2) = "pcname"
        TempCol(3) = "createdname"
        TempVal(1) = ""
        TempVal(2) = vPcName
        TempVal(3) = VUserName

        Dim VarUrl(1) As String
        ' Row 1 pairs with VarUrl(1): column 1 holds the HTTP method, column 2 the endpoint name.
        Dim VarParam(1, 2) As String
        VarUrl(1) = QInstJSON("", TempCol, TempVal, "", "")
        VarParam(1, 1) = "POST"
        VarParam(1, 2) = "ax_addpricecategory"
        QExecuteJSON(VarUrl, VarParam, dtResultJson, "", "")
        If DValid = "" Then
            SMessage("Kategori Disimpan")
            tbpcname.Text = ""
            GetSave_PriceCat()
        End If
    End Sub

    Private Sub DGV1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV1.CellContentClick
        If DGV1.Columns(DGV1.CurrentCell.ColumnIndex).Name = "ColDel" Then
            Dim VPcID As String = DGV1.CurrentRow.Cells("pcid").Value.ToString
            Dim VPcName As String = DGV1.CurrentRow.Cells("pcname").Value.ToString
            SDialog("Hapus " & VPcName & "?")
            ' Any ResConf other than "1" after the dialog cancels the delete.
            If ResConf <> "1" Then
                Exit Sub
            End If

            TempCol = New String(2) {}
            TempVal = New String(2) {}
            TempCol(1) = "pcid"
            TempCol(2) = "createdname"
            TempVal(1) = VPcID
            TempVal(2) = VUserName

            Dim VarUrl(1) As String
            VarUrl(1) = QInstJSON("", TempCol, TempVal, "", "")
            QExecuteJSONSingle(VarUrl, "POST", "ax_deletepricecategory", dtResultJson, "", "")
            If DValid = "" Then
                SMessage("Kategori Dihapus")
                ' Only the grid row is removed; no refill follows.
                DGV1.Rows.RemoveAt(DGV1.CurrentRow.Index)
            End If
        End If
    End Sub
End Class
