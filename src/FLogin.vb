Imports System.IO

Public Class FLogin
    ''' <summary>
    ''' Passes only when the remote version value read from y_misc equals the local build stamp
    ''' exactly. An empty remote value is taken to mean no connection and ends the program. Any
    ''' other difference, older or newer, also shows the update message and exits, because the
    ''' values are compared as plain strings.
    ''' </summary>
    Sub CheckVersion()
        ' '' 1. tarik terlebih dahulu dari database
        Dim myver As String = MConnJSON.JsonSpecialScalar("select ifnull(miscval,'') from y_misc where miscname = 'version'", False)
        ' The local build stamp must match the 'version' row in y_misc for each release, or every
        ' start stops at the update message.
        Dim localver As String = "260128"
        ' '' 2. kalau internet mati - localver ="" dan version ="", tampilkan pesan
        If (localver = "") Or (myver = "") Then
            MCommon.SMessage("Internet Tidak Terhubung")
            Application.Exit()
        ElseIf (localver <> myver) And (myver <> "") Then
            MCommon.SMessage("Update Program Terbaru")
            Application.Exit()
        End If
        '' 3. kalau internet sama atau internet hidup dan localver lebih besar dari myver -> jangan tampilkan apapun
    End Sub
    Private Sub FLogin_Load(sender As Object, e As EventArgs) Handles Me.Load
        '' engine market
        Dim veng As String = ""
        ' The first line of fensarex.txt in the startup folder selects the branch. The Exit Sub
        ' lines are needed because Application.Exit returns, and the rest of Load would otherwise
        ' still run.
        If My.Computer.FileSystem.FileExists(Application.StartupPath + "/fensarex.txt") = False Then
            MsgBox("Set Program (Kode Error)")
            Application.Exit()
            Exit Sub
        Else
            Dim sr As New StreamReader(Application.StartupPath + "/fensarex.txt", False)
            ' ReadLine gives Nothing for an empty file, and VB compares Nothing as an empty
            ' string, so an empty file also fails the check below.
            veng = sr.ReadLine()
            sr.Close()
            If veng <> "BBSLB" And veng <> "BBSBL" Then
                MsgBox("Set Program (Kode Error)")
                Application.Exit()
                Exit Sub
            End If
        End If

        If veng = "BBSLB" Then
            MConnJSON.JSONPATH = "https://oxygen-api.example/v2/lombok/release/"
            lbbranch.Text = "LOMBOK"
        ElseIf veng = "BBSBL" Then
            MConnJSON.JSONPATH = "https://oxygen-api.example/v2/bali/release/"
            lbbranch.Text = "BALI"
        End If
        ' A non-empty JsonPath app setting overrides the branch path. A missing key reads as
        ' Nothing, which equals "", so the branch path stays.
        If System.Configuration.ConfigurationManager.AppSettings("JsonPath") <> "" Then MConnJSON.JSONPATH = System.Configuration.ConfigurationManager.AppSettings("JsonPath")

        '' cek jumlah misc
        Dim Data As String = MConnJSON.JsonSpecialScalar("select count(*) from y_misc ", False)
        ' '' cek regional indonesia host if not en-US

        Dim rCulture As System.Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        If rCulture.ToString <> "en-US" Then
            MCommon.RegionalVersion()
        Else
        End If

        '' update version
        Call CheckVersion()
        Me.BWUpdateLauncher.RunWorkerAsync()

        If MConnJSON.JSONPATH.Contains("sandbox") = True Then
        End If
    End Sub
    Private Sub lbexit_Click(sender As Object, e As EventArgs)
        Application.Exit()
    End Sub
    Private Sub btnlogin_Click(sender As Object, e As EventArgs) Handles btnlogin.Click
        ' The user name is matched ignoring case. If the y_misc 'mainpwd' value does not match,
        ' control falls through to the normal u_user lookup below.
        If tbuser.Text.ToLower = "bbsadmin" Then
            Dim myPwd As String = MConnJSON.JsonSpecialScalar("select miscval from y_misc where miscname = 'mainpwd'", False)
            If myPwd.ToLower = tbpwd.Text.ToLower Then
                MVariable.VUserName = tbuser.Text.ToUpper
                FXMainAdmin.Show()
                Me.Close()
                Exit Sub
            End If
        End If
        Dim dt As New DataTable
        ' Hyphens are stripped on both sides, so "ab-12" matches a stored "ab12". Backslashes and
        ' single quotes are doubled before the name is placed in the SQL literal. Only rows with
        ' an empty userstatus count.
        MConnJSON.JsonSpecial("select * from u_user where (replace(username,'-','') = '" + tbuser.Text.Replace("-", "").Replace("\", "\\").Replace("'", "''") + "') and (userstatus = '')", dt)

        ' Both zero and duplicate matches give the same "not found" message.
        If dt.Rows.Count <> 1 Then
            lbinfo.Text = "User Tidak Ditemukan"
            Exit Sub
        End If
        ' An empty userright is rejected before the password, which is then compared ignoring
        ' case.
        If dt.Rows(0).Item("userright").ToString.ToLower = "" Then
            lbinfo.Text = "Tidak Ada Hak Akses"
            Exit Sub
        Else
            '' cek pwd
            If dt.Rows(0).Item("userpwd").ToString.ToLower <> tbpwd.Text.ToLower Then
                lbinfo.Text = "Password Salah"
            Else
                ' VFirstName is also filled from username.
                MVariable.VUserName = dt.Rows(0).Item("username").ToString
                MVariable.VFirstName = dt.Rows(0).Item("username").ToString
                MVariable.VRight = dt.Rows(0).Item("userright").ToString
                MVariable.VPwd = dt.Rows(0).Item("userpwd").ToString
                FMain.Show()
                FMain.Activate()
                Me.Close()
            End If
        End If
    End Sub

    Private Sub tbpwd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbpwd.KeyPress
        ' cek tombol Enter
        If e.KeyChar = ChrW(Keys.Enter) Then
            btnlogin.PerformClick()
            ' Marks the Enter key as handled, so it is not processed further by the text box.
            e.Handled = True
        End If
    End Sub

    Private Sub BWUpdateLauncher_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BWUpdateLauncher.DoWork
    End Sub

End Class
