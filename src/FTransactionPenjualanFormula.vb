''' <summary>
''' Computes a quantity as (tbta minus tbtb) times a factor, where the factor is tbvar divided by
''' 1000 times tbmjenis, and recomputes it on every text change. MJenis is copied into tbmjenis on
''' load and reset to "1" on close. BtnSearch sends the quantity and a readable formula to
''' FTransactionPenjualan.SetFormulaData only when MVariable.VarSearchFormula is
''' "TransactionPenjualan", then closes the form in every case.
''' </summary>
Public Class FTransactionPenjualanFormula

    Public MJenis As String = "1"
    Private Returnval As String = ""

    Private Sub FTransactionPenjualanFormula_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        MJenis = "1"
    End Sub

    Public Property qtyfinal As String
        Get
            Return tbqty.Text
        End Get
        Private Set(value As String)
        End Set
    End Property

    Public Property qtyremarksfinal As String
        Get
            Return Returnval
        End Get
        Private Set(value As String)
        End Set
    End Property

    Private Sub FTransactionPenjualanFormula_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MView.FormView(Me)
        tbmjenis.Text = MJenis
        tbta.Text = "0"
        tbtb.Text = "0"
        tbvar.Text = "0"
        tbhasil.Text = "0"
        tbhasilb.Text = "0"
    End Sub

    Public Sub Formula()
        ' Val turns empty or non-numeric text into 0. For example, ta=10, tb=2 and hasil=1 give
        ' (10-2)*1 = 8.
        tbqty.Text = (Val(tbta.Text) - Val(tbtb.Text)) * Val(tbhasil.Text)
    End Sub

    Public Sub FormulaHasil()
        ' Both fields get the same value, so tbhasilb keeps the computed factor. If the user types
        ' into tbhasil, BtnSearch sees that the two differ.
        tbhasil.Text = Val(tbvar.Text) / 1000 * Val(tbmjenis.Text)
        tbhasilb.Text = Val(tbvar.Text) / 1000 * Val(tbmjenis.Text)
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        If MVariable.VarSearchFormula = "TransactionPenjualan" Then
            Dim qty As String = tbqty.Text
            Dim formulaText As String
            ' When the two are equal, the factor is written out in its parts. Otherwise the value
            ' typed into tbhasil is used.
            If tbhasilb.Text = tbhasil.Text Then
                formulaText = tbta.Text & " - " & tbtb.Text & " x " & (Val(tbvar.Text) / 1000) & " x " & tbmjenis.Text.Replace(".", ",")
            Else
                formulaText = tbta.Text & " - " & tbtb.Text & " x " & tbhasil.Text
            End If

            FTransactionPenjualan.SetFormulaData(qty, formulaText)
        End If
        Me.Close()

    End Sub

    Private Sub tbvar_TextChanged(sender As Object, e As EventArgs) Handles tbvar.TextChanged
        ' FormulaHasil runs first so that Formula reads the updated tbhasil.
        FormulaHasil()
        Formula()
    End Sub

    Private Sub tbmjenis_TextChanged(sender As Object, e As EventArgs) Handles tbmjenis.TextChanged
        FormulaHasil()
        Formula()
    End Sub

    Private Sub tbta_TextChanged(sender As Object, e As EventArgs) Handles tbta.TextChanged
        Formula()
    End Sub

    Private Sub tbtb_TextChanged(sender As Object, e As EventArgs) Handles tbtb.TextChanged
        Formula()
    End Sub

    Private Sub tbhasil_TextChanged(sender As Object, e As EventArgs) Handles tbhasil.TextChanged
        Formula()
    End Sub
End Class
