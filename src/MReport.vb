Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Module MReport
    ''' <summary>
    ''' Appends the table's rows to a CSV file, creating the file if it is absent; no header row is
    ''' written. Each field is quoted and inner quotes are doubled, so He said "hi" is written as
    ''' "He said ""hi""". Fields are comma-separated and each row ends with the platform line break.
    ''' Errors pass to the caller.
    ''' </summary>
    Public Sub CreateCSVfile(ByVal dt As DataTable, ByVal strCSVPath As String)

        ' Create CSV file stream writer to save data
        Try
            Dim i As Integer
            Dim j As Integer
            Dim Sw As System.IO.StreamWriter

            Sw = System.IO.File.AppendText(strCSVPath)

            ' Check the file is exist of not
            If System.IO.File.Exists(strCSVPath) Then
                ' Read sql records data save as CSV file
                For i = 0 To dt.Rows.Count - 1
                    For j = 0 To dt.Columns.Count - 1
                        If Not j = dt.Columns.Count - 1 Then
                            Sw.Write("""" & dt.Rows(i)(j).ToString.Replace("""", """""") & """" & ",")
                        Else
                            Sw.Write("""" & dt.Rows(i)(j).ToString.Replace("""", """""") & """" & System.Environment.NewLine)
                        End If
                    Next

                Next
            End If
            Sw.Close()

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Exports the report to the file at path. ExpType 0 selects Excel and 1 selects PDF, both to a
    ''' disk file. Any other value exports with whatever options the report already carries. Errors
    ''' pass to the caller.
    ''' </summary>
    Public Sub ExpRep(ByVal objRep As ReportClass, ByVal ExpType As Integer, ByVal path As String)
        Try

            Dim objDskOpt As New DiskFileDestinationOptions
            Dim objEprtRepXls As New ExcelFormatOptions
            Dim objEprtRepPdf As New PdfRtfWordFormatOptions
            objDskOpt.DiskFileName = path
            Dim objExpOpt As ExportOptions
            objExpOpt = objRep.ExportOptions
            If ExpType = 0 Then
                With objExpOpt
                    .ExportDestinationType = ExportDestinationType.DiskFile
                    .ExportFormatType = ExportFormatType.Excel
                    .DestinationOptions = objDskOpt
                    .FormatOptions = objEprtRepXls
                End With
            ElseIf ExpType = 1 Then

                With objExpOpt
                    .ExportDestinationType = ExportDestinationType.DiskFile
                    .ExportFormatType = ExportFormatType.PortableDocFormat
                    .DestinationOptions = objDskOpt
                    .FormatOptions = objEprtRepPdf
                End With
            End If
            objRep.Export(objExpOpt)
        Catch ex As Exception
            Throw
        End Try
    End Sub


End Module
