''' <summary>
''' Dialog form whose load handler does nothing; clicking the Yes button just closes it.
''' </summary>
Public Class FMessage
    Private Sub FMessage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub BtnYes_Click(sender As Object, e As EventArgs) Handles BtnYes.Click
        Close()
    End Sub
End Class
