''' <summary>
''' Loads the saved printer choice, then prints or previews two kinds of report from rows fetched
''' through JsonSpecial. getconfigprinter fills the shared varPrinter and VarPaper values that sett,
''' PrintInvoice and PrintSJ later read, so it must run first for the saved printer to be used.
''' PrintInvoice and PrintSJ each build a call statement from the transaction id and fill a
''' DataTable. They then either hand it to an FPreviewPrint dialog when the mode is "PREVIEW" or
''' print it straight to varPrinter on an 850 by 550 custom page. PrintSJ also adds a combined
''' column and pads the row count before output.
''' </summary>
Module MBBS
    Public Sub getconfigprinter()
        Dim line As String
        Dim file As System.IO.StreamReader
        Dim strArray() As String
        Dim lineCount As Integer
        ' The settings file is looked up in the application's startup folder; without it the
        ' system default printer and "A4" are used.
        Dim FileExists As Boolean = My.Computer.FileSystem.FileExists(Application.StartupPath & "/printer.bin")
        Dim defaultsetting As System.Drawing.Printing.PrinterSettings
        If FileExists = True Then
            ReDim strArray(6)
            file = New System.IO.StreamReader(Application.StartupPath & "/printer.bin", False)
            ' The first line of the file is read and discarded, so the printer name is the second
            ' line and the paper name the third.
            line = file.ReadLine()
            strArray(1) = ""
            For lineCount = 1 To 2
                ' If the file has fewer lines, ReadLine gives Nothing, which the empty-name test
                ' below treats like a blank printer name.
                line = file.ReadLine()
                strArray(lineCount) = line
            Next
            file.Close()
            varPrinter = strArray(1)
            VarPaper = strArray(2)
            ' A blank saved printer name makes both values fall back to the defaults, even if a
            ' paper name was saved.
            If varPrinter = "" Or IsNothing(varPrinter) Then
                defaultsetting = New System.Drawing.Printing.PrinterSettings()
                varPrinter = defaultsetting.PrinterName
                VarPaper = "A4"
            End If
        Else
            defaultsetting = New System.Drawing.Printing.PrinterSettings()
            varPrinter = defaultsetting.PrinterName
            VarPaper = "A4"
        End If

    End Sub
    ''' <summary>
    ''' Copies the paper size named in VarPaper onto the report, matching it by name against the
    ''' sizes the printer in varPrinter offers.
    ''' </summary>
    Public Sub sett(obj As CrystalDecisions.CrystalReports.Engine.ReportClass)
        Dim pd As New System.Drawing.Printing.PrintDocument
        pd.PrinterSettings.PrinterName = varPrinter
        Dim z As Integer
        Dim y As Integer
        Try
            ' set paper size
            For z = 0 To pd.PrinterSettings.PaperSizes.Count - 1
                If pd.PrinterSettings.PaperSizes(z).PaperName = VarPaper Then
                    ' Reads the PaperSize's non-public "kind" field through reflection and passes
                    ' that integer to the report as its paper size.
                    y = pd.PrinterSettings.PaperSizes(z).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(pd.PrinterSettings.PaperSizes(z))
                    obj.PrintOptions.PaperSize = y
                    obj.PrintOptions.PrinterName = varPrinter
                    ' The report's printer name is set only when a paper name matches; with no
                    ' match the report's print options are left unchanged.
                    Exit For
                End If
            Next
        Catch
            ' Any failure in the matching loop resets the report to its default paper size, and a
            ' failure there is ignored as well.
            Try
                obj.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.DefaultPaperSize
            Catch ex As Exception

            End Try
        End Try
    End Sub
    Public Sub PrintInvoice(ByVal vtransid As String, ByVal VTypePrint As String)
        Dim dt As New DataTable
        ' Single quotes in the id are doubled so the id stays one quoted argument in the call
        ' text.
        JsonSpecial("call procinvoice ('" + vtransid.Replace("'", "''") + "')", dt)
        ' An empty result shows and prints nothing.
        If dt.Rows.Count > 0 Then
            If VTypePrint = "PREVIEW" Then
                Dim Prev As New FPreviewPrint
                Prev.VarPrint = "INVOICE"
                Prev.InsertData(dt)
                Prev.ShowDialog()
            Else
                VTypePrint = "PRINT"
                Dim printer As New System.Drawing.Printing.PrinterSettings
                printer.PrinterName = varPrinter 'set nama printer sesuai device
                printer.Copies = 1 'copy
                printer.Collate = False 'collate 
                Dim setUps As New System.Drawing.Printing.PageSettings
                ' PaperSize dimensions are in hundredths of an inch, so this page is 8.5 by 5.5
                ' inches; the same size is used in PrintSJ.
                Dim custsize As New System.Drawing.Printing.PaperSize("Custom Paper Size", 850, 550)
                setUps.PaperSize = custsize

                Dim prnt As New CRInvoice
                prnt.SetDataSource(dt)
                prnt.SetParameterValue("VarNamaToko", VarNamaToko)
                prnt.SetParameterValue("VarAlamatToko", VarAlamatToko)
                ' The false argument prints only the pages the report produces, without a page
                ' range.
                prnt.PrintToPrinter(printer, setUps, False)
            End If
        End If
    End Sub
    Public Sub PrintSJ(ByVal vtransid As String, ByVal VTypePrint As String)
        Dim dt As New DataTable
        ' Query "A" is tried first; query "B" is used only when it returns no rows.
        JsonSpecial("call procsj ('A','" + vtransid.Replace("'", "''") + "')", dt)
        If dt.Rows.Count > 0 Then
            ' The combined column is added only to the "A" result and holds ttube and ttubemr
            ' joined with " BBS + " and " MR".
            dt.Columns.Add("ttabungbbs")
            For x As Integer = 0 To dt.Rows.Count - 1
                dt.Rows(x)("ttabungbbs") = dt.Rows(x)("ttube") & " BBS + " & dt.Rows(x)("ttubemr") & " MR"
            Next
        End If
        If dt.Rows.Count = 0 Then
            dt = New DataTable
            JsonSpecial("call procsj ('B','" + vtransid.Replace("'", "''") + "')", dt)
            For x As Integer = 0 To dt.Rows.Count - 1
                ' The "B" rows are written into ttabungbbs and itemname without adding those
                ' columns, so the "B" result must already carry them; itemname is blanked for
                ' every row.
                dt.Rows(x)("ttabungbbs") = dt.Rows(x)("ttube") & " BBS + " & dt.Rows(x)("ttubemr") & " MR"
                dt.Rows(x)("itemname") = ""
            Next
        End If
        If dt.Rows.Count < 10 Then
            ' The loop runs from the current count up to 10 inclusive, so a short table ends with
            ' 11 rows; with 3 rows, x runs 3 to 10 and adds 8 rows.
            For x As Integer = dt.Rows.Count To 10
                dt.Rows.Add()
                ' Each padding row copies ttabungbbs from the first row and leaves every other
                ' column empty.
                dt.Rows(dt.Rows.Count - 1)("ttabungbbs") = dt.Rows(0)("ttabungbbs")
            Next
        End If
        ' Counts from 51 to 59 are padded to 61 in the same way: 55 rows give x from 55 to 60,
        ' adding 6. Exactly 50 or 60 rows are left alone, and the later bands (101–109, 151–159,
        ' 201–209, 251–259) follow the same pattern.
        If dt.Rows.Count < 60 And dt.Rows.Count > 50 Then
            For x As Integer = dt.Rows.Count To 60
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("ttabungbbs") = dt.Rows(0)("ttabungbbs")
            Next
        End If
        If dt.Rows.Count < 110 And dt.Rows.Count > 100 Then
            For x As Integer = dt.Rows.Count To 110
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("ttabungbbs") = dt.Rows(0)("ttabungbbs")
            Next
        End If
        If dt.Rows.Count < 160 And dt.Rows.Count > 150 Then
            For x As Integer = dt.Rows.Count To 160
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("ttabungbbs") = dt.Rows(0)("ttabungbbs")
            Next
        End If
        If dt.Rows.Count < 210 And dt.Rows.Count > 200 Then
            For x As Integer = dt.Rows.Count To 210
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("ttabungbbs") = dt.Rows(0)("ttabungbbs")
            Next
        End If
        If dt.Rows.Count < 260 And dt.Rows.Count > 250 Then
            For x As Integer = dt.Rows.Count To 260
                dt.Rows.Add()
                dt.Rows(dt.Rows.Count - 1)("ttabungbbs") = dt.Rows(0)("ttabungbbs")
            Next
        End If
        If VTypePrint = "PREVIEW" Then
            Dim Prev As New FPreviewPrint
            Prev.VarPrint = "SJ"
            Prev.InsertData(dt)
            Prev.ShowDialog()
        Else
            VTypePrint = "PRINT"
            Dim printer As New System.Drawing.Printing.PrinterSettings
            printer.PrinterName = varPrinter 'set nama printer sesuai device
            printer.Copies = 1 'copy
            printer.Collate = False 'collate 
            Dim setUps As New System.Drawing.Printing.PageSettings
            Dim custsize As New System.Drawing.Printing.PaperSize("Custom Paper Size", 850, 550)
            setUps.PaperSize = custsize
            Dim prnt As New CRSJ
            prnt.SetDataSource(dt)
            prnt.SetParameterValue("VarNamaToko", VarNamaToko)
            prnt.SetParameterValue("VarAlamatToko", VarAlamatToko)
            prnt.PrintToPrinter(printer, setUps, False)
        End If
    End Sub
End Module
