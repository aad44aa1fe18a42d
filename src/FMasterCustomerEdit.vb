''' <summary>
''' A form for editing one customer record. SetDataEdit loads the row by id into text boxes, two
''' yes/no radio pairs and three price-category slots. BtnSave_Click sends the edited values as a
''' POST to ax_editcustomer, then clears and closes the form if the call succeeds. Each slot keeps
''' an id/name pair, and the search buttons set MVariable.VarSearchPriceCat to a slot tag before
''' opening FSearchPriceCat modally. SetDataEdit must run before a save, because the save reads the
''' customer id that it stored; arrays are used from index 1 onward.
''' </summary>
Public Class FMasterCustomerEdit
    ''' <summary>
    ''' EditData(1) holds the id of the customer being edited. SavedData(1) to (3) hold the id, code
    ''' and name as loaded.
    ''' </summary>
    Dim EditData(1) As String
    Dim SavedData(3) As String

    ''' <summary>
    ''' Working price-category slots, with the id at index 1 and the name at index 2; these are the
    ''' values the save sends.
    ''' </summary>
    Dim PCFirstData(2) As String
    Dim PCSecondData(2) As String
    Dim PCThirdData(2) As String

    ''' <summary>
    ''' Copies of each slot as loaded from the row. SetDataEdit and ClearData write them; the clear
    ''' buttons leave them alone.
    ''' </summary>
    Dim PCFirstData_Saved(2) As String
    Dim PCSecondData_Saved(2) As String
    Dim PCThirdData_Saved(2) As String

    Public Sub SetDataEdit(ByVal VCUSTID As String)
        ' SavedData is reset first, so values from an earlier customer don't survive a failed
        ' lookup. EditData(1) is still set even when the lookup fails.
        SavedData = New String(3) {}

        EditData(1) = VCUSTID
        Dim DT As DataTable = New DataTable()
        ' Single quotes in the id are doubled before it goes into the SQL literal; for example,
        ' O'Neil becomes O''Neil.
        MConnJSON.JsonSpecial("select * from a_customer where custid = '" & Replace(VCUSTID, "'", "''") & "'", DT)

        ' Both zero rows and several rows count as an error, and the form controls are then left
        ' unchanged.
        If DT.Rows.Count <> 1 Then
            MCommon.SMessage("Error")
        Else
            tbcustname.Text = DT.Rows(0)("custname").ToString
            tbaddress.Text = DT.Rows(0)("custaddress").ToString
            tbcity.Text = DT.Rows(0)("custcity").ToString
            tbhp.Text = DT.Rows(0)("custmphone").ToString
            tbphone.Text = DT.Rows(0)("custphone").ToString
            tbremarks.Text = DT.Rows(0)("custremarks").ToString


            ' Only the exact text "T" selects yes. Any other value, including a null column that
            ' ToString turns into "", selects no.
            If DT.Rows(0)("hasppn").ToString = "T" Then
                rbppnyes.Checked = True
            Else
                rbppnno.Checked = True
            End If

            If DT.Rows(0)("hastube").ToString = "T" Then
                rbtubeyes.Checked = True
            Else
                rbtubeno.Checked = True
            End If

            ' Each slot gets the same pair twice: a working copy shown in its text box, and a
            ' _Saved copy.
            SetDataPCFirst(DT.Rows(0)("pcid_first").ToString, DT.Rows(0)("pcname_first").ToString)
            SetDataPCSecond(DT.Rows(0)("pcid_second").ToString, DT.Rows(0)("pcname_second").ToString)
            SetDataPCThird(DT.Rows(0)("pcid_third").ToString, DT.Rows(0)("pcname_third").ToString)

            SetDataPCFirst_Saved(DT.Rows(0)("pcid_first").ToString, DT.Rows(0)("pcname_first").ToString)
            SetDataPCSecond_Saved(DT.Rows(0)("pcid_second").ToString, DT.Rows(0)("pcname_second").ToString)
            SetDataPCThird_Saved(DT.Rows(0)("pcid_third").ToString, DT.Rows(0)("pcname_third").ToString)

            SavedData(1) = VCUSTID
            SavedData(2) = DT.Rows(0)("custcode").ToString
            SavedData(3) = DT.Rows(0)("custname").ToString

        End If
    End Sub
    Private Sub FMasterCustomerEdit_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Dim VCUSTID As String = EditData(1)
        Dim VCUSTNAME As String = tbcustname.Text
        Dim VADDRESS As String = tbaddress.Text
        Dim VCITY As String = tbcity.Text
        Dim VPHONE As String = tbphone.Text
        Dim VMPHONE As String = tbhp.Text
        Dim VEMAIL As String = ""
        Dim VREMARKS As String = tbremarks.Text
        ' "F" stays the value sent if neither button in a pair is checked.
        Dim VPPN As String = "F"
        Dim VTUBE As String = "F"


        If rbppnyes.Checked = True Then
            VPPN = "T"
        ElseIf rbppnno.Checked = True Then
            VPPN = "F"
        End If

        If rbtubeyes.Checked = True Then
            VTUBE = "T"
        ElseIf rbtubeno.Checked = True Then
            VTUBE = "F"
        End If


        ' Both arrays get 19 entries, and slots 1 to 18 are filled. TempCol(n) is paired with
        ' TempVal(n).
        MVariable.TempCol = New String(18) {}
        MVariable.TempVal = New String(18) {}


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
        MVariable.TempCol(18) = "custid"

        ' custcode is always sent as an empty string, not as the loaded code in SavedData(2).
        MVariable.TempVal(1) = ""
        MVariable.TempVal(2) = VCUSTNAME
        MVariable.TempVal(3) = VTUBE
        MVariable.TempVal(4) = VPPN
        MVariable.TempVal(5) = VADDRESS
        MVariable.TempVal(6) = VCITY
        MVariable.TempVal(7) = VPHONE
        MVariable.TempVal(8) = VMPHONE
        MVariable.TempVal(9) = VEMAIL
        MVariable.TempVal(10) = VREMARKS

        ' The current working slots are sent, so a slot blanked by its clear button is sent as two
        ' empty strings.
        MVariable.TempVal(11) = PCFirstData(1)
        MVariable.TempVal(12) = PCFirstData(2)

        MVariable.TempVal(13) = PCSecondData(1)
        MVariable.TempVal(14) = PCSecondData(2)

        MVariable.TempVal(15) = PCThirdData(1)
        MVariable.TempVal(16) = PCThirdData(2)

        MVariable.TempVal(17) = MVariable.VUserName

        ' custid is taken from EditData(1), which is empty if SetDataEdit never ran or ClearData
        ' has run.
        MVariable.TempVal(18) = VCUSTID


        Dim arrstr(1) As String
        ' arrhead(1, 1) holds the HTTP method and arrhead(1, 2) the endpoint name.
        Dim arrhead(1, 2) As String

        arrhead(1, 1) = "POST"
        arrhead(1, 2) = "ax_editcustomer"

        ' QInstJSON builds a string from the column/value pairs, and that string becomes the
        ' single request body in arrstr(1).
        arrstr(1) = CStr(MConnJSON.QInstJSON("", MVariable.TempCol, MVariable.TempVal, "", ""))
        MConnJSON.QExecuteJSON(arrstr, arrhead, MVariable.dtResultJson, "", "")

        ' An empty DValid is taken as success. Otherwise the form stays open and the user's edits
        ' are kept.
        If MVariable.DValid = "" Then
            MCommon.SMessage("Customer Diedit")
            Call ClearData()
            Me.Close()
        Else
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Resets the form to a blank state. Both radio pairs go back to yes, so saving a blank form
    ''' would send "T" for both.
    ''' </summary>
    Sub ClearData()

        SavedData = New String(3) {}
        EditData = New String(1) {}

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

        SetDataPCFirst_Saved("", "")
        SetDataPCSecond_Saved("", "")
        SetDataPCThird_Saved("", "")
    End Sub



    ''' <summary>
    ''' Stores the pair but shows only the name; the id isn't visible on the form.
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

    ''' <summary>
    ''' Records the loaded pair only and updates no control.
    ''' </summary>
    Public Sub SetDataPCFirst_Saved(ByVal VPCID As String, ByVal VPCName As String)
        PCFirstData_Saved(1) = VPCID
        PCFirstData_Saved(2) = VPCName


    End Sub

    Public Sub SetDataPCSecond_Saved(ByVal VPCID As String, ByVal VPCName As String)
        PCSecondData_Saved(1) = VPCID
        PCSecondData_Saved(2) = VPCName


    End Sub

    Public Sub SetDataPCThird_Saved(ByVal VPCID As String, ByVal VPCName As String)
        PCThirdData_Saved(1) = VPCID
        PCThirdData_Saved(2) = VPCName

    End Sub


    Private Sub BtnPCSearchFirst_Click(sender As Object, e As EventArgs) Handles BtnPCSearchFirst.Click
        ' ShowDialog blocks until the search form closes. The tag is set just before, so that form
        ' sees which slot the request came from.
        Dim fSI As FSearchPriceCat = New FSearchPriceCat
        MVariable.VarSearchPriceCat = "CustEditFirst"
        fSI.ShowDialog()
    End Sub

    Private Sub BtnPCSearchSecond_Click(sender As Object, e As EventArgs) Handles BtnPCSearchSecond.Click
        Dim fSI As FSearchPriceCat = New FSearchPriceCat
        MVariable.VarSearchPriceCat = "CustEditSecond"
        fSI.ShowDialog()
    End Sub

    Private Sub BtnPCSearchThird_Click(sender As Object, e As EventArgs) Handles BtnPCSearchThird.Click
        Dim fSI As FSearchPriceCat = New FSearchPriceCat
        MVariable.VarSearchPriceCat = "CustEditThird"
        fSI.ShowDialog()
    End Sub

    Private Sub BtnPCClearFirst_Click(sender As Object, e As EventArgs) Handles BtnPCClearFirst.Click
        ' Clears only the working slot; the _Saved copy keeps the loaded values.
        SetDataPCFirst("", "")
    End Sub

    Private Sub BtnPCClearSecond_Click(sender As Object, e As EventArgs) Handles BtnPCClearSecond.Click
        SetDataPCSecond("", "")
    End Sub

    Private Sub BtnPCClearThird_Click(sender As Object, e As EventArgs) Handles BtnPCClearThird.Click
        SetDataPCThird("", "")
    End Sub

End Class
