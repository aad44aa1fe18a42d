''' <summary>The report screens: each report shows its rows and parameters, or "Data Tidak
''' Ditemukan" where nothing matches.</summary>
Public Class ReportTests
    Inherits UiTest

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this seeding runs before every test.
    ''' </summary>
    Public Sub New()
        Sql("insert into t_pricecategory (pccode, pcname) values ('R', 'PR" & Id & "')")
        Sql("insert into a_customer (custname, pcname_first) values ('RCust" & Id & "', 'PR" & Id & "')")
        Dim cust As String = Scalar("select custid from a_customer where custname = 'RCust" & Id & "'")
        Sql("insert into t_tubeprice (pricecatid, pricecatname, tubecatid, tubecatname, tubeprice) values ('77', 'PR" & Id & "', '78', 'RItem" & Id & "', 2500)")
        ' The sale is stored with transppn 'F' and a total of 111000, matching three units at
        ' 37000 in the detail row below.
        Sql("insert into c_transaction (transcode, transdate, expdate, custid, custname, transppn, transgtotal, ttube) values ('RINV" & Id & "', curdate(), curdate(), '" & cust & "', 'RCust" & Id & "', 'F', 111000, 1)")
        Dim trans As String = Scalar("select transid from c_transaction where transcode = 'RINV" & Id & "'")
        Sql("insert into c_transactiondetail (transid, catid, catname, qty, metric, sellprice, subtotal, total) values ('" & trans & "', '78', 'RItem" & Id & "', 3, 'PCS', 37000, 37000, 111000)")
        Sql("insert into c_transactionsj (transid, tubeid, tubeserial) values ('" & trans & "', 0, 'RS" & Id & "')")
        Sql("insert into d_artrans (transid, custid, custname, ardate, total) values ('" & trans & "', '" & cust & "', 'RCust" & Id & "', curdate(), 111000)")
        ' Two cylinders of the same item: RS is owned by the customer, and RD is owned by '0'
        ' named FENSAREX.
        Sql("insert into t_tubelist (tubeserial, tubecatid, tubeownerid, tubeownername) values ('RS" & Id & "', '78', '" & cust & "', 'RCust" & Id & "'), ('RD" & Id & "', '78', '0', 'FENSAREX')")
        ' The positions are copied from t_tubelist, so RS is placed at the customer and RD at
        ' position '0', FENSAREX.
        Sql("insert into t_tubeposition (tubeid, tubeserial, lastposition_id, lastposition_name) select tubeid, tubeserial, if(tubeserial like 'RS%', '" & cust & "', '0'), if(tubeserial like 'RS%', 'RCust" & Id & "', 'FENSAREX') from t_tubelist where tubeserial in ('RS" & Id & "', 'RD" & Id & "')")
    End Sub

    <Fact>
    Public Sub PriceReports()
        Dim m = Main()
        m.MSRepHarga.PerformClick()
        Dim f = Forms.FReportHarga
        f.BtnRepA.PerformClick()
        Assert.Contains("PR" & Id & " | 78 | RItem" & Id & " | 2500.00", Shown(f.CRV1))
        ' With no category picked, report A shows "Semua" as its category parameter.
        Assert.Contains("VarPriceCatName = Semua", Shown(f.CRV1))
        PickCustomer(f.BtnCustSearchB, "RCust" & Id)
        f.BtnRepB.PerformClick()
        Assert.Contains("RCust" & Id & " | PR" & Id & " |  |  | 1 | 111000.00", Shown(f.CRV1))
        ' An item code that matches no price gives no rows, so the report shows the not-found
        ' message instead.
        f.SetDataItemA("999999", "none")
        f.BtnRepA.PerformClick()
        Assert.Contains("Data Tidak Ditemukan", D.Seen)
    End Sub

    <Fact>
    Public Sub SalesReports()
        Dim m = Main()
        m.MSRepPenjualan.PerformClick()
        Dim f = Forms.FReportPenjualan
        PickCustomer(f.BtnCustSearchA, "RCust" & Id)
        ' The seeded sale has transppn 'F', so the default choice finds nothing until rbnonppn is
        ' checked.
        f.BtnRepA.PerformClick()
        Assert.Contains("Data Tidak Ditemukan", D.Seen)
        f.rbnonppn.Checked = True
        f.BtnRepA.PerformClick()
        Assert.StartsWith("REPORT CRReportPenjualanSummary_NonPPN", Shown(f.CRV1))
        Assert.Contains("RINV" & Id & " | RCust" & Id & " | F | ", Shown(f.CRV1))
        ' Worked numbers: the total 111000 is shown split into 100000 and 11000, that is 111000 /
        ' 1.11 and the remainder.
        Assert.Contains(" | 111000.00 | 100000 | 11000", Shown(f.CRV1))
        f.BtnRepB.PerformClick()
        Dim detail As String = Shown(f.CRV1)
        Assert.StartsWith("REPORT CRReportPenjualanDetail_NonPPN", detail)
        Assert.Contains("1 FENSAREX + 0 MR | RItem" & Id, detail)
        ' The detail report also carries the RepTubeDetail and RepSummary subreports, with the
        ' sold cylinder's serial in the first.
        Assert.Contains("REPORT RepTubeDetail", detail)
        Assert.Contains(" | RS" & Id, detail)
        Assert.Contains("REPORT RepSummary", detail)
    End Sub

    <Fact>
    Public Sub CylinderPositionAndOwnershipReports()
        Dim m = Main()
        m.MSRepTabung.PerformClick()
        Dim f = Forms.FReportTabung
        PickCustomer(f.BtnCustSearchB, "RCust" & Id)
        f.BtnRepCustB.PerformClick()
        Assert.Contains("RS" & Id & " | ", Shown(f.CRV1))
        Assert.Contains("VarPosition = RCust" & Id, Shown(f.CRV1))
        ' The depot report lists only RD, the cylinder at position '0'; RS, which sits with the
        ' customer, is left out.
        f.BtnRepBBSB.PerformClick()
        Assert.Contains("RD" & Id & " | ", Shown(f.CRV1))
        Assert.DoesNotContain("RS" & Id & " | ", Shown(f.CRV1))
        ' With both cbjual and cbmasuk unchecked, report A is expected to render nothing at all.
        f.cbjual.Checked = False
        f.cbmasuk.Checked = False
        f.BtnRepA.PerformClick()
        Assert.Equal("", Shown(f.CRV1))

        m.MSRepTabungOwner.PerformClick()
        Dim o = Forms.FReportTabungOwner
        PickCustomer(o.BtnCustSearchA, "RCust" & Id)
        ' The clipboard text is expected to survive running the ownership report unchanged.
        Clipboard.SetText("mine" & Id)
        o.BtnRepA.PerformClick()
        Assert.Equal("mine" & Id, Clipboard.GetText())
        Assert.Contains("RS" & Id & " | RCust" & Id, Shown(o.CRV1))
        Assert.DoesNotContain("RD" & Id, Shown(o.CRV1))
    End Sub

    <Fact>
    Public Sub ReceivablesReport()
        Dim m = Main()
        m.MSRepPiutang.PerformClick()
        Dim f = Forms.FReportPiutang
        PickCustomer(f.BtnCustSearchA, "RCust" & Id)
        ' With cball checked the dates are ignored. Without it, a range from ten to five days ago
        ' leaves out the receivable dated today.
        f.cball.Checked = True
        f.BtnRepA.PerformClick()
        Assert.Contains("RCust" & Id & " | ", Shown(f.CRV1))
        Assert.Contains(" | 111000.00 | RINV" & Id, Shown(f.CRV1))
        f.cball.Checked = False
        f.DTP1A.Value = Date.Today.AddDays(-10)
        f.DTP2A.Value = Date.Today.AddDays(-5)
        f.BtnRepA.PerformClick()
        Assert.Contains("Data Tidak Ditemukan", D.Seen)
    End Sub
End Class
