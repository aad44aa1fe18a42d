Imports System.IO

Public Class LoginTests
    Inherits UiTest

    <Fact>
    Public Sub SeededUserLogsInAndMainWindowOpens()
        ' Started from another folder: the program reads its files beside itself.
        Dim printer As String = Path.Combine(Application.StartupPath, "printer.bin")
        Dim folder As String = Environment.CurrentDirectory
        ' The second line of printer.bin is the printer name the test expects in
        ' MVariable.VarPrinter.
        File.WriteAllLines(printer, {"printer", "Printer" & Id, "A5"})
        Environment.CurrentDirectory = Path.GetTempPath()
        Try
            Dim form = LogIn("admin", "admin")
            ' A successful login disposes the login form that LogIn returns.
            Assert.True(form.IsDisposed)
            Assert.True(Forms.FMain.Visible)
            Assert.Equal("admin", Forms.FMain.lbusername.Text)
            Assert.Equal("Printer" & Id, MVariable.VarPrinter)
        Finally
            ' Restoring the working folder and deleting printer.bin in Finally keeps later tests
            ' from seeing either change, even if an assert fails.
            Environment.CurrentDirectory = folder
            File.Delete(printer)
        End Try
    End Sub

    <Fact>
    Public Sub WrongPasswordUnknownUserAndUserWithoutRightsAreRefused()
        ' LogIn returns the login form even when refused, so the same form is reused for each
        ' refusal, with its message read from lbinfo.
        Dim form = LogIn("admin", "nope")
        Assert.Equal("Password Salah", form.lbinfo.Text)
        form.tbuser.Text = "nobody" & Id
        form.btnlogin.PerformClick()
        Assert.Equal("User Tidak Ditemukan", form.lbinfo.Text)
        ' An empty userright string is expected to be refused with the no-rights message, and the
        ' main window stays hidden.
        Sql("insert into u_user (username, userpwd, userright) values ('noright" & Id & "', 'x', '')")
        form.tbuser.Text = "noright" & Id
        form.tbpwd.Text = "x"
        form.btnlogin.PerformClick()
        Assert.Equal("Tidak Ada Hak Akses", form.lbinfo.Text)
        Assert.False(Forms.FMain.Visible)
    End Sub

    <Fact>
    Public Sub AdminPasswordOpensTheConsole()
        Dim form = LogIn("bbsadmin", "admin123")
        Assert.True(Forms.FXMainAdmin.Visible)
        Assert.False(Forms.FMain.Visible)
        ' The console opens without any message left on the login form.
        Assert.Equal("", form.lbinfo.Text)
    End Sub
End Class
