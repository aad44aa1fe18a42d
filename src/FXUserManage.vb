''' <summary>
''' Manages application user accounts on a grid-and-form screen: users with an empty userstatus are
''' listed by username, and a set of checkboxes holds each user's access rights. Rights move between
''' the checkboxes and the userright column as a fixed-position string of "0" and "1" characters,
''' built by UserRightALL and read back by RevRightAll. Choosing a row through the arrow column
''' stores its username in EditID, and the edit and reset-password saves then target that user.
''' Every save builds SQL text, runs it through JsonSpecial, and on an empty DValid reloads the grid
''' and clears the form.
''' </summary>
Public Class FXUserManage
    ''' <summary>
    ''' Username of the row chosen with the select column; empty or "0" means nothing is chosen,
    ''' which BtnEdit and BtnResetPWD check before saving.
    ''' </summary>
    Dim EditID As String

    ''' <summary>
    ''' Adds a hidden id column, the visible name column, then the select and delete image columns
    ''' that DGV1_CellClick recognises by Name. It must run before GetUser, which addresses cells by
    ''' these names.
    ''' </summary>
    Sub PreformatDGVA()
        Dim ColImg As New DataGridViewImageColumn
        Dim ColImg2 As New DataGridViewImageColumn

        With ColImg
            .HeaderText = "SLCT"
            .Name = "ColSel"
            .Image = My.Resources.right_arrow
            .ImageLayout = DataGridViewImageCellLayout.NotSet
        End With
        With ColImg2
            .HeaderText = "DEL"
            .Name = "ColDel"
            .Image = My.Resources.delete
            .ImageLayout = DataGridViewImageCellLayout.NotSet
        End With

        DGV1.Columns.Add("id", "id")
        DGV1.Columns.Add("nama", "Username")
        DGV1.Columns.Add(ColImg)
        DGV1.Columns.Add(ColImg2)

        DGV1.Columns("id").Visible = False
        DGV1.Columns("nama").Width = 100
        DGV1.Columns("ColSel").Width = 40
        DGV1.Columns("ColDel").Width = 40

    End Sub
    Sub GetUser(vkeyword As String)
        Dim dt As New DataTable
        ' Backslashes and single quotes in the keyword are doubled so it stays inside the quoted
        ' LIKE pattern. Only rows with an empty userstatus return, so users marked 'D' by
        ' SaveJSONDel drop out of the list.
        Call JsonSpecial("select * from u_user where  (username like '%" + vkeyword.Replace("\", "\\").Replace("'", "''") + "%')  and (userstatus = '')", dt)
        DGV1.Rows.Clear()
        ' Both the hidden id and the visible name get the username, so EditID and the delete id
        ' are usernames.
        For i = 0 To dt.Rows.Count - 1
            DGV1.Rows.Add()
            DGV1.Rows(i).Cells("id").Value = dt.Rows(i)("username")
            DGV1.Rows(i).Cells("nama").Value = dt.Rows(i)("username")
        Next
    End Sub
    ''' <summary>
    ''' Returns the form to add mode: unchecks all rights, forgets the selection and hides the edit
    ''' label and box.
    ''' </summary>
    Sub ClearData()
        Call clrcb()
        EditID = ""
        tbnama.Text = ""
        tbpwd.Text = ""
        tbedit.Text = ""
        tbedit.Visible = False
        lbedit.Visible = False
    End Sub
    Function UserRightALL()
        ' Slots 0 to 50 give a 51-character result. Groups are spaced by tens: master 1-5,
        ' transaksi 11-12, piutang 21, tabung 31-33, report 41-46. Index 0 and the gaps between
        ' groups are never set.
        Dim uRight(50) As String
        If cbmasterkategoriharga.Checked = True Then uRight(1) = "1"
        If cbmastercustomer.Checked = True Then uRight(2) = "1"
        If cbmasteritem.Checked = True Then uRight(3) = "1"
        If cbmastertabung.Checked = True Then uRight(4) = "1"
        If cbmasterharga.Checked = True Then uRight(5) = "1"

        If cbtransaksipenjualan.Checked = True Then uRight(11) = "1"
        If cbtransaksiprint.Checked = True Then uRight(12) = "1"

        If cbpiutangpelunasan.Checked = True Then uRight(21) = "1"

        If cbtabungmasuk.Checked = True Then uRight(31) = "1"
        If cbtabungmutasi.Checked = True Then uRight(32) = "1"
        If cbtabungafkir.Checked = True Then uRight(33) = "1"

        If cbreportharga.Checked = True Then uRight(41) = "1"
        If cbreportpenjualan.Checked = True Then uRight(42) = "1"
        If cbreporttabung.Checked = True Then uRight(43) = "1"
        If cbreportpiutang.Checked = True Then uRight(44) = "1"
        If cbreportpenerimaan.Checked = True Then uRight(45) = "1"
        If cbreportkepemilikantabung.Checked = True Then uRight(46) = "1"

        Dim tempu As String = ""
        ' Val of an unset slot is 0, so each position becomes "0" or "1". Example: with only
        ' cbmastercustomer and cbtransaksipenjualan checked, the result is "001", then eight "0",
        ' then "1", then thirty-nine "0".
        For i = 0 To 50
            tempu = tempu & Val(uRight(i))
        Next

        Return tempu

    End Function
    ''' <summary>
    ''' Inverse of UserRightALL: clears every box, then checks those whose character position holds
    ''' "1". A string shorter than 47 characters throws at the first missing position, after the
    ''' earlier boxes are already set.
    ''' </summary>
    Sub RevRightAll(URight As String)
        Call clrcb()
        If URight(1) = "1" Then cbmasterkategoriharga.Checked = True
        If URight(2) = "1" Then cbmastercustomer.Checked = True
        If URight(3) = "1" Then cbmasteritem.Checked = True
        If URight(4) = "1" Then cbmastertabung.Checked = True
        If URight(5) = "1" Then cbmasterharga.Checked = True

        If URight(11) = "1" Then cbtransaksipenjualan.Checked = True
        If URight(12) = "1" Then cbtransaksiprint.Checked = True

        If URight(21) = "1" Then cbpiutangpelunasan.Checked = True

        If URight(31) = "1" Then cbtabungmasuk.Checked = True
        If URight(32) = "1" Then cbtabungmutasi.Checked = True
        If URight(33) = "1" Then cbtabungafkir.Checked = True

        If URight(41) = "1" Then cbreportharga.Checked = True
        If URight(42) = "1" Then cbreportpenjualan.Checked = True
        If URight(43) = "1" Then cbreporttabung.Checked = True
        If URight(44) = "1" Then cbreportpiutang.Checked = True
        If URight(45) = "1" Then cbreportpenerimaan.Checked = True
        If URight(46) = "1" Then cbreportkepemilikantabung.Checked = True
    End Sub
    ''' <summary>
    ''' ClearData and RevRightAll call this first so no tick carries over from a previously shown
    ''' user.
    ''' </summary>
    Sub clrcb()
        cbmasterkategoriharga.Checked = False
        cbmastercustomer.Checked = False
        cbmasteritem.Checked = False
        cbmastertabung.Checked = False
        cbmasterharga.Checked = False

        cbtransaksipenjualan.Checked = False
        cbtransaksiprint.Checked = False

        cbpiutangpelunasan.Checked = False

        cbtabungmasuk.Checked = False
        cbtabungmutasi.Checked = False
        cbtabungafkir.Checked = False

        cbreportharga.Checked = False
        cbreportpenjualan.Checked = False
        cbreporttabung.Checked = False
        cbreportpiutang.Checked = False
        cbreportpenerimaan.Checked = False
        cbreportkepemilikantabung.Checked = False
    End Sub

    Sub SaveJSONAdd()
        ' Duplicate check by username before inserting; a count above zero stops the insert with a
        ' message.
        Dim Vcek As String = JsonSpecialScalar("select count(*) from u_user U where username = '" + tbnama.Text.Replace("\", "\\").Replace("'", "''") + "' and status = ''", False)
        If Val(Vcek) > 0 Then
            SMessage("user SUDAH TERDAFTAR")
        Else
            Dim q As String()
            Dim now As String = GetNow()
            Dim userright As String = UserRightALL()
            ' Columns and values pair by index 1 to 5, and index 0 is left unset. The new user
            ' starts with an empty status, which matches GetUser's filter.
            ReDim TempCol(5)
            ReDim TempVal(5)
            TempCol(1) = "username"
            TempCol(2) = "userpwd"
            TempCol(3) = "userright"
            TempCol(4) = "userauthcode"
            TempCol(5) = "userstatus"
            TempVal(1) = MQ(tbnama.Text)
            TempVal(2) = MQ(tbpwd.Text)
            TempVal(3) = userright
            TempVal(4) = "" ' userauthcode
            TempVal(5) = "" ' userstatus

            ReDim q(1)

            q(1) = QInstStr("u_user", TempCol, TempVal)

            dt = New DataTable
            Call JsonSpecial(q(1), dt)

            ' An empty DValid after the call counts as success: the grid reloads with the current
            ' search text and the form returns to add mode.
            If DValid = "" Then
                Call GetUser(tbsearch.Text)
                Call ClearData()
            Else
                Call SMessage("Error")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Deletion is a status change: userstatus becomes 'D', so the row stays but GetUser no longer
    ''' lists it.
    ''' </summary>
    Sub SaveJSONDel(VdelID As String)
        Dim now As String = GetNow()
        Dim VCNow As String = Format(CDate(now), "yyyyMMddHHmmss")
        ReDim TempCol(1)

        TempCol(1) = "userstatus = 'D'"

        ReDim TempWHR(1)
        TempWHR(1) = "username = '" + VdelID.Replace("\", "\\").Replace("'", "''") + "'"

        Dim q(1) As String

        q(1) = QUpdtStr("u_user", TempCol, TempWHR)

        dt = New DataTable
        Call JsonSpecial(q(1), dt)

        If DValid = "" Then
            Call GetUser(tbsearch.Text)
            Call ClearData()
        Else
            Call SMessage("Error")
        End If

    End Sub
    ''' <summary>
    ''' Only userright is rewritten, with the string from UserRightALL. The row is chosen by the
    ''' EditID field, and the username and password stay as they are.
    ''' </summary>
    Sub SaveJSONEdit(VEditID As String)
        Dim userright As String = UserRightALL()
        Dim now As String = GetNow()
        ReDim TempCol(1)

        TempCol(1) = "userright = '" + userright + "'"

        ReDim TempWHR(1)
        TempWHR(1) = "username = '" + EditID.Replace("\", "\\").Replace("'", "''") + "'"

        Dim q(1) As String

        q(1) = QUpdtStr("u_user", TempCol, TempWHR)

        dt = New DataTable
        Call JsonSpecial(q(1), dt)

        If DValid = "" Then
            Call GetUser(tbsearch.Text)
            Call ClearData()
        Else
            Call SMessage("Error")
        End If
    End Sub
    Sub SaveJSONResetPwd(VEditID As String)
        Dim now As String = GetNow()
        ReDim TempCol(1)

        ' This is an unquoted column-to-column assignment, so the password of each matched row
        ' becomes its own username, as the confirmation text in BtnResetPWD states.
        TempCol(1) = "userpwd = username"

        ReDim TempWHR(1)
        TempWHR(1) = "username = '" + EditID.Replace("\", "\\").Replace("'", "''") + "'"

        Dim q(1) As String

        q(1) = QUpdtStr("u_user", TempCol, TempWHR)

        dt = New DataTable
        Call JsonSpecial(q(1), dt)

        If DValid = "" Then
            Call GetUser(tbsearch.Text)
            Call ClearData()
        Else
            Call SMessage("Error")
        End If
    End Sub

    ''' <summary>
    ''' The grid columns are set up here. The list stays empty until a search or a save calls
    ''' GetUser.
    ''' </summary>
    Private Sub FXUserManage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call DGVView(DGV1, DGV1, DGV1, DGV1)
        Call PreformatDGVA()
        Me.WindowState = FormWindowState.Maximized
        tbnama.Focus()
        EditID = ""
    End Sub

    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles BtnAdd.Click
        ' Only spaces are trimmed for the emptiness test. Both fields must be non-blank before
        ' SaveJSONAdd runs.
        If tbnama.Text.Trim(" ") = "" Then
            SMessage("Isi UserName")
            tbnama.Focus()
        ElseIf tbpwd.Text.Trim(" ") = "" Then
            SMessage("Isi Password")
            tbpwd.Focus()
        Else
            Call SaveJSONAdd()
        End If
    End Sub

    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        If EditID = "0" Or EditID = "" Then
            SMessage("User Belum Dipilih")
        Else
            Call SaveJSONEdit(EditID)
        End If
    End Sub

    Private Sub DGV1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV1.CellClick
        ' Row index -1 is the header and is ignored. The column comes from CurrentCell, and its
        ' Name decides between selecting and deleting.
        If e.RowIndex <> -1 Then

            If DGV1.Columns(DGV1.CurrentCell.ColumnIndex).Name = "ColSel" Then
                BtnEdit.Visible = True
                BtnResetPWD.Visible = True
                EditID = DGV1.CurrentRow.Cells("id").Value.ToString
                Dim dt As New DataTable
                ' Reloads the user by username; the form is filled only when exactly one row
                ' returns.
                Call JsonSpecial("select * from u_user  where username = '" + EditID.Replace("\", "\\").Replace("'", "''") + "'", dt)
                If dt.Rows.Count = 1 Then
                    lbedit.Visible = True
                    tbedit.Visible = True
                    tbedit.Text = dt.Rows(0)("username")
                    ' clrcb runs first, so a blank userright leaves every box unchecked. So does
                    ' an exception, swallowed by the empty Catch, raised on reading the field or
                    ' at position 1, instead of showing the previous user's rights.
                    Try
                        Call clrcb()
                        Dim ur As String = dt.Rows(0)("userright")
                        If RemoveSpaces(ur) <> "" Then
                            Call RevRightAll(ur)
                        Else
                        End If
                    Catch ex As Exception

                    End Try
                End If
            End If
            If DGV1.Columns(DGV1.CurrentCell.ColumnIndex).Name = "ColDel" Then
                Dim vDelID As String = DGV1.CurrentRow.Cells("id").Value.ToString
                ' SDialog sets ResConf; only "1" goes on to the soft delete.
                Call SDialog("Hapus User?")
                If ResConf = "1" Then
                    Call SaveJSONDel(vDelID)
                Else

                End If
            End If


        End If
    End Sub

    Private Sub DGV1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV1.CellContentClick

    End Sub

    Private Sub BtnResetPWD_Click(sender As Object, e As EventArgs) Handles BtnResetPWD.Click
        If EditID = "0" Or EditID = "" Then
            SMessage("User Belum Dipilih")
        Else
            ' Any answer but "1" leaves the password unchanged.
            Call SDialog("Reset Pwd?" + vbCrLf + "Password baru = username")
            If ResConf <> "1" Then
                Exit Sub
            End If
            Call SaveJSONResetPwd(EditID)
        End If
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        GetUser(tbsearch.Text)
    End Sub
End Class
