''' <summary>
''' Keeps a customer list: it searches active customers into DGV1, adds a new customer from the form
''' fields, and opens the edit form or deletes through icon columns in the grid. Saving and deleting
''' fill the shared MVariable.TempCol and TempVal arrays in parallel, build a request with
''' MConnJSON.QInstJSON and post it. An empty MVariable.DValid afterwards is treated as success.
''' Three price category slots live in form fields set by the SetDataPC methods and read at save
''' time. PreformatDGVA must run before any rows are added, because cells are addressed by the
''' column names it creates.
''' </summary>
Public Class FMasterCustomer
    ''' <summary>
    ''' Slot arrays use indexes 1 (id) and 2 (name), and index 0 stays unused. They hold Nothing
    ''' until a SetDataPC method or ClearData runs.
    ''' </summary>
    Dim PCFirstData(2) As String
    Dim PCSecondData(2) As String
    Dim PCThirdData(2) As String

    Sub PreformatDGVA()

        Dim ColDelete As New DataGridViewImageColumn
        With ColDelete
            .HeaderText = ""
            .Name = "ColDel"
            .Image = My.Resources.trash '' for original size image
            .ImageLayout = DataGridViewImageCellLayout.NotSet '' for original size image
        End With

        Dim ColEdit As New DataGridViewImageColumn
        With ColEdit
            .HeaderText = ""
            .Name = "ColEdit"
            .Image = My.Resources.edit '' for original size image
            .ImageLayout = DataGridViewImageCellLayout.NotSet '' for original size image
        End With

        With DGV1
            ' The id and code columns are hidden but kept, because the edit and delete handlers
            ' read custid from the current row. Only the name and the two icons show.
            .Columns.Add("custid", "id")
            .Columns.Add("custcode", "Kode Customer")
            .Columns.Add("custname", "Nama Customer")
            .Columns.Add(ColEdit)
            .Columns.Add(ColDelete)
            .Columns.Item("custid").Visible = False
            .Columns.Item("custcode").Visible = False
            .Columns.Item("custname").Width = 200
            .Columns.Item("ColDel").Width = 30
            .Columns.Item("ColEdit").Width = 30
        End With
    End Sub

    Public Sub GetSave_Customer(ByVal VCustName As String)
        Dim cektempdt As New DataTable
        ' Backslashes and quotes are doubled, and spaces become wildcards, so "ab c" becomes
        ' '%ab%c%' and matches both words in that order. Only rows whose custstatus and status are
        ' both empty are listed.
        MConnJSON.JsonSpecial("select * from a_customer where (custname like '%" & VCustName.Replace("\", "\\").Replace("'", "''").Replace(" ", "%") & "%') and custstatus = '' and status = ''", cektempdt)
        ' Clearing first keeps grid row i aligned with table row i, since each Rows.Add appends
        ' and the loop then addresses Rows(i) by the same index.
        DGV1.Rows.Clear()
        For i = 0 To cektempdt.Rows.Count - 1 Step 1
            DGV1.Rows.Add()
            DGV1.Rows(i).Cells("custid").Value = cektempdt.Rows(i).Item("custid")
            DGV1.Rows(i).Cells("custcode").Value = cektempdt.Rows(i).Item("custcode")
            DGV1.Rows(i).Cells("custname").Value = cektempdt.Rows(i).Item("custname")
        Next
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        GetSave_Customer(tbsearch.Text)
    End Sub

    Private Sub tbsearch_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbsearch.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            BtnSearch.PerformClick()
            ' Marking the key handled keeps Enter from being processed further by the text box
            ' after the search runs.
            e.Handled = True
        End If
    End Sub
    Private Sub FMasterCustomer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MView.FormView(Me)
        ' Calling PreformatDGVA again would add the same column names a second time, so it runs
        ' only here on Load.
        PreformatDGVA()
        MView.DGVView(DGV1, DGV1, DGV1, DGV1)
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Dim VCustName As String = tbcustname.Text
        ' Only spaces are stripped before the test, so a name made only of spaces is rejected.
        If VCustName.Replace(" ", "") = "" Then
            tbcustname.Focus()
            MCommon.SMessage("Isi Nama Customer")
            Exit Sub
        End If

        ' Counts exact name matches among active customers only. Val turns a non-numeric or empty
        ' result into 0, which lets the save go on.
        Dim sVal = MConnJSON.JsonSpecialScalar("select count(*) from a_customer where custname = '" & VCustName.Replace("\", "\\").Replace("'", "''") & "'  and custstatus = '' and status = ''", False)

        If Val(sVal) > 0 Then
            MCommon.SMessage("Nama Customer sudah tersimpan")
            Exit Sub
        End If

        Dim VCustAddress As String = tbaddress.Text
        Dim VCustCity As String = tbcity.Text
        Dim VCustPhone As String = tbphone.Text
        Dim VCustHp As String = tbhp.Text
        Dim VCustEmail As String = ""
        Dim VCustRemarks As String = tbremarks.Text

        ' "F" stays the value when neither radio of a pair is checked. ClearData resets both pairs
        ' to yes.
        Dim VCustPPN As String = "F"
        Dim VCustTube As String = "F"

        If rbppnyes.Checked = True Then
            VCustPPN = "T"
        ElseIf rbppnno.Checked = True Then
            VCustPPN = "F"
        End If

        If rbtubeyes.Checked = True Then
            VCustTube = "T"
        ElseIf rbtubeno.Checked = True Then
            VCustTube = "F"
        End If

        ' New String(17) gives indexes 0 to 17. Index 0 is left Nothing and the 17 column/value
        ' pairs start at 1, matching the 1-based request arrays below.
        MVariable.TempCol = New String(17) {}
        MVariable.TempVal = New String(17) {}


        MVariable.TempCol(1) = "custcode"
        MVariable.TempCol(2) = "custname"
        MVariable.TempCol(3) = "hastube"
        MVariable.TempCol(4) = "hasppn"
        MVariable.TempCol(5) = "custaddress"
        MVariable.TempCol(6) = "custcity"
        MVariable.TempCol(7) = "custphone"
        MVariable.TempCol(8) = "custmphone"
        MVariable.TempCol(9) = "custemail"
        MVariable.TempCol(10) = "custremarks"
        MVariable.TempCol(11) = "pcid_first"
        MVariable.TempCol(12) = "pcname_first"
        MVariable.TempCol(13) = "pcid_second"
        MVariable.TempCol(14) = "pcname_second"
        MVariable.TempCol(15) = "pcid_third"
        MVariable.TempCol(16) = "pcname_third"
        MVariable.TempCol(17) = "createdname"

        ' The customer code is sent empty.
        MVariable.TempVal(1) = ""
        MVariable.TempVal(2) = VCustName
        MVariable.TempVal(3) = VCustTube
        MVariable.TempVal(4) = VCustPPN
        MVariable.TempVal(5) = VCustAddress
        MVariable.TempVal(6) = VCustCity
        MVariable.TempVal(7) = VCustPhone
        MVariable.TempVal(8) = VCustHp
        MVariable.TempVal(9) = VCustEmail
        MVariable.TempVal(10) = VCustRemarks
        ' PCfirst
        MVariable.TempVal(11) = PCFirstData(1)
        ' If no category was picked since the form opened and ClearData never ran, these values
        ' are Nothing rather than an empty string.
        MVariable.TempVal(12) = PCFirstData(2)
        'pcsecond
        MVariable.TempVal(13) = PCSecondData(1)
        MVariable.TempVal(14) = PCSecondData(2)
        'pcthird
        MVariable.TempVal(15) = PCThirdData(1)
        MVariable.TempVal(16) = PCThirdData(2)

        MVariable.TempVal(17) = MVariable.VUserName

        ' One request is sent, held at index 1. Row 1 of arrM pairs the HTTP method with the
        ' endpoint name for that request.
        Dim arrQ(1) As String
        Dim arrM(1, 2) As String
        arrM(1, 1) = "POST"
        arrM(1, 2) = "ax_addcustomer"
        arrQ(1) = MConnJSON.QInstJSON("", MVariable.TempCol, MVariable.TempVal, "", "")
        'proceed posting
        MConnJSON.QExecuteJSON(arrQ, arrM, MVariable.dtResultJson, "", "")

        ' Only on success is the form cleared and the list reloaded with the current search text,
        ' so the new customer appears if it matches.
        If MVariable.DValid = "" Then
            MCommon.SMessage("Customer Disimpan")
            ClearData()
            GetSave_Customer(tbsearch.Text)
        End If
    End Sub
    Public Sub ClearData()
        tbcustname.Text = ""
        tbhp.Text = ""
        tbphone.Text = ""
        tbremarks.Text = ""
        tbaddress.Text = ""
        tbcity.Text = ""
        rbppnyes.Checked = True
        rbtubeyes.Checked = True
        SetDataPCFirst("", "")
        SetDataPCSecond("", "")
        SetDataPCThird("", "")

    End Sub

    Private Sub DGV1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV1.CellContentClick
        ' The column is taken from the current cell, which the click has just moved to, rather
        ' than from e.
        If DGV1.Columns(DGV1.CurrentCell.ColumnIndex).Name = "ColEdit" Then
            Dim CustId = DGV1.CurrentRow.Cells("custid").Value.ToString
            ' The id is handed over before the modal dialog opens. This grid is not reloaded after
            ' the dialog closes.
            FMasterCustomerEdit.SetDataEdit(CustId)
            FMasterCustomerEdit.ShowDialog()
        End If

        If DGV1.Columns(DGV1.CurrentCell.ColumnIndex).Name = "ColDel" Then
            Dim CustId = DGV1.CurrentRow.Cells("custid").Value.ToString
            Dim CustName = DGV1.CurrentRow.Cells("custname").Value.ToString
            MCommon.SDialog("Hapus " & CustName & "?")

            ' The confirmation result comes back through the shared MVariable.ResConf, and any
            ' value but "1" cancels the delete.
            If MVariable.ResConf <> "1" Then
                Exit Sub
            End If


            MVariable.TempCol = New String(2) {}
            MVariable.TempVal = New String(2) {}

            MVariable.TempCol(1) = "custid"
            MVariable.TempCol(2) = "createdname"

            MVariable.TempVal(1) = CustId
            MVariable.TempVal(2) = MVariable.VUserName
            Dim arrQ(1) As String
            Dim arrM(1, 2) As String
            arrQ(1) = MConnJSON.QInstJSON("", MVariable.TempCol, MVariable.TempVal, "", "")
            ' The single-request call takes the method and endpoint directly, so arrM is not
            ' filled here.
            MConnJSON.QExecuteJSONSingle(arrQ, "POST", "ax_deletecustomer", MVariable.dtResultJson, "", "")
            If MVariable.DValid = "" Then
                MCommon.SMessage("Customer Dihapus")
                ' The row is removed locally instead of re-running the search.
                DGV1.Rows.RemoveAt(DGV1.CurrentRow.Index)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Stores the id and name in the first slot and shows only the name. An empty pair resets the
    ''' slot, which ClearData and the clear button rely on.
    ''' </summary>
    Public Sub SetDataPCFirst(ByVal VPCID As String, ByVal VPCName As String)
        PCFirstData(1) = VPCID
        PCFirstData(2) = VPCName
        tbpcname1.Text = PCFirstData(2)
    End Sub

    Public Sub SetDataPCSecond(ByVal VPCID As String, ByVal VPCName As String)
        PCSecondData(1) = VPCID
        PCSecondData(2) = VPCName
        tbpcname2.Text = PCSecondData(2)
    End Sub
    Public Sub SetDataPCThird(ByVal VPCID As String, ByVal VPCName As String)
        PCThirdData(1) = VPCID
        PCThirdData(2) = VPCName
        tbpcname3.Text = PCThirdData(2)
    End Sub

    Private Sub BtnPCSearchFirst_Click(sender As Object, e As EventArgs) Handles BtnPCSearchFirst.Click
        ' A fresh dialog is created per click and shown modally. The VarSearchPriceCat value set
        ' just before it is the only difference between the three search buttons.
        Dim FSearch As New FSearchPriceCat
        MVariable.VarSearchPriceCat = "CustAddFirst"
        FSearch.ShowDialog()
    End Sub
    Private Sub BtnPCSearchSecond_Click(sender As Object, e As EventArgs) Handles BtnPCSearchSecond.Click
        Dim FSearch As New FSearchPriceCat
        MVariable.VarSearchPriceCat = "CustAddSecond"
        FSearch.ShowDialog()
    End Sub

    Private Sub BtnPCSearchThird_Click(sender As Object, e As EventArgs) Handles BtnPCSearchThird.Click
        Dim FSearch As New FSearchPriceCat
        MVariable.VarSearchPriceCat = "CustAddThird"
        FSearch.ShowDialog()
    End Sub

    Private Sub BtnPCClearFirst_Click(sender As Object, e As EventArgs) Handles BtnPCClearFirst.Click
        ' Resets only the first slot and its name box.
        SetDataPCFirst("", "")
    End Sub

    Private Sub BtnPCClearSecond_Click(sender As Object, e As EventArgs) Handles BtnPCClearSecond.Click
        SetDataPCSecond("", "")
    End Sub

    Private Sub BtnPCClearThird_Click(sender As Object, e As EventArgs) Handles BtnPCClearThird.Click
        SetDataPCThird("", "")
    End Sub
End Class
