Imports System.IO

''' <summary>
''' A sale of a plain item, a formula item and two cylinders, and what follows from it: printing,
''' payment, the cylinders' movements and the reports.
''' </summary>
Public Class TransactionTests
    Inherits UiTest

    ''' <summary>
    ''' Holds the customer name for this instance; the Id suffix keeps its rows apart from those of
    ''' other tests in the same database.
    ''' </summary>
    Private ReadOnly Cust As String
    ''' <summary>
    ''' Serial prefix of this test's cylinder category; the serials are this prefix followed by four
    ''' digits.
    ''' </summary>
    Private ReadOnly Prefix As String

    ''' <summary>
    ''' Seeds a price category, a customer with cylinders, three item categories (plain, formula and
    ''' cylinder), each priced at 1000, and two cylinders owned by and placed at owner id '0'.
    ''' </summary>
    Public Sub New()
        Cust = "Cust" & Id
        Prefix = "X" & Id
        Sql("insert into t_pricecategory (pccode, pcname) values ('T', 'PC" & Id & "')")
        ' Insert returns no id, so each new row's key is read back by its unique name.
        Dim pc As String = Scalar("select pcid from t_pricecategory where pcname = 'PC" & Id & "'")
        Sql("insert into a_customer (custname, hastube, hasppn, pcid_first, pcname_first) values ('" & Cust & "', 'T', 'F', '" & pc & "', 'PC" & Id & "')")
        Sql("insert into t_tubecategory (tubecatname, tubecatmetric, isformula) values ('Plain" & Id & "', 'PCS', 'F'), ('Form" & Id & "', 'KG', 'T')")
        Sql("insert into t_tubecategory (tubecatname, tubecatprefix, tubecatmetric, hastube) values ('Tube" & Id & "', '" & Prefix & "', 'BTL', 'T')")
        For Each item In {"Plain", "Form", "Tube"}
            Dim cat As String = Scalar("select tubecatid from t_tubecategory where tubecatname = '" & item & Id & "'")
            Sql("insert into t_tubeprice (pricecatid, pricecatname, tubecatid, tubecatname, tubeprice) values ('" & pc & "', 'PC" & Id & "', '" & cat & "', '" & item & Id & "', 1000)")
            If item = "Tube" Then
                For Each n In {"0001", "0002"}
                    Sql("insert into t_tubelist (tubeserial, tubecatid, tubecatname, tubeownerid, tubeownername) values ('" & Prefix & n & "', '" & cat & "', 'Tube" & Id & "', '0', 'FENSAREX')")
                    ' The position row is built with insert-select, so its tubeid matches the
                    ' cylinder row just added.
                    Sql("insert into t_tubeposition (tubeid, tubeserial, lastposition_id, lastposition_name) select tubeid, tubeserial, '0', 'FENSAREX' from t_tubelist where tubeserial = '" & Prefix & n & "'")
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Read afresh on each use, since the customer row is only created in the constructor.
    ''' </summary>
    Private ReadOnly Property CustId As String
        Get
            Return Scalar("select custid from a_customer where custname = '" & Cust & "'")
        End Get
    End Property

    ''' <summary>
    ''' Takes only the four-digit part and adds Prefix, returning the name of the cylinder's last
    ''' position.
    ''' </summary>
    Private Function Position(serial As String) As String
        Return Scalar("select lastposition_name from t_tubeposition where tubeserial = '" & Prefix & serial & "'")
    End Function

    ''' <summary>
    ''' Lists the files written to the print folder, or none if it doesn't exist yet; tests compare
    ''' counts before and after printing rather than expecting an empty folder.
    ''' </summary>
    Private Function Printed() As String()
        Dim folder As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "print")
        Return If(Directory.Exists(folder), Directory.GetFiles(folder), New String() {})
    End Function

    ''' <summary>Sells on the sale screen: 2 of the plain item, the formula item, two cylinders;
    ''' prints invoice and delivery note. Gives the new transaction id.</summary>
    Private Function Sell(m As FMain, hutang As Boolean) As String
        ' The handler answers each dialog the sale opens by its type; any dialog not named here is
        ' closed.
        m.MSTransaksiPenjualan.PerformClick()
        Dim f = Forms.FTransactionPenjualan
        D.OnDialog = Sub(dlg)
                         If TypeOf dlg Is FTransactionPenjualanInsertQty Then
                             Dim q As FTransactionPenjualanInsertQty = dlg
                             ' An empty quantity must not close the dialog; only the later "2" is
                             ' accepted.
                             q.tbqty.Text = ""
                             q.BtnSearch.PerformClick()
                             Assert.False(q.IsDisposed)
                             q.tbqty.Text = "2"
                             q.BtnSearch.PerformClick()
                         ElseIf TypeOf dlg Is FSearchItem Then
                             ClickCell(CType(dlg, FSearchItem).DGV1, 0, "ColSel")
                         ElseIf TypeOf dlg Is FTransactionPenjualanFormula Then
                             ' 1500, 500, 250 and 2 give a quantity of 500, as worked in the
                             ' formula rule test.
                             Dim x As FTransactionPenjualanFormula = dlg
                             x.tbta.Text = "1500"
                             x.tbtb.Text = "500"
                             x.tbvar.Text = "250"
                             x.tbmjenis.Text = "2"
                             x.BtnSearch.PerformClick()
                         ElseIf TypeOf dlg Is FTransactionPenjualanTabung Then
                             ' Both cylinders are scanned by their short serials, so the dialog's
                             ' BBS total must reach 2 before it is confirmed.
                             Dim t As FTransactionPenjualanTabung = dlg
                             For Each n In {"0001", "0002"}
                                 t.tbtubeserial.Text = n
                                 PressEnter(t.tbtubeserial)
                             Next
                             Assert.Equal("2", t.tbtotalbbs.Text)
                             t.BtnSearch.PerformClick()
                         ElseIf TypeOf dlg Is FTransactionChooseAction Then
                             ' Chooses to print both invoice and delivery note, which is why the
                             ' sale tests expect two new print files.
                             CType(dlg, FTransactionChooseAction).BtnPrintInvSJ.PerformClick()
                             dlg.Close()
                         Else
                             dlg.Close()
                         End If
                     End Sub
        f.tbcustname.Text = Cust
        f.BtnCustomerPick.PerformClick()
        f.tbsearch.Text = "Plain" & Id
        ' The plain item is added with Enter and the formula item with the search button, so both
        ' ways of adding an item are exercised.
        PressEnter(f.tbsearch)
        f.tbsearch.Text = "Form" & Id
        f.BtnSearch.PerformClick()
        f.tbsearch.Text = "Tube" & Id
        PressEnter(f.tbsearch)
        f.rbbayarhutang.Checked = hutang
        f.rbbayarcash.Checked = Not hutang
        f.BtnSave.PerformClick()
        ' The new id is taken as the largest transid of this test's customer, which holds because
        ' each test has its own customer.
        Return Scalar("select max(transid) from c_transaction where custname = '" & Cust & "'")
    End Function

    <Fact>
    Public Sub SaleIsSavedAndItsInvoiceAndDeliveryNotePrint()
        Dim before As Integer = Printed().Length
        Dim m = Main()
        Dim f = Forms.FTransactionPenjualan
        m.MSTransaksiPenjualan.PerformClick()
        ' Saving an empty cart must stop with a message rather than store a sale.
        f.BtnSave.PerformClick()
        Assert.Contains("Pilih  Item", D.Seen)

        Dim transid As String = Sell(m, True)
        Assert.NotEqual("", transid)
        ' Three detail rows: plain, formula, and a single row holding both cylinders.
        Assert.Equal("3", Scalar("select count(*) from c_transactiondetail where transid = '" & transid & "'"))
        Assert.Equal("500.000", Scalar("select qty from c_transactiondetail where transid = '" & transid & "' and catname = 'Form" & Id & "'"))
        Assert.Equal("1500 - 500 x 0.25 x 2", Scalar("select qtyremarks from c_transactiondetail where transid = '" & transid & "' and catname = 'Form" & Id & "'"))
        ' 504000 = 2 x 1000 (plain) + 500 x 1000 (formula) + 2 x 1000 (cylinders).
        Assert.Equal("504000.00", Scalar("select transgtotal from c_transaction where transid = '" & transid & "'"))
        Assert.Equal(Cust, Position("0001"))
        Assert.Equal(Cust, Position("0002"))
        ' Because the sale is on credit, the receivable row carries the whole sale total.
        Assert.Equal("504000.00", Scalar("select total from d_artrans where transid = '" & transid & "'"))
        ' A successful save clears the form for the next sale.
        Assert.Equal("", f.tbcustname.Text)

        Dim files = Printed()
        Assert.Equal(before + 2, files.Length)
        ' Other tests print into the same folder, so each file is chosen by report name and by
        ' containing this customer.
        Dim invoice As String = File.ReadAllText(files.First(Function(p) Path.GetFileName(p).StartsWith("CRInvoice") AndAlso File.ReadAllText(p).Contains(Cust)))
        Assert.Contains("Plain" & Id, invoice)
        Assert.Contains(Prefix & "0001, " & Prefix & "0002", invoice)
        Dim note As String = File.ReadAllText(files.First(Function(p) Path.GetFileName(p).StartsWith("CRSJ") AndAlso File.ReadAllText(p).Contains(Cust)))
        Assert.Contains("2 BBS + 0 MR", note)
    End Sub

    <Fact>
    Public Sub CartRowsAreEditedAndACylinderOfAnotherCategoryIsScanned()
        ' Cylinder 0003 of the same category already belongs to the customer, and a second
        ' category with its own prefix gets one cylinder at position id '0'.
        Sql("insert into t_tubelist (tubeserial, tubecatid, tubecatname, tubeownerid, tubeownername) select '" & Prefix & "0003', tubecatid, tubecatname, '1', '" & Cust & "' from t_tubecategory where tubecatname = 'Tube" & Id & "'")
        Sql("insert into t_tubecategory (tubecatname, tubecatprefix, tubecatmetric, hastube) values ('Tube2" & Id & "', 'Y" & Id & "', 'BTL', 'T')")
        Sql("insert into t_tubeprice (pricecatid, pricecatname, tubecatid, tubecatname, tubeprice) select pcid_first, pcname_first, (select tubecatid from t_tubecategory where tubecatname = 'Tube2" & Id & "'), 'Tube2" & Id & "', 1000 from a_customer where custname = '" & Cust & "'")
        Sql("insert into t_tubelist (tubeserial, tubecatid, tubecatname, tubeownerid, tubeownername) select 'Y" & Id & "0001', tubecatid, tubecatname, '0', 'FENSAREX' from t_tubecategory where tubecatname = 'Tube2" & Id & "'")
        Sql("insert into t_tubeposition (tubeid, tubeserial, lastposition_id, lastposition_name) select tubeid, tubeserial, '0', 'FENSAREX' from t_tubelist where tubeserial in ('" & Prefix & "0003', 'Y" & Id & "0001')")
        Dim m = Main()
        m.MSTransaksiPenjualan.PerformClick()
        Dim f = Forms.FTransactionPenjualan
        Dim qty As String = "2"
        Dim prefixSeen As String = Nothing
        ' Quantity dialogs take whatever qty holds at that moment; the first cylinder dialog
        ' records its prefix, scans 0003 and confirms, and any later one only records its prefix
        ' and closes.
        D.OnDialog = Sub(dlg)
                         If TypeOf dlg Is FTransactionPenjualanInsertQty Then
                             Dim q As FTransactionPenjualanInsertQty = dlg
                             q.tbqty.Text = qty
                             q.BtnSearch.PerformClick()
                         ElseIf prefixSeen Is Nothing Then
                             Dim t As FTransactionPenjualanTabung = dlg
                             prefixSeen = t.tbtubeprefix.Text
                             t.tbtubeserial.Text = "0003"
                             PressEnter(t.tbtubeserial)
                             t.BtnSearch.PerformClick()
                         Else
                             prefixSeen = CType(dlg, FTransactionPenjualanTabung).tbtubeprefix.Text
                             dlg.Close()
                         End If
                     End Sub
        f.tbcustname.Text = Cust
        f.BtnCustomerPick.PerformClick()
        f.tbsearch.Text = "Plain" & Id
        PressEnter(f.tbsearch)
        ' qty is changed before the edit click, so the reopened quantity dialog enters 2.5.
        qty = "2.5"
        ClickCell(f.DGV1, 0, "ColEdit")
        Assert.Equal("2.5", f.DGV1.Rows(0).Cells("itemqty").Value.ToString())
        ' 2.5 x 1000 = 2500, shown grouped.
        Assert.Equal("2,500", f.DGV1.Rows(0).Cells("itemsubtotal").Value)

        f.tbsearch.Text = "Tube" & Id
        PressEnter(f.tbsearch)
        ' The customer's own cylinder 0003 counts as a returned MR cylinder, not as a sold one.
        Assert.Equal("1", f.tbtotaltubemr.Text)
        ' A cylinder of another category is scanned on the sale form itself by its short serial;
        ' it must raise no wrong-quantity message and counts as one BBS next to the one MR.
        f.cbtubeprefix.Text = "Y" & Id
        f.tbtubeserial.Text = "1"
        PressEnter(f.tbtubeserial)
        Assert.DoesNotContain("Tabung MR Salah QTY***", D.Seen)
        Assert.Equal("1", f.tbtotaltubemr.Text)
        Assert.Equal("1", f.tbtotaltubebbs.Text)

        ' Setting "" rather than Nothing sends the next cylinder dialog to the branch that only
        ' records the prefix.
        prefixSeen = ""
        ClickCell(f.DGV1, RowOf(f.DGV1, "itemname", "Tube" & Id), "ColEdit")
        ' Editing the cylinder row opens the dialog with that row's own category prefix, not the
        ' prefix last typed on the form.
        Assert.Equal(Prefix, prefixSeen)
    End Sub

    <Fact>
    Public Sub DaysSalesArePrintedAndPreviewed()
        Dim m = Main()
        ' A cash sale, so the day's print list and the cash book can be checked.
        Dim transid As String = Sell(m, False)
        m.MSTransaksiPrint.PerformClick()
        Dim p = Forms.FTransactionPrint
        Dim row As Integer = RowOf(p.DGV1, "transid", transid)
        Assert.Equal(Cust, p.DGV1.Rows(row).Cells("custname").Value)
        Dim before As Integer = Printed().Length
        ' Each print cell click must write one file.
        ClickCell(p.DGV1, row, "colPrintINV")
        ClickCell(p.DGV1, row, "colPrintSJ")
        Assert.Equal(before + 2, Printed().Length)

        Dim seenText As String = ""
        D.OnDialog = Sub(dlg)
                         seenText = Shown(CType(dlg, FPreviewPrint).CRV1)
                         dlg.Close()
                     End Sub
        MBBS.PrintSJ(transid, "PREVIEW")
        Assert.StartsWith("REPORT CRSJ", seenText)
        Assert.Contains("Tube" & Id, seenText)
        MBBS.PrintInvoice(transid, "PREVIEW")
        Assert.StartsWith("REPORT CRInvoice", seenText)
        ' A cash sale also writes a cash book entry that refers to the sale's transcode.
        Assert.Contains("PENJUALAN TUNAI", Scalar("select csname from d_cashsyst where csnoref = (select transcode from c_transaction where transid = '" & transid & "')"))
    End Sub

    <Fact>
    Public Sub ReceivableIsPaidAndShowsInReceipts()
        Dim m = Main()
        ' A credit sale leaves an open receivable to settle.
        Dim transid As String = Sell(m, True)
        m.MSPiutangPelunasan.PerformClick()
        Dim p = Forms.FTransactionPayment
        PickCustomer(p.BtnCustomerPick, Cust)
        ' The new customer has exactly one open invoice.
        Assert.Equal(1, p.DGV1.Rows.Count)
        ' Saving with nothing picked must prompt for an invoice and keep the grid.
        p.BtnSearch.PerformClick()
        Assert.Contains("Pilih Invoice", D.Seen)
        p.DGV1.Rows(0).Cells("colPick").Value = True
        p.BtnSearch.PerformClick()
        Assert.Contains("Pembayaran Disimpan", D.Seen)
        ' Once paid, the invoice leaves the open list.
        Assert.Equal(0, p.DGV1.Rows.Count)

        m.MSRepPenerimaan.PerformClick()
        Dim r = Forms.FReportPenerimaan
        r.BtnRepA.PerformClick()
        ' The report text is split into lines, and exactly one line must carry this customer.
        Dim receipt As String = Shown(r.CRV1).Split({vbLf}, StringSplitOptions.None).Single(Function(l) l.Contains(Cust))
        Assert.Contains(Scalar("select transcode from c_transaction where transid = '" & transid & "'"), receipt)
        Assert.Contains("PELUNASAN PIUTANG", receipt)
        ' A cash entry dated five days ago is left out of the default report period and appears
        ' only once CheckBox5 widens the period.
        Sql("insert into d_cashsyst (csdate, csnoref, sourceid, sourcename, total) values (curdate() - interval 5 day, 'OLD" & Id & "', '" & CustId & "', '" & Cust & "', 1)")
        r.BtnRepA.PerformClick()
        Assert.DoesNotContain("OLD" & Id, Shown(r.CRV1))
        r.CheckBox5.Checked = True
        r.BtnRepA.PerformClick()
        Assert.Contains("OLD" & Id, Shown(r.CRV1))
        Assert.Contains("VarPeriode = Semua", Shown(r.CRV1))
    End Sub

    <Fact>
    Public Sub CylindersComeBackMoveAndAreWrittenOff()
        Dim m = Main()
        Sell(m, True)
        m.MSTabungMasuk.PerformClick()
        Dim r = Forms.FTubeReturn
        ' Confirming with no cylinder picked must be refused with a message.
        r.BtnOK.PerformClick()
        Assert.Contains("Pilih Tabung", D.Seen)
        r.tbcustname.Text = Cust
        PressEnter(r.tbcustname)
        Assert.Equal(2, r.DGV1.Rows.Count)
        r.cbprefix.Text = Prefix
        r.tbSerial.Text = "1"
        ' The short serial "1" with the chosen prefix picks cylinder 0001.
        PressEnter(r.tbSerial)
        Assert.Equal("1", r.tbtubepick.Text)
        r.BtnOK.PerformClick()
        ' Only the picked cylinder returns to position id '0'; 0002 stays with the customer.
        Assert.Equal("FENSAREX", Position("0001"))
        Assert.Equal(Cust, Position("0002"))

        m.MSTabungMutasi.PerformClick()
        Dim t = Forms.FTubeMutation
        t.tbcustname.Text = Cust
        PressEnter(t.tbcustname)
        t.cbprefix.Text = Prefix
        t.tbSerial.Text = "0001"
        PressEnter(t.tbSerial)
        ' The first mutation moves 0001 back to the customer; repeating the same scan moves it
        ' back to position id '0'.
        t.BtnOK.PerformClick()
        Assert.Contains("Tabung Mutasi - Disimpan", D.Seen)
        Assert.Equal(Cust, Position("0001"))
        t.tbSerial.Text = "0001"
        PressEnter(t.tbSerial)
        t.BtnOK.PerformClick()
        Assert.Equal("FENSAREX", Position("0001"))

        m.MSTabungAfkir.PerformClick()
        Dim a = Forms.FTubeAfkir
        a.cbprefix.Text = Prefix
        For Each n In {"0001", "0002"}
            a.tbSerial.Text = n
            PressEnter(a.tbSerial)
        Next
        ' Both cylinders are written off, which sets their status to AF.
        a.BtnOK.PerformClick()
        Assert.Contains("Tabung Afkir - Disimpan", D.Seen)
        Assert.Equal("AF", Scalar("select tubestatus from t_tubelist where tubeserial = '" & Prefix & "0002'"))
        a.tbSerial.Text = "0002"
        ' A written-off cylinder can no longer be scanned in the write-off form or the mutation
        ' form, and each form's label names it as unavailable.
        PressEnter(a.tbSerial)
        Assert.Equal("TIDAK TERSEDIA " & Prefix & "0002", a.lblastnumber.Text)
        t.tbSerial.Text = "0001"
        PressEnter(t.tbSerial)
        Assert.Equal("TIDAK TERSEDIA " & Prefix & "0001", t.lblastnumber.Text)
        Dim remark As String = ""
        ' The sale's cylinder dialog also refuses 0001; its remark is captured before the dialog
        ' is closed.
        D.OnDialog = Sub(dlg)
                         Dim x As FTransactionPenjualanTabung = dlg
                         x.tbtubeserial.Text = "0001"
                         PressEnter(x.tbtubeserial)
                         remark = x.lbremarks.Text
                         x.Close()
                     End Sub
        m.MSTransaksiPenjualan.PerformClick()
        Dim s = Forms.FTransactionPenjualan
        s.tbcustname.Text = Cust
        s.BtnCustomerPick.PerformClick()
        s.tbsearch.Text = "Tube" & Id
        PressEnter(s.tbsearch)
        Assert.Equal("No Tabung tidak Ditemukan - " & Prefix & "0001", remark)

        m.MSRepTabung.PerformClick()
        Dim rep = Forms.FReportTabung
        rep.cbtubeprefix.Text = Prefix
        ' The report for the last serial, 0002, is shown with input, mutation and write-off
        ' movements all ticked.
        For Each serial In {"0001", "0002"}
            rep.tbtubeA.Text = serial
            rep.cbinput.Checked = True
            rep.cbmutasi.Checked = True
            rep.cbafkir.Checked = True
            rep.BtnRepA.PerformClick()
        Next
        Dim moves As String = Shown(rep.CRV1)
        Assert.Contains("Input / Jual / Masuk (Kembali) / Mutasi / Afkir", moves)
        ' The write-off shows up as a document number of AF, four digits and five digits.
        Assert.Matches("AF/\d{4}/\d{5}", moves)
        Assert.Equal(2, moves.Split({vbLf}, StringSplitOptions.None).Count(Function(l) l.Contains(" | " & Prefix & "0002 | ")))
        ' An empty serial reports every cylinder of the prefix, so both serials appear.
        rep.tbtubeA.Text = ""
        rep.BtnRepA.PerformClick()
        Assert.Contains(" | " & Prefix & "0001 | ", Shown(rep.CRV1))
        Assert.Contains(" | " & Prefix & "0002 | ", Shown(rep.CRV1))
    End Sub
End Class
