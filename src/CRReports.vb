Imports CrystalDecisions.CrystalReports.Engine

' The report classes. Their layouts (.rpt) are not part of this program; each report renders what
' it is given through the report runtime.
Public Class CRInvoice
    Inherits ReportClass
End Class

Public Class CRSJ
    Inherits ReportClass
End Class

Public Class CRReportPriceA
    Inherits ReportClass
End Class

Public Class CRReportPriceB_Cust
    Inherits ReportClass
End Class

Public Class CRReportPenjualanSummary_PPN
    Inherits ReportClass
End Class

Public Class CRReportPenjualanSummary_NonPPN
    Inherits ReportClass
End Class

Public Class CRReportPenjualanDetail_PPN
    Inherits ReportClass

    ''' <summary>
    ''' Registers the two sub-reports by name through AddSubreport, so that OpenSubreport can find
    ''' RepTubeDetail and RepSummary on this report; rendering appends them after the main rows, in
    ''' this order.
    ''' </summary>
    Public Sub New()
        AddSubreport("RepTubeDetail")
        AddSubreport("RepSummary")
    End Sub
End Class

Public Class CRReportPenjualanDetail_NonPPN
    Inherits ReportClass

    ''' <summary>
    ''' The same two sub-reports as the PPN detail report, so code that opens them by name works for
    ''' either variant.
    ''' </summary>
    Public Sub New()
        AddSubreport("RepTubeDetail")
        AddSubreport("RepSummary")
    End Sub
End Class

Public Class CRReportPiutangA
    Inherits ReportClass
End Class

Public Class CRReportPenerimaanA
    Inherits ReportClass
End Class

Public Class CRReportTabungA
    Inherits ReportClass
End Class

Public Class CRReportTabungB_Pos
    Inherits ReportClass
End Class

Public Class CRReportTabungOwnerA
    Inherits ReportClass
End Class
