Imports System.Globalization
Imports System.Threading

''' <summary>The rules the jobs rest on.</summary>
Public Class RuleTests
    Inherits UiTest

    Public Sub New()
        ' Fixes the culture to en-US so FNin groups thousands with a comma and uses a point for
        ' decimals, which the expected strings below depend on.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
    End Sub

    <Fact>
    Public Sub AmountsInWords()
        ' StrAmount takes the amount as text, and its words always end with a trailing space.
        Assert.Equal("Seribu Lima Ratus ", MCommon.StrAmount("1500"))
        Assert.Equal("Satu Juta ", MCommon.StrAmount("1000000"))
        Assert.Equal("Seratus Satu Ribu ", MCommon.StrAmount("101000"))
        Assert.Equal("Dua Juta Seribu ", MCommon.StrAmount("2001000"))
        Assert.Equal("Sebelas ", MCommon.StrAmount("11"))
        Assert.Equal("Tujuh Belas ", MCommon.StrAmount("17"))
        ' A 16-digit amount is not spelled out; StrAmount returns an empty string instead.
        Assert.Equal("", MCommon.StrAmount("1234567890123456"))
    End Sub

    <Fact>
    Public Sub DatesMonthsAndNumbers()
        ' LocalDate zero-pads the day and puts two spaces between day, month name and year.
        Assert.Equal("05  Agustus  2026", MCommon.LocalDate(New Date(2026, 8, 5)))
        Assert.Equal("XII", MCommon.GetMonthRoman(12))
        Assert.Equal("", MCommon.GetMonthRoman(13))
        ' FNout gives the plain stored form, with the given decimals and no grouping, and drops an
        ' existing comma (15,000 becomes 15000); FNin gives the grouped display form.
        Assert.Equal("1234.50", MCommon.FNout("1234.5", 2))
        Assert.Equal("1,234.50", MCommon.FNin("1234.5", 2))
        Assert.Equal("15000", MCommon.FNout("15,000", 0))
        Assert.Equal("abc", MCommon.FNin("abc", 0))
    End Sub

    ''' <summary>
    ''' Runs one KeyPress filter on a fresh event and reports whether the filter set Handled, which
    ''' is how these filters discard a key.
    ''' </summary>
    Private Shared Function Dropped(filter As Action(Of KeyPressEventArgs), c As Char) As Boolean
        Dim e As New KeyPressEventArgs(c)
        filter(e)
        Return e.Handled
    End Function

    <Fact>
    Public Sub KeyFilters()
        Assert.False(Dropped(AddressOf MCommon.LockNumber, "7"c))
        Assert.False(Dropped(AddressOf MCommon.LockNumber, ChrW(8)))
        Assert.True(Dropped(AddressOf MCommon.LockNumber, "a"c))
        ' LockNumber drops the minus sign; LockNumberMinus is the variant that lets it through.
        Assert.True(Dropped(AddressOf MCommon.LockNumber, "-"c))
        Assert.False(Dropped(AddressOf MCommon.LockNumberMinus, "-"c))
        Assert.False(Dropped(AddressOf MCommon.LockNumberDecimal, "."c))
        Assert.True(Dropped(AddressOf MCommon.LockNumberDecimal, ","c))
        Assert.False(Dropped(AddressOf MCommon.LockABC, "Z"c))
        Assert.True(Dropped(AddressOf MCommon.LockABC, " "c))
        Assert.True(Dropped(AddressOf MCommon.LockBackSpace, "x"c))
    End Sub

    <Fact>
    Public Sub QueryAndJsonBuilders()
        ' The builders skip index 0 of each array, so a blank placeholder comes first and the real
        ' columns and values start at index 1.
        Dim cols = {"", "a", "b"}
        Dim vals = {"", "1", "x"}
        Assert.Equal("""t"":[{""a"" : ""1"",""b"" : ""x""}", MConnJSON.QInstJSON("t", cols, vals, "[", ""))
        ' A WHERE part that holds only a blank adds no WHERE clause; the optional last argument
        ' goes after the conditions.
        Assert.Equal("Select a,b FROM t;", MConnJSON.QSlctStr("t", cols, {"", " "}))
        Assert.Equal("Select a,b FROM t WHERE  a = '1' and b = 'x' order by a;", MConnJSON.QSlctStr("t", cols, {"", "a = '1'", "and b = 'x'"}, " order by a"))
        ' A quote inside a value gets a backslash, while the quotes around the value stay.
        Assert.Equal("UPDATE t SET a = 'O\'Ne' WHERE  id = '1';", MConnJSON.QUpdtStr("t", {"", "a = 'O'Ne'"}, {"", "id = '1'"}))
        ' GETLASTINDEX becomes an unquoted last_insert_id(), so a row can refer to the id inserted
        ' just before.
        Assert.Equal("Insert into t (a,b) VALUES ('O\'Ne',last_insert_id());", MConnJSON.QInstStr("t", cols, {"", "O'Ne", "GETLASTINDEX"}))
    End Sub

    <Fact>
    Public Sub FormulaQuantity()
        ' Quantity is recalculated whenever a box changes: (1500 - 500) x 0.5, the factor from var
        ' 250 and mjenis 2, gives 500; a tbhasil of 0.3 replaces the factor, giving 300; a tbta of
        ' 1600 gives 1100 x 0.3 = 330.
        Dim f As New FTransactionPenjualanFormula
        f.Show()
        f.tbta.Text = "1500"
        f.tbtb.Text = "500"
        f.tbvar.Text = "250"
        f.tbmjenis.Text = "2"
        Assert.Equal("500", f.tbqty.Text)
        f.tbhasil.Text = "0.3"
        Assert.Equal("300", f.tbqty.Text)
        f.tbta.Text = "1600"
        Assert.Equal("330", f.tbqty.Text)
        Dim sale = Forms.FTransactionPenjualan
        MVariable.VarSearchFormula = "TransactionPenjualan"
        f.BtnSearch.PerformClick()
        ' FormulaData is private, so it is read by reflection; the elements after the first hold
        ' the quantity and its remark.
        Dim data As String() = GetType(FTransactionPenjualan).GetField("FormulaData", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(sale)
        Assert.Equal({"330", "1600 - 500 x 0.3"}, data.Skip(1))
    End Sub

    <Fact>
    Public Sub RightsStringRoundTrip()
        Dim u As New FXUserManage
        u.cbmasterkategoriharga.Checked = True
        u.cbtransaksiprint.Checked = True
        u.cbreportkepemilikantabung.Checked = True
        ' UserRightALL writes one character per checkbox, 51 in all, with '1' for each ticked box.
        Dim rights As String = u.UserRightALL()
        Assert.Equal(51, rights.Length)
        Assert.Equal({1, 12, 46}, Enumerable.Range(0, 51).Where(Function(i) rights(i) = "1"c))
        ' Clearing every box first shows that RevRightAll sets the boxes from the string, not from
        ' their earlier state.
        u.clrcb()
        u.RevRightAll(rights)
        Assert.True(u.cbtransaksiprint.Checked)
        Assert.False(u.cbtransaksipenjualan.Checked)

        Dim m = Forms.FMain
        m.UserRight("01")
        Assert.True(m.MSMasterPriceCat.Available)
        Assert.False(m.MSRepTabungOwner.Available)
        Assert.False(m.MSPiutang.Available)
    End Sub

    <Fact>
    Public Sub DeliveryNoteIsPaddedAndFallsBackToTheSale()
        LogIn("admin", "admin")
        Sql("insert into c_transaction (transcode, transdate, expdate, custname, ttube, ttubemr) values ('SJA" & Id & "', curdate(), curdate(), 'C', 3, 2), ('SJB" & Id & "', curdate(), curdate(), 'C', 1, 0)")
        Dim a As String = Scalar("select transid from c_transaction where transcode = 'SJA" & Id & "'")
        For i As Integer = 1 To 4
            Sql("insert into c_transactiondetail (transid, catname) values ('" & a & "', 'L" & i & "')")
        Next
        Dim text As String = ""
        D.OnDialog = Sub(dlg)
                         text = Shown(CType(dlg, FPreviewPrint).CRV1)
                         dlg.Close()
                     End Sub
        MBBS.PrintSJ(a, "PREVIEW")
        ' The first four lines are the heading; the note is padded to 11 rows whatever the item
        ' count, and every row ends with the sale's cylinder totals.
        Dim lines = text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries).Skip(4).ToList()
        Assert.Equal(11, lines.Count)
        Assert.All(lines, Sub(l) Assert.EndsWith("3 BBS + 2 MR", l))

        ' SJB has no detail rows, yet the note still has 11 rows, and its first row takes the
        ' sale's customer C with empty item fields.
        MBBS.PrintSJ(Scalar("select transid from c_transaction where transcode = 'SJB" & Id & "'"), "PREVIEW")
        lines = text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries).Skip(4).ToList()
        Assert.Equal(11, lines.Count)
        Assert.Contains("| 1 BBS + 0 MR", lines(0))
        Assert.Contains(" | C |  |  | ", lines(0))
    End Sub
End Class
