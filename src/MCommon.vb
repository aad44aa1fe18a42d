''' <summary>
''' Shared helpers for the forms: modal message dialogs, Indonesian day, month and number wording,
''' the server's current time, key-press filters for text boxes, and number formatting. Apart from
''' the shared SFD1 dialog, the helpers keep no state, so each call stands alone. RegionalVersion
''' switches the current thread to en-US, and that culture then sets the separators FNin and FNout
''' produce on that thread.
''' </summary>
Module MCommon
    Public SFD1 As New SaveFileDialog

    Public Sub SDialog(ConfText As String)
        Dim FC As New FConfirmation
        FC.lbconf.Text = ConfText
        FC.ShowDialog()
    End Sub
    Public Sub SDialogMedium(ConfText As String)
        Dim FC As New FConfirmationMedium
        FC.lbconf.Text = ConfText
        FC.ShowDialog()
    End Sub
    Public Sub SMessage(ConfText As String)
        Dim FC As New FMessage
        FC.lbinfo.Text = ConfText
        FC.ShowDialog()
    End Sub
    Public Function GetNow()
        ' The time comes from the "select now()" query through JsonSpecialScalar rather than the
        ' local clock, and is returned as text in the yyyy-MM-dd HH:mm:ss pattern.
        Dim now As DateTime = JsonSpecialScalar("select now()", False)
        Return Format(now, "yyyy-MM-dd HH:mm:ss")
    End Function
    Public Sub RegionalVersion()

        Dim culture As Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
        ' Only the calling thread's culture is changed; the message is shown before the switch and
        ' only when a switch happens.
        If culture.ToString <> "en-US" Then
            SMessage("Region Akan Disesuaikan")
            Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
        Else

        End If

    End Sub
    Public Function GetDayName(ByVal DaysinWeek As Integer)
        Dim DayName As String = ""

        ' The numbering follows DayOfWeek, where 0 is Sunday; any value outside 0–6 gives an empty
        ' string.
        Select Case DaysinWeek
            Case 0
                DayName = "Minggu"
            Case 1
                DayName = "Senin"
            Case 2
                DayName = "Selasa"
            Case 3
                DayName = "Rabu"
            Case 4
                DayName = "Kamis"
            Case 5
                DayName = "Jumat"
            Case 6
                DayName = "Sabtu"

        End Select

        Return DayName

    End Function
    Public Function GetMonthRoman(ByVal VMonth As Integer)
        Dim MonthRoman As String = ""

        ' Any value outside 1–12 gives an empty string.
        Select Case VMonth
            Case 1
                MonthRoman = "I"
            Case 2
                MonthRoman = "II"
            Case 3
                MonthRoman = "III"
            Case 4
                MonthRoman = "IV"
            Case 5
                MonthRoman = "V"
            Case 6
                MonthRoman = "VI"
            Case 7
                MonthRoman = "VII"
            Case 8
                MonthRoman = "VIII"
            Case 9
                MonthRoman = "IX"
            Case 10
                MonthRoman = "X"
            Case 11
                MonthRoman = "XI"
            Case 12
                MonthRoman = "XII"

        End Select

        Return MonthRoman

    End Function
    Public Function LocalDate(ByVal date_parameter As Date)
        Dim BulanLokal As String = ""
        Dim Result As String
        If date_parameter.Month = 1 Then
            BulanLokal = "Januari"

        ElseIf date_parameter.Month = 2 Then
            BulanLokal = "Februari"

        ElseIf date_parameter.Month = 3 Then
            BulanLokal = "Maret"

        ElseIf date_parameter.Month = 4 Then
            BulanLokal = "April"

        ElseIf date_parameter.Month = 5 Then
            BulanLokal = "Mei"

        ElseIf date_parameter.Month = 6 Then
            BulanLokal = "Juni"

        ElseIf date_parameter.Month = 7 Then
            BulanLokal = "Juli"

        ElseIf date_parameter.Month = 8 Then
            BulanLokal = "Agustus"

        ElseIf date_parameter.Month = 9 Then
            BulanLokal = "September"

        ElseIf date_parameter.Month = 10 Then
            BulanLokal = "Oktober"

        ElseIf date_parameter.Month = 11 Then
            BulanLokal = "November"

        ElseIf date_parameter.Month = 12 Then
            BulanLokal = "Desember"

        End If

        ' Day and year are joined around the month name with two spaces on each side; month 3 with
        ' day 5 gives "05  Maret  " followed by the four-digit year.
        Result = Format(date_parameter, "dd") + "  " + BulanLokal + "  " + Format(date_parameter, "yyyy")
        Return Result

    End Function
    ''' <summary>
    ''' Maps one digit character from "1" to "9" to its word plus a trailing space; "0" or any other
    ''' text gives an empty string, which StrAmount relies on for zero digits.
    ''' </summary>
    Public Function PrintNumber(ByVal angka As String) As String
        Dim Result As String = ""
        If angka = "1" Then
            Result = "Satu "
        ElseIf angka = "2" Then
            Result = "Dua "
        ElseIf angka = "3" Then
            Result = "Tiga "
        ElseIf angka = "4" Then
            Result = "Empat "
        ElseIf angka = "5" Then
            Result = "Lima "
        ElseIf angka = "6" Then
            Result = "Enam "
        ElseIf angka = "7" Then
            Result = "Tujuh "
        ElseIf angka = "8" Then
            Result = "Delapan "
        ElseIf angka = "9" Then
            Result = "Sembilan "
        End If
        Return Result
    End Function
    Public Function StrAmount(ByVal nilai As String) As String
        Dim Result As String
        ' Z1 counts the three-digit groups after the first one and so picks the first group's
        ' scale word. For length 4, Y1 is 1 and Z1 is 1 ("Ribu"); for length 3, Y1 is 0 and Z1
        ' drops to 0.
        Dim X1 As Integer = nilai.Length
        Dim Y1 As Integer = X1 Mod 3
        Dim Z1 As Integer = X1 \ 3
        Dim i As Integer
        If Y1 = 0 Then
            Z1 = Z1 - 1
        End If
        Dim x As String = ""
        Dim y As String = ""
        Result = ""
        Try
            ' Empty input or input longer than 15 characters returns "". 15 digits is the largest
            ' amount the Triliyun scale word covers.
            If X1 > 0 And X1 <= 15 Then
                If Y1 <> 0 Then
                    ' Left-padding with zeros to a multiple of three makes every Substring(i, 3) a
                    ' full group; "1500" becomes "001500".
                    nilai = nilai.PadLeft(X1 + (3 - Y1), "0")
                End If
                X1 = nilai.Length
                For i = 0 To X1 - 1 Step 3
                    x = nilai.Substring(i, 3)
                    y = ""
                    If x.Substring(0, 1) = "0" Then
                    ElseIf x.Substring(0, 1) = "1" Then
                        y = "Seratus "
                    Else
                        y = PrintNumber(x.Substring(0, 1)) + "Ratus "
                    End If
                    Result = Result + y
                    y = ""
                    If x.Substring(1, 1) = "0" Then
                    ElseIf x.Substring(1, 1) = "1" Then
                        If x.Substring(2, 1) = "0" Then
                            y = "Sepuluh "
                        ElseIf x.Substring(2, 1) = "1" Then
                            y = "Sebelas "
                        Else
                            y = PrintNumber(x.Substring(2, 1)) + "Belas "
                        End If
                    Else
                        y = PrintNumber(x.Substring(1, 1)) + "Puluh "

                    End If
                    Result = Result + y
                    y = ""
                    If x.Substring(2, 1) = "0" Or x.Substring(1, 1) = "1" Then
                    Else
                        y = PrintNumber(x.Substring(2, 1))
                        Result = Result + y
                    End If
                    ' Every group, even "000", appends its scale word and steps Z1 down by one;
                    ' the last group has Z1 = 0 and gets none.
                    If Z1 = 4 Then
                        Result = Result + "Triliyun "
                        Z1 = Z1 - 1
                    ElseIf Z1 = 3 Then
                        Result = Result + "Milyar "
                        Z1 = Z1 - 1
                    ElseIf Z1 = 2 Then
                        Result = Result + "Juta "
                        Z1 = Z1 - 1
                    ElseIf Z1 = 1 Then
                        Result = Result + "Ribu "
                        Z1 = Z1 - 1
                    End If
                Next


                ' An all-zero group leaves its scale word right after the previous one; these
                ' replacements drop the lower word, so "Juta Ribu" becomes "Juta".
                Result = Result.Replace("Juta Ribu", "Juta").Replace("Milyar Juta", "Milyar").Replace("Triliyun Milyar", "Triliyun")
                ' "Satu Ribu" becomes "Seribu" at the start or after a larger scale word. "1500"
                ' gives "Satu Ribu Lima Ratus " and then "Seribu Lima Ratus ", keeping the
                ' trailing space.
                If Result.Contains("Satu Ribu") Then
                    If Result.IndexOf("Satu Ribu") = 0 Then
                        Result = Result.Replace("Satu Ribu", "Seribu")
                    Else
                        Result = Result.Replace("Juta Satu Ribu", "Juta Seribu").Replace("Milyar Satu Ribu", "Milyar Seribu").Replace("Triliyun Satu Ribu", "Triliyun Seribu")
                    End If

                End If

            End If
        Catch ex As Exception
            ' Any exception, such as a Substring past the end, turns the whole result into an
            ' empty string.
            Result = ""
        End Try

        StrAmount = Result
    End Function
    Public Function MQ(name As String)
        ' Returns its argument unchanged.
        Return name
    End Function
    Public Function RemoveSpaces(name As String)
        ' Only ordinary space characters are removed; tabs and other whitespace stay.
        name = name.Replace(" ", "")
        Return name
    End Function

    Public Sub CheckCtrl(e As KeyEventArgs)
        If e.Modifiers = Keys.Control Then
            If e.KeyCode = Keys.C Then
            ElseIf e.KeyCode = Keys.V Then
            Else
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' Allows only backspace and ASCII digits. Setting Handled drops the character.
    ''' </summary>
    Public Sub LockNumber(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Keys.Back, Keys.D0 and Keys.D9 equal the character codes of backspace, "0" and "9", so
        ' comparing them with Asc filters typed characters.
        If Not Asc(e.KeyChar) = Keys.Back Then
            If Asc(e.KeyChar) < Keys.D0 Or Asc(e.KeyChar) > Keys.D9 Then
                e.Handled = True
            End If
        End If
    End Sub
    Public Sub LockNumberMinus(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Not Asc(e.KeyChar) = Keys.Back Then
            ' Code 45 is the hyphen-minus, which is let through at any position and any number of
            ' times.
            If Not Asc(e.KeyChar) = 45 Then
                If Asc(e.KeyChar) < Keys.D0 Or Asc(e.KeyChar) > Keys.D9 Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    Public Sub LockNumberDecimal(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Not Asc(e.KeyChar) = Keys.Back Then
            ' Code 46 is the period, which is accepted at any position and may be typed more than
            ' once.
            If Not Asc(e.KeyChar) = 46 Then
                If Asc(e.KeyChar) < Keys.D0 Or Asc(e.KeyChar) > Keys.D9 Then
                    e.Handled = True
                End If
            End If

        End If
    End Sub
    Public Sub LockABC(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Not Asc(e.KeyChar) = Keys.Back Then
            ' A character is dropped only when it falls outside both the 65–90 (A–Z) and the
            ' 97–122 (a–z) ASCII ranges, so digits, spaces and accented letters are blocked.
            If Asc(e.KeyChar) < 65 Or Asc(e.KeyChar) > 90 Then
                If Asc(e.KeyChar) < 97 Or Asc(e.KeyChar) > 122 Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    Public Sub LockBackSpace(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Not Asc(e.KeyChar) = Keys.Back Then
            ' Every typed character except backspace is dropped, so the box can only be cleared.
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Text that is not numeric comes back unchanged. Numeric text is formatted with dec decimal
    ''' places and no digit grouping, so under en-US "1234.5" with dec 2 becomes "1234.50".
    ''' </summary>
    Public Function FNout(ByVal angka As String, ByVal dec As Integer)
        If Not IsNumeric(angka) Then
            angka = angka
        Else
            angka = FormatNumber(angka, dec, , , vbFalse)
        End If
        Return angka
    End Function
    Public Function FNin(ByVal angka As String, ByVal dec As Integer)
        If Not IsNumeric(angka) Then
            angka = angka
        Else
            ' Same as FNout but with digit grouping on, so the same input under en-US becomes
            ' "1,234.50"; the separators follow the current thread culture.
            angka = FormatNumber(angka, dec, , , vbTrue)
        End If
        Return angka
    End Function

End Module
