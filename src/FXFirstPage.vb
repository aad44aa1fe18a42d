''' <summary>
''' Form that, when loading, passes itself to MView.FormStyle and does nothing else.
''' </summary>
Public Class FXFirstPage
    Private Sub FXFirstPage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MView.FormStyle(Me)

    End Sub
End Class
