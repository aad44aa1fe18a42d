''' <summary>
''' A tube-return form: the user picks a customer, sees the tubes whose last position is that
''' customer and whose status is empty, ticks the tubes being returned (by clicking or by typing or
''' scanning a serial), and posts one return record holding the ticked tubes. Load builds the grid
''' and clears the customer. Choosing a customer, from the search dialog or the name box, goes
''' through SetDataCust, which reloads the grid. Count refreshes the totals after every change.
''' BtnOK checks that at least one tube is ticked and a customer is chosen, then calls SaveReturn,
''' which clears the form when the post returns an empty DValid.
''' </summary>
Public Class FTubeReturn

    ''' <summary>
    ''' Slot 1 holds the customer ID and slot 2 the name; slot 0 is not used. An ID of "" or "0"
    ''' means no customer, and the scan and save paths check for this.
    ''' </summary>
    Dim CustData(2) As String

    ''' <summary>
    ''' Holds the result of the last tube query and is replaced on every customer load.
    ''' </summary>
    Dim dtTubePerCust As New DataTable
    Sub PreformatDGVA()

        'ADDING COLUMN
        Dim colsel As New DataGridViewImageColumn
        colsel.HeaderText = ""
        colsel.Name = "ColSel"
        colsel.Image = My.Resources.right_arrow
        colsel.ImageLayout = DataGridViewImageCellLayout.NotSet

        ' ColPick is the tick that marks a tube for return; Count, the scan handler and SaveReturn
        ' all read it by this name.
        Dim colPick As New DataGridViewCheckBoxColumn
        colPick.HeaderText = ""
        colPick.Name = "ColPick"
        DGV1.Columns.Add(colPick)

        ' The hidden tubeid column carries the key that SaveReturn sends, while scans match
        ' against tubeserial.
        DGV1.Columns.Add("tubeid", "id")
        DGV1.Columns.Add("tubeserial", "Serial")

        DGV1.Columns("tubeid").Visible = False

        DGV1.Columns("tubeserial").Width = 100
        DGV1.Columns("ColPick").Width = 30


        ' Every column is made read-only first and ColPick is reopened afterwards, so the tick is
        ' the only thing the user can edit.
        For i As Integer = 0 To DGV1.Columns.Count - 1
            DGV1.Columns(i).ReadOnly = True
        Next

        DGV1.Columns("ColPick").ReadOnly = False


    End Sub

    Sub ShowSearchCustomer(ByVal VSearch As String)
        Dim NewForm As New FSearchCustomer
        NewForm.tbsearch.Text = VSearch
        VarSearchCust = "TubeReturn"
        NewForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' The grid is cleared before the lookup, so an empty ID leaves the grid empty. SetDataCust("",
    ''' "") blanks the name, skips the query and makes Count show 0 and 0.
    ''' </summary>
    Sub SetDataCust(ByVal VCustID As String, ByVal VCustName As String)
        DGV1.Rows.Clear()
        CustData(1) = VCustID
        CustData(2) = VCustName

        tbcustname.Text = CustData(2)
        ShowDataTubeOnCust(VCustID)

    End Sub

    Sub ShowDataTubeOnCust(ByVal VCustID As String)

        If VCustID <> "" And VCustID <> "0" Then

            dtTubePerCust = New DataTable
            ' Backslashes are doubled before single quotes, so an ID typed as a\'b ends up as
            ' a\\''b inside the quoted literal. Tubes are listed in serial order.
            JsonSpecial("select tubeid, tubeserial, lastposition_id  as `lastpos` from t_tubeposition where lastposition_id = '" & Replace(Replace(VCustID, "\", "\\"), "'", "''") & "' and status = '' order by tubeserial;", dtTubePerCust)

            DGV1.Rows.Clear()

            For i As Integer = 0 To dtTubePerCust.Rows.Count - 1
                DGV1.Rows.Add()
                ' The lookups use "TubeID" while the column is named "tubeid"; both grid and
                ' DataTable column lookups ignore case.
                DGV1.Rows(DGV1.Rows.Count - 1).Cells("TubeID").Value = dtTubePerCust.Rows(i).Item("TubeID").ToString
                DGV1.Rows(DGV1.Rows.Count - 1).Cells("TubeSerial").Value = dtTubePerCust.Rows(i).Item("TubeSerial").ToString
            Next

        End If
        ' Runs even when the guard skips the query, so the totals also reset when the customer is
        ' cleared.
        Count()

    End Sub

    Sub GetPrefix()
        Dim _dt As New DataTable
        JsonSpecial("select distinct (tubecatprefix) as `tubecatprefix` from t_tubecategory where tubecatprefix <> '' and status = '' order by tubecatprefix", _dt)
        cbprefix.DataSource = _dt
        cbprefix.DisplayMember = "tubecatprefix"
        If _dt.Rows.Count > 0 Then
            cbprefix.SelectedIndex = 0
        Else
            cbprefix.SelectedIndex = -1
        End If
    End Sub

    Private Sub FTubeReturn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The grid columns must exist before SetDataCust, because Count reads the ColPick cell of
        ' each row.
        FormView(Me)
        PreformatDGVA()
        DGVView(DGV1, DGV1, DGV1, DGV1)
        SetDataCust("", "")
        GetPrefix()
    End Sub

    Sub Count()

        ' The total is every row; a row counts as picked only when its ColPick value compares
        ' equal to True, so rows that were never ticked are not counted.
        Dim _TotalCount As Integer = DGV1.Rows.Count
        Dim _TotalPick As Integer = 0
        For i As Integer = 0 To DGV1.Rows.Count - 1
            If DGV1.Rows(i).Cells("ColPick").Value = True Then
                _TotalPick = _TotalPick + 1
            End If
        Next

        tbtubetotal.Text = _TotalCount
        tbtubepick.Text = _TotalPick

    End Sub
    Private Sub DGV1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV1.CellContentClick
        ' Commits the pending checkbox edit so the Value read below is the state after the click,
        ' not before it.
        DGV1.CommitEdit(DataGridViewDataErrorContexts.Commit)

        If DGV1.Columns(DGV1.CurrentCell.ColumnIndex).Name = "ColSel" Then
        End If

        ' Ticked rows are drawn in red, the same colour the serial scan uses, so picked tubes look
        ' the same however they were chosen.
        If DGV1.Columns(DGV1.CurrentCell.ColumnIndex).Name = "ColPick" Then
            If DGV1.CurrentRow.Cells("ColPick").Value = True Then
                DGV1.CurrentRow.DefaultCellStyle.SelectionForeColor = Color.Red
                DGV1.CurrentRow.DefaultCellStyle.ForeColor = Color.Red
            Else
                DGV1.CurrentRow.DefaultCellStyle.SelectionForeColor = Color.Black
                DGV1.CurrentRow.DefaultCellStyle.ForeColor = Color.Black
            End If
        End If

        Count()
    End Sub

    Private Sub BtnCustomerClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCustomerClear.Click
        SetDataCust("", "")
    End Sub

    Private Sub BtnCustomerPick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCustomerPick.Click
        ShowSearchCustomer(tbcustname.Text)
    End Sub

    Private Sub tbSerial_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbSerial.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            If CustData(1) = "" Or CustData(1) = "0" Then
                SMessage("Pilih Customer")
                ShowSearchCustomer(tbcustname.Text)
                e.Handled = True
                Exit Sub
            End If
            ' The typed number is padded to four digits and then prefixed: with prefix AB, typing
            ' 12 gives 0012 and then AB0012. Longer input is not cut, and the match below ignores
            ' case.
            Dim _tube As String = tbSerial.Text.PadLeft(4, "0"c)
            tbSerial.Text = _tube.ToUpper
            _tube = cbprefix.Text & _tube
            Dim _found As Boolean = False

            ' Only the first matching row is ticked. Scanning the same serial again leaves it
            ' ticked rather than unticking it.
            For i As Integer = 0 To DGV1.Rows.Count - 1
                If DGV1.Rows(i).Cells("tubeserial").Value.ToString.ToUpper = _tube.ToUpper Then

                    _found = True
                    DGV1.Rows(i).Cells("ColPick").Value = True
                    tbSerial.ForeColor = Color.Black
                    cbprefix.ForeColor = Color.Black
                    DGV1.Rows(i).DefaultCellStyle.SelectionForeColor = Color.Red
                    DGV1.Rows(i).DefaultCellStyle.ForeColor = Color.Red
                    lblastnumber.Text = _tube
                    tbSerial.Text = ""
                    tbSerial.Focus()
                    Exit For

                End If
            Next

            If Not _found Then
                ' A failure to play the alert sound is ignored, so the not-found message and red
                ' text still appear.
                Try
                    My.Computer.Audio.Play(Application.StartupPath + "\sound.wav", AudioPlayMode.Background)
                Catch ex As Exception

                End Try
                lblastnumber.Text = "TIDAK TERSEDIA " & _tube
                tbSerial.ForeColor = Color.Red
                cbprefix.ForeColor = Color.Red
            Else
                lblastnumber.Text = _tube
            End If

            ' After a miss, the wrong serial stays selected so the next scan overwrites it.
            tbSerial.Focus()
            tbSerial.SelectAll()

            ' Marking the Enter key as handled stops the text box from processing it further.
            e.Handled = True
            Count()
        End If


    End Sub

    Private Sub tbSerial_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSerial.TextChanged

    End Sub

    Sub ClearData()
        SetDataCust("", "")
        tbRefFaktur.Text = ""
        tbRefSJ.Text = ""
        tbRemarks.Text = ""
        DGV1.Rows.Clear()
    End Sub
    ''' <summary>
    ''' VSQL slot 1 gets the header statement for cy_tubereturn, and each ticked row adds one detail
    ''' statement from slot 2 on. Slot 0 is not filled. For three ticked rows, VNumRow ends at 4 and
    ''' j runs 0, 1 and 2.
    ''' </summary>
    Sub SaveReturn(ByVal VTotalPick As Integer)


        Dim I As Integer = 0
        Dim VNumRow As Integer = 1
        Dim VSQL(VNumRow) As String
        Dim VData(1, 2) As String 'CUMA POST

        Dim _keterangan As String = tbRemarks.Text
        Dim _tgl As String = Format(DTP1.Value, "yyyy-MM-dd")
        Dim _reffaktur As String = tbRefFaktur.Text
        Dim _refsj As String = tbRefSJ.Text

        ' Slot 0 of these arrays is left empty; columns 1 to 7 pair with values by index.
        TempCol = New String(7) {}
        TempVal = New String(7) {}

        TempCol(1) = "rdate"
        TempCol(2) = "transnoref"
        TempCol(3) = "sjnoref"
        TempCol(4) = "custid"
        TempCol(5) = "custname"
        TempCol(6) = "remarks"
        TempCol(7) = "createdname"

        TempVal(1) = _tgl
        TempVal(2) = _reffaktur
        TempVal(3) = _refsj
        TempVal(4) = CustData(1)
        TempVal(5) = CustData(2)
        TempVal(6) = _keterangan
        TempVal(7) = VUserName
        VSQL(VNumRow) = QInstJSON("cy_tubereturn", TempCol, TempVal, "", "")

        Dim j As Integer
        j = 0
        For i = 0 To DGV1.Rows.Count - 1
            If DGV1.Rows(i).Cells("ColPick").Value = True Then
                VNumRow = VNumRow + 1
                ReDim Preserve VSQL(VNumRow)

                Dim _tid As String = DGV1.Rows(i).Cells("tubeid").Value
                Dim _tser As String = DGV1.Rows(i).Cells("tubeserial").Value

                TempCol3 = New String(2) {}
                TempVal3 = New String(2) {}
                TempCol3(1) = "tubeid"
                TempCol3(2) = "tubeserial"


                TempVal3(1) = _tid
                TempVal3(2) = _tser

                If VTotalPick = 1 Then
                    VSQL(VNumRow) = QInstJSON("cy_tubedetail", TempCol3, TempVal3, "[", "]")

                    VSQL(VNumRow) = QInstJSON("cy_tubedetail", TempCol3, TempVal3, "[", "")


                Else
                    ' The first ticked row carries the table name and the "[" prefix; the rows
                    ' after it pass an empty table name and no prefix.
                    If j = 0 Then
                        VSQL(VNumRow) = QInstJSON("cy_tubedetail", TempCol3, TempVal3, "[", "")
                    ElseIf j - 1 = VTotalPick Then
                        VSQL(VNumRow) = QInstJSON("", TempCol3, TempVal3, "", "")
                    Else
                        VSQL(VNumRow) = QInstJSON("", TempCol3, TempVal3, "", "")
                    End If

                End If
                j = j + 1

            End If

        Next


        ' Row 1 of VData gives the method and the target; QExecuteJSON gets "{" and "]}" as the
        ' outer wrappers for all statements.
        VData(1, 1) = "POST"
        VData(1, 2) = "cy_transtubereturn"

        QExecuteJSON(VSQL, VData, dt, "{", "]}")
        ' When DValid is empty the form is cleared; otherwise the entries stay on screen.
        If DValid = "" Then
            ClearData()
        End If



    End Sub
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Commits a tick still being edited so that it is included in the count.
        DGV1.CommitEdit(DataGridViewDataErrorContexts.Commit)

        Dim _count As Integer = 0
        For i As Integer = 0 To DGV1.Rows.Count - 1
            If DGV1.Rows(i).Cells("ColPick").Value = True Then
                _count = _count + 1
            End If
        Next

        If _count = 0 Then
            SMessage("Pilih Tabung")
            Exit Sub
        End If
        ' The tube check runs before the customer check, so with neither chosen only the tube
        ' message appears.
        If CustData(1) = "" Or CustData(1) = "0" Then
            SMessage("Pilih Customer")
            Exit Sub
        End If

        SaveReturn(_count)

    End Sub

    Private Sub tbcustname_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbcustname.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            Dim _dt As New DataTable
            Dim _cust As String = tbcustname.Text
            ' Matches the name anywhere in the text, with the same escaping as the tube query. No
            ' match shows a message, exactly one match is taken directly, and several matches open
            ' the search dialog.
            JsonSpecial("select * from a_customer where custname Like '%" & Replace(Replace(_cust, "\", "\\"), "'", "''") & "%' and status = ''", _dt)
            If _dt.Rows.Count = 0 Then
                SMessage("Customer Tidak Ditemukan")
                Exit Sub
            ElseIf _dt.Rows.Count = 1 Then
                SetDataCust(_dt.Rows(0).Item("custid"), _dt.Rows(0).Item("custname"))
            Else
                ShowSearchCustomer(tbcustname.Text)
            End If

        End If
    End Sub

    Private Sub tbcustname_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbcustname.TextChanged

    End Sub
End Class
