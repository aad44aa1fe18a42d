''' <summary>
''' Keeps a grid of prices for each price category and tube category pair, loads the prices already
''' saved and saves each edited price as soon as the cell edit ends. On load the form builds the
''' grid columns and reads a first active item and a first active price category as defaults. It
''' then clears the item choice and fills the grid. The search buttons set a shared marker to
''' "TubePrice" and open dialogs, and SetDataPriceCat and SetDataItem are public setters that store
''' a chosen id and name for the next fill. Each fill first reloads every saved price into a table
''' with a view over it, then looks up each listed pair in that view. A failed save puts back the
''' last saved value, which is kept in a hidden column.
''' </summary>
Public Class FMasterTubePrice
    ''' <summary>
    ''' Its RowFilter is reset for each grid row in GetSave_TubePrice, and GetAllPrice replaces the
    ''' view every time it reloads the table.
    ''' </summary>
    Dim dtv As DataView
    Dim dtPriceSave As New DataTable
    ''' <summary>
    ''' Each array keeps an id at index 1 and a name at index 2, and index 0 is not used.
    ''' </summary>
    Dim DefaultItemData(2), DefaultPriceCatData(2), PriceCatData(2), ItemData(2) As String
    ''' <summary>
    ''' The column names added here are the keys for every later cell lookup, so renaming one means
    ''' changing GetSave_TubePrice and DGV1_CellEndEdit as well.
    ''' </summary>
    Public Sub PreformatDGVA()
        Dim ColDelete As New DataGridViewImageColumn
        ColDelete.HeaderText = ""
        ColDelete.Name = "ColDel"
        ColDelete.Image = My.Resources.Resources.trash
        ColDelete.ImageLayout = DataGridViewImageCellLayout.NotSet
        With DGV1
            .Columns.Add("tubepriceid", "tubepriceid")
            .Columns.Add("pricecatid", "pricecatid")
            .Columns.Add("pricecatname", "Kategori harga")
            .Columns.Add("tubecatid", "itemid")
            .Columns.Add("tubecatname", "Nama Item")
            .Columns.Add("tubeprice", "Harga")
            .Columns.Add("tubepricetemp", "Harga")

            .Columns("pricecatid").Visible = False
            .Columns("tubecatid").Visible = False
            .Columns("tubepriceid").Visible = False
            ' tubepricetemp stays hidden and holds the last saved price, so a failed save can
            ' restore it.
            .Columns("tubepricetemp").Visible = False
            .Columns("pricecatname").Width = 150
            .Columns("tubecatname").Width = 150
            .Columns("tubeprice").Width = 70
            .Columns("tubeprice").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        End With
    End Sub

    ''' <summary>
    ''' Reloads all saved prices whose status is empty and builds a new view over the new table, so
    ''' the row filters never run against an older table.
    ''' </summary>
    Public Sub GetAllPrice()
        dtPriceSave = New DataTable
        MConnJSON.JsonSpecial("select " & _
                              " tubepriceid, " & _
                              "pricecatid, " & _
                              "pricecatname, " & _
                              "tubecatid, " & _
                              "tubecatname, " & _
                              "tubeprice " & _
                              "from t_tubeprice where " & _
                              "  status = ''", _
                              dtPriceSave)
        dtv = New DataView(dtPriceSave)
    End Sub


    ''' <summary>
    ''' Shows one grid row for each category and item pair, with its saved price or 0. For example,
    ''' category "3" with item "" gives one row for each active tube category.
    ''' </summary>
    Public Sub GetSave_TubePrice(ByVal VPriceCatID As String, ByVal VItemID As String)

        ' The reload makes prices saved by edits since the last fill show up.
        GetAllPrice()
        Dim DTResult As New DataTable
        ' Single quotes in the ids are doubled so they stay inside the SQL string literals.
        MConnJSON.JsonSpecial("select " & _
                              "pcid as `pricecatid`, " & _
                              "pcname as `pricecatname`, " & _
                              "b.tubecatid, " & _
                              "b.tubecatname " & _
                              "from t_pricecategory a, t_tubecategory b " & _
                              "where (a.pcid = '" & Replace(VPriceCatID, "'", "''") & "')" & _
                              " and (b.tubecatid = '" & Replace(VItemID, "'", "''") & "')" & _
                              " and a.status = ''" & _
                              " and b.status = ''", _
                              DTResult)

        ' With no item chosen ("" or "0") the query runs again without the item condition, pairing
        ' the category with every active tube category.
        If VItemID = "" Or VItemID = "0" Then
            MConnJSON.JsonSpecial("select " & _
                       "pcid as `pricecatid`, " & _
                       "pcname as `pricecatname`, " & _
                       "b.tubecatid, " & _
                       "b.tubecatname " & _
                       "from t_pricecategory a, t_tubecategory b " & _
                       "where (a.pcid = '" & Replace(VPriceCatID, "'", "''") & "') " & _
                       " and a.status = ''" & _
                       " and b.status = ''", _
                       DTResult)
        End If
        ' The grid is cleared and rows are added in order, so grid row i matches DTResult row i.
        DGV1.Rows.Clear()
        For i As Integer = 0 To DTResult.Rows.Count() - 1
            DGV1.Rows.Add()
            DGV1.Rows(i).Cells("pricecatid").Value = DTResult.Rows(i)("pricecatid")
            DGV1.Rows(i).Cells("pricecatname").Value = DTResult.Rows(i)("pricecatname")
            DGV1.Rows(i).Cells("tubecatid").Value = DTResult.Rows(i)("tubecatid")
            DGV1.Rows(i).Cells("tubecatname").Value = DTResult.Rows(i)("tubecatname")
            ' Both values start at 0, so a pair with no saved price still shows and can be edited.
            DGV1.Rows(i).Cells("tubeprice").Value = 0
            DGV1.Rows(i).Cells("tubepricetemp").Value = 0


            ' The filter compares both ids as quoted strings against the cached saved prices.
            dtv.RowFilter = "(pricecatid = '" & DTResult.Rows(i)("pricecatid").ToString & "') and (tubecatid = '" & DTResult.Rows(i)("tubecatid").ToString & "')"
            ' A saved price is used only when exactly one row matches. With no match, or with
            ' duplicates, the row stays at 0 and has no tubepriceid.
            If dtv.Count = 1 Then
                DGV1.Rows(i).Cells("tubepriceid").Value = dtv(0)("tubepriceid")
                ' tubeprice gets the FNin result for display, while tubepricetemp keeps the stored
                ' value as it came back.
                DGV1.Rows(DGV1.Rows.Count - 1).Cells("tubeprice").Value = MCommon.FNin(dtv(0)("tubeprice"), 0)
                DGV1.Rows(DGV1.Rows.Count - 1).Cells("tubepricetemp").Value = dtv(0)("tubeprice")
            End If
        Next
    End Sub

    ''' <summary>
    ''' Takes the first active tube category (limit 0,1) as the default item. If there is none,
    ''' DefaultItemData stays empty.
    ''' </summary>
    Public Sub GetDefaultItemData()
        Dim DT As New DataTable
        MConnJSON.JsonSpecial("select * from t_tubecategory where tubecatstatus = '' and status = '' limit 0,1",
                              DT)

        If DT.Rows.Count = 1 Then
            DefaultItemData(1) = DT.Rows(0)("tubecatid")
            DefaultItemData(2) = DT.Rows(0)("tubecatname")
        End If
    End Sub

    ''' <summary>
    ''' Takes the first active price category as the default. If there is none, DefaultPriceCatData
    ''' stays empty.
    ''' </summary>
    Public Sub GetDefaultPriceCatData()
        Dim DT As New DataTable
        MConnJSON.JsonSpecial("select * from t_pricecategory where pcstatus = '' and status = '' limit 0,1",
                              DT)
        If DT.Rows.Count = 1 Then
            DefaultPriceCatData(1) = DT.Rows(0)("pcid")
            DefaultPriceCatData(2) = DT.Rows(0)("pcname")
        End If
    End Sub

    ''' <summary>
    ''' The order matters: the columns must exist before GetSave_TubePrice writes cells, and the
    ''' defaults must be read before SetDataPriceCat uses them. The item is set to empty, so the
    ''' first fill lists every tube category for the default price category.
    ''' </summary>
    Private Sub FMasterTubePrice_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MView.FormView(Me)
        PreformatDGVA()
        MView.DGVView(DGV1, DGV1, DGV1, DGV1)
        GetDefaultItemData()
        GetDefaultPriceCatData()
        SetDataItem("", "")
        SetDataPriceCat(DefaultPriceCatData(1), DefaultPriceCatData(2))
        GetSave_TubePrice(PriceCatData(1), ItemData(1))
    End Sub

    Private Sub DGV1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV1.CellContentClick

        If DGV1.Columns(DGV1.CurrentCell.ColumnIndex).Name = "ColEdit" Then

        End If

        If DGV1.Columns(DGV1.CurrentCell.ColumnIndex).Name = "ColDel" Then

        End If
    End Sub

    ''' <summary>
    ''' The marker is set before the modal dialog opens, so it is already in place while the dialog
    ''' runs.
    ''' </summary>
    Private Sub BtnPCSearchFirst_Click(sender As Object, e As EventArgs) Handles BtnPCSearchFirst.Click
        Dim FSearchPriceCat As New FSearchPriceCat
        MVariable.VarSearchPriceCat = "TubePrice"
        FSearchPriceCat.ShowDialog()
    End Sub

    ''' <summary>
    ''' Stores the id for the next fill and shows the name. It does not refill the grid, so Show has
    ''' to be pressed to apply the change.
    ''' </summary>
    Public Sub SetDataPriceCat(ByVal VPCID As String, ByVal VPCName As String)
        PriceCatData(1) = VPCID
        PriceCatData(2) = VPCName
        tbpcname.Text = PriceCatData(2)
    End Sub

    Private Sub BtnShow_Click(sender As Object, e As EventArgs) Handles BtnShow.Click
        GetSave_TubePrice(PriceCatData(1), ItemData(1))
    End Sub

    Private Sub BtnItemSearch_Click(sender As Object, e As EventArgs) Handles BtnItemSearch.Click
        Dim FSearchItem As New FSearchItem
        MVariable.VarSearchItem = "TubePrice"
        FSearchItem.ShowDialog()
    End Sub

    Public Sub SetDataItem(ByVal VItemID As String, ByVal VItemName As String)
        ItemData(1) = VItemID
        ItemData(2) = VItemName
        tbitemname.Text = ItemData(2)
    End Sub


    ''' <summary>
    ''' Only edits to the tubeprice column trigger a save.
    ''' </summary>
    Private Sub DGV1_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DGV1.CellEndEdit
        If DGV1.Columns(DGV1.CurrentCell.ColumnIndex).Name = "tubeprice" Then
            ' The edited value goes through FNout before it is sent, and through FNin when it is
            ' shown again below.
            Dim vprice As String = MCommon.FNout(DGV1.CurrentRow.Cells("tubeprice").Value, 0).ToString
            Dim VPriceCatID As String = DGV1.CurrentRow.Cells("pricecatid").Value
            Dim VPriceCatName As String = DGV1.CurrentRow.Cells("pricecatname").Value
            Dim VTubeCatID As String = DGV1.CurrentRow.Cells("tubecatid").Value
            Dim VTubeCatName As String = DGV1.CurrentRow.Cells("tubecatname").Value
            ' New String(6) gives indexes 0 to 6. Slots 1 to 6 pair each column name with its
            ' value, and slot 0 stays empty.
            MVariable.TempCol = New String(6) {}
            MVariable.TempVal = New String(6) {}

            MVariable.TempCol(1) = "pricecatid"
            MVariable.TempCol(2) = "pricecatname"
            MVariable.TempCol(3) = "tubecatid"
            MVariable.TempCol(4) = "tubecatname"
            MVariable.TempCol(5) = "tubeprice"
            MVariable.TempCol(6) = "createdname"

            MVariable.TempVal(1) = VPriceCatID
            MVariable.TempVal(2) = VPriceCatName
            MVariable.TempVal(3) = VTubeCatID
            MVariable.TempVal(4) = VTubeCatName
            MVariable.TempVal(5) = vprice
            MVariable.TempVal(6) = MVariable.VUserName

            Dim item(1) As String
            ' This 2 by 3 array fills only row 1, with the POST method and the target
            ' ax_settubeprice.
            Dim valueitem(,) As String = New String(1, 2) {}
            valueitem(1, 1) = "POST"
            valueitem(1, 2) = "ax_settubeprice"
            ' The insert payload built from the name and value pairs goes into item(1), matching
            ' the 1-based use of valueitem.
            item(1) = MConnJSON.QInstJSON("", MVariable.TempCol, MVariable.TempVal, "", "")
            MConnJSON.QExecuteJSON(item, valueitem, MVariable.dtResultJson, "", "")


            ' An empty DValid after the call counts as a successful save.
            If MVariable.DValid = "" Then
                MCommon.SMessage("Harga Disimpan")
                ' The hidden column takes the newly saved value, so a later failed edit falls back
                ' to this one.
                DGV1.CurrentRow.Cells("tubepricetemp").Value = MCommon.FNout(DGV1.CurrentRow.Cells("tubeprice").Value, 0)
                DGV1.CurrentRow.Cells("tubeprice").Value = MCommon.FNin(DGV1.CurrentRow.Cells("tubeprice").Value, 0)
            Else
                MCommon.SMessage("Error")
                ' After a failure the cell goes back to the last saved value held in
                ' tubepricetemp.
                DGV1.CurrentRow.Cells("tubeprice").Value = MCommon.FNin(DGV1.CurrentRow.Cells("tubepricetemp").Value, 0)
            End If


        End If
    End Sub

    ''' <summary>
    ''' Clears only the item, so the next Show lists every tube category for the current price
    ''' category.
    ''' </summary>
    Private Sub BtnClear_Click(sender As Object, e As EventArgs) Handles BtnClear.Click
        SetDataItem("", "")
    End Sub
End Class
