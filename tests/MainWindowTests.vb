Imports Telerik.WinControls.UI

Public Class MainWindowTests
    Inherits UiTest

    <Fact>
    Public Sub MenuFollowsTheRightsString()
        ' Worked example: 51 zeros with position 2 and position 43 set to "1". The test expects
        ' position 2 to enable MSMasterCustomer and position 43 to enable MSRepTabung, and
        ' MSReport stays available while at least one report is allowed.
        Dim rights As String = "0".PadRight(51, "0"c).Remove(2, 1).Insert(2, "1").Remove(43, 1).Insert(43, "1")
        Sql("insert into u_user (username, userpwd, userright) values ('some" & Id & "', 'x', '" & rights & "')")
        LogIn("some" & Id, "x")
        Dim m = Forms.FMain
        Assert.True(m.MSMasterCustomer.Available)
        Assert.True(m.MSRepTabung.Available)
        Assert.False(m.MSMasterPriceCat.Available)
        Assert.False(m.MSTabungAfkir.Available)
        Assert.False(m.MSTransaksi.Available)
        Assert.True(m.MSReport.Available)
    End Sub

    <Fact>
    Public Sub HeaderInformationTabAndScreenTabs()
        Dim m = Main()
        Assert.Equal("Oksigen dan Gas Industri", m.lbremarks.Text)
        Assert.Equal("INFORMASI", m.PVMain.Pages(0).Text)
        Assert.Equal("PVInfo", m.PVMain.Pages(0).Name)

        m.MSMasterCustomer.PerformClick()
        m.MSMasterItems.PerformClick()
        ' The info page plus the two screens makes 3. Clicking a menu item whose screen is already
        ' open selects its page instead of adding one.
        Assert.Equal(3, m.PVMain.Pages.Count)
        Assert.Equal("MASTER - ITEMS", m.PVMain.SelectedPage.Text)
        m.MSMasterCustomer.PerformClick()
        Assert.Equal(3, m.PVMain.Pages.Count)
        Assert.Equal("MASTER - CUSTOMER", m.PVMain.SelectedPage.Text)

        Dim customer As Form = Forms.FMasterCustomer
        Dim items As Form = Forms.FMasterItems
        ' Finds a page by its text; Single throws if there is no such page or more than one.
        Dim page = Function(text As String) Enumerable.Range(0, m.PVMain.Pages.Count).Select(Function(i) m.PVMain.Pages(i)).Single(Function(p) p.Text = text)
        m.PVMain.ClosePage(page("MASTER - ITEMS"))
        ' Closing a screen's page is expected to hide or dispose its form, while the other
        ' screen's form stays visible.
        Assert.True(items.IsDisposed OrElse Not items.Visible)
        Assert.True(customer.Visible)
        ' The info page is expected to survive ClosePage, staying first with its name and text.
        m.PVMain.ClosePage(m.PVMain.Pages(0))
        Assert.Equal("PVInfo", m.PVMain.Pages(0).Name)
        Assert.Equal("INFORMASI", m.PVMain.Pages(0).Text)
        Assert.True(customer.Visible)
        m.PVMain.ClosePage(page("MASTER - CUSTOMER"))
        Assert.Equal(1, m.PVMain.Pages.Count)
        Assert.True(customer.IsDisposed OrElse Not customer.Visible)
    End Sub
End Class
