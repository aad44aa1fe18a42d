Public Class FConfirmation
    ''' <summary>
    ''' Until YA is pressed the answer is no.
    ''' </summary>
    Private Sub FConfirmation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ResConf = "0"
    End Sub

    Private Sub BtnYes_Click(sender As Object, e As EventArgs) Handles BtnYes.Click
        ResConf = "1"
        Close()
    End Sub

    Private Sub BtnNo_Click(sender As Object, e As EventArgs) Handles BtnNo.Click
        ResConf = "0"
        Close()
    End Sub
End Class
