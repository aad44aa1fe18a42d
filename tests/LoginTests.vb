Public Class LoginTests
    <Fact>
    Public Sub SeededUserLogsInAndMainWindowOpens()
        Using d As New Dialogs
            Dim form = LogIn("admin", "admin", d)
            Assert.True(form.IsDisposed)
            Assert.True(RallaBex.My.MyProject.Forms.FMain.Visible)
            Assert.Equal("admin", RallaBex.My.MyProject.Forms.FMain.lbusername.Text)
        End Using
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefused()
        Using d As New Dialogs
            Dim form = LogIn("admin", "nope", d)
            Assert.Equal("Password Salah", form.lbinfo.Text)
            form.Close()
        End Using
    End Sub
End Class
