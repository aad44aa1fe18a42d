''' <summary>
''' This form gathers tubes into a grid by serial number and saves them together as one defect
''' record with one detail entry per tube. On load it builds the grid columns, applies the shared
''' grid and form view settings, and fills the prefix list. Pressing Enter in the serial box joins
''' the chosen prefix to the zero-padded serial, looks the tube up, and adds a match to the grid
''' once. The trash column removes a row. OK needs at least one row, then sends a header entry and
''' the detail entries in one request and clears the form when DValid comes back empty.
''' </summary>
Public Class FTubeAfkir

    ''' <summary>
    ''' The column names set here are the keys that the insert, click and save code use to find
    ''' cells. Every column is read-only, so clicking the trash cell fires a content click instead
    ''' of starting an edit.
    ''' </summary>
    Sub PreformatDGVA()

        Dim ColSelect As New DataGridViewImageColumn
        ColSelect.HeaderText = ""
        ColSelect.Name = "ColSel"
        ColSelect.Image = My.Resources.right_arrow
        ColSelect.ImageLayout = DataGridViewImageCellLayout.NotSet

        Dim ColDelete As New DataGridViewImageColumn
        ColDelete.HeaderText = ""
        ColDelete.Name = "ColDel"
        ColDelete.Image = My.Resources.trash
        ColDelete.ImageLayout = DataGridViewImageCellLayout.NotSet


        DGV1.Columns.Add("tubeid", "id")
        DGV1.Columns.Add("tubeserial", "Serial")
        DGV1.Columns.Add("tubeowner", "Pemilik")
        DGV1.Columns.Add(ColDelete)


        ' The id column is hidden but kept, because the duplicate check and the save both read the
        ' tube id from it.
        DGV1.Columns("tubeid").Visible = False
        DGV1.Columns("tubeserial").Width = 100
        DGV1.Columns("ColDel").Width = 30

        For i As Integer = 0 To DGV1.Columns.Count - 1
            DGV1.Columns(i).ReadOnly = True
        Next


    End Sub

    ''' <summary>
    ''' A tube whose id is already in the grid is ignored. Otherwise it is added once. The new row
    ''' is always the last one, which is why Count - 1 addresses it.
    ''' </summary>
    Sub InsertDataTube(ByVal VTubeID As String, VTubeSerial As String, VTubeOwner As String)
        For j As Integer = 0 To DGV1.Rows.Count - 1
            If DGV1.Rows(j).Cells("tubeid").Value.ToString = VTubeID Then Exit Sub
        Next

        DGV1.Rows.Add()
        DGV1.Rows(DGV1.Rows.Count - 1).Cells("TubeID").Value = VTubeID
        DGV1.Rows(DGV1.Rows.Count - 1).Cells("TubeSerial").Value = VTubeSerial
        DGV1.Rows(DGV1.Rows.Count - 1).Cells("TubeOwner").Value = VTubeOwner
    End Sub


    Public Sub GetPrefix()
        Dim DT5 As New DataTable
        ' The query returns only distinct, non-blank prefixes with an empty status, in sorted
        ' order.
        JsonSpecial("select distinct (tubecatprefix) as `tubecatprefix` from t_tubecategory where tubecatprefix <> '' and status = '' order by tubecatprefix", DT5)
        cbprefix.DataSource = DT5
        cbprefix.DisplayMember = "tubecatprefix"
        ' With no prefixes, nothing is selected, so the prefix text joined to the serial is empty.
        If DT5.Rows.Count > 0 Then
            cbprefix.SelectedIndex = 0
        Else
            cbprefix.SelectedIndex = -1
        End If

    End Sub
    Private Sub FTubeAfkir_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormView(Me)
        PreformatDGVA()
        DGVView(DGV1, DGV1, DGV1, DGV1)
        GetPrefix()
    End Sub

    Private Sub DGV1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV1.CellContentClick
        DGV1.CommitEdit(DataGridViewDataErrorContexts.Commit)
        If DGV1.Columns(DGV1.CurrentCell.ColumnIndex).Name = "ColSel" Then

        End If
        ' Removing the row also drops that tube from what SaveAfkirTube sends, because the save
        ' reads the grid directly.
        If DGV1.Columns(DGV1.CurrentCell.ColumnIndex).Name = "ColDel" Then
            DGV1.Rows.RemoveAt(DGV1.CurrentRow.Index)
        End If
    End Sub

  
    Private Sub tbSerial_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbSerial.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            ' PadLeft only lengthens text shorter than four characters. With prefix "AB" and input
            ' "7", the box shows "0007" and the query looks up "AB0007".
            Dim serial = tbSerial.Text.PadLeft(4, "0")
            tbSerial.Text = serial.ToUpper
            serial = cbprefix.Text + serial
            Dim DT1 As New DataTable
            ' Backslashes and single quotes in the serial are doubled before it is placed in the
            ' query text.
            JsonSpecial("select * from t_tubelist a " + _
                       "where (a.tubeserial = '" + serial.Replace("\", "\\").Replace("'", "''") + "') and (a.status = '')", DT1)
            ' Exactly one match adds the tube and clears the box for the next scan. No match plays
            ' a sound and turns both inputs red. Several matches change nothing visible.
            If DT1.Rows.Count = 1 Then
                InsertDataTube(DT1.Rows(0).Item("tubeid").ToString, DT1.Rows(0).Item("tubeserial").ToString, DT1.Rows(0).Item("tubeownername").ToString)
                lblastnumber.Text = DT1.Rows(0).Item("tubeserial").ToString
                tbSerial.ForeColor = Color.Black
                cbprefix.ForeColor = Color.Black

                tbSerial.Text = ""
                tbSerial.Focus()
            Else
                If DT1.Rows.Count = 0 Then
                    Try
                        ' If the sound file is missing or cannot play, the error is swallowed and
                        ' the red warning is still shown.
                        My.Computer.Audio.Play(Application.StartupPath + "\sound.wav", AudioPlayMode.Background)
                    Catch ex As Exception
                    End Try
                    lblastnumber.Text = "TIDAK TERSEDIA " + serial
                    tbSerial.ForeColor = Color.Red
                    cbprefix.ForeColor = Color.Red

                End If
            End If
            ' Marking the key as handled keeps the Enter key from being processed further by the
            ' text box.
            e.Handled = True

        End If
    End Sub

    Private Sub tbSerial_TextChanged(sender As Object, e As EventArgs) Handles tbSerial.TextChanged

    End Sub


    Sub ClearData()
        tbRemarks.Text = ""
        DGV1.Rows.Clear()

    End Sub

    ''' <summary>
    ''' Slot 0 of request and of the Temp arrays is never filled. Index 1 holds the defect header,
    ''' and grid row i becomes request(i + 2).
    ''' </summary>
    Sub SaveAfkirTube()
        Dim vdefectdate, vremarks As String
        Dim count As Integer = 1
        Dim request(count) As String
        Dim TDetail(1, 2) As String
        vremarks = tbRemarks.Text
        vdefectdate = Format(DTP1.Value, "yyyy-MM-dd")

        ReDim TempCol(3)
        ReDim TempVal(3)
        TempCol(1) = "defectdate"
        TempCol(2) = "remarks"
        TempCol(3) = "createdname"


        TempVal(1) = vdefectdate
        TempVal(2) = vremarks
        TempVal(3) = VUserName

        request(count) = QInstJSON("cy_tubedefect", TempCol, TempVal, "", "")
        For i As Integer = 0 To DGV1.Rows.Count - 1 Step 1
            count = count + 1
            ReDim Preserve request(count)
            Dim vtubeid, vtubeserial As String
            vtubeid = DGV1.Rows(i).Cells("tubeid").Value
            vtubeserial = DGV1.Rows(i).Cells("tubeserial").Value

            ReDim TempCol3(2)
            TempCol3(1) = "tubeid"
            TempCol3(2) = "tubeserial"

            ReDim TempVal3(2)
            TempVal3(1) = vtubeid
            TempVal3(2) = vtubeserial

            ' Detail entries are bracketed as one list: the first row passes "[", the last passes
            ' "]", and a single row passes both. With three rows, request(2) opens, request(3)
            ' has neither and request(4) closes.
            If DGV1.Rows.Count = 1 Then
                request(count) = QInstJSON("cy_tubedetail", TempCol3, TempVal3, "[", "]")
            Else
                If i = 0 Then
                    request(count) = QInstJSON("cy_tubedetail", TempCol3, TempVal3, "[", "")
                Else
                    If i = DGV1.Rows.Count - 1 Then
                        request(count) = QInstJSON("", TempCol3, TempVal3, "", "]")
                    Else
                        request(count) = QInstJSON("", TempCol3, TempVal3, "", "")
                    End If
                End If
            End If
        Next

        ' Only row 1 of TDetail is filled, with the HTTP method and the endpoint name.
        TDetail(1, 1) = "POST"
        TDetail(1, 2) = "cy_transtubedefect"

        ' The whole request array is wrapped in a single pair of braces and sent in one call.
        QExecuteJSON(request, TDetail, dt, "{", "}")

        If DValid = "" Then
            SMessage("Tabung Afkir - Disimpan")
            ClearData()
        Else
            SMessage("Error")

        End If
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        ' An empty grid is stopped here, so the save always has at least one detail entry to
        ' bracket.
        If DGV1.Rows.Count = 0 Then
            SMessage("Pilih Tabung")
            Exit Sub
        End If

        SaveAfkirTube()
    End Sub
End Class
