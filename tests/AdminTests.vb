Imports Telerik.WinControls.UI

Public Class AdminTests
    Inherits UiTest

    <Fact>
    Public Sub PasswordIsChanged()
        ' The rights string '01' is enough for LogIn to get past the rights check, which refuses a
        ' user whose string is empty.
        Sql("insert into u_user (username, userpwd, userright) values ('pw" & Id & "', 'old', '01')")
        LogIn("pw" & Id, "old")
        Dim m = Forms.FMain
        m.MSChangePassword.PerformClick()
        Dim f = Forms.FChangePassword
        f.tboldpwd.Text = "wrong"
        f.tbnewpwd.Text = "new"
        f.tbconfirmpwd.Text = "new"
        f.btnlogin.PerformClick()
        Assert.Contains("Password Lama Salah", D.Seen)
        ' The old password is still wrong here, yet the test expects the confirmation message, so
        ' the form checks the confirmation before it checks the old password.
        f.tbconfirmpwd.Text = "other"
        f.btnlogin.PerformClick()
        Assert.Contains("Konfirmasi Password baru salah", D.Seen)
        f.tboldpwd.Text = "old"
        f.tbconfirmpwd.Text = "new"
        f.btnlogin.PerformClick()
        Assert.Equal("new", Scalar("select userpwd from u_user where username = 'pw" & Id & "'"))
        f.tboldpwd.Text = "new"
        ' A password ending in a backslash must be stored and read back unchanged; the backslash
        ' is an escape character in the MySQL string literals these tests use.
        f.tbnewpwd.Text = "newer\"
        f.tbconfirmpwd.Text = "newer\"
        f.btnlogin.PerformClick()
        Assert.Equal("newer\", Scalar("select userpwd from u_user where username = 'pw" & Id & "'"))
    End Sub

    <Fact>
    Public Sub ConsoleManagesUsers()
        LogIn("bbsadmin", "admin123")
        Dim a = Forms.FXMainAdmin
        Assert.Equal("NUser", a.RTV1.Nodes(0).Name)
        Assert.Equal("USER", a.PVMain.SelectedPage.Text)
        Dim u = Forms.FXUserManage

        u.BtnAdd.PerformClick()
        Assert.Contains("Isi UserName", D.Seen)
        u.tbnama.Text = "new" & Id
        u.tbpwd.Text = "pwd\"
        u.cbmastercustomer.Checked = True
        u.cbreportpiutang.Checked = True
        u.BtnAdd.PerformClick()
        ' cbmastercustomer maps to zero-based position 2 and cbreportpiutang to position 44. Only
        ' the first 50 characters are compared, so any longer tail is not checked.
        Assert.Equal("00100000000000000000000000000000000000000000100000", Scalar("select userright from u_user where username = 'new" & Id & "'").Substring(0, 50))

        u.tbsearch.Text = "new" & Id
        u.btnSearch.PerformClick()
        Assert.Equal(1, u.DGV1.Rows.Count)
        ' Selecting the one row found loads that user's stored rights back into the check boxes,
        ' which is what the two asserts below check.
        ClickCell(u.DGV1, 0, "ColSel")
        Assert.True(u.cbmastercustomer.Checked)
        Assert.False(u.cbmasteritem.Checked)
        u.cbmastercustomer.Checked = False
        u.cbtabungafkir.Checked = True
        u.BtnEdit.PerformClick()
        Dim rights As String = Scalar("select userright from u_user where username = 'new" & Id & "'")
        ' BtnEdit rewrites the stored string: position 2 (cbmastercustomer, now unchecked) reads
        ' 0, and position 33 (cbtabungafkir, now checked) reads 1.
        Assert.Equal("0", rights(2).ToString())
        Assert.Equal("1", rights(33).ToString())

        ClickCell(u.DGV1, 0, "ColSel")
        ' With D.Confirm False, the reset is expected to leave the password as set. With it True,
        ' the password is expected to become the user name.
        D.Confirm = False
        u.BtnResetPWD.PerformClick()
        Assert.Equal("pwd\", Scalar("select userpwd from u_user where username = 'new" & Id & "'"))
        D.Confirm = True
        u.BtnResetPWD.PerformClick()
        Assert.Equal("new" & Id, Scalar("select userpwd from u_user where username = 'new" & Id & "'"))

        ClickCell(u.DGV1, 0, "ColDel")
        Assert.Equal("D", Scalar("select userstatus from u_user where username = 'new" & Id & "'"))
        Assert.Equal(0, u.DGV1.Rows.Count)

        ' Closing the only page leaves the view empty, so the node click below must open the USER
        ' page again, not just select it.
        a.PVMain.ClosePage(a.PVMain.SelectedPage)
        Assert.Equal(0, a.PVMain.Pages.Count)
        a.RTV1.SelectedNode = a.RTV1.Nodes(0)
        ' OnNodeMouseClick is protected, so it is reached through reflection. Invoke dispatches to
        ' RadTreeView's override, which selects the node and raises NodeMouseClick.
        GetType(TreeView).GetMethod("OnNodeMouseClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(a.RTV1, {New TreeNodeMouseClickEventArgs(a.RTV1.Nodes(0), MouseButtons.Left, 1, 0, 0)})
        Assert.Equal("USER", a.PVMain.SelectedPage.Text)

        ' The label is expected to leave "-" only after queued work runs, so messages are pumped
        ' for at most five seconds. If the time runs out, the assert below fails.
        Dim until As Date = Date.Now.AddSeconds(5)
        While a.lbkoneksi.Text = "-" AndAlso Date.Now < until
            Application.DoEvents()
        End While
        Assert.Equal("Internet Online", a.lbkoneksi.Text)
    End Sub
End Class
