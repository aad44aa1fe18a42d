' Stand-in for CrystalDecisions.Shared: the export and paper settings a report carries.
Namespace CrystalDecisions.Shared

    Public Enum ExportDestinationType
        NoDestination = 0
        DiskFile = 1
    End Enum

    ''' <summary>
    ''' Only three formats here; Crystal Reports defines more, Word among them.
    ''' </summary>
    Public Enum ExportFormatType
        NoFormat = 0
        Excel = 4
        PortableDocFormat = 5
    End Enum

    Public Enum PaperSize
        DefaultPaperSize = 0
    End Enum

    Public Class DiskFileDestinationOptions
        Public Property DiskFileName As String
    End Class

    Public Class ExcelFormatOptions
    End Class

    Public Class PdfRtfWordFormatOptions
    End Class

    Public Class ExportOptions
        Public Property ExportDestinationType As ExportDestinationType
        Public Property ExportFormatType As ExportFormatType
        Public Property DestinationOptions As Object
        Public Property FormatOptions As Object
    End Class

End Namespace
