Imports System.IO
Module MPrint
    ''' <summary>
    ''' Loads printer settings from printer.bin in the startup folder. The first line is skipped,
    ''' the second becomes VarPrinter and the third becomes VarPaper. If the file is missing or the
    ''' second line is empty, it falls back to the system default printer with "A4".
    ''' </summary>
    Public Sub getconfigprinterssss()
        If My.Computer.FileSystem.FileExists(Application.StartupPath & "/printer.bin") Then
            Dim myArray(6) As String
            Dim reader As StreamReader
            Dim line As String

            reader = New StreamReader(Application.StartupPath & "/printer.bin", False)
            line = reader.ReadLine()
            myArray(1) = ""

            For i As Integer = 1 To 2
                line = reader.ReadLine()
                myArray(i) = line
            Next
            reader.Close()
            VarPrinter = myArray(1)
            VarPaper = myArray(2)
            If VarPrinter = "" Or IsNothing(VarPrinter) Then
                Dim printers As New System.Drawing.Printing.PrinterSettings
                VarPrinter = printers.PrinterName
                VarPaper = "A4"
            End If
        Else
            Dim printers As New System.Drawing.Printing.PrinterSettings
            VarPrinter = printers.PrinterName
            VarPaper = "A4"
        End If
    End Sub

End Module
