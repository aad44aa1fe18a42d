Public Class FTransactionPenjualanInsertQty

    Private Sub FTransactionPenjualanInsertQty_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
    End Sub
    Public Sub GetItemLabel(VItemName As String)
        lbitem.Text = VItemName
    End Sub
    Private Sub FTransactionPenjualanInsertQty_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MView.FormView(Me)
        tbqty.Focus()
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        ' The text converts implicitly to Double, so the decimal separator follows the current
        ' culture. A box that holds no number keeps the dialog open.
        If Not IsNumeric(tbqty.Text) Then tbqty.Focus() : Exit Sub
        Dim QtyDefault As Double = tbqty.Text
        FTransactionPenjualan.GetQty(QtyDefault)
        Close()
    End Sub

    Private Sub tbqty_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbqty.KeyPress
        ' Enter goes through the OK button, so both ways send the quantity and close the same way.
        If e.KeyChar = ChrW(Keys.Enter) Then
            BtnSearch.PerformClick()
        End If
        LockNumberDecimal(e)
    End Sub

    Private Sub tbqty_TextChanged(sender As Object, e As EventArgs) Handles tbqty.TextChanged
    End Sub
End Class
