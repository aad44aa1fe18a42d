''' <summary>
''' A WinForms screen for registering gas tubes, listing them and deleting them, with data handled
''' as query strings and JSON calls through shared helpers. On load, the grid columns are built
''' first, because every grid access looks up cells by column name. The default tube category is
''' then fetched and applied along with the fixed owner. Saving checks the input, rejects a serial
''' that an active tube already uses, posts the new tube, then resets the inputs and reruns the
''' current search. Deletion and editing are started from the image columns in the grid; the
''' selected category and owner are kept in ItemData and OwnData, which are read from index 1
''' upward.
''' </summary>
Public Class FMasterTube
    ''' <summary>
    ''' Filled from index 1 (id, name, prefix) by GetDefaultItemData. If no active category exists,
    ''' the slots stay Nothing.
    ''' </summary>
    Dim DefaultItemData(3) As String
    Dim DefaultPriceCatData(2) As String

    ''' <summary>
    ''' Escapes a value for use inside a single-quoted SQL literal. Nothing becomes an empty string,
    ''' backslashes are doubled, and quotes are doubled, so O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal v As String) As String
        Return If(v, "").Replace("\", "\\").Replace("'", "''")
    End Function

    Sub PreformatDGVA()
        With DGV1
            Dim ColDelete As New DataGridViewImageColumn
            With ColDelete
                .HeaderText = ""
                .Name = "ColDel"
                .Image = My.Resources.trash
                .ImageLayout = DataGridViewImageCellLayout.NotSet
            End With
            Dim ColEdit As New DataGridViewImageColumn
            With ColEdit
                .HeaderText = ""
                .Name = "ColEdit"
                .Image = My.Resources.edit
                .ImageLayout = DataGridViewImageCellLayout.NotSet
            End With
            .Columns.Add("tubeid", "id")
            .Columns.Add("tubeserial", "No Tabung")
            .Columns.Add("tubecatname", "Kategori Tabung")
            .Columns.Add("tubeownername", "Pemilik")
            .Columns.Add(ColEdit)
            .Columns.Add(ColDelete)

            .Columns("tubeid").Visible = False
            .Columns("tubeserial").Width = 150
            .Columns("tubecatname").Width = 120
            .Columns("tubeownername").Width = 100
            .Columns("ColDel").Width = 30
            .Columns("ColEdit").Width = 30
        End With

    End Sub
    ''' <summary>
    ''' Spaces in the keyword become SQL wildcards before escaping, so "A 12" becomes like '%A%12%'.
    ''' That pattern is matched against serial, category and owner joined with spaces. Only rows
    ''' with empty tubestatus and status are shown. The grid is cleared, then refilled in query
    ''' order, so grid row d matches table row d.
    ''' </summary>
    Sub GetSave_Tube(ByVal VKeyword As String)
        Dim dt As New DataTable

        JsonSpecial("select * from t_tubelist where (concat(tubeserial,' ',tubecatname, ' ', tubeownername) like '%" & SqlText(VKeyword.Replace(" ", "%")) & "%') and tubestatus = '' and status = ''", dt)

        DGV1.Rows.Clear()
        For d = 0 To dt.Rows.Count - 1 Step 1

            DGV1.Rows.Add()
            DGV1.Rows(d).Cells("tubeid").Value = dt.Rows(d).Item("tubeid")
            DGV1.Rows(d).Cells("tubecatname").Value = dt.Rows(d).Item("tubecatname")
            DGV1.Rows(d).Cells("tubeserial").Value = dt.Rows(d).Item("tubeserial")
            DGV1.Rows(d).Cells("tubeownername").Value = dt.Rows(d).Item("tubeownername")


        Next
    End Sub

    ''' <summary>
    ''' The loop does not stop at a match, so if an id appears more than once, the last matching row
    ''' is the one refreshed.
    ''' </summary>
    Sub GetSave_TubePerRows(ByVal VTubeID As String)
        Dim vrownum As Integer = -1
        For d = 0 To DGV1.Rows.Count - 1 Step 1
            If DGV1.Rows(d).Cells("tubeid").Value = VTubeID Then
                vrownum = d
            End If
        Next

        Dim dt As New DataTable

        JsonSpecial("select * from t_tubelist where tubeid = '" & SqlText(VTubeID) & "'", dt)

        ' The cells are overwritten only when the id returns exactly one record. Otherwise the row
        ' keeps its old values.
        If dt.Rows.Count = 1 Then
            DGV1.Rows(vrownum).Cells("tubeid").Value = dt.Rows(0).Item("tubeid")
            DGV1.Rows(vrownum).Cells("tubecatname").Value = dt.Rows(0).Item("tubecatname")
            DGV1.Rows(vrownum).Cells("tubeserial").Value = dt.Rows(0).Item("tubeserial")
            DGV1.Rows(vrownum).Cells("tubeownername").Value = dt.Rows(0).Item("tubeownername")
        End If

    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        GetSave_Tube(tbsearch.Text)
    End Sub

    Private Sub tbsearch_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbsearch.KeyPress
        ' Enter runs the same path as the Search button. Handled stops the key from going on to
        ' the textbox.
        If e.KeyChar = ChrW(Keys.Enter) Then
            BtnSearch.PerformClick()
            e.Handled = True
        End If
    End Sub
    Sub GetDefaultItemData()
        Dim dt As New DataTable

        ' The default category is simply the first active row that the query returns (limit 0,1).
        JsonSpecial("select * from t_tubecategory where tubecatstatus = '' and status = '' limit 0,1", dt)

        If dt.Rows.Count = 1 Then
            DefaultItemData(1) = dt.Rows(0).Item("tubecatid")
            DefaultItemData(2) = dt.Rows(0).Item("tubecatname")
            DefaultItemData(3) = dt.Rows(0).Item("tubecatprefix")
        End If
    End Sub
    Sub GetDefaultPriceCatData()
        Dim dt As New DataTable

        JsonSpecial("select * from t_pricecategory where tubecatstatus = '' and status = '' limit 0,1", dt)

        If dt.Rows.Count = 1 Then
            DefaultPriceCatData(1) = dt.Rows(0).Item("pricecatid")
            DefaultPriceCatData(2) = dt.Rows(0).Item("pricecatname")
        End If
    End Sub

    ''' <summary>
    ''' Order matters here. PreformatDGVA must add the named columns before DGVView and any row
    ''' filling, and the defaults must be fetched before SetDataItem reads them.
    ''' </summary>
    Private Sub FMasterTube_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MView.FormView(Me)
        PreformatDGVA()
        MView.DGVView(DGV1, DGV1, DGV1, DGV1)

        GetDefaultItemData()

        SetDataItem(DefaultItemData(1), DefaultItemData(2), DefaultItemData(3))
        SetDataOwn("0", "FENSAREX")

    End Sub
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        ' The stored serial is the category prefix followed by the typed number. For example,
        ' prefix "A" and number "123" give "A123", and that full value is what the duplicate check
        ' tests.
        Dim vserial As String = tbitemprefix.Text & tbtubeserial.Text

        If tbtubeserial.Text.Replace(" ", "") = "" Then
            tbtubeserial.Focus()
            SMessage("Isi Nomor Tabung")
        Else
            ' If ItemData(1) is Nothing, it still compares equal to "" in VB, so a missing default
            ' category is caught here.
            If ItemData(1) = "" Then
                SMessage("Pilih Kategori Item")
            Else
                ' Only active tubes (empty tubestatus and status) count as duplicates.
                Dim getserial = JsonSpecialScalar("select count(*) from t_tubelist where tubeserial = '" & SqlText(vserial) & "'  and tubestatus = '' and status = ''", False)
                If Val(getserial) > 0 Then
                    SMessage("Nomor tabung sudah tersimpan")
                Else
                    Dim vremarks = tbremarks.Text


                    'INSERT DATA
                    TempCol = New String(17) {}
                    ' Eighteen slots are allocated, but only 1 to 8 are filled. The column and
                    ' value arrays are paired by index, so both must change together.
                    TempVal = New String(17) {}
                    TempCol(1) = "tubecode"
                    TempCol(2) = "tubeserial"
                    TempCol(3) = "tubecatid"
                    TempCol(4) = "tubecatname"
                    TempCol(5) = "tubeownerid"
                    TempCol(6) = "tubeownername"
                    TempCol(7) = "tuberemarks"
                    TempCol(8) = "createdname"

                    TempVal(1) = ""
                    TempVal(2) = vserial
                    TempVal(3) = ItemData(1)
                    TempVal(4) = ItemData(2)
                    TempVal(5) = OwnData(1)
                    TempVal(6) = OwnData(2)
                    TempVal(7) = vremarks
                    TempVal(8) = VUserName

                    Dim query(1) As String
                    Dim apinya(1, 2) As String

                    apinya(1, 1) = "POST"
                    apinya(1, 2) = "ax_addtube"


                    ' apinya row 1 holds the HTTP method in column 1 and the endpoint name in
                    ' column 2.
                    query(1) = QInstJSON("", TempCol, TempVal, "", "")
                    QExecuteJSON(query, apinya, dtResultJson, "", "")

                    ' An empty DValid after the call is taken as success. Only then are the inputs
                    ' cleared and the list reloaded with the current search text.
                    If DValid = "" Then
                        SMessage("Tabung Disimpan")
                        ClearData()
                        GetSave_Tube(tbsearch.Text)
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' The category goes back to its default, but the owner is left as last selected.
    ''' </summary>
    Sub ClearData()
        tbtubeserial.Text = ""
        tbremarks.Text = ""

        SetDataItem(DefaultItemData(1), DefaultItemData(2), DefaultItemData(3))
    End Sub
    Private Sub DGV1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV1.CellContentClick
        ' The column is taken from CurrentCell, not from e, so the action follows the selected
        ' cell.
        If DGV1.Columns(DGV1.CurrentCell.ColumnIndex).Name = "ColEdit" Then
            Dim Vid = DGV1.CurrentRow.Cells("tubeid").Value.ToString

            ' The id is passed to the edit form before it opens modally. The grid row is not
            ' refreshed here.
            FMasterTubeEdit.SetDataEdit(Vid)
            FMasterTubeEdit.ShowDialog()

        End If
        If DGV1.Columns(DGV1.CurrentCell.ColumnIndex).Name = "ColDel" Then
            Dim Vid = DGV1.CurrentRow.Cells("tubeid").Value.ToString
            Dim Vname = DGV1.CurrentRow.Cells("tubeserial").Value.ToString

            SDialog("Hapus " & Vname & "?")
            ' SDialog reports its answer through ResConf, and only "1" counts as confirmed.
            If ResConf <> "1" Then
                Exit Sub
            End If

            TempCol = New String(2) {}
            TempVal = New String(2) {}
            TempCol(1) = "tubeid"
            TempCol(2) = "createdname"

            TempVal(1) = Vid
            TempVal(2) = VUserName

            Dim query(1) As String

            query(1) = QInstJSON("", TempCol, TempVal, "", "")

            QExecuteJSONSingle(query, "POST", "ax_deletetube", dtResultJson, "", "")
            If DValid = "" Then
                SMessage("Tabung Dihapus")
                ' On success, only the local row is removed; the list is not fetched again.
                DGV1.Rows.RemoveAt(DGV1.CurrentRow.Index)
            End If


        End If
    End Sub
    Dim ItemData(3) As String
    ''' <summary>
    ''' The prefix textbox set here is what BtnSave puts in front of the serial.
    ''' </summary>
    Sub SetDataItem(VItemID As String, VItemName As String, VItemPrefix As String)
        ItemData(1) = VItemID
        ItemData(2) = VItemName
        ItemData(3) = VItemPrefix

        tbitemname.Text = ItemData(2)
        tbitemprefix.Text = ItemData(3)
    End Sub

    Private Sub BtnItemPick_Click(sender As Object, e As EventArgs) Handles BtnItemPick.Click
        Dim s As New FSearchItem
        ' The caller tag is set before the modal dialog opens, so it is in place while that dialog
        ' runs.
        VarSearchItem = "TubeAdd"
        s.ShowDialog()

        tbtubeserial.Focus()
    End Sub

    Private Sub BtnItemClear_Click(sender As Object, e As EventArgs) Handles BtnItemClear.Click
        SetDataItem(DefaultItemData(1), DefaultItemData(2), DefaultItemData(3))
    End Sub

    Dim OwnData(2) As String
    ''' <summary>
    ''' "0" with "FENSAREX" is the owner set at load and on clear; keep both calls alike.
    ''' </summary>
    Sub SetDataOwn(ByVal VOwnID As String, ByVal VOwnName As String)
        OwnData(1) = VOwnID
        OwnData(2) = VOwnName

        tbownname.Text = OwnData(2)
    End Sub

    Private Sub BtnOwnClear_Click(sender As Object, e As EventArgs) Handles BtnOwnClear.Click
        SetDataOwn("0", "FENSAREX")
    End Sub

    Private Sub BtnOwnPick_Click(sender As Object, e As EventArgs) Handles BtnOwnPick.Click
        Dim s As New FSearchCustomer
        ' As with the item picker, VarSearchCust is set to "TubeAdd" before the customer dialog is
        ' shown.
        VarSearchCust = "TubeAdd"
        s.ShowDialog()

    End Sub

    Private Sub tbtubeserial_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbtubeserial.KeyPress
        LockNumber(e)
    End Sub


    Private Sub tbtubeserial_TextChanged(sender As Object, e As EventArgs) Handles tbtubeserial.TextChanged

    End Sub

End Class
