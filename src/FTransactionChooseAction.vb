''' <summary>
''' Lets the user choose which documents to print for one transaction. The caller stores the
''' transaction ID and customer name with SetTransData before showing the form, and Load shows the
''' name. Each button passes the ID with "PRINT" to PrintInvoice, PrintSJ or both.
''' </summary>
Public Class FTransactionChooseAction
    ''' <summary>
    ''' Slot 0 is never used; slot 1 holds the transaction ID and slot 2 the customer name.
    ''' </summary>
    Dim TransData(2) As String

    Public Sub SetTransData(ByVal VTransID As String, ByVal VCustName As String)
        TransData(1) = VTransID
        TransData(2) = VCustName
    End Sub

    Public Sub GetItemLabel(ByVal VItemName As String)
        ' If this is called before the form loads, Load overwrites the label with the customer
        ' name.
        lbremarks.Text = VItemName

    End Sub

    Private Sub FTransactionChooseAction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormView(Me)
        lbremarks.Text = TransData(2)
    End Sub

    Private Sub BtnPrintInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrintInvoice.Click
        PrintInvoice(TransData(1), "PRINT")
    End Sub

    Private Sub BtnPrintSJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrintSJ.Click
        PrintSJ(TransData(1), "PRINT")
    End Sub

    Private Sub BtnPrintInvSJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrintInvSJ.Click
        ' The invoice is printed first, then the SJ, for the same transaction ID.
        PrintInvoice(TransData(1), "PRINT")
        PrintSJ(TransData(1), "PRINT")
    End Sub

End Class
