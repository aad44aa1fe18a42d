''' <summary>
''' Shows a print preview of either an invoice report or an SJ report and can send the previewed
''' report to the printer. The caller must set VarPrint and call InsertData before showing the form,
''' because Load reads both to build the report. Load then fills the matching report object from the
''' copied table and shows it in CRV1 at 80% zoom. The print button later prints that same report
''' object.
''' </summary>
Public Class FPreviewPrint
    Dim dtPrint As New DataTable
    Dim ObjRepINV As New CRInvoice
    Dim ObjRepSJ As New CRSJ

    Public VarPrint As String
    Public Sub InsertData(ByVal Dtx As DataTable)
        ' Copy takes both the structure and the rows, so later edits to the caller's table do not
        ' change the preview.
        dtPrint = Dtx.Copy
    End Sub

    Public Sub PrintPreviewInvoice()
        ObjRepINV = New CRInvoice
        ObjRepINV.SetDataSource(dtPrint)
        ObjRepINV.SetParameterValue("VarNamaToko", VarNamaToko)
        ObjRepINV.SetParameterValue("VarAlamatToko", VarAlamatToko)
        sett(ObjRepINV)

        CRV1.ReportSource = ObjRepINV
        CRV1.Zoom(80)

    End Sub

    Public Sub PrintPreviewSJ()
        ObjRepSJ = New CRSJ
        ObjRepSJ.SetDataSource(dtPrint)
        ObjRepSJ.SetParameterValue("VarNamaToko", VarNamaToko)
        ObjRepSJ.SetParameterValue("VarAlamatToko", VarAlamatToko)
        sett(ObjRepSJ)

        CRV1.ReportSource = ObjRepSJ
        CRV1.Zoom(80)

    End Sub

    Private Sub FPreviewPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the exact, case-sensitive values "INVOICE" and "SJ" build a report; any other value
        ' leaves the viewer empty.
        If VarPrint = "INVOICE" Then
            PrintPreviewInvoice()
        End If

        If VarPrint = "SJ" Then
            PrintPreviewSJ()
        End If
    End Sub

    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        If VarPrint = "INVOICE" Then
            ' Prints one copy of the report object built at load, so the printout matches the
            ' preview.
            ObjRepINV.PrintToPrinter(1, False, 1, 0)
        End If

        If VarPrint = "SJ" Then
            ObjRepSJ.PrintToPrinter(1, False, 1, 0)
        End If
    End Sub
End Class
