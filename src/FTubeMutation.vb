''' <summary>
''' Builds a tube transfer to a customer: the user picks a customer, scans or types tube serials,
''' and saves the list as one mutation. A prefix combo filled from t_tubecategory is joined with
''' each zero-padded serial, looked up through JsonSpecial, and each tube found becomes a hidden-id
''' grid row unless it is already listed. CustData holds the target customer; SetDataCust resets it
''' and empties the grid. SaveMoveTube turns the header and every grid row into JSON fragments and
''' posts them in one QExecuteJSON call, then clears the form only when DValid comes back empty.
''' </summary>
Public Class FTubeMutation
    ''' <summary>
    ''' Only slots 1 (id) and 2 (name) are used; slot 0 stays empty.
    ''' </summary>
    Private CustData(2) As String

    ''' <summary>
    ''' Builds the grid columns once, from Load; the named columns are what InsertDataTube and
    ''' SaveMoveTube read by name.
    ''' </summary>
    Sub PreformatDGVA()
        'buat tampilan Grid
        Dim ColSelect As New DataGridViewImageColumn()
        ColSelect.HeaderText = ""
        ColSelect.Name = "ColSel"
        ColSelect.Image = My.Resources.right_arrow
        ColSelect.ImageLayout = DataGridViewImageCellLayout.NotSet

        Dim ColDelete As New DataGridViewImageColumn()
        ColDelete.HeaderText = ""
        ColDelete.Name = "ColDel"
        ColDelete.Image = My.Resources.trash
        ColDelete.ImageLayout = DataGridViewImageCellLayout.NotSet

        DGV1.Columns.Add("tubeid", "id") '0
        DGV1.Columns.Add("tubeserial", "Serial") '1
        DGV1.Columns.Add("tubeowner", "Pemilik")
        DGV1.Columns.Add("tubepositionid", "Posisi ID")
        DGV1.Columns.Add("tubepositionname", "Posisi")
        ' The select-arrow column is created but not added, so only the delete icon column is
        ' clickable.
        DGV1.Columns.Add(ColDelete)

        DGV1.Columns("tubepositionid").Visible = False
        DGV1.Columns("tubeid").Visible = False
        DGV1.Columns("tubeserial").Width = 100
        DGV1.Columns("ColDel").Width = 30
        ' Every column is read-only, so rows change only through InsertDataTube, the delete icon
        ' or a cleared grid.
        For x = 0 To DGV1.Columns.Count - 1
            DGV1.Columns(x).ReadOnly = True
        Next
    End Sub

    ''' <summary>
    ''' Opens the customer search modally, seeded with the current text; it returns only after that
    ''' dialog closes.
    ''' </summary>
    Sub ShowSearchCustomer(VSearch As String)
        Dim F As FSearchCustomer = New FSearchCustomer

        F.tbsearch.Text = VSearch
        VarSearchCust = "TubeMove"
        F.ShowDialog()
    End Sub
    ''' <summary>
    ''' Clearing the grid first means changing the customer discards any tubes already listed.
    ''' </summary>
    Sub SetDataCust(VCustID As String, VCustName As String)
        DGV1.Rows.Clear()
        CustData(1) = VCustID
        CustData(2) = VCustName

        tbcustname.Text = CustData(2)
    End Sub

    Sub InsertDataTube(VTubeID As String, VTubeSerial As String, VTubePositionID As String, VTubePositionName As String, VTubeOwner As String)
        ' Skips a tube whose id is already listed, so scanning the same serial twice adds one row.
        For x = 0 To DGV1.Rows.Count - 1
            If DGV1.Rows(x).Cells("tubeid").Value.ToString = VTubeID Then
                Exit Sub
            End If
        Next

        ' The new row is the last one, so each cell is filled through index Count - 1.
        DGV1.Rows.Add()
        DGV1.Rows(DGV1.Rows.Count - 1).Cells("TubeID").Value = VTubeID
        DGV1.Rows(DGV1.Rows.Count - 1).Cells("TubeSerial").Value = VTubeSerial
        DGV1.Rows(DGV1.Rows.Count - 1).Cells("TubeOwner").Value = VTubeOwner
        DGV1.Rows(DGV1.Rows.Count - 1).Cells("TubePositionID").Value = VTubePositionID
        DGV1.Rows(DGV1.Rows.Count - 1).Cells("TubePositionName").Value = VTubePositionName

    End Sub

    ''' <summary>
    ''' Backslashes are doubled and single quotes doubled so the value can sit inside a quoted
    ''' literal; Nothing becomes an empty string.
    ''' </summary>
    Private Function SqlText(VText As String) As String
        If VText Is Nothing Then Return ""
        Return VText.Replace("\", "\\").Replace("'", "''")
    End Function

    Sub GetPrefix()
        Dim Param As String
        Dim DTJSON As New DataTable

        Param = "select distinct (tubecatprefix) as `tubecatprefix` from t_tubecategory where tubecatprefix <> '' and status = '' order by tubecatprefix"
        JsonSpecial(Param, DTJSON)
        cbprefix.DataSource = DTJSON
        cbprefix.DisplayMember = "tubecatprefix"
        ' With no prefixes, SelectedIndex -1 leaves the combo blank and serials are searched
        ' without a prefix.
        If DTJSON.Rows.Count > 0 Then
            cbprefix.SelectedIndex = 0
        Else
            cbprefix.SelectedIndex = -1
        End If
    End Sub
    Private Sub FTubeMutation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormView(Me)
        ' Columns must exist before DGVView and before SetDataCust clears rows.
        PreformatDGVA()
        DGVView(DGV1, DGV1, DGV1, DGV1)
        ' Starts on the default customer id "0".
        SetDataCust("0", "FENSAREX")
        GetPrefix()
    End Sub

    Private Sub DGV1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV1.CellContentClick
        DGV1.CommitEdit(DataGridViewDataErrorContexts.Commit)

        If DGV1.Columns(DGV1.CurrentCell.ColumnIndex).Name = "ColSel" Then
        End If

        If DGV1.Columns(DGV1.CurrentCell.ColumnIndex).Name = "ColDel" Then
            DGV1.Rows.RemoveAt(DGV1.CurrentRow.Index)
        End If
    End Sub

    Private Sub BtnCustomerClear_Click(sender As Object, e As EventArgs) Handles BtnCustomerClear.Click
        SetDataCust("0", "FENSAREX")
    End Sub

    Private Sub BtnCustomerPick_Click(sender As Object, e As EventArgs) Handles BtnCustomerPick.Click
        ShowSearchCustomer(tbcustname.Text)
    End Sub

    Private Sub tbSerial_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbSerial.KeyPress
        ' Enter runs the lookup; other keys type normally.
        If e.KeyChar = ChrW(Keys.Enter) Then
            Dim VSerial As String
            Dim VParam As String
            Dim DT As System.Data.DataTable

            ' PadLeft only lengthens: "12" becomes "0012", while "12345" stays as is.
            VSerial = tbSerial.Text.PadLeft(4, "0"c)
            tbSerial.Text = VSerial.ToUpper
            ' With prefix "AB", "0012" is searched as "AB0012".
            VSerial = cbprefix.Text & VSerial
            DT = New DataTable
            VParam = "select * from t_tubelist a, t_tubeposition b " &
                      "where (a.tubeid = b.tubeid) " &
                      "and (a.tubeserial = '" & SqlText(VSerial) & "') " &
                      "and (a.status = '')"
            JsonSpecial(VParam, DT)
            ' Exactly one active match adds the row and clears the box for the next scan; the
            ' colours go back to black after an earlier miss.
            If DT.Rows.Count = 1 Then
                InsertDataTube(DT.Rows(0)("tubeid").ToString, DT.Rows(0)("tubeserial").ToString, DT.Rows(0)("lastposition_id").ToString, DT.Rows(0)("lastposition_name").ToString, DT.Rows(0)("tubeownername").ToString)
                lblastnumber.Text = DT.Rows(0)("tubeserial").ToString
                tbSerial.ForeColor = Color.Black
                cbprefix.ForeColor = Color.Black
                tbSerial.Text = ""
                tbSerial.Focus()
            ElseIf DT.Rows.Count = 0 Then
                Try
                    ' A missing or unplayable sound file is ignored so the lookup still finishes.
                    My.Computer.Audio.Play(Application.StartupPath + "\sound.wav")
                Catch ex As Exception

                End Try
                lblastnumber.Text = "TIDAK TERSEDIA " & VSerial
                tbSerial.ForeColor = Color.Red
                cbprefix.ForeColor = Color.Red
            End If

            ' Marks the Enter key handled so it is not processed further.
            e.Handled = True

        End If

    End Sub

    Private Sub tbSerial_TextChanged(sender As Object, e As EventArgs) Handles tbSerial.TextChanged

    End Sub
    ''' <summary>
    ''' Resets the form after a save: default customer, empty remarks, empty grid.
    ''' </summary>
    Sub ClearData()
        SetDataCust("0", "FENSAREX")
        tbRemarks.Text = ""
        DGV1.Rows.Clear()
    End Sub

    Sub SaveMoveTube()
        Dim NV As Integer = 1
        Dim Dtm As String
        Dim Rmk As String
        Dim VTubePositionID As String
        Dim VTubePositionName As String
        Dim VTubeID As String
        Dim VTubeSerial As String
        Dim VCustID As String
        Dim VCustName As String

        ' NQ starts with slot 1 for the header; slot 0 is unused and each grid row appends one
        ' slot.
        Dim NQ(NV) As String
        Dim VMethod(1, 2) As String


        Rmk = tbRemarks.Text
        Dtm = Format(DTP1.Value, "yyyy-MM-dd")

        ' TempCol and TempVal are shared arrays, redimensioned here so earlier contents are
        ' dropped.
        ReDim TempCol(3)
        ReDim TempVal(3)

        TempCol(1) = "mutdate"
        TempCol(2) = "remarks"
        TempCol(3) = "createdname"

        TempVal(1) = Dtm
        TempVal(2) = Rmk
        TempVal(3) = VUserName

        ' Header fragment for the mutation with date, remarks and user; no bracket flags.
        NQ(NV) = QInstJSON("cy_tubemutation", TempCol, TempVal, "", "")

        For x = 0 To DGV1.Rows.Count - 1

            NV = NV + 1
            ReDim Preserve NQ(NV)

            VTubeID = DGV1.Rows(x).Cells("tubeid").Value
            VTubeSerial = DGV1.Rows(x).Cells("tubeserial").Value
            VTubePositionID = DGV1.Rows(x).Cells("tubepositionid").Value
            VTubePositionName = DGV1.Rows(x).Cells("tubepositionname").Value

            ' Every detail row gets the same target customer, the one in CustData.
            VCustID = CustData(1)
            VCustName = CustData(2)

            ReDim TempCol3(6)
            ReDim TempVal3(6)

            TempCol3(1) = "tubeid"
            TempCol3(2) = "tubeserial"
            TempCol3(3) = "toid"
            TempCol3(4) = "toname"
            TempCol3(5) = "fromid"
            TempCol3(6) = "fromname"

            TempVal3(1) = VTubeID
            TempVal3(2) = VTubeSerial
            TempVal3(3) = VCustID
            TempVal3(4) = VCustName
            TempVal3(5) = VTubePositionID
            TempVal3(6) = VTubePositionName

            ' Detail rows form one JSON array: a single row opens and closes it, otherwise the
            ' first row carries the table name and "[", the last only "]" and middle rows neither.
            ' For three rows: NQ(2) opens, NQ(3) is plain, NQ(4) closes.
            If DGV1.Rows.Count() = 1 Then

                'flagawal="[" flagahir = "]"
                NQ(NV) = QInstJSON("cy_tubedetail", TempCol3, TempVal3, "[", "]")

            Else
                If x = 0 Then
                    NQ(NV) = QInstJSON("cy_tubedetail", TempCol3, TempVal3, "[", "")
                ElseIf x = DGV1.Rows.Count - 1 Then
                    NQ(NV) = QInstJSON("", TempCol3, TempVal3, "", "]")
                Else
                    NQ(NV) = QInstJSON("", TempCol3, TempVal3, "", "")
                End If
            End If


        Next

        ' VMethod row 1 holds the HTTP verb and the endpoint name; the whole NQ list is wrapped in
        ' braces and sent in one call.
        VMethod(1, 1) = "POST"
        VMethod(1, 2) = "cy_transtubemutation"

        QExecuteJSON(NQ, VMethod, dt, "{", "}")

        ' An empty DValid after the call counts as success; the form is cleared only then, so a
        ' failed save keeps the entered data.
        If DValid = "" Then
            SMessage("Tabung Mutasi - Disimpan")
            ClearData()
        Else
            SMessage("Error")
        End If
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click

        ' Refuses to save an empty list.
        If DGV1.Rows.Count = 0 Then
            SMessage("Pilih Tabung")
        Else
            SaveMoveTube()
        End If

    End Sub

    Private Sub tbcustname_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbcustname.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            Dim QCust As String
            Dim DT As System.Data.DataTable

            QCust = tbcustname.Text
            DT = New DataTable
            ' Matches any active customer whose name contains the typed text.
            JsonSpecial("select * from a_customer where custname Like '%" & SqlText(QCust) & "%' and status = ''", DT)
            ' None found shows a message; one found is taken directly; several open the search
            ' dialog.
            If DT.Rows.Count = 0 Then
                SMessage("Customer Tidak Ditemukan")
            ElseIf DT.Rows.Count = 1 Then
                SetDataCust(DT.Rows(0).Item("custid"), DT.Rows(0).Item("custname"))
            Else
                ShowSearchCustomer(tbcustname.Text)
            End If
        End If

    End Sub

    Private Sub tbcustname_TextChanged(sender As Object, e As EventArgs) Handles tbcustname.TextChanged

    End Sub

    ''' <summary>
    ''' Enter on the OK button opens the customer search instead of saving.
    ''' </summary>
    Private Sub BtnOK_KeyPress(sender As Object, e As KeyPressEventArgs) Handles BtnOK.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            BtnCustomerPick.PerformClick()
            e.Handled = True
        End If
    End Sub
End Class
