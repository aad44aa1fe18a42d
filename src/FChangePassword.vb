''' <summary>
''' Lets the current user change their password: all three fields must be non-blank, the new and
''' confirmation entries must match, and the old entry must match the password cached in
''' MVariable.VPwd before an UPDATE is sent through MConnJSON.JsonSpecial and the cache is
''' refreshed.
''' </summary>
Public Class FChangePassword


    Private Sub FChangePassword_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub lbexit_Click(sender As Object, e As EventArgs)
        Application.Exit()
    End Sub

    Private Sub btnlogin_Click(sender As Object, e As EventArgs) Handles btnlogin.Click
        Dim sql As String
        ' Only spaces are trimmed, so a field holding just tabs passes this check and the two
        ' below.
        If tboldpwd.Text.Trim(" "c) = "" Then
            MCommon.SMessage("Password  belum diisi") : Exit Sub
        End If

        If tbnewpwd.Text.Trim(" "c) = "" Then
            MCommon.SMessage("Password baru belum diisi") : Exit Sub
        End If

        If tbconfirmpwd.Text.Trim(" "c) = "" Then
            MCommon.SMessage("Konfirmasi Password baru belum diisi") : Exit Sub
        End If

        ' New and confirmation entries must match exactly, case included, while the old-password
        ' check ignores case.
        If tbnewpwd.Text = tbconfirmpwd.Text Then
            If tboldpwd.Text.ToLower <> MVariable.VPwd.ToLower Then
                tboldpwd.Focus()
                MCommon.SMessage("Password Lama Salah")
                Exit Sub
            End If

            sql = "UPDATE u_user SET userpwd = '" & Replace(Replace(tbnewpwd.Text, "\", "\\"), "'", "''") & "' where username = '" & Replace(Replace(MVariable.VUserName, "\", "\\"), "'", "''") & "' "
            MConnJSON.JsonSpecial(sql, MVariable.dt)
            ' Keeps the cached password in step, so a second change this session is checked
            ' against the new value.
            MVariable.VPwd = tbnewpwd.Text
            MCommon.SMessage("Password sudah diganti" & vbCrLf & "Gunakan pada login selanjutnya")
            tbnewpwd.Text = "" : tboldpwd.Text = "" : tbconfirmpwd.Text = ""
        Else
            MCommon.SMessage("Konfirmasi Password baru salah")

        End If

    End Sub

    Private Sub tbnewpwd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbnewpwd.KeyPress

    End Sub

End Class
