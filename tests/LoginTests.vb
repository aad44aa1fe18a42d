Public Class LoginTests
    Inherits UiTest

    <Fact>
    Public Sub SeededUserLogsInAndMainWindowOpens()
        Dim form = LogIn("admin", "admin")
        Assert.True(form.IsDisposed)
        Assert.True(Forms.FMain.Visible)
        Assert.Equal("admin", Forms.FMain.lbusername.Text)
    End Sub

    <Fact>
    Public Sub WrongPasswordUnknownUserAndUserWithoutRightsAreRefused()
        Dim form = LogIn("admin", "nope")
        Assert.Equal("Password Salah", form.lbinfo.Text)
        form.tbuser.Text = "nobody" & Id
        form.btnlogin.PerformClick()
        Assert.Equal("User Tidak Ditemukan", form.lbinfo.Text)
        Sql("insert into u_user (username, userpwd, userright) values ('noright" & Id & "', 'x', '')")
        form.tbuser.Text = "noright" & Id
        form.tbpwd.Text = "x"
        form.btnlogin.PerformClick()
        Assert.Equal("Tidak Ada Hak Akses", form.lbinfo.Text)
        Assert.False(Forms.FMain.Visible)
    End Sub

    <Fact>
    Public Sub AdminPasswordOpensTheConsole()
        LogIn("bbsadmin", "admin123")
        Assert.True(Forms.FXMainAdmin.Visible)
        Assert.False(Forms.FMain.Visible)
    End Sub
End Class
