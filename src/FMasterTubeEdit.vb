Public Class FMasterTubeEdit
    ''' <summary>
    ''' Index 0 of each array is left unused. Slot 1 holds an id and slot 2 a name, while EditData
    ''' uses only slot 1, for the tube id.
    ''' </summary>
    Dim EditData(1), SavedData(2), ItemData(2), OwnData(2) As String
    ''' <summary>
    ''' Must run before saving, because BtnSave sends EditData(1) as the tube id.
    ''' </summary>
    Sub SetDataEdit(ByVal VTUBEID As String)
        SavedData = New String(3) {} 'defaultnya 2
        EditData(1) = VTUBEID
        Dim dtM As New DataTable
        ' Single quotes in the id are doubled before being placed in the SQL text, so A'1 becomes
        ' 'A''1'.
        MConnJSON.JsonSpecial("select * from t_tubelist where tubeid = '" & Replace(VTUBEID, "'", "''") & "'", dtM)
        ' Zero matches and several matches both show the error and leave the fields unchanged.
        If Not (dtM.Rows.Count = 1) Then
            MCommon.SMessage("Error")
            Exit Sub
        Else
            tbtubeserial.Text = dtM.Rows(0).Item("tubeserial").ToString
            tbremarks.Text = dtM.Rows(0).Item("tuberemarks").ToString
            SetDataItem(dtM.Rows(0).Item("tubecatid"), dtM.Rows(0).Item("tubecatname"))
            SetDataOwn(dtM.Rows(0).Item("tubeownerid"), dtM.Rows(0).Item("tubeownername"))
            SavedData(1) = VTUBEID
            SavedData(2) = dtM.Rows(0).Item("tubeserial").ToString
        End If
    End Sub
    Private Sub FMasterTubeEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Keeps the id and name together so that saving sends both, while the textbox shows only the
    ''' name.
    ''' </summary>
    Sub SetDataItem(ByVal VItemID As String, ByVal VItemName As String)
        ItemData(1) = VItemID
        ItemData(2) = VItemName
        tbitemname.Text = ItemData(2)
    End Sub
    Sub SetDataOwn(ByVal VOwnID As String, ByVal VOwnName As String)
        OwnData(1) = VOwnID
        OwnData(2) = VOwnName
        tbownname.Text = OwnData(2)
    End Sub
    Private Sub BtnOwnClear_Click(sender As Object, e As EventArgs) Handles BtnOwnClear.Click
        ' Resets the owner to a fixed default whose id is "0".
        SetDataOwn("0", "FENSAREX")
    End Sub
    Private Sub BtnOwnPick_Click(sender As Object, e As EventArgs) Handles BtnOwnPick.Click
        Dim Vf As New FSearchCustomer
        VarSearchCust = "TubeEdit"
        ' ShowDialog blocks until the search form closes, and this handler reads no result back
        ' itself.
        Vf.ShowDialog()
    End Sub
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Dim VKeterangan As String = tbremarks.Text : Dim VSerial As String = tbtubeserial.Text
        ' TempCol and TempVal pair up by index from 1 to 8, and slot 0 stays empty.
        ReDim TempCol(8) : ReDim TempVal(8)
        TempCol(1) = "tubeid" : TempCol(2) = "tubeserial" : TempCol(3) = "tubecatid" : TempCol(4) = "tubecatname" : TempCol(5) = "tubeownerid" : TempCol(6) = "tubeownername" : TempCol(7) = "tuberemarks" : TempCol(8) = "createdname"
        TempVal(1) = EditData(1) : TempVal(2) = VSerial : TempVal(3) = ItemData(1) : TempVal(4) = ItemData(2) : TempVal(5) = OwnData(1) : TempVal(6) = OwnData(2) : TempVal(7) = VKeterangan : TempVal(8) = VUserName
        Dim VAction(1) As String : Dim VMethod(1, 2) As String
        VMethod(1, 1) = "POST" : VMethod(1, 2) = "ax_edittube"
        VAction(1) = MConnJSON.QInstJSON("", TempCol, TempVal, "", "")
        MConnJSON.QExecuteJSON(VAction, VMethod, dtResultJson, "", "")
        ' An empty DValid after the call counts as success, and any other value leaves the form
        ' open.
        If DValid = "" Then
            FMasterTube.GetSave_TubePerRows(EditData(1))
            MCommon.SMessage("Tabung Diedit")
            ClearData()
            Close()
        End If
    End Sub
    ''' <summary>
    ''' Serial and remarks textboxes are not cleared here.
    ''' </summary>
    Sub ClearData()
        SavedData = New String(2) {} 'defaultnya 2
        EditData = New String(1) {}
        SetDataOwn("0", "FENSAREX")
        tbitemname.Text = ""
    End Sub
End Class
