' Stand-in for CrystalDecisions.CrystalReports.Engine. A report renders as plain text: its name,
' its parameters, the rows of its data source under their column names, then each sub-report.
' Export writes that text to the chosen file; printing writes it to a new file in print/ beside
' the program, the stand-in's printer.
Imports System.IO
Imports System.Text
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class PrintOptions
        Public Property PaperSize As PaperSize
        Public Property PrinterName As String
    End Class

    Public Class ReportDocument
        Private Data As DataTable
        Private ReadOnly Parameters As New List(Of KeyValuePair(Of String, Object))
        Private ReadOnly Subreports As New List(Of ReportDocument)

        Public Property Name As String
        Public ReadOnly Property ExportOptions As New ExportOptions
        Public ReadOnly Property PrintOptions As New PrintOptions

        Public Sub New()
            Name = [GetType]().Name
        End Sub

        ''' <summary>Declares a sub-report that OpenSubreport can then open.</summary>
        Protected Sub AddSubreport(ByVal subreportName As String)
            Subreports.Add(New ReportDocument With {.Name = subreportName})
        End Sub

        Public Function OpenSubreport(ByVal subreportName As String) As ReportDocument
            For Each s As ReportDocument In Subreports
                If s.Name = subreportName Then Return s
            Next
            Throw New ArgumentException("No sub-report " & subreportName & " in " & Name)
        End Function

        Public Sub SetDataSource(ByVal dataSource As DataTable)
            Data = dataSource
        End Sub

        Public Sub SetParameterValue(ByVal parameterName As String, ByVal value As Object)
            Parameters.RemoveAll(Function(p) p.Key = parameterName)
            Parameters.Add(New KeyValuePair(Of String, Object)(parameterName, value))
        End Sub

        Public Function Render() As String
            Dim sb As New StringBuilder
            sb.AppendLine("REPORT " & Name)
            For Each p In Parameters
                sb.AppendLine(p.Key & " = " & Convert.ToString(p.Value))
            Next
            If Data IsNot Nothing Then
                Dim names As New List(Of String)
                For Each c As DataColumn In Data.Columns
                    names.Add(c.ColumnName)
                Next
                sb.AppendLine(String.Join(" | ", names))
                For Each r As DataRow In Data.Rows
                    sb.AppendLine(String.Join(" | ", r.ItemArray))
                Next
            End If
            For Each s As ReportDocument In Subreports
                sb.AppendLine()
                sb.Append(s.Render())
            Next
            Return sb.ToString()
        End Function

        ''' <summary>
        ''' Ignores ExportFormatType and FormatOptions and always writes the plain-text rendering,
        ''' while Crystal Reports writes the file in the chosen format, such as PDF or Excel.
        ''' </summary>
        Public Sub Export(ByVal options As ExportOptions)
            File.WriteAllText(CType(options.DestinationOptions, DiskFileDestinationOptions).DiskFileName, Render())
        End Sub

        Public Sub PrintToPrinter(ByVal printerSettings As System.Drawing.Printing.PrinterSettings, ByVal pageSettings As System.Drawing.Printing.PageSettings, ByVal reformatReportPageSettings As Boolean)
            WriteToPrintFolder()
        End Sub

        ''' <summary>
        ''' The copy count, collation and page range are ignored; Crystal Reports would print them
        ''' to a printer instead of writing one text file.
        ''' </summary>
        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            WriteToPrintFolder()
        End Sub

        Private Sub WriteToPrintFolder()
            Dim folder As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "print")
            Directory.CreateDirectory(folder)
            File.WriteAllText(Path.Combine(folder, Name & "_" & Date.Now.ToString("yyyyMMddHHmmssfff") & "_" & Guid.NewGuid().ToString("N").Substring(0, 6) & ".txt"), Render())
        End Sub
    End Class

    Public Class ReportClass
        Inherits ReportDocument
    End Class

End Namespace
