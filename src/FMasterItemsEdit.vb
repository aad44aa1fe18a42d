''' <summary>
''' Edits one tube category record. SetDataEdit looks up the row by id, fills the text boxes and the
''' yes/no radio pairs, and keeps the id in EditData(1). BtnSave_Click turns the radio pairs back
''' into T/F flags and fills the shared MVariable.TempCol and TempVal arrays as paired columns and
''' values. It then posts them as a JSON edit request. On success it refreshes that row in
''' FMasterItems, clears the form and closes it. SetDataEdit must run before saving, because the id
''' that is sent comes only from it.
''' </summary>
Public Class FMasterItemsEdit
    ''' <summary>
    ''' EditData(1) holds the id of the category being edited; index 0 is not used.
    ''' </summary>
    Dim EditData(1) As String
    Dim SavedData(2) As String
    Sub SetDataEdit(ByVal VTUBECATID As String)
        ReDim SavedData(3)
        EditData(1) = VTUBECATID
        Dim dt As New DataTable
        ' Single quotes in the id are doubled so that the value stays inside the SQL string
        ' literal.
        Dim SQry As String = "select * from t_tubecategory " & _
        "where tubecatid = '" & Replace(VTUBECATID, "'", "''") & "'"
        Call MConnJSON.JsonSpecial(SQry, dt)

        ' If no row or more than one row matches, the load stops and the fields keep whatever they
        ' showed before.
        If dt.Rows.Count <> 1 Then
            Call MCommon.SMessage("Error")
            Exit Sub
        End If

        tbitemname.Text = dt.Rows(0)("tubecatname")
        tbprefix.Text = dt.Rows(0)("tubecatprefix")
        tbmetric.Text = dt.Rows(0)("tubecatmetric")
        tbdensity.Text = dt.Rows(0)("tubecatdensity")

        ' A flag that is neither "T" nor "F" leaves both buttons of the pair as they were.
        If dt.Rows(0)("hasstock") = "T" Then
            rbstockyes.Checked = True
        ElseIf dt.Rows(0)("hasstock") = "F" Then
            rbstockno.Checked = True
        End If

        If dt.Rows(0)("hastube") = "T" Then
            rbtubeyes.Checked = True
        ElseIf dt.Rows(0)("hastube") = "F" Then
            rbtubeno.Checked = True
        End If

        If dt.Rows(0)("isformula") = "T" Then
            rbformulayes.Checked = True
        ElseIf dt.Rows(0)("isformula") = "F" Then
            rbformulano.Checked = True
        End If

        SavedData(1) = VTUBECATID
        SavedData(2) = dt.Rows(0)("tubecatname")
    End Sub
    Private Sub FMasterItemsEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' Each flag starts as "F", so a pair with neither button checked is saved as "F".
        Dim Stock As String = "F"
        Dim Formula As String = "F"
        Dim TubeType As String = "F"

        Dim Prefix As String = tbprefix.Text
        Dim Satuan As String = tbmetric.Text
        Dim Density As String = tbdensity.Text

        If rbstockyes.Checked Then
            Stock = "T"
        ElseIf rbstockno.Checked Then
            Stock = "F"
        End If

        If rbtubeyes.Checked Then
            TubeType = "T"
        ElseIf rbtubeno.Checked Then
            TubeType = "F"
        End If

        If rbformulayes.Checked Then
            Formula = "T"
        ElseIf rbformulano.Checked Then
            Formula = "F"
        End If

        ' Columns and values pair up by index starting at 1, and slot 0 stays empty. The category
        ' name is not among them, so editing tbitemname changes nothing here.
        ReDim MVariable.TempCol(8)
        ReDim MVariable.TempVal(8)
        MVariable.TempCol(1) = "tubecatid"
        MVariable.TempCol(2) = "tubecatprefix"
        MVariable.TempCol(3) = "tubecatmetric"
        MVariable.TempCol(4) = "hasstock"
        MVariable.TempCol(5) = "hastube"
        MVariable.TempCol(6) = "isformula"
        MVariable.TempCol(7) = "tubecatdensity"
        MVariable.TempCol(8) = "createdname"

        MVariable.TempVal(1) = EditData(1)
        MVariable.TempVal(2) = Prefix
        MVariable.TempVal(3) = Satuan
        MVariable.TempVal(4) = Stock
        MVariable.TempVal(5) = TubeType
        MVariable.TempVal(6) = Formula
        MVariable.TempVal(7) = Density
        MVariable.TempVal(8) = MVariable.VUserName


        Dim arrQuery(1) As String

        ' Row 1 of the header holds the HTTP method and the server action for the one query in
        ' arrQuery(1).
        Dim arrHeader(1, 2) As String
        arrHeader(1, 1) = "POST"
        arrHeader(1, 2) = "ax_edittubecategory_items"

        arrQuery(1) = QInstJSON("", MVariable.TempCol, MVariable.TempVal, "", "")
        Call MConnJSON.QExecuteJSON(arrQuery, arrHeader, MVariable.dtResultJson, "", "")

        ' An empty DValid counts as success; on any other value the form stays open with what the
        ' user entered.
        If MVariable.DValid = "" Then
            FMasterItems.GetSave_ItemsPerRows(EditData(1))
            Call MCommon.SMessage("Items Disimpan")
            Call ClearData()
            Me.Close()
        End If
    End Sub
    Sub ClearData()
        ReDim SavedData(2)
        ReDim EditData(1)

        tbitemname.Text = ""
        tbprefix.Text = ""
        tbmetric.Text = ""
        ' The form resets to density "0" and "no" on every pair, which matches the save defaults.
        tbdensity.Text = "0"
        rbformulano.Checked = True
        rbstockno.Checked = True
        rbtubeno.Checked = True
    End Sub

    Private Sub rbformulayes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbformulayes.CheckedChanged
        ' Only formula items get an editable density box.
        If rbformulayes.Checked Then
            tbdensity.Enabled = True
        ElseIf rbformulano.Checked Then
            tbdensity.Enabled = False
        End If
    End Sub
End Class
