''' <summary>
''' Lists active item categories from t_tubecategory in DGV1, adds new ones, and deletes or opens
''' existing rows for editing. On load the grid columns are built by PreformatDGVA, and the loaders
''' write cells by those column names. Search text goes to GetSave_Items, which maps each T/F flag
''' to "Ya"/"Tidak", and GetSave_ItemsPerRows refreshes a single row by id. Save and delete fill
''' TempCol/TempVal pairs from index 1, send them through QInstJSON with a POST action, and treat an
''' empty DValid as success before reloading or removing the row.
''' </summary>
Public Class FMasterItems
    Sub PreformatDGVA()
        Dim ImgCol As New DataGridViewImageColumn
        With ImgCol
            .HeaderText = ""
            .Name = "ColDel"
            .Image = My.Resources.trash
            .ImageLayout = DataGridViewImageCellLayout.NotSet
        End With

        Dim ImgColEdit As New DataGridViewImageColumn
        With ImgColEdit
            .HeaderText = ""
            .Name = "ColEdit"
            .Image = My.Resources.edit
            .ImageLayout = DataGridViewImageCellLayout.NotSet
        End With

        ' Data column names equal the t_tubecategory field names, so the loaders copy each field
        ' into the cell with the same key.
        DGV1.Columns.Add("tubecatid", "id")
        DGV1.Columns.Add("tubecatname", "Nama Item")
        DGV1.Columns.Add("tubecatprefix", "Prefix")
        DGV1.Columns.Add("tubecatmetric", "Satuan")

        DGV1.Columns.Add("hasstock", "Stock")
        DGV1.Columns.Add("hastube", "Tabung")
        DGV1.Columns.Add("isformula", "Rumus")

        ' The edit column is added before the delete column, so the edit icon sits to the left of
        ' the delete icon.
        DGV1.Columns.Add(ImgColEdit)
        DGV1.Columns.Add(ImgCol)

        ' The id stays in a hidden column because the edit, delete and single-row refresh code
        ' read it from there.
        DGV1.Columns("tubecatid").Visible = 0

        DGV1.Columns("tubecatname").Width = 130
        DGV1.Columns("tubecatprefix").Width = 50
        DGV1.Columns("tubecatmetric").Width = 70

        DGV1.Columns("hasstock").Width = 60
        DGV1.Columns("hastube").Width = 60
        DGV1.Columns("isformula").Width = 60

        DGV1.Columns("ColDel").Width = 30
        DGV1.Columns("ColEdit").Width = 30

        DGV1.Columns("tubecatprefix").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
    End Sub

    Sub GetSave_Items(ByVal VItemName As String)
        Dim DTResult As New DataTable

        ' Spaces become %, so "red gas" searches like '%red%gas%'. Backslashes and single quotes
        ' are doubled to stay literal. Only rows whose tubecatstatus and status are both empty are
        ' listed.
        JsonSpecial("select * from t_tubecategory where (tubecatname like '%" & VItemName.Replace(" ", "%").Replace("\", "\\").Replace("'", "''") & "%') and tubecatstatus = '' and status = ''", DTResult)
        ' Clearing first lets each search replace the list and keeps grid row vLoop aligned with
        ' DataTable row vLoop.
        DGV1.Rows.Clear()
        For vLoop = 0 To DTResult.Rows.Count - 1
            DGV1.Rows.Add()

            DGV1.Rows(vLoop).Cells("tubecatid").Value = DTResult.Rows(vLoop).Item("tubecatid")
            DGV1.Rows(vLoop).Cells("tubecatname").Value = DTResult.Rows(vLoop).Item("tubecatname")
            DGV1.Rows(vLoop).Cells("tubecatprefix").Value = DTResult.Rows(vLoop).Item("tubecatprefix")
            DGV1.Rows(vLoop).Cells("tubecatmetric").Value = DTResult.Rows(vLoop).Item("tubecatmetric")

            ' A flag value other than "T" or "F" leaves the cell empty; the same holds for hastube
            ' and isformula.
            If DTResult.Rows(vLoop).Item("hasstock") = "T" Then
                DGV1.Rows(vLoop).Cells("hasstock").Value = "Ya"
            ElseIf DTResult.Rows(vLoop).Item("hasstock") = "F" Then
                DGV1.Rows(vLoop).Cells("hasstock").Value = "Tidak"
            End If
            If DTResult.Rows(vLoop).Item("hastube") = "T" Then
                DGV1.Rows(vLoop).Cells("hastube").Value = "Ya"
            ElseIf DTResult.Rows(vLoop).Item("hastube") = "F" Then
                DGV1.Rows(vLoop).Cells("hastube").Value = "Tidak"
            End If

            If DTResult.Rows(vLoop).Item("isformula") = "T" Then
                DGV1.Rows(vLoop).Cells("isformula").Value = "Ya"
            ElseIf DTResult.Rows(vLoop).Item("isformula") = "F" Then
                DGV1.Rows(vLoop).Cells("isformula").Value = "Tidak"
            End If
        Next
    End Sub

    Sub GetSave_ItemsPerRows(ByVal VTubeCatID As String)
        ' The scan keeps the index of the last grid row whose id matches, and vRowID stays -1 when
        ' no row matches.
        Dim vRowID As Integer = -1
        For vLoop1 = 0 To DGV1.Rows.Count - 1
            If DGV1.Rows(vLoop1).Cells("tubecatid").Value = VTubeCatID Then
                vRowID = vLoop1
            End If
        Next

        Dim DTResult As New DataTable
        ' Unlike the list query, this lookup has no status filter, so it reads the category
        ' whatever its status.
        JsonSpecial("select * from t_tubecategory where tubecatid = '" & Replace(VTubeCatID, "'", "''") & "'", DTResult)
        ' The row is rewritten only when exactly one record comes back; zero or several results
        ' leave the grid unchanged.
        If DTResult.Rows.Count = 1 Then

            DGV1.Rows(vRowID).Cells("tubecatid").Value = DTResult.Rows(0).Item("tubecatid")
            DGV1.Rows(vRowID).Cells("tubecatname").Value = DTResult.Rows(0).Item("tubecatname")
            DGV1.Rows(vRowID).Cells("tubecatprefix").Value = DTResult.Rows(0).Item("tubecatprefix")
            DGV1.Rows(vRowID).Cells("tubecatmetric").Value = DTResult.Rows(0).Item("tubecatmetric")

            If DTResult.Rows(0).Item("hasstock") = "T" Then
                DGV1.Rows(vRowID).Cells("hasstock").Value = "Ya"
            ElseIf DTResult.Rows(0).Item("hasstock") = "F" Then
                DGV1.Rows(vRowID).Cells("hasstock").Value = "Tidak"
            End If
            If DTResult.Rows(0).Item("hastube") = "T" Then
                DGV1.Rows(vRowID).Cells("hastube").Value = "Ya"
            ElseIf DTResult.Rows(0).Item("hastube") = "F" Then
                DGV1.Rows(vRowID).Cells("hastube").Value = "Tidak"
            End If

            If DTResult.Rows(0).Item("isformula") = "T" Then
                DGV1.Rows(vRowID).Cells("isformula").Value = "Ya"
            ElseIf DTResult.Rows(0).Item("isformula") = "F" Then
                DGV1.Rows(vRowID).Cells("isformula").Value = "Tidak"
            End If

        End If
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        GetSave_Items(tbsearch.Text)
    End Sub

    Private Sub tbsearch_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbsearch.KeyPress
        ' Enter runs the same search as the button, and marking the key handled stops further
        ' processing of that keystroke.
        If e.KeyChar = ChrW(Keys.Enter) Then
            BtnSearch.PerformClick()
            e.Handled = True
        End If
    End Sub

    Private Sub FMasterItems_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call MView.FormView(Me)
        ' The columns must exist before DGV1 is passed to MView.DGVView and before any loader
        ' writes cells by name.
        PreformatDGVA()
        Call MView.DGVView(DGV1, DGV1, DGV1, DGV1)
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Dim vItemName As String = tbitemname.Text
        ' Only spaces are stripped, so a name made only of spaces, such as "   ", counts as empty
        ' and is refused.
        If vItemName.Replace(" ", "") = "" Then
            tbitemname.Focus()
            SMessage("Isi Nama Items")
            Exit Sub
        End If

        ' The exact-name duplicate check looks only at active rows. Val turns the returned count
        ' text into a number, so "0" or non-numeric text lets the save continue.
        Dim ResultVal As String = JsonSpecialScalar("select count(*) from t_tubecategory where tubecatname = '" & vItemName.Replace("\", "\\").Replace("'", "''") & "'  and tubecatstatus = '' and status = ''", False)
        If Val(ResultVal) > 0 Then
            SMessage("Nama Items sudah tersimpan")
            Exit Sub
        End If

        Dim vPrefix As String = tbprefix.Text
        Dim vMetric As String = tbmetric.Text
        Dim vDensity As String = tbdensity.Text

        ' Each flag defaults to "F", so a group with neither radio button checked is saved as "F".
        Dim vHasStock As String = "F"
        Dim vFormula As String = "F"
        Dim vTube As String = "F"
        If rbstockyes.Checked Then
            vHasStock = "T"
        ElseIf rbstockno.Checked Then
            vHasStock = "F"
        End If

        If rbformulayes.Checked Then
            vFormula = "T"
        ElseIf rbformulano.Checked Then
            vFormula = "F"
        End If

        If rbtubeyes.Checked Then
            vTube = "T"
        ElseIf rbtubeno.Checked Then
            vTube = "F"
        End If

        ' Both arrays have nine slots but index 0 is unused. Column and value are paired by index
        ' 1 to 8, so both lists must change together.
        TempCol = New String(8) {}
        TempVal = New String(8) {}
        TempCol(1) = "tubecatname"
        TempCol(2) = "tubecatprefix"
        TempCol(3) = "tubecatmetric"
        TempCol(4) = "hasstock"
        TempCol(5) = "hastube"
        TempCol(6) = "isformula"
        TempCol(7) = "tubecatdensity"
        TempCol(8) = "createdname"

        TempVal(1) = vItemName
        TempVal(2) = vPrefix
        TempVal(3) = vMetric
        TempVal(4) = vHasStock
        TempVal(5) = vTube
        TempVal(6) = vFormula
        TempVal(7) = vDensity
        TempVal(8) = VUserName

        ' VarUrl and VarParam also start at index 1: VarParam row 1 holds the method and the
        ' action name.
        Dim VarUrl(1) As String
        Dim VarParam(1, 2) As String

        VarParam(1, 1) = "POST"
        VarParam(1, 2) = "ax_addtubecategory_items"

        VarUrl(1) = QInstJSON("", TempCol, TempVal, "", "")
        QExecuteJSON(VarUrl, VarParam, dtResultJson, "", "")
        ' An empty DValid means success. The form is then cleared and the list reloaded with the
        ' current search text, so the new item shows only if it matches that text.
        If DValid = "" Then
            SMessage("Items Disimpan")

            ClearData()
            GetSave_Items(tbsearch.Text)
        End If
    End Sub

    Public Sub ClearData()
        tbitemname.Text = ""
        tbdensity.Text = ""
        tbprefix.Text = ""
        tbmetric.Text = ""
        ' Resetting the three groups to "no" matches the "F" defaults used by the save.
        rbstockno.Checked = True
        rbformulano.Checked = True
        rbtubeno.Checked = True

    End Sub

    Private Sub DGV1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV1.CellContentClick
        ' The column is read from CurrentCell, so the action follows the current cell's column and
        ' reads the id from CurrentRow.
        If DGV1.Columns(DGV1.CurrentCell.ColumnIndex).Name = "ColEdit" Then
            Dim VTubeCatID As String = DGV1.CurrentRow.Cells("tubecatid").Value.ToString

            Dim NewEdit As New FMasterItemsEdit
            NewEdit.SetDataEdit(VTubeCatID)
            ' The edit dialog is modal, so this handler waits until it closes.
            NewEdit.ShowDialog()
        End If

        If DGV1.Columns(DGV1.CurrentCell.ColumnIndex).Name = "ColDel" Then
            Dim VItemID As String = DGV1.CurrentRow.Cells("tubecatid").Value.ToString

            Dim vItemName As String = DGV1.CurrentRow.Cells("tubecatname").Value.ToString
            SDialog("Hapus " & vItemName & "?")
            ' Deletion goes ahead only when the confirmation sets ResConf to "1".
            If ResConf <> "1" Then
                Exit Sub
            End If

            ' Same index-1 pairing as in the save: the id to delete and the user name.
            TempCol = New String(2) {}
            TempVal = New String(2) {}
            TempCol(1) = "tubecatid"
            TempCol(2) = "createdname"

            TempVal(1) = VItemID
            TempVal(2) = VUserName

            Dim VarUrl(1) As String
            VarUrl(1) = QInstJSON("", TempCol, TempVal, "", "")

            QExecuteJSONSingle(VarUrl, "POST", "ax_deletetubecategory_items", dtResultJson, "", "")
            If DValid = "" Then
                SMessage("Items Dihapus")

                ' On success the row is removed from the grid directly instead of reloading the
                ' list.
                DGV1.Rows.RemoveAt(DGV1.CurrentRow.Index)
            End If
        End If
    End Sub

    Private Sub rbformulayes_CheckedChanged(sender As Object, e As EventArgs) Handles rbformulayes.CheckedChanged
        ' The density box is enabled only for formula items. When rbformulano takes the check, the
        ' box is disabled and reset to "0", which is the density saved for non-formula items.
        If rbformulayes.Checked Then
            tbdensity.Enabled = True
        ElseIf rbformulano.Checked Then
            tbdensity.Enabled = False
            tbdensity.Text = "0"
        End If
    End Sub
End Class
