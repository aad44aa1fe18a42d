''' <summary>
''' Lets the user search one tube category by serial number, collect chosen tubes in a second grid,
''' and hand that list with its owner-split counts to FTransactionPenjualan. SetItemData, and in
''' edit mode also SetTubeFromTransPenjualan, must be called before the form loads, because Load
''' reads ItemData(1) and the stored tube array. GetDataTabung fills DGV1 from a query sent through
''' MConnJSON.JsonSpecial. PickData copies a DGV1 row into DGV2, and every change to DGV2 is
''' followed by CalculateTube, which recounts the totals. MVariable.VarSearchTube selects either the
''' new-transaction or the edit path in Load and BtnSearch_Click.
''' </summary>
Public Class FTransactionPenjualanTabung
    ''' <summary>
    ''' Only indexes 1 to 3 are used: category id, category name and serial prefix; index 0 stays
    ''' empty.
    ''' </summary>
    Dim ItemData(3) As String
    ''' <summary>
    ''' OldQty, OldQtyMR and TubePickedArr hold edit-mode data from SetTubeFromTransPenjualan until
    ''' Load passes it to GetTubeFromTransPenjualan.
    ''' </summary>
    Dim OldQty As Integer
    Dim OldQtyMR As Integer
    Dim TubePickedArr(0, 0) As String

    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' The hidden id columns carry the keys that PickData copies across, and DGV1_CellContentClick
    ''' finds the arrow image column by its name "ColSel".
    ''' </summary>
    Public Sub PreformatDGVA()
        'ADD COLUMN STRUCTURE
        Dim ColumnSel As New DataGridViewImageColumn
        ColumnSel.HeaderText = ""
        ColumnSel.Name = "ColSel"
        ColumnSel.Image = My.Resources.Resources.right_arrow
        ColumnSel.ImageLayout = DataGridViewImageCellLayout.NotSet
        DGV1.Columns.Add("tubeid", "id")
        DGV1.Columns.Add("tubecatid", "KategoriID")
        DGV1.Columns.Add("tubecatname", "Kategori")
        DGV1.Columns.Add("tubeserial", "Serial")
        DGV1.Columns.Add("tubeownername", "Pemilik")
        DGV1.Columns.Add(ColumnSel)
        'SET COLUMN VISIBLE
        DGV1.Columns("tubeid").Visible = False
        DGV1.Columns("tubecatid").Visible = False
        DGV1.Columns("tubecatname").Width = 130
        DGV1.Columns("tubeserial").Width = 70
        DGV1.Columns("tubeownername").Width = 70
        DGV1.Columns("ColSel").Width = 30
    End Sub
    ''' <summary>
    ''' Mirrors DGV1's layout with "b"-suffixed names; PickData, CalculateTube and BtnSearch_Click
    ''' read these exact names, so renaming one breaks them.
    ''' </summary>
    Public Sub PreformatDGVB()
        'ADD COLUMN STRUCTURE
        Dim ColumnDel As New DataGridViewImageColumn
        ColumnDel.HeaderText = ""
        ColumnDel.Name = "colDelb"
        ColumnDel.Image = My.Resources.Resources.trash
        ColumnDel.ImageLayout = DataGridViewImageCellLayout.NotSet
        DGV2.Columns.Add("tubeidb", "id")
        DGV2.Columns.Add("tubecatidb", "Kategori ID")
        DGV2.Columns.Add("tubecatnameb", "Kategori")
        DGV2.Columns.Add("tubeserialb", "Serial")
        DGV2.Columns.Add("tubeownernameb", "Pemilik")
        DGV2.Columns.Add(ColumnDel)
        'SET COLUMN VISIBLE
        DGV2.Columns("tubeidb").Visible = False
        DGV2.Columns("tubecatidb").Visible = False
        DGV2.Columns("tubecatnameb").Width = 130
        DGV2.Columns("tubeserialb").Width = 70
        DGV2.Columns("tubeownernameb").Width = 70
        DGV2.Columns("colDelb").Width = 30
    End Sub
    Private Sub FTransactionPenjualanTabung_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

    End Sub
    ''' <summary>
    ''' ItemData(1) is the category that Load, the Enter-key search and the edit-mode row removal
    ''' all filter on.
    ''' </summary>
    Public Sub SetItemData(VTubeCatID As String, VTubeCatName As String, VItemPrefix As String)
        ItemData(1) = VTubeCatID
        ItemData(2) = VTubeCatName
        ItemData(3) = VItemPrefix
        lbcatname.Text = ItemData(2)
        tbtubeprefix.Text = ItemData(3)
    End Sub
    ''' <summary>
    ''' Doubles each backslash and single quote so the value can sit inside a quoted SQL literal,
    ''' e.g. O'Neil becomes O''Neil; Nothing becomes an empty string.
    ''' </summary>
    Private Function SqlText(VValue As String) As String
        If VValue Is Nothing Then Return ""
        Return VValue.Replace("\", "\\").Replace("'", "''")
    End Function
    ''' <summary>
    ''' An empty or "0" category returns before any query and leaves DGV1 unchanged.
    ''' </summary>
    Public Sub GetDataTabung(VTubeCatID As String, VKeywordSerial As String)
        lbremarks.Text = ""
        If VTubeCatID = "" Or VTubeCatID = "0" Then Exit Sub
        ' Pads the keyword with leading zeros to at least four characters, e.g. "7" becomes
        ' "0007", while "12345" stays as it is; the LIKE then matches serials containing that
        ' text.
        VKeywordSerial = VKeywordSerial.PadLeft(4, "0")
        Dim dt As New DataTable
        ' Only tubes whose status is empty and whose last position id is "0" are listed, capped at
        ' 1000 rows.
        MConnJSON.JsonSpecial("select a.* , b.lastposition_id, b.lastposition_name from t_tubelist a, t_tubeposition b where (a.tubeid = b.tubeid) and (tubecatid = '" + SqlText(VTubeCatID) + "') and (a.tubeserial like '%" + SqlText(VKeywordSerial) + "%') and (a.status = '') and( b.lastposition_id = '0') limit 0,1000; ", dt)
        Dim dt1 As New DataTable
        If dt.Rows.Count > 1 Then MConnJSON.JsonSpecial("select a.* , b.lastposition_id, b.lastposition_name from t_tubelist a, t_tubeposition b where (a.tubeid = b.tubeid) and (tubecatid = '" + SqlText(VTubeCatID) + "') and (a.tubeserial = '" + SqlText(VKeywordSerial.PadLeft(4, "0")) + "') and (a.status = '') and( b.lastposition_id = '0') limit 0,1000; ", dt1)
        Dim i As Integer
        ' DGV1 is cleared on each search so its row indexes match dt's, which lets PickData(0)
        ' below pick the single result.
        DGV1.Rows.Clear()
        For i = 0 To dt.Rows.Count - 1
            DGV1.Rows.Add()
            DGV1.Rows(i).Cells("tubeid").Value = dt.Rows(i).Item("tubeid")
            DGV1.Rows(i).Cells("tubeserial").Value = dt.Rows(i).Item("tubeserial")
            DGV1.Rows(i).Cells("tubecatid").Value = dt.Rows(i).Item("tubecatid")
            DGV1.Rows(i).Cells("tubecatname").Value = dt.Rows(i).Item("tubecatname")
            DGV1.Rows(i).Cells("tubeownername").Value = dt.Rows(i).Item("tubeownername")
        Next
        ' A single match is picked at once, and the serial box is reselected so the next typed or
        ' scanned serial replaces the old text.
        If dt.Rows.Count = 1 Then
            PickData(0)
            tbtubeserial.SelectAll()
            tbtubeserial.Focus()
        End If
        If dt.Rows.Count = 0 Then
            tbtubeserial.SelectAll()
            tbtubeserial.Focus()
            ' For prefix "A" and input "7", this shows the not-found message ending in "A0007".
            lbremarks.Text = "No Tabung tidak Ditemukan - " + ItemData(3) + VKeywordSerial
        End If
    End Sub
    ''' <summary>
    ''' Counts from scratch over every DGV2 row on each call, so the totals follow any add or
    ''' removal; the Integer counts are written into the text boxes as text.
    ''' </summary>
    Public Sub CalculateTube()
        Dim TotalBBS As Integer = 0
        Dim TotalNonBBS As Integer = 0
        Dim i As Integer
        For i = 0 To DGV2.Rows.Count - 1
            ' Only owner "FENSAREX" counts as the company's own. Any other owner, including an empty
            ' cell, counts as MR.
            If DGV2.Rows(i).Cells("tubeownernameb").Value = "FENSAREX" Then
                TotalBBS = TotalBBS + 1
            Else
                TotalNonBBS = TotalNonBBS + 1
            End If
        Next
        tbtotalbbs.Text = TotalBBS
        tbtotalnonbbs.Text = TotalNonBBS
    End Sub
    ''' <summary>
    ''' VIndex must be a valid DGV1 row; a tube whose id is already in DGV2 is ignored, so each tube
    ''' can be picked only once.
    ''' </summary>
    Public Sub PickData(VIndex As Integer)
        Dim ITubeID As String = DGV1.Rows(VIndex).Cells("tubeid").Value
        Dim i As Integer
        For i = 0 To DGV2.Rows.Count - 1
            If DGV2.Rows(i).Cells("tubeidb").Value = ITubeID Then
                Exit Sub
            End If
        Next
        DGV2.Rows.Add()
        Dim VIndexN As Integer = DGV2.Rows.Count - 1
        DGV2.Rows(VIndexN).Cells("tubeidb").Value = ITubeID
        DGV2.Rows(VIndexN).Cells("tubeserialb").Value = DGV1.Rows(VIndex).Cells("tubeserial").Value
        DGV2.Rows(VIndexN).Cells("tubecatidb").Value = DGV1.Rows(VIndex).Cells("tubecatid").Value
        DGV2.Rows(VIndexN).Cells("tubecatnameb").Value = DGV1.Rows(VIndex).Cells("tubecatname").Value
        DGV2.Rows(VIndexN).Cells("tubeownernameb").Value = DGV1.Rows(VIndex).Cells("tubeownername").Value
        CalculateTube()
    End Sub
    ''' <summary>
    ''' TubePickedArr ends up referring to the caller's array, with rows used from index 0 and
    ''' columns 1 to 5 as in GetTubeFromTransPenjualan.
    ''' </summary>
    Public Sub SetTubeFromTransPenjualan(VOldQty As Integer, VTubeArr(,) As String, VOldQtyMR As Integer)
        ReDim TubePickedArr(VOldQty, 5)
        OldQty = VOldQty
        OldQtyMR = VOldQtyMR
        TubePickedArr = VTubeArr
    End Sub
    ''' <summary>
    ''' Appends VOldQty rows without checking for duplicates, so it relies on DGV2 being empty when
    ''' Load calls it.
    ''' </summary>
    Public Sub GetTubeFromTransPenjualan(VOldQty As Integer, VTubeArr(,) As String, VOldQtyMR As Integer)
        Dim i As Integer
        Dim VIndexN As Integer
        For i = 0 To VOldQty - 1
            DGV2.Rows.Add()
            VIndexN = DGV2.Rows.Count - 1
            DGV2.Rows(VIndexN).Cells("tubeidb").Value = VTubeArr(i, 1).ToString
            DGV2.Rows(VIndexN).Cells("tubeserialb").Value = VTubeArr(i, 2).ToString
            DGV2.Rows(VIndexN).Cells("tubeownernameb").Value = VTubeArr(i, 3).ToString
            DGV2.Rows(VIndexN).Cells("tubecatidb").Value = VTubeArr(i, 4).ToString
            DGV2.Rows(VIndexN).Cells("tubecatnameb").Value = VTubeArr(i, 5).ToString
        Next
        CalculateTube()
        ' Restores the previous MR quantity in the box even when the recount differs; the Integer
        ' is compared through implicit string conversion.
        If tbtotalnonbbs.Text <> VOldQtyMR Then
            tbtotalnonbbs.Text = VOldQtyMR
        End If
    End Sub
    Private Sub FTransactionPenjualanTabung_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MView.FormView(Me)
        'CONFIG DGV
        If DGV1.Columns.Count = 0 Then PreformatDGVA()
        If DGV2.Columns.Count = 0 Then PreformatDGVB()
        MView.DGVView(DGV1, DGV2, DGV1, DGV1)
        GetDataTabung(ItemData(1), tbtubeserial.Text)
        If MVariable.VarSearchTube = "TransactionPenjualan_EDIT" Then
            GetTubeFromTransPenjualan(OldQty, TubePickedArr, OldQtyMR)
        End If
        lbremarks.Text = ""
        lbremarks.ForeColor = Color.Red
    End Sub
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        If MVariable.VarSearchTube = "TransactionPenjualan" Then
            ' The total comes from the two text boxes, not from DGV2, so an MR figure typed by the
            ' user counts toward it.
            Dim Itotal As String = Val(tbtotalnonbbs.Text) + Val(tbtotalbbs.Text)
            If Val(Itotal) > 0 Then
                ' Rows start at index 0 and only columns 1 to 5 are filled, matching the layout
                ' read by GetTubeFromTransPenjualan.
                Dim DataNew(DGV2.Rows.Count - 1, 5) As String
                Dim ITotalBBS As String = "0"
                Dim ITotalNonBBS As String = "0"
                Dim i As Integer
                For i = 0 To (DGV2.Rows.Count - 1)
                    DataNew(i, 1) = DGV2.Rows(i).Cells("tubeidb").Value
                    DataNew(i, 2) = DGV2.Rows(i).Cells("tubeserialb").Value
                    DataNew(i, 3) = DGV2.Rows(i).Cells("tubeownernameb").Value
                    DataNew(i, 4) = DGV2.Rows(i).Cells("tubecatidb").Value
                    DataNew(i, 5) = DGV2.Rows(i).Cells("tubecatnameb").Value
                    If DGV2.Rows(i).Cells("tubeownernameb").Value = "FENSAREX" Then
                        ITotalBBS = Val(ITotalBBS) + 1
                    Else
                        ITotalNonBBS = Val(ITotalNonBBS) + 1
                    End If
                Next
                ' Rejects the list and keeps the form open when more non-owner tubes are picked
                ' than the MR box allows; e.g. box 2 with 3 picked fails, while box 3 with 1
                ' picked passes and sends 3.
                If Val(ITotalNonBBS) > Val(tbtotalnonbbs.Text) Then MCommon.SMessage("Tabung MR Salah QTY*") : Exit Sub
                ITotalNonBBS = Val(tbtotalnonbbs.Text)
                FTransactionPenjualan.SetTubeData(Itotal, DataNew, ITotalBBS, ITotalNonBBS)
            End If
            ' The form closes even when the total is zero, and in that case nothing is sent.
            Me.Close()
        End If
        If MVariable.VarSearchTube = "TransactionPenjualan_EDIT" Then
            ' Same validation and totals as the new-transaction branch above.
            Dim Itotal As String = Val(tbtotalbbs.Text) + Val(tbtotalnonbbs.Text)
            If Val(Itotal) > 0 Then
                Dim DataNew(DGV2.Rows.Count - 1, 5) As String
                Dim ITotalBBS As String = "0"
                Dim ITotalNonBBS As String = "0"
                Dim i As Integer
                For i = 0 To (DGV2.Rows.Count - 1)
                    DataNew(i, 1) = DGV2.Rows(i).Cells("tubeidb").Value
                    DataNew(i, 2) = DGV2.Rows(i).Cells("tubeserialb").Value
                    DataNew(i, 3) = DGV2.Rows(i).Cells("tubeownernameb").Value
                    DataNew(i, 4) = DGV2.Rows(i).Cells("tubecatidb").Value
                    DataNew(i, 5) = DGV2.Rows(i).Cells("tubecatnameb").Value
                    If DGV2.Rows(i).Cells("tubeownernameb").Value = "FENSAREX" Then
                        ITotalBBS = Val(ITotalBBS) + 1
                    Else
                        ITotalNonBBS = Val(ITotalNonBBS) + 1
                    End If
                Next
                If Val(ITotalNonBBS) > Val(tbtotalnonbbs.Text) Then MCommon.SMessage("Tabung MR Salah QTY*") : Exit Sub
                ITotalNonBBS = Val(tbtotalnonbbs.Text)
                FTransactionPenjualan.SetTubeData(Itotal, DataNew, ITotalBBS, ITotalNonBBS)
                'REMOVE TRASH TUBE
                Dim IK As Integer
                ' Walks backwards so that RemoveAt does not shift rows that have not been visited
                ' yet; every row of this category is dropped from the transaction's grid.
                For IK = FTransactionPenjualan.DGV2.Rows.Count - 1 To 0 Step -1
                    If FTransactionPenjualan.DGV2.Rows(IK).Cells("tubecatidb").Value = ItemData(1) Then
                        FTransactionPenjualan.DGV2.Rows.RemoveAt(IK)
                    End If
                Next
                ' Transfer data to transaksi penjualan
                FTransactionPenjualan.SetTubeData(Itotal, DataNew, ITotalBBS, ITotalNonBBS)
                ' Updates the quantity of this category's item to the new total, then sets the
                ' close parameter that the edit flow reads.
                FTransactionPenjualan.EditItemOnlyQty(ItemData(1), Itotal)
                FTransactionPenjualan.SetEditClosePrm("BUTTON_OK")
            End If
            Me.Close()
        End If
    End Sub
    Private Sub tbtubeserial_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbtubeserial.KeyPress
        ' Enter runs the search with the typed serial, and Handled stops the text box from
        ' processing the key any further.
        If e.KeyChar = ChrW(Keys.Enter) Then
            GetDataTabung(ItemData(1), tbtubeserial.Text)
            e.Handled = True
        End If
    End Sub
    Private Sub tbtubeserial_TextChanged(sender As Object, e As EventArgs) Handles tbtubeserial.TextChanged

    End Sub
    Private Sub DGV1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV1.CellContentClick
        ' Uses CurrentCell rather than e, so the click counts only when the current cell lies in
        ' the arrow column.
        If DGV1.Columns.Item(DGV1.CurrentCell.ColumnIndex).Name = "ColSel" Then
            PickData(DGV1.CurrentRow.Index)
        End If
    End Sub

    Private Sub DGV2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV2.CellContentClick
        If DGV2.Columns.Item(DGV2.CurrentCell.ColumnIndex).Name = "colDelb" Then
            ' Removes the current row, then recounts so the owner totals match what is left.
            DGV2.Rows.RemoveAt(DGV2.CurrentRow.Index)
            CalculateTube()
        End If
    End Sub
End Class
