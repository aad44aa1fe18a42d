''' <summary>
''' Runs a sales screen that builds an invoice from two grids: DGV1 holds item lines with quantity,
''' price and subtotal, and DGV2 holds the individual cylinders attached to lines flagged hastube.
''' Prices come from one table loaded at startup and filtered through the shared view dtV by the
''' price category in PriceCatData(1), which must be set (not empty or "0") before any item can be
''' added. Items are added by the Insert methods, which recalculate totals through CalculatePrice
''' when they finish. Tube paths also call CalculateTubeData so the FENSAREX and MR cylinder totals
''' match the tube line quantities. Public setters such as SetFormulaData, SetTubeData, GetQty,
''' SetEditClosePrm and SetPaymentData store values in fields that this class reads right after each
''' ShowDialog returns. SaveInvoice turns the header, the lines and the cylinders into one JSON
''' batch, posts it, and clears the form when the response status is "1".
''' </summary>
Public Class FTransactionPenjualan

    ''' <summary>
    ''' Doubles each backslash and each single quote so the value can sit inside a single-quoted SQL
    ''' literal, and turns Nothing into an empty string so callers never get Nothing back. Example:
    ''' O'Neil\x becomes O''Neil\\x.
    ''' </summary>
    Private Function SqlText(ByVal VValue As String) As String
        If VValue Is Nothing Then
            Return ""
        End If
        Return VValue.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Builds the item grid's columns by name. Every other method reads cells through these names,
    ''' so renaming one here breaks them all. It must run before any row is added, as the form's
    ''' Load does.
    ''' </summary>
    Public Sub PreformatDGVA()

        ' The two image columns are recognised by their names, ColDel and ColEdit, in
        ' DGV1_CellContentClick.
        Dim btnDelCol As New DataGridViewImageColumn
        btnDelCol.HeaderText = ""
        btnDelCol.Name = "ColDel"
        btnDelCol.Image = My.Resources.trash
        btnDelCol.ImageLayout = DataGridViewImageCellLayout.NotSet

        Dim btnEditCol As New DataGridViewImageColumn
        btnEditCol.HeaderText = ""
        btnEditCol.Name = "ColEdit"
        btnEditCol.Image = My.Resources.edit
        btnEditCol.ImageLayout = DataGridViewImageCellLayout.NotSet


        DGV1.Columns.Add("itemid", "id")
        DGV1.Columns.Add("itemname", "Nama Item")
        DGV1.Columns.Add("itemmetric", "Satuan")
        DGV1.Columns.Add("itemqty", "Qty")
        DGV1.Columns.Add("itemqtyremarks", "Qty Remarks")
        DGV1.Columns.Add("hasformula", "Has Formula")
        DGV1.Columns.Add("hastube", "Has Tube")
        DGV1.Columns.Add("itemprice", "Harga")
        DGV1.Columns.Add("itemsubtotal", "Subtotal")


        DGV1.Columns.Add(btnDelCol)
        DGV1.Columns.Add(btnEditCol)

        ' The hidden columns carry the category id, the formula remarks and the T/F flags. These
        ' decide which edit dialog opens and what SaveInvoice sends.
        DGV1.Columns("itemid").Visible = False
        DGV1.Columns("itemqtyremarks").Visible = False
        DGV1.Columns("hasformula").Visible = False
        DGV1.Columns("hastube").Visible = False

        DGV1.Columns("itemname").Width = 150
        DGV1.Columns("itemmetric").Width = 50
        DGV1.Columns("itemqty").Width = 50
        DGV1.Columns("itemprice").Width = 70
        DGV1.Columns("itemsubtotal").Width = 70
        DGV1.Columns("ColDel").Width = 30
        DGV1.Columns("ColEdit").Width = 30

        ' Locks every column, the image columns included, before unlocking the quantity column
        ' alone; reversing these two steps would leave the quantity locked too. Tube lines are
        ' also locked row by row later, so their quantity changes only through cylinder scans or
        ' the MR total.
        For i As Integer = 0 To DGV1.Columns.Count - 1
            DGV1.Columns(i).ReadOnly = True
        Next

        DGV1.Columns("itemqty").ReadOnly = False

        DGV1.Columns("itemqty").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGV1.Columns("itemprice").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DGV1.Columns("itemsubtotal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


    End Sub

    ''' <summary>
    ''' Builds the cylinder grid. tubecatidb links each cylinder to the DGV1 line whose itemid
    ''' matches; deleting an item removes its cylinders through this link, and the tube edit dialog
    ''' collects them the same way.
    ''' </summary>
    Public Sub PreformatDGVB()

        Dim btnDelCol As New DataGridViewImageColumn
        btnDelCol.HeaderText = ""
        btnDelCol.Name = "colDelb"
        btnDelCol.Image = My.Resources.trash
        btnDelCol.ImageLayout = DataGridViewImageCellLayout.NotSet

        DGV2.Columns.Add("tubeidb", "id")
        DGV2.Columns.Add("tubecatidb", "Kategori ID")
        DGV2.Columns.Add("tubecatnameb", "Kategori")
        DGV2.Columns.Add("tubeserialb", "Serial")
        DGV2.Columns.Add("tubeownernameb", "Pemilik")

        DGV2.Columns.Add(btnDelCol)

        DGV2.Columns("tubeidb").Visible = False
        DGV2.Columns("tubecatidb").Visible = False

        DGV2.Columns("tubecatnameb").Width = 80
        DGV2.Columns("tubeserialb").Width = 80
        DGV2.Columns("colDelb").Width = 30

    End Sub

    ''' <summary>
    ''' dtPriceSave holds the active price rows. dtV is the single view over it that every insert
    ''' method filters by pricecatid and tubecatid, so its RowFilter stays set to whatever the last
    ''' lookup used.
    ''' </summary>
    Dim dtPriceSave As DataTable
    Dim dtV As DataView

    ''' <summary>
    ''' Called only from Load in this class, so prices are a snapshot taken when the form opens.
    ''' </summary>
    Sub GetAllPrice()
        dtPriceSave = New DataTable

        Dim qAllprice As String

        qAllprice = "select  tubepriceid, pricecatid, pricecatname, tubecatid, tubecatname, tubeprice from t_tubeprice where   status = ''"

        MConnJSON.JsonSpecial(qAllprice, dtPriceSave)
        dtV = New DataView(dtPriceSave)


    End Sub

    ''' <summary>
    ''' Recomputes every line subtotal first, then sums them into tbtotal. Example: subtotals of
    ''' 45000 and 10000 give 55000 before it passes through FNin.
    ''' </summary>
    Public Sub CalculatePrice()
        Dim TotalPrice As String

        CalculateRows()
        ' TotalPrice is a String, so each step converts through Val and back; starting it at 0
        ' stores "0".
        TotalPrice = 0
        For x As Integer = 0 To DGV1.Rows.Count - 1
            ' Subtotal cells hold FNin output, so they go back through FNout before Val, the same
            ' pairing CalculateRows uses.
            TotalPrice = Val(TotalPrice) + Val(MCommon.FNout(DGV1.Rows(x).Cells("itemsubtotal").Value.ToString, 0))
        Next
        tbtotal.Text = MCommon.FNin(TotalPrice, 0)
    End Sub

    ''' <summary>
    ''' Rewrites each itemsubtotal as quantity times price, so a quantity typed into the grid is
    ''' reflected. Example: quantity 3 and price 15000 give 45000. Val reads only a leading number,
    ''' so a non-numeric quantity counts as 0.
    ''' </summary>
    Public Sub CalculateRows()
        Dim RPrice As String
        Dim RQty As String
        Dim SubTotal As String

        For x As Integer = 0 To DGV1.Rows.Count - 1
            RQty = Val(DGV1.Rows(x).Cells("itemqty").Value.ToString)
            RPrice = MCommon.FNout(DGV1.Rows(x).Cells("itemprice").Value.ToString, 0)
            SubTotal = Val(RQty) * Val(RPrice)
            DGV1.Rows(x).Cells("itemsubtotal").Value = MCommon.FNin(SubTotal, 0)
        Next
    End Sub


    Public Sub InsertSerialTabung()

    End Sub

    ''' <summary>
    ''' Adds one item by category id. It refuses when no price category is set or no price exists.
    ''' Otherwise it either appends a new line or, for a non-tube item already listed, adds 1 to
    ''' that line's quantity. New non-tube lines always start at quantity 1 here; InsertItemQty is
    ''' the variant that asks for a quantity.
    ''' </summary>
    Public Sub InsertItemdel(ByVal VItemID As String)




        ' "0" is what SetDataCust stores when no category is chosen, so both "0" and an empty
        ' value mean the category is unset.
        If PriceCatData(1).ToString = "" Or PriceCatData(1).ToString = "0" Then
            MCommon.SMessage("Customer (Harga) belum dipilih")
            Exit Sub
        End If
        'cek dulu di DGV1 ada belum , klo belum lanjut
        Dim AddItem As String
        AddItem = "F"

        Dim IndexSame As Integer
        IndexSame = -1

        ' The loop does not stop at the first match, so IndexSame ends on the last row with this
        ' item id.
        For i As Integer = 0 To DGV1.Rows.Count - 1
            If DGV1.Rows(i).Cells("itemid").Value = VItemID Then
                AddItem = "T"
                IndexSame = i
            End If
        Next


        ' First price check, on the caller's id. With no match the method stops before anything is
        ' queried or added.
        dtV.RowFilter = "(pricecatid = '" + PriceCatData(1).ToString + "') and (tubecatid = '" + VItemID + "')"

        If dtV.Count = 0 Then
            MCommon.SMessage("Harga Belum Diinput")
            Exit Sub
        End If

        ''cek harga yang 
        Dim dtItem As DataTable
        dtItem = New DataTable

        ' Reads the full category row (name, metric, prefix, hastube flag), which is used to fill
        ' the new line.
        MConnJSON.JsonSpecial("select * from t_tubecategory where tubecatid = '" + SqlText(VItemID) + "' ", dtItem)

        If AddItem = "F" Then

            If dtItem.Rows.Count = 1 Then

                Dim LoopQTY As Integer
                Dim HasTube As String
                Dim dgvrFill As Integer

                ' Resets TubeArray and the counters so the loop below sees only the cylinders
                ' chosen in this dialog.
                ClearTubeData()
                LoopQTY = 1
                HasTube = "F"

                If dtItem.Rows(0).Item("hastube").ToString = "T" Then


                    ' VarSearchTube is set before the modal dialog opens, so it already holds this
                    ' form's marker while the dialog runs.
                    VarSearchTube = "TransactionPenjualan"

                    Dim formoObj As New FTransactionPenjualanTabung
                    formoObj.SetItemData(dtItem.Rows(0).Item("tubecatid"), dtItem.Rows(0).Item("tubecatname"), dtItem.Rows(0).Item("tubecatprefix"))
                    formoObj.ShowDialog()

                    ' TubeArray has columns 0 to 5, so Length / 6 is its row count. Two chosen
                    ' cylinders give Length 12, so rows 0 and 1 are read. After ClearTubeData the
                    ' array is 1 by 1: 1/6 - 1 rounds to -1 and nothing is added.
                    For i As Integer = 0 To (TubeArray.Length / 6) - 1

                        DGV2.Rows.Add()

                        DGV2.Rows(DGV2.Rows.Count - 1).Cells("tubeidb").Value = TubeArray(i, 1)
                        DGV2.Rows(DGV2.Rows.Count - 1).Cells("tubeserialb").Value = TubeArray(i, 2)
                        DGV2.Rows(DGV2.Rows.Count - 1).Cells("tubeownernameb").Value = TubeArray(i, 3)
                        DGV2.Rows(DGV2.Rows.Count - 1).Cells("tubecatidb").Value = TubeArray(i, 4)
                        DGV2.Rows(DGV2.Rows.Count - 1).Cells("tubecatnameb").Value = TubeArray(i, 5)

                    Next


                    ' TubeCount is a string and is converted here. If it is still "0", LoopQTY is
                    ' 0 and no item line is added.
                    LoopQTY = TubeCount
                    HasTube = "T"

                End If

                If LoopQTY > 0 Then

                    DGV1.Rows.Add()
                    dgvrFill = DGV1.Rows.Count - 1

                    ' Tube lines are locked because their quantity has to equal the number of
                    ' their cylinders in DGV2.
                    If HasTube = "T" Then
                        DGV1.Rows(dgvrFill).ReadOnly = True
                    End If

                    DGV1.Rows(dgvrFill).Cells("itemid").Value = dtItem.Rows(0).Item("tubecatid")
                    DGV1.Rows(dgvrFill).Cells("itemname").Value = dtItem.Rows(0).Item("tubecatname")
                    DGV1.Rows(dgvrFill).Cells("itemmetric").Value = dtItem.Rows(0).Item("tubecatmetric")
                    DGV1.Rows(dgvrFill).Cells("itemqty").Value = LoopQTY
                    DGV1.Rows(dgvrFill).Cells("itemqtyremarks").Value = ""
                    DGV1.Rows(dgvrFill).Cells("hasformula").Value = "F"
                    DGV1.Rows(dgvrFill).Cells("hastube").Value = HasTube

                    ' Looks up the price again, this time with the id read from the database.
                    ' Exactly one match is required; more than one is treated like none, and the
                    ' row just added is removed.
                    dtV.RowFilter = "(pricecatid = '" + PriceCatData(1).ToString + "') and (tubecatid = '" + dtItem.Rows(0).Item("tubecatid").ToString + "')"

                    If dtV.Count = 1 Then
                        DGV1.Rows(dgvrFill).Cells("itemprice").Value = MCommon.FNin(dtV(0)("tubeprice"), 0)
                        DGV1.Rows(dgvrFill).Cells("itemsubtotal").Value = MCommon.FNin(dtV(0)("tubeprice") * DGV1.Rows(dgvrFill).Cells("itemqty").Value, 0)
                    Else
                        MCommon.SMessage("Harga " & dtItem.Rows(0).Item("tubecatname") & vbCrLf & "Kategori" & PriceCatData(2).ToString & "Belum Diinput")
                        DGV1.Rows.RemoveAt(dgvrFill)
                        Exit Sub
                    End If

                End If

            End If
        Else
            ' A tube item that is already listed is left unchanged; its quantity grows only by
            ' scanning more cylinders.
            If dtItem.Rows(0).Item("hastube").ToString = "F" Then

                DGV1.Rows(IndexSame).Cells("itemqty").Value = Val(DGV1.Rows(IndexSame).Cells("itemqty").Value) + 1
                ' The subtotal is recomputed from the stored price; CalculatePrice at the end
                ' recomputes every subtotal again.
                DGV1.Rows(IndexSame).Cells("itemsubtotal").Value = MCommon.FNin(MCommon.FNout(DGV1.Rows(IndexSame).Cells("itemprice").Value, 0) * DGV1.Rows(IndexSame).Cells("itemqty").Value, 0)

            End If

        End If

        CalculatePrice()

    End Sub

    ''' <summary>
    ''' Holds the quantity stored through GetQty. It starts at 1 and keeps the last value stored;
    ''' InsertItemQty and the edit handler read it after their quantity dialogs close.
    ''' </summary>
    Dim GetQty_Val As Double = 1
    Public Sub GetQty(ByVal VQty As Double)
        GetQty_Val = VQty
    End Sub

    ''' <summary>
    ''' Same flow as InsertItemdel, except that a new non-tube item asks for its quantity in
    ''' FTransactionPenjualanInsertQty, and the tube totals are recomputed at the end.
    ''' </summary>
    Public Sub InsertItemQty(ByVal VItemID As String)




        If PriceCatData(1).ToString = "" Or PriceCatData(1).ToString = "0" Then
            MCommon.SMessage("Customer (Harga) belum dipilih")
            Exit Sub
        End If
        'cek dulu di DGV1 ada belum , klo belum lanjut
        Dim AddItem As String
        AddItem = "F"

        Dim IndexSame As Integer
        IndexSame = -1

        For i As Integer = 0 To DGV1.Rows.Count - 1
            If DGV1.Rows(i).Cells("itemid").Value = VItemID Then
                AddItem = "T"
                IndexSame = i
            End If
        Next


        dtV.RowFilter = "(pricecatid = '" + PriceCatData(1).ToString + "') and (tubecatid = '" + VItemID + "')"

        If dtV.Count = 0 Then
            MCommon.SMessage("Harga Belum Diinput")
            Exit Sub
        End If

        ''cek harga yang 
        Dim dtItem As DataTable
        dtItem = New DataTable

        MConnJSON.JsonSpecial("select * from t_tubecategory where tubecatid = '" + SqlText(VItemID) + "' ", dtItem)

        If AddItem = "F" Then

            If dtItem.Rows.Count = 1 Then

                ' A Double here, so a fractional quantity from GetQty_Val is kept; InsertItemdel
                ' uses an Integer.
                Dim LoopQTY As Double
                Dim HasTube As String
                Dim dgvrFill As Integer

                ClearTubeData()
                LoopQTY = 1
                HasTube = "F"

                If dtItem.Rows(0).Item("hastube").ToString = "T" Then


                    VarSearchTube = "TransactionPenjualan"

                    Dim formoObj As New FTransactionPenjualanTabung
                    formoObj.SetItemData(dtItem.Rows(0).Item("tubecatid"), dtItem.Rows(0).Item("tubecatname"), dtItem.Rows(0).Item("tubecatprefix"))
                    formoObj.ShowDialog()

                    For i As Integer = 0 To (TubeArray.Length / 6) - 1

                        DGV2.Rows.Add()

                        DGV2.Rows(DGV2.Rows.Count - 1).Cells("tubeidb").Value = TubeArray(i, 1)
                        DGV2.Rows(DGV2.Rows.Count - 1).Cells("tubeserialb").Value = TubeArray(i, 2)
                        DGV2.Rows(DGV2.Rows.Count - 1).Cells("tubeownernameb").Value = TubeArray(i, 3)
                        DGV2.Rows(DGV2.Rows.Count - 1).Cells("tubecatidb").Value = TubeArray(i, 4)
                        DGV2.Rows(DGV2.Rows.Count - 1).Cells("tubecatnameb").Value = TubeArray(i, 5)

                    Next


                    LoopQTY = TubeCount
                    HasTube = "T"

                Else
                    Dim formoObj As New FTransactionPenjualanInsertQty
                    formoObj.GetItemLabel(dtItem.Rows(0).Item("tubecatname"))
                    formoObj.ShowDialog()
                    ' Read right after ShowDialog returns. A stored 0 or a negative value fails
                    ' the LoopQTY > 0 test, and no line is added.
                    LoopQTY = GetQty_Val
                End If


                If LoopQTY > 0 Then

                    DGV1.Rows.Add()
                    dgvrFill = DGV1.Rows.Count - 1

                    If HasTube = "T" Then
                        DGV1.Rows(dgvrFill).ReadOnly = True
                    End If

                    DGV1.Rows(dgvrFill).Cells("itemid").Value = dtItem.Rows(0).Item("tubecatid")
                    DGV1.Rows(dgvrFill).Cells("itemname").Value = dtItem.Rows(0).Item("tubecatname")
                    DGV1.Rows(dgvrFill).Cells("itemmetric").Value = dtItem.Rows(0).Item("tubecatmetric")
                    DGV1.Rows(dgvrFill).Cells("itemqty").Value = LoopQTY
                    DGV1.Rows(dgvrFill).Cells("itemqtyremarks").Value = ""
                    DGV1.Rows(dgvrFill).Cells("hasformula").Value = "F"
                    DGV1.Rows(dgvrFill).Cells("hastube").Value = HasTube

                    dtV.RowFilter = "(pricecatid = '" + PriceCatData(1).ToString + "') and (tubecatid = '" + dtItem.Rows(0).Item("tubecatid").ToString + "')"

                    If dtV.Count = 1 Then
                        DGV1.Rows(dgvrFill).Cells("itemprice").Value = MCommon.FNin(dtV(0)("tubeprice"), 0)
                        DGV1.Rows(dgvrFill).Cells("itemsubtotal").Value = MCommon.FNin(dtV(0)("tubeprice") * DGV1.Rows(dgvrFill).Cells("itemqty").Value, 0)
                    Else
                        MCommon.SMessage("Harga " & dtItem.Rows(0).Item("tubecatname") & vbCrLf & "Kategori" & PriceCatData(2).ToString & "Belum Diinput")
                        DGV1.Rows.RemoveAt(dgvrFill)
                        Exit Sub
                    End If

                End If

            End If
        Else
            If dtItem.Rows(0).Item("hastube").ToString = "F" Then

                DGV1.Rows(IndexSame).Cells("itemqty").Value = Val(DGV1.Rows(IndexSame).Cells("itemqty").Value) + 1
                DGV1.Rows(IndexSame).Cells("itemsubtotal").Value = MCommon.FNin(MCommon.FNout(DGV1.Rows(IndexSame).Cells("itemprice").Value, 0) * DGV1.Rows(IndexSame).Cells("itemqty").Value, 0)

            End If

        End If

        ' Runs before CalculatePrice so the FENSAREX and MR totals reflect the cylinders just
        ' added.
        CalculateTubeData()
        CalculatePrice()


    End Sub

    ''' <summary>
    ''' Adds or edits an item whose quantity and remarks come from the formula dialog through
    ''' FormulaData(1) and FormulaData(2). Such lines are marked hasformula = T, which later routes
    ''' their edit button back to the same dialog.
    ''' </summary>
    Public Sub InsertItemWithFormula(ByVal VItemID As String)

        If PriceCatData(1).ToString = "" Or PriceCatData(1).ToString = "0" Then
            MCommon.SMessage("Customer (Harga) belum dipilih")
            Exit Sub
        End If
        'cek dulu di DGV1 ada belum , klo belum lanjut
        Dim AddItem As String
        AddItem = "F"

        Dim IndexSame As Integer
        IndexSame = -1

        For i As Integer = 0 To DGV1.Rows.Count - 1
            If DGV1.Rows(i).Cells("itemid").Value = VItemID Then
                AddItem = "T"
                IndexSame = i
            End If
        Next

        ' Unlike the other insert methods, the price check here runs only for new items; an
        ' existing line keeps its stored price.
        If AddItem = "F" Then

            'cek selling price
            dtV.RowFilter = "(pricecatid = '" + PriceCatData(1).ToString + "') and (tubecatid = '" + VItemID + "')"

            If dtV.Count = 0 Then
                MCommon.SMessage("Harga Belum Diinput")
                Exit Sub
            End If

            'cek harga yang 
            Dim dtItem As DataTable
            dtItem = New DataTable

            MConnJSON.JsonSpecial("select * from t_tubecategory where tubecatid = '" + SqlText(VItemID) + "' ", dtItem)
            ' The row is added before the formula dialog opens, and dgvrFill picks it up
            ' afterwards as the last row.
            DGV1.Rows.Add()

            If dtItem.Rows.Count = 1 Then

                VarSearchFormula = "TransactionPenjualan"
                ' Uses the form's default instance, so the same form object is shown on every
                ' call.
                FTransactionPenjualanFormula.ShowDialog()

                Dim dgvrFill As Integer = DGV1.Rows.Count - 1

                DGV1.Rows(dgvrFill).Cells("itemid").Value = dtItem.Rows(0).Item("tubecatid")
                DGV1.Rows(dgvrFill).Cells("itemname").Value = dtItem.Rows(0).Item("tubecatname")
                DGV1.Rows(dgvrFill).Cells("itemmetric").Value = dtItem.Rows(0).Item("tubecatmetric")
                ' FormulaData(1) becomes the quantity as a string, and the subtotal multiplies it
                ' by the price.
                DGV1.Rows(dgvrFill).Cells("itemqty").Value = FormulaData(1)
                DGV1.Rows(dgvrFill).Cells("itemqtyremarks").Value = FormulaData(2)
                DGV1.Rows(dgvrFill).Cells("hastube").Value = "F"
                DGV1.Rows(dgvrFill).Cells("hasformula").Value = "T"

                dtV.RowFilter = "(pricecatid = '" + PriceCatData(1).ToString + "') and (tubecatid = '" + dtItem.Rows(0).Item("tubecatid").ToString + "')"

                If dtV.Count = 1 Then
                    DGV1.Rows(dgvrFill).Cells("itemprice").Value = MCommon.FNin(dtV(0)("tubeprice"), 0)
                    DGV1.Rows(dgvrFill).Cells("itemsubtotal").Value = MCommon.FNin(dtV(0)("tubeprice") * DGV1.Rows(dgvrFill).Cells("itemqty").Value, 0)
                Else
                    MCommon.SMessage("Harga " & dtItem.Rows(0).Item("tubecatname") & vbCrLf & "Kategori" & PriceCatData(2).ToString & "Belum Diinput")
                    DGV1.Rows.RemoveAt(dgvrFill)
                    Exit Sub
                End If

            End If
        Else

            ' FormulaData is reset first, so a dialog that stores nothing leaves quantity "0" and
            ' empty remarks rather than the values of an earlier item.
            SetFormulaData("0", "")

            VarSearchFormula = "TransactionPenjualan"
            FTransactionPenjualanFormula.ShowDialog()

            DGV1.Rows(IndexSame).Cells("itemqty").Value = FormulaData(1)
            DGV1.Rows(IndexSame).Cells("itemqtyremarks").Value = FormulaData(2)
            DGV1.Rows(IndexSame).Cells("itemsubtotal").Value = MCommon.FNin(MCommon.FNout(DGV1.Rows(IndexSame).Cells("itemprice").Value, 0) * DGV1.Rows(IndexSame).Cells("itemqty").Value, 0)

        End If

        CalculatePrice()
    End Sub

    ''' <summary>
    ''' Adds a new tube line from a scanned cylinder: the line gets quantity 1, is locked and is
    ''' flagged hastube = T. When the category has hastube = T, the cylinder in dtView(0) is also
    ''' appended to DGV2. InsertTube calls this only when the item is not yet in DGV1.
    ''' </summary>
    Public Sub InsertItemFromTube(ByVal VItemID As String, ByVal dtView As DataView)

        If PriceCatData(1).ToString = "" Or PriceCatData(1).ToString = "0" Then
            MCommon.SMessage("Customer (Harga) belum dipilih")
            ' Also opens the customer search, so a category can be picked straight away.
            ShowSearchCustomer("")
            Exit Sub
        End If
        'cek dulu di DGV1 ada belum , klo belum lanjut
        Dim AddItem As String
        AddItem = "F"

        Dim IndexSame As Integer
        IndexSame = -1

        For i As Integer = 0 To DGV1.Rows.Count - 1
            If DGV1.Rows(i).Cells("itemid").Value = VItemID Then
                AddItem = "T"
                IndexSame = i
            End If
        Next


        dtV.RowFilter = "(pricecatid = '" + PriceCatData(1).ToString + "') and (tubecatid = '" + VItemID + "')"

        If dtV.Count = 0 Then
            MCommon.SMessage("Harga Belum Diinput")
            Exit Sub
        End If

        ''cek harga yang 
        Dim dtItem As DataTable
        dtItem = New DataTable

        MConnJSON.JsonSpecial("select * from t_tubecategory where tubecatid = '" + SqlText(VItemID) + "' ", dtItem)

        If dtItem.Rows.Count = 1 Then

            Dim LoopQTY As Integer
            Dim HasTube As String
            Dim dgvrFill As Integer

            ' The tube counters are reset only when DGV2 is empty, so cylinders already listed for
            ' other items keep the totals they set.
            If DGV2.Rows.Count = 0 Then ClearTubeData()
            LoopQTY = 1
            ' HasTube is fixed to T whatever the category flag says, so the line is always locked.
            HasTube = "T"


            If dtItem.Rows(0).Item("hastube").ToString = "T" Then



                DGV2.Rows.Add()

                DGV2.Rows(DGV2.Rows.Count - 1).Cells("tubeidb").Value = dtView(0).Item("tubeid")
                DGV2.Rows(DGV2.Rows.Count - 1).Cells("tubeserialb").Value = dtView(0).Item("tubeserial")
                DGV2.Rows(DGV2.Rows.Count - 1).Cells("tubeownernameb").Value = dtView(0).Item("tubeownername")
                DGV2.Rows(DGV2.Rows.Count - 1).Cells("tubecatidb").Value = dtView(0).Item("tubecatid")
                DGV2.Rows(DGV2.Rows.Count - 1).Cells("tubecatnameb").Value = dtView(0).Item("tubecatname")

            End If

            If LoopQTY > 0 Then

                DGV1.Rows.Add()
                dgvrFill = DGV1.Rows.Count - 1
                DGV1.Rows(dgvrFill).ReadOnly = True
                DGV1.Rows(dgvrFill).Cells("itemid").Value = dtItem.Rows(0).Item("tubecatid")
                DGV1.Rows(dgvrFill).Cells("itemname").Value = dtItem.Rows(0).Item("tubecatname")
                DGV1.Rows(dgvrFill).Cells("itemmetric").Value = dtItem.Rows(0).Item("tubecatmetric")
                DGV1.Rows(dgvrFill).Cells("itemqty").Value = LoopQTY
                DGV1.Rows(dgvrFill).Cells("itemqtyremarks").Value = ""
                DGV1.Rows(dgvrFill).Cells("hasformula").Value = "F"
                DGV1.Rows(dgvrFill).Cells("hastube").Value = HasTube

                dtV.RowFilter = "(pricecatid = '" + PriceCatData(1).ToString + "') and (tubecatid = '" + dtItem.Rows(0).Item("tubecatid").ToString + "')"

                If dtV.Count = 1 Then
                    DGV1.Rows(dgvrFill).Cells("itemprice").Value = MCommon.FNin(dtV(0)("tubeprice"), 0)
                    DGV1.Rows(dgvrFill).Cells("itemsubtotal").Value = MCommon.FNin(dtV(0)("tubeprice") * DGV1.Rows(dgvrFill).Cells("itemqty").Value, 0)
                Else
                    MCommon.SMessage("Harga " & dtItem.Rows(0).Item("tubecatname") & vbCrLf & "Kategori" & PriceCatData(2).ToString & "Belum Diinput")
                    DGV1.Rows.RemoveAt(dgvrFill)
                    Exit Sub
                End If

            End If
        End If
        ' Price first, then tube totals, the reverse of InsertItemQty. Each reads only grid
        ' contents, so either order gives the same totals.
        CalculatePrice()
        CalculateTubeData()
    End Sub

    ''' <summary>
    ''' Opens the item search with the typed keyword. VarSearchItem is set first, so it already
    ''' holds this form's marker while the modal dialog runs.
    ''' </summary>
    Public Sub ShowSearchItem(ByVal VKeyword As String)

        Dim FSI As FSearchItem
        FSI = New FSearchItem
        VarSearchItem = "TransactionPenjualan"
        FSI.tbsearch.Text = VKeyword
        FSI.ShowDialog()

    End Sub

    ''' <summary>
    ''' Overwrites quantity and remarks on the last row whose itemid matches, then recalculates.
    ''' </summary>
    Public Sub EditItemWithFormula(ByVal VItemID As String, ByVal VNewQty As String, ByVal VNewQtyRemarks As String)


        Dim IndexSame As Integer
        For i As Integer = 0 To DGV1.Rows.Count - 1
            If DGV1.Rows(i).Cells("itemid").Value = VItemID Then
                IndexSame = i
            End If
        Next

        DGV1.Rows(IndexSame).Cells("itemqty").Value = VNewQty
        DGV1.Rows(IndexSame).Cells("itemqtyremarks").Value = VNewQtyRemarks
        CalculatePrice()

    End Sub

    ''' <summary>
    ''' VNewQty is either a command or a value. "+1" adds one; "-1" subtracts one, or removes the
    ''' row when its quantity is exactly 1; anything else is written as it is. Example: quantity 2
    ''' with "-1" gives 1, and quantity 1 with "-1" deletes the line.
    ''' </summary>
    Public Sub EditItemOnlyQty(ByVal VItemID As String, ByVal VNewQty As String)

        Dim IndexSame As Integer
        For i As Integer = 0 To DGV1.Rows.Count - 1
            If DGV1.Rows(i).Cells("itemid").Value = VItemID Then
                IndexSame = i
            End If
        Next

        If VNewQty = "+1" Then

            DGV1.Rows(IndexSame).Cells("itemqty").Value = Val(DGV1.Rows(IndexSame).Cells("itemqty").Value) + 1

        ElseIf VNewQty = "-1" Then
            If DGV1.Rows(IndexSame).Cells("itemqty").Value = 1 Then
                DGV1.Rows.RemoveAt(IndexSame)
            Else
                DGV1.Rows(IndexSame).Cells("itemqty").Value = Val(DGV1.Rows(IndexSame).Cells("itemqty").Value) - 1
            End If
        Else
            DGV1.Rows(IndexSame).Cells("itemqty").Value = VNewQty
        End If

        CalculatePrice()

    End Sub

    ''' <summary>
    ''' Searching is refused until a price category is set, because every insert path needs it to
    ''' look up prices.
    ''' </summary>
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click

        If PriceCatData(1) = "" Or PriceCatData(1) = "0" Then
            MCommon.SMessage("Customer (Harga) Belum di Set")
            ShowSearchCustomer("")
            Exit Sub
        End If

        ShowSearchItem(tbsearch.Text)
    End Sub

    ''' <summary>
    ''' Enter first tries an exact category name, with all spaces removed, among active categories.
    ''' Exactly one hit is added through InsertItemQty; otherwise the search dialog opens with the
    ''' raw text. Example: "AB 12" is looked up as "AB12".
    ''' </summary>
    Private Sub tbsearch_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbsearch.KeyPress

        If e.KeyChar = ChrW(Keys.Enter) Then

            If PriceCatData(1) = "" Or PriceCatData(1) = "0" Then
                MCommon.SMessage("Customer (Harga) Belum di Set")
                ShowSearchCustomer("")
            Else

                Dim dtChecker As DataTable
                dtChecker = New DataTable
                MConnJSON.JsonSpecial("select * from t_tubecategory where (tubecatname = '" + SqlText(tbsearch.Text.Replace(" ", "")) + "') and tubecatstatus = '' and status = ''", dtChecker)
                If dtChecker.Rows.Count = 1 Then
                    InsertItemQty(dtChecker.Rows(0).Item("tubecatid"))
                Else
                    ShowSearchItem(tbsearch.Text)
                End If

            End If
            ' Handled is set for Enter on both branches, so the key gets no default handling.
            e.Handled = True


        End If

    End Sub

    ''' <summary>
    ''' A 1-based pair: index 1 is the payment id and index 2 its name.
    ''' cbpayment_SelectedIndexChanged fills it, and SaveInvoice sends it.
    ''' </summary>
    Dim PaymentData(2) As String
    Public Sub SetPaymentData(ByVal VPaymentID As String, ByVal VPaymentName As String)
        PaymentData(1) = VPaymentID
        PaymentData(2) = VPaymentName
    End Sub

    ''' <summary>
    ''' Binds the active payment methods; the combo's selection handler copies plid and plname into
    ''' PaymentData.
    ''' </summary>
    Public Sub GetPayment()

        Dim dtPayment As DataTable
        dtPayment = New DataTable

        MConnJSON.JsonSpecial("select * from a_paymentlist where status = ''", dtPayment)
        cbpayment.DataSource = dtPayment
        cbpayment.DisplayMember = "plname"

    End Sub

    ''' <summary>
    ''' Order matters here. The grids get their columns before MView.DGVView and before any row is
    ''' added, and prices and tubes are loaded before any insert or scan can run. SetDataCust with
    ''' empty values starts the form with price category "0", which blocks adding items until a
    ''' customer is picked.
    ''' </summary>
    Private Sub FTransactionPenjualan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MView.FormView(Me)
        PreformatDGVA()
        PreformatDGVB()
        MView.DGVView(DGV1, DGV2, DGV1, DGV1)
        GetAllPrice()
        GetPayment()
        SetDataCust("", "", "")
        GetPrefix()
        GetAllTube()
    End Sub

    ''' <summary>
    ''' Only categories with a prefix are offered. The chosen prefix is joined with the padded
    ''' serial in tbtubeserial_KeyPress1.
    ''' </summary>
    Public Sub GetPrefix()

        Dim dtPrefix As DataTable
        dtPrefix = New DataTable
        MConnJSON.JsonSpecial("select tubecatid, tubecatname, tubecatprefix from t_tubecategory where tubecatprefix <> '' and status = '';", dtPrefix)
        cbtubeprefix.DataSource = dtPrefix
        cbtubeprefix.DisplayMember = "tubecatprefix"

    End Sub

    ''' <summary>
    ''' Holds the active tubes whose position row has lastposition_id '0'. dtVTube is the view that
    ''' scans filter by serial. Like the prices, it is loaded only at Load, so duplicates are
    ''' checked against DGV2 instead.
    ''' </summary>
    Dim dtTubeAll As New DataTable
    Dim dtVTube As DataView
    Public Sub GetAllTube()

        dtTubeAll = New DataTable
        MConnJSON.JsonSpecial("select a.* , b.lastposition_id, b.lastposition_name from t_tubelist a, t_tubeposition b where (a.tubeid = b.tubeid)  and (a.status = '') and ( b.lastposition_id = '0'); ", dtTubeAll)
        dtVTube = New DataView(dtTubeAll)

    End Sub

    ''' <summary>
    ''' Quantity (index 1) and remarks (index 2), stored through SetFormulaData and read after the
    ''' formula dialog closes.
    ''' </summary>
    Dim FormulaData(2) As String
    Public Sub SetFormulaData(ByVal VQtySell As String, ByVal VQtyRemarks As String)
        FormulaData(1) = VQtySell
        FormulaData(2) = VQtyRemarks
    End Sub

    ''' <summary>
    ''' TubeArray rows use columns 1 to 5 (id, serial, owner, category id, category name), as the
    ''' DGV2 fill loops read them; column 0 is never read here. TubeCount, TubeMR and TubeFENSAREX
    ''' are kept as strings, as SetTubeData receives them.
    ''' </summary>
    Dim TubeArray(,) As String
    Dim TubeCount As String = "0"
    Dim TubeMR As String = "0"
    Dim TubeFENSAREX As String = "0"

    ''' <summary>
    ''' New String(0, 0) is a 1 by 1 array, so the Length / 6 loops skip it.
    ''' </summary>
    Public Sub ClearTubeData()

        TubeArray = New String(0, 0) {}
        TubeCount = "0"
        TubeFENSAREX = "0"
        TubeMR = "0"
        tbtotaltubebbs.Text = TubeFENSAREX
        tbtotaltubemr.Text = TubeMR


    End Sub

    ''' <summary>
    ''' Stores the cylinder dialog's result: the chosen rows, the total quantity, and the split
    ''' between FENSAREX and MR. The split is shown in the two boxes at once.
    ''' </summary>
    Public Sub SetTubeData(ByVal VQtySell As String, ByVal VTubeArray(,) As String, ByVal VQtyTubeFENSAREX As String, ByVal VQtyTubeMR As String)
        TubeArray = VTubeArray
        TubeCount = VQtySell
        TubeMR = VQtyTubeMR
        TubeFENSAREX = VQtyTubeFENSAREX
        tbtotaltubebbs.Text = TubeFENSAREX
        tbtotaltubemr.Text = TubeMR

    End Sub

    ''' <summary>
    ''' Reconciles the tube boxes with the grids. Cylinders in DGV2 are counted by owner: FENSAREX
    ''' rows set tbtotaltubebbs, and the others may not exceed the typed MR total. If the summed
    ''' quantity of hastube lines then differs from the two boxes, MR absorbs the difference.
    ''' Example: 2 FENSAREX cylinders, MR box 0 and a tube line of quantity 5 give bbs 2 and MR 3.
    ''' </summary>
    Public Sub CalculateTubeData()

        Dim qty_fensarex As Integer = 0
        Dim qty_mr As Integer = 0

        For i As Integer = 0 To DGV2.Rows.Count - 1
            If DGV2.Rows(i).Cells("tubeownernameb").Value = "FENSAREX" Then
                qty_fensarex += 1
            Else
                qty_mr += 1
            End If
        Next

        ' When more non-FENSAREX cylinders are listed than the MR box allows, only the message is
        ' shown and both boxes stay unchanged.
        If Val(qty_mr) > Val(tbtotaltubemr.Text) Then
            MCommon.SMessage("Tabung MR Salah QTY***")
            Exit Sub
        Else
            ' MR keeps the typed value, passed through Val; only the FENSAREX count comes from the
            ' grid.
            qty_mr = Val(tbtotaltubemr.Text)
            tbtotaltubemr.Text = qty_mr
            tbtotaltubebbs.Text = qty_fensarex
        End If

        Dim Qtysell As Integer

        ' Qtysell starts at the Integer default of 0, and each hastube line's quantity is added to
        ' it.
        For i As Integer = 0 To DGV1.Rows.Count - 1
            If DGV1.Rows(i).Cells("hastube").Value = "T" Then
                Qtysell += DGV1.Rows(i).Cells("itemqty").Value
            End If
        Next

        ' Example: tube lines totalling 4 with bbs 1 and MR 0 set MR to 3.
        If Qtysell <> Val(tbtotaltubebbs.Text) + Val(tbtotaltubemr.Text) Then
            tbtotaltubemr.Text = Qtysell - Val(tbtotaltubebbs.Text)
        End If

    End Sub

    ''' <summary>
    ''' Builds one JSON batch. queryinv(1) is the invoice header, followed by one entry per DGV1
    ''' line and one per DGV2 cylinder, or a single placeholder cylinder when DGV2 is empty. The
    ''' entries are joined with commas inside [{ }] and posted to cy_transinvoice. DValid records
    ''' the outcome: "" on status "1", and "Error" otherwise or on any exception while reading the
    ''' response.
    ''' </summary>
    Public Sub SaveInvoice()


        Dim l_queryinv As Integer = 1
        ' queryinv is used 1-based: index 0 stays unused, and the join loop starts at 1.
        Dim queryinv(l_queryinv) As String

        Dim ValRemarks As String = ""

        Dim TransType, TransTotal, TransDate, TransTube, TransTubeMR, SjCode As String

        ValRemarks = tbremarks.Text

        ' transdate and expdate both receive this same date.
        TransDate = Format(DTP1.Value, "yyyy-MM-dd")
        TransType = ""
        ' TransType stays empty when neither radio button is checked.
        If rbbayarcash.Checked = True Then
            TransType = "CASH"
        ElseIf rbbayarhutang.Checked = True Then
            TransType = "HUTANG"
        End If

        Dim VPaymentName As String
        VPaymentName = cbpayment.Text
        TransTotal = MCommon.FNout(tbtotal.Text, 0)
        TransTube = tbtotaltubebbs.Text
        TransTubeMR = tbtotaltubemr.Text
        SjCode = tbremarks.Text

        ' TempCol and TempVal are used 1-based, indexes 1 to 19, and are paired by position:
        ' TempCol(n) names the field for TempVal(n).
        TempCol = New String(19) {}
        TempVal = New String(19) {}

        TempCol(1) = "transcode"
        TempCol(2) = "transppn"
        TempCol(3) = "transdate"
        TempCol(4) = "sjcode"
        TempCol(5) = "expdate"
        TempCol(6) = "transtype"
        TempCol(7) = "custid"
        TempCol(8) = "custname"
        TempCol(9) = "pcname"
        TempCol(10) = "transnoref"
        TempCol(11) = "transtotal"
        TempCol(12) = "tppn"
        TempCol(13) = "transgtotal"
        TempCol(14) = "ttube"
        TempCol(15) = "ttubemr"
        TempCol(16) = "remarks"
        TempCol(17) = "createdname"
        TempCol(18) = "paymentbyid"
        TempCol(19) = "paymentbyname"


        ' transcode and sjcode are sent as their own literal names. transppn takes the customer's
        ' third value from SetDataCust, and pcname the selected price category name. transtotal
        ' and transgtotal both get the same total, with tppn fixed at "0".
        TempVal(1) = "transcode"
        TempVal(2) = CustData(3)
        TempVal(3) = TransDate
        TempVal(4) = "sjcode"
        TempVal(5) = TransDate
        TempVal(6) = TransType
        TempVal(7) = CustData(1)
        TempVal(8) = CustData(2)
        TempVal(9) = PriceCatData(2)
        TempVal(10) = ""
        TempVal(11) = TransTotal
        TempVal(12) = "0"
        TempVal(13) = TransTotal
        TempVal(14) = TransTube
        TempVal(15) = TransTubeMR
        TempVal(16) = ValRemarks
        TempVal(17) = MVariable.VUserName
        TempVal(18) = PaymentData(1)
        TempVal(19) = PaymentData(2)

        ' The header passes empty strings for the two wrap arguments that the detail entries use
        ' for "[" and "]".
        queryinv(l_queryinv) = MConnJSON.QInstJSON("cy_addinvoice", TempCol, TempVal, "", "")

        Dim detailid As String
        Dim detailname As String
        Dim detailhasformula As String
        Dim detailmetric As String
        Dim detailqty As String
        Dim detailqtyremarks As String
        Dim detailprice As String
        Dim detailsubtotal As String

        ' Each grid line gets its own queryinv slot, grown with ReDim Preserve so earlier entries
        ' are kept.
        For i As Integer = 0 To DGV1.Rows.Count - 1

            l_queryinv += 1
            ReDim Preserve queryinv(l_queryinv)

            detailid = DGV1.Rows(i).Cells("itemid").Value.ToString
            detailname = DGV1.Rows(i).Cells("itemname").Value.ToString
            detailmetric = DGV1.Rows(i).Cells("itemmetric").Value.ToString
            detailqty = DGV1.Rows(i).Cells("itemqty").Value.ToString
            detailqtyremarks = DGV1.Rows(i).Cells("itemqtyremarks").Value.ToString
            detailhasformula = DGV1.Rows(i).Cells("hasformula").Value.ToString
            detailprice = MCommon.FNout(DGV1.Rows(i).Cells("itemprice").Value.ToString, 0)
            detailsubtotal = MCommon.FNout(DGV1.Rows(i).Cells("itemsubtotal").Value.ToString, 0)

            TempCol2 = New String(12) {}
            TempVal2 = New String(12) {}


            TempCol2(1) = "catid"
            TempCol2(2) = "catname"
            TempCol2(3) = "hasformula"
            TempCol2(4) = "qty"
            TempCol2(5) = "metric"
            TempCol2(6) = "qtyremarks"
            TempCol2(7) = "sellprice"
            TempCol2(8) = "buyprice"
            TempCol2(9) = "discp"
            TempCol2(10) = "discn"
            TempCol2(11) = "subtotal"
            TempCol2(12) = "total"


            ' subtotal receives the unit price and total receives the line subtotal; buyprice and
            ' both discounts are "0".
            TempVal2(1) = detailid
            TempVal2(2) = detailname
            TempVal2(3) = detailhasformula
            TempVal2(4) = detailqty
            TempVal2(5) = detailmetric
            TempVal2(6) = detailqtyremarks
            TempVal2(7) = detailprice
            TempVal2(8) = "0"
            TempVal2(9) = "0"
            TempVal2(10) = "0"
            TempVal2(11) = detailprice
            TempVal2(12) = detailsubtotal


            ' Only the first entry carries the array name. The first entry opens "[" and the last
            ' closes "]", so the lines form one named array, and a single line gets both brackets.
            ' Example with three lines: "[" on entry 0, nothing on 1, "]" on 2.
            If DGV1.Rows.Count = 1 Then
                queryinv(l_queryinv) = MConnJSON.QInstJSON("cy_addinvoicedetail", TempCol2, TempVal2, "[", "]")
            ElseIf i = 0 Then
                queryinv(l_queryinv) = MConnJSON.QInstJSON("cy_addinvoicedetail", TempCol2, TempVal2, "[", "")
            ElseIf i = DGV1.Rows.Count - 1 Then
                queryinv(l_queryinv) = MConnJSON.QInstJSON("", TempCol2, TempVal2, "", "]")
            Else
                queryinv(l_queryinv) = MConnJSON.QInstJSON("", TempCol2, TempVal2, "", "")
            End If

        Next

        Dim tubeid As String
        Dim tubeserial As String
        Dim tubeowner As String
        For i As Integer = 0 To DGV2.Rows.Count - 1

            l_queryinv += 1
            ReDim Preserve queryinv(l_queryinv)

            tubeid = DGV2.Rows(i).Cells("tubeidb").Value
            tubeserial = DGV2.Rows(i).Cells("tubeserialb").Value
            tubeowner = DGV2.Rows(i).Cells("tubeownernameb").Value


            TempCol3 = New String(3) {}
            TempVal3 = New String(3) {}

            TempCol3(1) = "tubeid"
            TempCol3(2) = "tubeserial"
            TempCol3(3) = "tubeowner"


            TempVal3(1) = tubeid
            TempVal3(2) = tubeserial
            TempVal3(3) = tubeowner


            If DGV2.Rows.Count = 1 Then
                queryinv(l_queryinv) = MConnJSON.QInstJSON("cy_tubedetail", TempCol3, TempVal3, "[", "]")
            ElseIf i = 0 Then
                queryinv(l_queryinv) = MConnJSON.QInstJSON("cy_tubedetail", TempCol3, TempVal3, "[", "")
            ElseIf i = DGV2.Rows.Count - 1 Then
                queryinv(l_queryinv) = MConnJSON.QInstJSON("", TempCol3, TempVal3, "", "]")
            Else
                queryinv(l_queryinv) = MConnJSON.QInstJSON("", TempCol3, TempVal3, "", "")
            End If
        Next

        ' With no cylinders, a single entry with tubeid "-1" and an empty serial and owner keeps
        ' cy_tubedetail present in the batch.
        If DGV2.Rows.Count = 0 Then
            l_queryinv += 1
            ReDim Preserve queryinv(l_queryinv)

            TempCol3 = New String(3) {}
            TempVal3 = New String(3) {}

            TempCol3(1) = "tubeid"
            TempCol3(2) = "tubeserial"
            TempCol3(3) = "tubeowner"


            TempVal3(1) = "-1"
            TempVal3(2) = ""
            TempVal3(3) = ""


            queryinv(l_queryinv) = MConnJSON.QInstJSON("cy_tubedetail", TempCol3, TempVal3, "[", "]")
        End If


        Dim queryinvall As String
        Try
            ' Puts a comma after every entry but the last. Raw CR and LF are replaced with the two
            ' characters \n, so each piece stays on one line of the JSON text. queryinvall starts
            ' as Nothing, which string concatenation treats as empty.
            For i As Integer = 1 To queryinv.Length - 1

                If i = queryinv.Length - 1 Then
                    queryinvall = queryinvall + " " + queryinv(i).Replace(vbCr, "\n").Replace(vbLf, "\n") + ""
                Else
                    queryinvall = queryinvall + " " + queryinv(i).Replace(vbCr, "\n").Replace(vbLf, "\n") + ","
                End If

            Next
        Catch
        End Try

        ' The whole batch becomes a single object inside an array.
        queryinvall = "[{" + queryinvall + "}]"

        Try
            ' A copy of the payload is written through saveJsontoText before the post. Any
            ' exception from it is swallowed, so it cannot stop the save.
            MConnJSON.saveJsontoText("POST", "cy_transinvoice", queryinvall)
        Catch ex As Exception

        End Try

        Dim dtTransactionSaveInvoice As DataTable
        dtTransactionSaveInvoice = New DataTable

        ' JsonExecute fills dtTransactionSaveInvoice with the response; the status and saveid in
        ' row 0 drive the next step.
        MConnJSON.JsonExecute(queryinvall, "POST", "cy_transinvoice", dtTransactionSaveInvoice)

        Try
            ' On success, the action dialog receives the saved id and the customer name, and the
            ' form is cleared only after that dialog closes. A missing row or column lands in the
            ' Catch, which sets DValid to "Error" without showing a message.
            If dtTransactionSaveInvoice.Rows(0).Item("status") = "1" Then
                DValid = ""
                Dim formo As New FTransactionChooseAction
                formo.SetTransData(dtTransactionSaveInvoice.Rows(0).Item("saveid"), CustData(2))
                formo.ShowDialog()
                ClearData()
            Else
                DValid = "Error"
                MCommon.SMessage("Error")
            End If
        Catch ex As Exception
            DValid = "Error"
        End Try


    End Sub

    ''' <summary>
    ''' The checks run in order: at least one line, then a customer that is neither empty nor "0",
    ''' then a payment method for cash sales. A credit sale (rbbayarhutang) skips the payment check.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        If DGV1.Rows.Count = 0 Then
            MCommon.SMessage("Pilih  Item")
            Exit Sub
        End If

        If CustData(1) = "" Or CustData(1) = "0" Then
            MCommon.SMessage("Pilih  Customer")
            Exit Sub
        End If

        If rbbayarcash.Checked = True And (PaymentData(1).ToString = "0" Or PaymentData(1).ToString = "") Then
            MCommon.SMessage("Pilih Jenis Pelunasan")
            Exit Sub
        End If

        SaveInvoice()

    End Sub

    ''' <summary>
    ''' Resets the form for the next sale. SetDataCust also clears the price-category combo, and
    ''' CalculatePrice on the empty grid writes a zero total.
    ''' </summary>
    Public Sub ClearData()

        tbremarks.Text = ""
        SetDataCust("", "", "")
        SetPriceCatData("", "")
        ClearTubeData()

        DGV1.Rows.Clear()
        DGV2.Rows.Clear()
        CalculatePrice()

    End Sub

    ''' <summary>
    ''' Set through SetEditClosePrm. It is reset to "" before the cylinder edit dialog opens and
    ''' read afterwards; only "BUTTON_OK" appends the returned cylinders.
    ''' </summary>
    Dim EditClosePrm As String

    Public Sub SetEditClosePrm(ByVal VPrm As String)
        EditClosePrm = VPrm
    End Sub

    ''' <summary>
    ''' Finds the clicked column from CurrentCell rather than from e. The edit column opens the
    ''' dialog that matches the line type (formula, plain quantity, or cylinders); the delete column
    ''' removes the line together with its cylinders.
    ''' </summary>
    Private Sub DGV1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV1.CellContentClick
        If DGV1.Columns.Item(DGV1.CurrentCell.ColumnIndex).Name = "ColEdit" Then

            Dim VRowItemID As String
            Dim VRowItemName As String
            Dim VRowItemHasFormula As String
            Dim VRowItemHasTube As String
            Dim Vrowqty As String

            VRowItemID = DGV1.CurrentRow.Cells("itemid").Value.ToString
            VRowItemName = DGV1.CurrentRow.Cells("itemname").Value.ToString
            VRowItemHasFormula = DGV1.CurrentRow.Cells("hasformula").Value.ToString
            VRowItemHasTube = DGV1.CurrentRow.Cells("hastube").Value.ToString
            Vrowqty = DGV1.CurrentRow.Cells("itemqty").Value.ToString

            ' The formula flag is checked first, so it takes precedence over the tube flag.
            If VRowItemHasFormula = "T" Then

                VarSearchFormula = "TransactionPenjualan"
                FTransactionPenjualanFormula.ShowDialog()

                EditItemWithFormula(VRowItemID, FormulaData(1), FormulaData(2))

            ElseIf VRowItemHasTube = "F" Then

                Dim FQTY As FTransactionPenjualanInsertQty
                Dim VRowNewQty As Double
                FQTY = New FTransactionPenjualanInsertQty
                FQTY.GetItemLabel(VRowItemName)
                FQTY.tbqty.Text = Vrowqty
                FQTY.ShowDialog()
                ' GetQty_Val is read after the dialog closes. If nothing was stored, it keeps the
                ' previous value, which starts at 1.
                VRowNewQty = GetQty_Val
                ' The Double is converted to a string for EditItemOnlyQty, so 2 is written as "2",
                ' while -1 becomes "-1" and acts as the decrement command.
                EditItemOnlyQty(VRowItemID, VRowNewQty)

            ElseIf VRowItemHasTube = "T" Then

                Dim querytubetake As String

                ' The category prefix is fetched only to hand it to the cylinder dialog.
                querytubetake = MConnJSON.JsonSpecialScalar("select tubecatprefix from t_tubecategory where tubecatid = '" & SqlText(VRowItemID) & "';", False)

                ' Sized for every DGV2 row, with columns 0 to 5 like TubeArray, but only this
                ' item's cylinders are copied, from the top; rows past NTube stay Nothing. With
                ' DGV2 empty the first bound is -1, which gives an empty array.
                Dim EditTubeArray(Val(DGV2.Rows.Count) - 1, 5) As String
                ' This row's cylinders fill the array from the top; NTube counts them.
                Dim NTube As Integer = 0
                For i As Integer = 0 To DGV2.Rows.Count - 1
                    If DGV2.Rows(i).Cells("tubecatidb").Value.ToString = VRowItemID Then
                        EditTubeArray(NTube, 1) = DGV2.Rows(i).Cells("tubeidb").Value
                        EditTubeArray(NTube, 2) = DGV2.Rows(i).Cells("tubeserialb").Value
                        EditTubeArray(NTube, 3) = DGV2.Rows(i).Cells("tubeownernameb").Value
                        EditTubeArray(NTube, 4) = DGV2.Rows(i).Cells("tubecatidb").Value
                        EditTubeArray(NTube, 5) = DGV2.Rows(i).Cells("tubecatnameb").Value
                        NTube += 1
                    End If
                Next


                VarSearchTube = "TransactionPenjualan_EDIT"

                Dim TubeOldCount As Integer
                ' This local TubeMR hides the class field of the same name, so the field is not
                ' changed here.
                Dim TubeMR As Integer
                TubeOldCount = NTube
                TubeMR = tbtotaltubemr.Text

                SetEditClosePrm("")
                Dim formoObj As New FTransactionPenjualanTabung
                formoObj.SetItemData(VRowItemID, VRowItemName, querytubetake)
                formoObj.SetTubeFromTransPenjualan(TubeOldCount, EditTubeArray, TubeMR)
                formoObj.ShowDialog()

                ' On BUTTON_OK, each row of TubeArray is appended to DGV2; any other close value
                ' leaves the grids as they were.
                If EditClosePrm = "BUTTON_OK" Then

                    For i As Integer = 0 To (TubeArray.Length / 6) - 1

                        DGV2.Rows.Add()

                        DGV2.Rows(DGV2.Rows.Count - 1).Cells("tubeidb").Value = TubeArray(i, 1)
                        DGV2.Rows(DGV2.Rows.Count - 1).Cells("tubeserialb").Value = TubeArray(i, 2)
                        DGV2.Rows(DGV2.Rows.Count - 1).Cells("tubeownernameb").Value = TubeArray(i, 3)
                        DGV2.Rows(DGV2.Rows.Count - 1).Cells("tubecatidb").Value = TubeArray(i, 4)
                        DGV2.Rows(DGV2.Rows.Count - 1).Cells("tubecatnameb").Value = TubeArray(i, 5)

                    Next

                ElseIf EditClosePrm = "BUTTON_XCLOSE" Or EditClosePrm = "" Then

                    'nuffin cuy
                End If

            End If

        End If

        ' Runs after the edit check on the same click; a click on ColEdit never matches here.
        If DGV1.Columns.Item(DGV1.CurrentCell.ColumnIndex).Name = "ColDel" Then

            Dim itemid As String
            itemid = DGV1.CurrentRow.Cells("itemid").Value.ToString
            DGV1.Rows.RemoveAt(DGV1.CurrentRow.Index)

            ' Walks DGV2 backwards so that RemoveAt does not shift rows still to be checked.
            For i As Integer = DGV2.Rows.Count - 1 To 0 Step -1
                If DGV2.Rows(i).Cells("tubecatidb").Value = itemid Then
                    DGV2.Rows.RemoveAt(i)
                End If
            Next

            CalculateTubeData()
            CalculatePrice()

        End If
    End Sub

    ''' <summary>
    ''' Only edits to itemqty trigger a recalculation; the other columns are read-only.
    ''' </summary>
    Private Sub DGV1_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DGV1.CellEndEdit
        If DGV1.Columns.Item(DGV1.CurrentCell.ColumnIndex).Name = "itemqty" Then
            CalculatePrice()
        End If
    End Sub

    ''' <summary>
    ''' PriceCatData(1) is the price category id used in every dtV filter and in every guard;
    ''' PriceCatData(2) is its name, shown in cbcustprice and sent as pcname.
    ''' </summary>
    Dim PriceCatData(2) As String
    Public Sub SetPriceCatData(ByVal VPriceCatID As String, ByVal VPriceCatName As String)
        PriceCatData(1) = VPriceCatID
        PriceCatData(2) = VPriceCatName
        cbcustprice.Text = PriceCatData(2)
    End Sub

    Dim ItemData(2) As String
    ''' <summary>
    ''' CustData is used 1-based: id, name, and the third value that SaveInvoice sends as transppn.
    ''' </summary>
    Dim CustData(3) As String
    ''' <summary>
    ''' Setting a customer always resets the price category to "0" and clears the combo. For a real
    ''' id it loads the customer's up to three price categories and selects the first one.
    ''' </summary>
    Public Sub SetDataCust(ByVal VCustID As String, ByVal VCustName As String, ByVal VCustPPN As String)

        cbcustprice.DataSource = Nothing
        SetPriceCatData("0", "")
        CustData(1) = VCustID
        CustData(2) = VCustName
        CustData(3) = VCustPPN

        lbcustname.Text = CustData(2)
        tbcustname.Text = CustData(2)

        If Not (VCustID = "") And Not (VCustID = "0") Then

            Dim dtpc As DataTable
            Dim vqgetpc As String

            dtpc = New DataTable
            ' UNION drops duplicate rows, so two slots holding the same category show up once.
            vqgetpc = "select pcid_first as `pcid`, pcname_first as `pcname` from a_customer where custid = '" + SqlText(VCustID) + "'"
            vqgetpc = vqgetpc + "UNION select pcid_second as `pcid`, pcname_second as `pcname` from a_customer where custid = '" + SqlText(VCustID) + "'"
            vqgetpc = vqgetpc + "UNION select pcid_third as `pcid`, pcname_third as `pcname` from a_customer where custid = '" + SqlText(VCustID) + "'"

            MConnJSON.JsonSpecial(vqgetpc, dtpc)
            cbcustprice.DataSource = dtpc
            cbcustprice.DisplayMember = "pcname"
            ' The selection is cleared first, so moving to index 0 raises SelectedIndexChanged.
            ' With the stored id "0" at that point, the handler clears the cart if lines exist.
            cbcustprice.SelectedIndex = -1

            If dtpc.Rows.Count > 0 Then
                cbcustprice.SelectedIndex = 0
                ' The category is also set directly here, so it is stored even when the event
                ' handler does nothing.
                SetPriceCatData(dtpc.Rows(0).Item("pcid"), dtpc.Rows(0).Item("pcname"))
            End If

        End If
    End Sub

    ''' <summary>
    ''' Switching to a different price category empties both grids and the tube totals, because
    ''' their prices came from the previous category; the warning appears only when lines exist.
    ''' </summary>
    Private Sub cbcustprice_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbcustprice.SelectedIndexChanged

        If cbcustprice.SelectedIndex >= 0 Then
            Dim drPricecat As DataRowView = CType(cbcustprice.SelectedItem, DataRowView)
            If Not (PriceCatData(1) = drPricecat.Row("pcid").ToString) And DGV1.Rows.Count > 0 Then
                MCommon.SMessage("Item Terpilih akan Dihapus")
                DGV1.Rows.Clear()
                DGV2.Rows.Clear()
                ClearTubeData()
                CalculatePrice()
            End If

            SetPriceCatData(drPricecat.Row("pcid").ToString, drPricecat.Row("pcname").ToString)

        End If

    End Sub

    ''' <summary>
    ''' Typing is swallowed, so the value can only be picked from the list; cbpayment and
    ''' cbtubeprefix work the same way.
    ''' </summary>
    Private Sub cbcustprice_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cbcustprice.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Sets VarSearchCust to this form's marker and prefills the search box with VSearch.
    ''' </summary>
    Public Sub ShowSearchCustomer(ByVal VSearch As String)

        Dim FSI As FSearchCustomer
        FSI = New FSearchCustomer
        FSI.tbsearch.Text = VSearch
        VarSearchCust = "TransactionPenjualan"
        FSI.ShowDialog()

    End Sub

    ''' <summary>
    ''' Does a partial LIKE match on active customers. No match shows a message, exactly one is
    ''' applied directly, and several open the search dialog with the typed text.
    ''' </summary>
    Private Sub BtnCustomerPick_Click(sender As Object, e As EventArgs) Handles BtnCustomerPick.Click

        Dim dtc As DataTable
        dtc = New DataTable

        Dim VCust As String = tbcustname.Text
        MConnJSON.JsonSpecial("select * from a_customer where custname Like '%" + SqlText(VCust) + "%' and status = ''", dtc)

        If dtc.Rows.Count = 0 Then
            MCommon.SMessage("Customer Tidak Ditemukan")
            Exit Sub
        End If

        If dtc.Rows.Count = 1 Then
            ' hasppn becomes CustData(3).
            SetDataCust(dtc.Rows(0).Item("custid"), dtc.Rows(0).Item("custname"), dtc.Rows(0).Item("hasppn"))
            Exit Sub
        Else
            ShowSearchCustomer(tbcustname.Text)
        End If

    End Sub

    Private Sub BtnCustomerClear_Click(sender As Object, e As EventArgs) Handles BtnCustomerClear.Click
        SetDataCust("", "", "")
    End Sub

    ''' <summary>
    ''' Has no Handles clause in this class; the serial box's KeyPress is handled by
    ''' tbtubeserial_KeyPress1.
    ''' </summary>
    Private Sub tbtubeserial_KeyPress(sender As Object, e As KeyPressEventArgs)
        MCommon.LockNumber(e)
    End Sub

    Private Sub cbpayment_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cbpayment.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Copies the selected plid and plname into PaymentData, which BtnSave_Click checks for cash
    ''' sales.
    ''' </summary>
    Private Sub cbpayment_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbpayment.SelectedIndexChanged
        If cbpayment.SelectedIndex >= 0 Then
            Dim drPayment As DataRowView = CType(cbpayment.SelectedItem, DataRowView)
            SetPaymentData(drPayment.Row("plid").ToString, drPayment.Row("plname").ToString)
        End If
    End Sub

    ''' <summary>
    ''' The payment method applies only to cash sales; disabling the combo does not clear
    ''' PaymentData.
    ''' </summary>
    Private Sub rbbayarcash_CheckedChanged(sender As Object, e As EventArgs) Handles rbbayarcash.CheckedChanged
        If rbbayarcash.Checked = True Then
            cbpayment.Enabled = True
        Else
            cbpayment.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Enter builds the full serial from the chosen prefix and the typed digits, left-padded with
    ''' zeros to 4 characters: prefix "X" and "12" give "X0012". It then filters the available tubes
    ''' by that serial; exactly one match is inserted, while none or several show a message.
    ''' Afterwards the box is reselected for the next scan.
    ''' </summary>
    Private Sub tbtubeserial_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles tbtubeserial.KeyPress

        If e.KeyChar = ChrW(Keys.Enter) Then

            Dim VSearchTube As String

            VSearchTube = cbtubeprefix.Text + tbtubeserial.Text.PadLeft(4, "0")
            tbtubeserial.Text = tbtubeserial.Text.PadLeft(4, "0")

            ' Single quotes are doubled for the RowFilter expression.
            dtVTube.RowFilter = "tubeserial = '" + VSearchTube.Replace("'", "''") + "'   "

            If dtVTube.Count = 1 Then

                InsertTube(dtVTube)

            ElseIf dtVTube.Count = 0 Then

                MCommon.SMessage("Tabung Tidak Ditemukan")

            Else: MCommon.SMessage("Lengkapi No Tabung ")

            End If

            tbtubeserial.SelectAll()
            tbtubeserial.Focus()
            e.Handled = True

        End If


    End Sub

    ''' <summary>
    ''' Routes a scanned cylinder. If its category is not yet in DGV1, InsertItemFromTube creates a
    ''' new tube line. Otherwise the cylinder is appended to DGV2 and the line's quantity goes up by
    ''' 1, unless the same tubeid is already listed.
    ''' </summary>
    Public Sub InsertTube(ByVal dtView As DataView)

        Dim ItemExistonCart As String
        ItemExistonCart = "F"

        For i As Integer = 0 To DGV1.Rows.Count - 1
            If DGV1.Rows(i).Cells("itemid").Value = dtView(0).Item("tubecatid") Then
                ItemExistonCart = "T"
            End If
        Next

        If ItemExistonCart = "F" Then
            InsertItemFromTube(dtView(0).Item("tubecatid"), dtView)

        Else
            Dim ExistItemTubeID As String
            ExistItemTubeID = "F"

            For i As Integer = 0 To DGV2.Rows.Count - 1
                If DGV2.Rows(i).Cells("tubeidb").Value = dtView(0).Item("tubeid") Then
                    ExistItemTubeID = "T"
                End If
            Next

            If ExistItemTubeID = "F" Then
                DGV2.Rows.Add()
                DGV2.Rows(DGV2.Rows.Count - 1).Cells("tubeidb").Value = dtView(0).Item("tubeid")
                DGV2.Rows(DGV2.Rows.Count - 1).Cells("tubeserialb").Value = dtView(0).Item("tubeserial")
                DGV2.Rows(DGV2.Rows.Count - 1).Cells("tubeownernameb").Value = dtView(0).Item("tubeownername")
                DGV2.Rows(DGV2.Rows.Count - 1).Cells("tubecatidb").Value = dtView(0).Item("tubecatid")
                DGV2.Rows(DGV2.Rows.Count - 1).Cells("tubecatnameb").Value = dtView(0).Item("tubecatname")
                ' "+1" is EditItemOnlyQty's increment command, and that method also recalculates
                ' the price.
                EditItemOnlyQty(dtView(0).Item("tubecatid"), "+1")
                CalculateTubeData()

            Else
                MCommon.SMessage("Tabung Sudah Dipilih")
                Exit Sub
            End If
        End If

    End Sub


    ''' <summary>
    ''' Removing a cylinder decrements its item line with "-1", which deletes the line if its
    ''' quantity was 1, and then reconciles the tube totals.
    ''' </summary>
    Private Sub DGV2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV2.CellContentClick
        If DGV2.Columns.Item(DGV2.CurrentCell.ColumnIndex).Name = "colDelb" Then
            Dim item1 As String
            item1 = DGV2.CurrentRow.Cells("tubecatidb").Value.ToString
            DGV2.Rows.RemoveAt(DGV2.CurrentRow.Index)
            EditItemOnlyQty(item1, "-1")
            CalculateTubeData()
        End If
    End Sub

    Private Sub cbtubeprefix_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cbtubeprefix.KeyPress
        e.Handled = True
    End Sub

    Private Sub tbtubeserial_TextChanged(sender As Object, e As EventArgs) Handles tbtubeserial.TextChanged

    End Sub

    Private Sub tbsearch_TextChanged(sender As Object, e As EventArgs) Handles tbsearch.TextChanged

    End Sub

    Private Sub tbcustname_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbcustname.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            BtnCustomerPick.PerformClick()
            e.Handled = True
        End If
    End Sub

    Private Sub tbcustname_TextChanged(sender As Object, e As EventArgs) Handles tbcustname.TextChanged

    End Sub

    ''' <summary>
    ''' The MR total captured when the box gains focus; CheckMRManual restores it when a manual
    ''' change is rejected.
    ''' </summary>
    Dim LastQtyMR As Integer = 0

    Private Sub tbtotaltubemr_GotFocus(sender As Object, e As EventArgs) Handles tbtotaltubemr.GotFocus
        LastQtyMR = Val(tbtotaltubemr.Text)
    End Sub

    ''' <summary>
    ''' Applies a manually typed MR total. With exactly one hastube line, that line's quantity
    ''' becomes FENSAREX plus MR and the totals are reconciled. With zero or several tube lines, the
    ''' change is rejected and the previous value comes back. Example: bbs 2 and a typed MR of 4 set
    ''' the single tube line to 6.
    ''' </summary>
    Public Sub CheckMRManual()


        ' tubehasformula counts tube lines, not formula lines, and tubeidformula keeps the id of
        ' the last one found.
        Dim tubehasformula As Integer = 0
        Dim tubeidformula As String = ""
        Dim qtytubemr As Integer

        For i As Integer = 0 To DGV1.Rows.Count - 1
            If DGV1.Rows(i).Cells("hastube").Value.ToString = "T" Then
                tubehasformula += 1
                tubeidformula = DGV1.Rows(i).Cells("itemid").Value.ToString
            End If
        Next

        If tubehasformula = 1 Then
            qtytubemr = Val(tbtotaltubebbs.Text) + Val(tbtotaltubemr.Text)
            EditItemOnlyQty(tubeidformula, qtytubemr)
            CalculateTubeData()
        Else
            MCommon.SMessage("Jumlah Tabung MR Salah")
            tbtotaltubemr.Text = LastQtyMR
            CalculateTubeData()
        End If


    End Sub

    ''' <summary>
    ''' Both Enter and leaving the box call CheckMRManual, so pressing Enter and then moving focus
    ''' runs it twice.
    ''' </summary>
    Private Sub tbtotaltubemr_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbtotaltubemr.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then

            CheckMRManual()

            e.Handled = True
        End If
    End Sub

    Private Sub tbtotaltubemr_LostFocus(sender As Object, e As EventArgs) Handles tbtotaltubemr.LostFocus
        CheckMRManual()
    End Sub

    Private Sub tbtotaltubemr_TextChanged(sender As Object, e As EventArgs) Handles tbtotaltubemr.TextChanged

    End Sub
End Class
