''' <summary>
''' Drives the master-data screens (price categories, customers, items, cylinders and prices) the
''' way a user would: a menu item on the main window opens the screen, its text boxes and buttons
''' are filled and clicked, and the results are checked through the messages, the grid rows and
''' Scalar queries on the tables behind them. Screens that open modal dialogs are served by a lambda
''' assigned to D.OnDialog, which picks its steps by the dialog's type. Each test checks a
''' successful save first, then the refusals, such as a blank or duplicate name, and ends with a
''' delete.
''' </summary>
Public Class MasterTests
    Inherits UiTest

    <Fact>
    Public Sub PriceCategoryIsAddedRefusedAndDeleted()
        Dim m = Main()
        m.MSMasterPriceCat.PerformClick()
        Dim f = Forms.FMasterPriceCat
        f.tbpcname.Text = "PC" & Id
        f.BtnSave.PerformClick()
        Assert.Contains("Kategori Disimpan", D.Seen)
        ' RowOf is expected to give -1 when no row holds the value, so a row of 0 or more means
        ' the saved category is in the grid.
        Dim row As Integer = RowOf(f.DGV1, "pcname", "PC" & Id)
        Assert.True(row >= 0)

        ' The same name in lower case is refused as a duplicate, so the name check ignores case.
        f.tbpcname.Text = "pc" & Id
        f.BtnSave.PerformClick()
        Assert.Contains("Nama Kategori sudah tersimpan", D.Seen)
        ' A single space counts as an empty name. The count below stays 1 because neither refused
        ' save inserted a row.
        f.tbpcname.Text = " "
        f.BtnSave.PerformClick()
        Assert.Contains("Isi Nama Kategori", D.Seen)
        Assert.Equal("1", Scalar("select count(*) from t_pricecategory where pcname = 'PC" & Id & "'"))

        ' Refusing the confirmation keeps the row. Accepting it removes the row from the grid, but
        ' the table row remains with status 'D'.
        D.Confirm = False
        ClickCell(f.DGV1, row, "ColDel")
        Assert.True(RowOf(f.DGV1, "pcname", "PC" & Id) >= 0)
        D.Confirm = True
        ClickCell(f.DGV1, row, "ColDel")
        Assert.Equal(-1, RowOf(f.DGV1, "pcname", "PC" & Id))
        Assert.Equal("D", Scalar("select status from t_pricecategory where pcname = 'PC" & Id & "'"))
    End Sub

    <Fact>
    Public Sub CustomerIsAddedWithPriceCategoriesEditedAndDeleted()
        Sql("insert into t_pricecategory (pccode, pcname) values ('A', 'PCA" & Id & "'), ('B', 'PCB" & Id & "')")
        Dim m = Main()
        m.MSMasterCustomer.PerformClick()
        Dim f = Forms.FMasterCustomer
        Dim pick As String = "PCA" & Id
        ' The lambda captures the variable pick itself, not its value, so changing pick to the B
        ' category before the third search makes that dialog select B, while the first slot keeps
        ' A.
        D.OnDialog = Sub(dlg)
                         If TypeOf dlg Is FSearchPriceCat Then
                             Dim s As FSearchPriceCat = dlg
                             s.tbsearch.Text = pick
                             s.BtnSearch.PerformClick()
                             ClickCell(s.DGV1, 0, "ColSel")
                         ElseIf TypeOf dlg Is FMasterCustomerEdit Then
                             Dim e As FMasterCustomerEdit = dlg
                             Assert.Equal("PCA" & Id, e.tbpcname1.Text)
                             e.tbcity.Text = "Mataram"
                             e.BtnSave.PerformClick()
                         End If
                     End Sub
        f.BtnPCSearchFirst.PerformClick()
        pick = "PCB" & Id
        f.BtnPCSearchThird.PerformClick()
        Assert.Equal("PCA" & Id, f.tbpcname1.Text)
        f.tbcustname.Text = "Cust " & Id
        f.BtnSave.PerformClick()
        Assert.Contains("Customer Disimpan", D.Seen)
        Assert.Equal("PCB" & Id, Scalar("select pcname_third from a_customer where custname = 'Cust " & Id & "'"))
        ' The generated customer code is expected to begin with "C".
        Assert.StartsWith("C", Scalar("select custcode from a_customer where custname = 'Cust " & Id & "'"))

        f.tbcustname.Text = "Cust " & Id
        f.BtnSave.PerformClick()
        Assert.Contains("Nama Customer sudah tersimpan", D.Seen)

        ' Searching in lower case still finds the customer, so the search ignores case.
        f.tbsearch.Text = "cust " & Id
        f.BtnSearch.PerformClick()
        Assert.Equal(1, f.DGV1.Rows.Count)
        ' ColEdit opens FMasterCustomerEdit, which the same lambda handles. It checks that the
        ' first category is carried into the dialog and sets the city saved below.
        ClickCell(f.DGV1, 0, "ColEdit")
        Assert.Contains("Customer Diedit", D.Seen)
        Assert.Equal("Mataram", Scalar("select custcity from a_customer where custname = 'Cust " & Id & "'"))

        ClickCell(f.DGV1, 0, "ColDel")
        Assert.Equal(0, f.DGV1.Rows.Count)
        ' A fresh search also returns nothing, so deleted customers are left out of searches, not
        ' just removed from the grid.
        f.BtnSearch.PerformClick()
        Assert.Equal(0, f.DGV1.Rows.Count)
    End Sub

    <Fact>
    Public Sub ItemIsAddedEditedAndDeleted()
        Dim m = Main()
        m.MSMasterItems.PerformClick()
        Dim f = Forms.FMasterItems
        f.BtnSave.PerformClick()
        Assert.Contains("Isi Nama Items", D.Seen)
        ' The doubled quote puts one double-quote character into the item name, so saving,
        ' searching and the duplicate check must all handle a quote in the value.
        f.tbitemname.Text = "Oxy""" & Id
        f.tbprefix.Text = "OX"
        f.tbmetric.Text = "M3"
        f.rbtubeyes.Checked = True
        f.BtnSave.PerformClick()
        Assert.Contains("Items Disimpan", D.Seen)
        f.tbsearch.Text = "Oxy""" & Id
        f.BtnSearch.PerformClick()
        ' The grid shows "Ya" for an item with rbtubeyes checked, and "Tidak" after the edit below
        ' switches it to rbtubeno.
        Assert.Equal("Ya", f.DGV1.Rows(0).Cells("hastube").Value)

        f.tbitemname.Text = "Oxy""" & Id
        f.BtnSave.PerformClick()
        Assert.Contains("Nama Items sudah tersimpan", D.Seen)

        ' Every dialog is cast straight to FMasterItemsEdit, so the edit dialog must be the only
        ' dialog this screen opens from here on.
        D.OnDialog = Sub(dlg)
                         Dim e As FMasterItemsEdit = dlg
                         Assert.Equal("M3", e.tbmetric.Text)
                         e.tbmetric.Text = "KG"
                         e.rbtubeno.Checked = True
                         e.BtnSave.PerformClick()
                     End Sub
        ClickCell(f.DGV1, 0, "ColEdit")
        Assert.Equal("KG", f.DGV1.Rows(0).Cells("tubecatmetric").Value)
        Assert.Equal("Tidak", f.DGV1.Rows(0).Cells("hastube").Value)

        ClickCell(f.DGV1, 0, "ColDel")
        Assert.Contains("Items Dihapus", D.Seen)
        f.BtnSearch.PerformClick()
        Assert.Equal(0, f.DGV1.Rows.Count)
    End Sub

    <Fact>
    Public Sub CylinderIsAddedAtTheDepotEditedAndDeleted()
        ' Two cylinder categories, each with its own prefix; the item search below takes the first
        ' row.
        Sql("insert into t_tubecategory (tubecatname, tubecatprefix, hastube) values ('Gas" & Id & "', 'G" & Id & "', 'T'), ('Gas" & Id & "B', 'H" & Id & "', 'T')")
        Sql("insert into a_customer (custname) values ('Owner " & Id & "')")
        Dim m = Main()
        m.MSMasterTube.PerformClick()
        Dim f = Forms.FMasterTube
        D.OnDialog = Sub(dlg)
                         If TypeOf dlg Is FSearchItem Then
                             Dim s As FSearchItem = dlg
                             s.tbsearch.Text = "Gas" & Id
                             s.BtnSearch.PerformClick()
                             s.DGV1.CurrentCell = s.DGV1.Rows(0).Cells("itemname")
                             ' The item is chosen by setting the current cell and pressing Enter,
                             ' not by clicking a column.
                             PressEnter(s.DGV1)
                         ElseIf TypeOf dlg Is FSearchCustomer Then
                             Dim s As FSearchCustomer = dlg
                             s.tbsearch.Text = "Owner " & Id
                             s.BtnSearch.PerformClick()
                         ElseIf TypeOf dlg Is FMasterTubeEdit Then
                             Dim e As FMasterTubeEdit = dlg
                             e.tbremarks.Text = "baru"
                             e.BtnOwnClear.PerformClick()
                             e.BtnSave.PerformClick()
                         End If
                     End Sub
        f.BtnItemPick.PerformClick()
        Assert.Equal("G" & Id, f.tbitemprefix.Text)
        f.BtnOwnPick.PerformClick()
        Assert.Equal("Owner " & Id, f.tbownname.Text)
        f.BtnSave.PerformClick()
        Assert.Contains("Isi Nomor Tabung", D.Seen)
        ' Without a number nothing is saved: no cylinder has the bare prefix as its serial.
        Assert.Equal("0", Scalar("select count(*) from t_tubelist where tubeserial = 'G" & Id & "'"))
        f.tbtubeserial.Text = "0001"
        f.BtnSave.PerformClick()
        Assert.Contains("Tabung Disimpan", D.Seen)
        ' The stored serial is the item prefix followed by the typed number, so typing "0001"
        ' gives "G" & Id & "0001".
        Dim tubeid As String = Scalar("select tubeid from t_tubelist where tubeserial = 'G" & Id & "0001'")
        ' A new cylinder starts at position '0', named FENSAREX, with one history row of category
        ' 'R', and keeps the owner that was picked.
        Assert.Equal("FENSAREX", Scalar("select lastposition_name from t_tubeposition where tubeid = '" & tubeid & "' and lastposition_id = '0'"))
        Assert.Equal("R", Scalar("select histcat from t_tubehistory where tubeid = '" & tubeid & "'"))
        Assert.Equal("Owner " & Id, Scalar("select tubeownername from t_tubelist where tubeid = '" & tubeid & "'"))

        ' Picking the item again resets the prefix, so the same number gives the same serial and
        ' is refused as a duplicate.
        f.BtnItemPick.PerformClick()
        f.tbtubeserial.Text = "0001"
        f.BtnSave.PerformClick()
        Assert.Contains("Nomor tabung sudah tersimpan", D.Seen)

        f.tbsearch.Text = "G" & Id
        f.BtnSearch.PerformClick()
        ClickCell(f.DGV1, 0, "ColEdit")
        Assert.Contains("Tabung Diedit", D.Seen)
        ' The edit dialog cleared the owner, and the grid then shows FENSAREX as the owner.
        Assert.Equal("FENSAREX", f.DGV1.Rows(0).Cells("tubeownername").Value)

        ClickCell(f.DGV1, 0, "ColDel")
        Assert.Contains("Tabung Dihapus", D.Seen)
        f.BtnSearch.PerformClick()
        Assert.Equal(0, f.DGV1.Rows.Count)
    End Sub

    <Fact>
    Public Sub PriceIsSetInTheGrid()
        Sql("insert into t_pricecategory (pccode, pcname) values ('H', 'PCH" & Id & "')")
        Sql("insert into t_tubecategory (tubecatname) values ('Item" & Id & "')")
        Dim m = Main()
        m.MSMasterTubePrice.PerformClick()
        Dim f = Forms.FMasterTubePrice
        D.OnDialog = Sub(dlg)
                         Dim s As FSearchPriceCat = dlg
                         s.tbsearch.Text = "PCH" & Id
                         s.BtnSearch.PerformClick()
                         ClickCell(s.DGV1, 0, "ColSel")
                     End Sub
        f.BtnPCSearchFirst.PerformClick()
        f.BtnShow.PerformClick()
        Dim row As Integer = RowOf(f.DGV1, "tubecatname", "Item" & Id)
        ' A category with no price yet shows 0 in the grid.
        Assert.Equal("0", f.DGV1.Rows(row).Cells("tubeprice").Value.ToString)
        ' Finishing the cell edit saves the price at once. The grid then shows it with a thousands
        ' separator, so 15000 appears as "15,000".
        EditCell(f.DGV1, row, "tubeprice", "15000")
        Assert.Contains("Harga Disimpan", D.Seen)
        Assert.Equal("15,000", f.DGV1.Rows(row).Cells("tubeprice").Value)
        EditCell(f.DGV1, row, "tubeprice", "17500")
        ' group_concat joins every matching price, so "17500.00" alone proves the second edit
        ' updated the one price row rather than adding another.
        Assert.Equal("17500.00", Scalar("select group_concat(tubeprice) from t_tubeprice where pricecatname = 'PCH" & Id & "' and tubecatname = 'Item" & Id & "'"))
        f.BtnShow.PerformClick()
        Assert.Equal("17,500", f.DGV1.Rows(RowOf(f.DGV1, "tubecatname", "Item" & Id)).Cells("tubeprice").Value)
    End Sub
End Class
