''' <summary>
''' Applies one fixed color and font scheme to data grids, forms and their child controls. The
''' colors live in module-level fields: four public ones that other code can read or change, and
''' private ones used only here. DGVView styles up to four grids in one call, and DGVStyle
''' highlights chosen columns of a grid. FormView sets form behavior and recolors child controls by
''' type, while FormStyle only maximizes a form. The fields are read when each method runs, so
''' changing a public color affects only later calls.
''' </summary>
Module MView
    ''' <summary>
    ''' Fills the empty area behind the rows of every grid that DGVView styles.
    ''' </summary>
    Public MainColor As Color = Color.White
    Public SubColor As Color = Color.LightSkyBlue
    ''' <summary>
    ''' Used by FormView as the form's own back color, a light blue given by its red, green and blue
    ''' values.
    ''' </summary>
    Public SubColorLight As Color = Color.FromArgb(191, 219, 255)
    Public SubColorDark As Color = Color.DimGray
    Dim FormMaincolor As Color = Color.White
    ''' <summary>
    ''' Text-entry controls (TextBox, ComboBox, MaskedTextBox) take the tb pair, labels and similar
    ''' controls take the lb pair, and buttons take the btn pair.
    ''' </summary>
    Dim tbbcolor As Color = Color.Azure
    Dim tbfcolor As Color = Color.Black
    Dim lbfcolor As Color = Color.Black
    ''' <summary>
    ''' A transparent label back color lets the parent's color show through.
    ''' </summary>
    Dim lbbcolor As Color = Color.Transparent
    Dim btnbcolor As Color = Color.Azure
    Dim btnfcolor As Color = Color.Black
    ''' <summary>
    ''' Back and fore colors for TabPage controls found inside a TabControl.
    ''' </summary>
    Dim TPbcolor As Color = Color.White
    Dim TPfcolor As Color = Color.Black
    ''' <summary>
    ''' Grid header, line, cell and selection colors. Alternating rows use the same colors as normal
    ''' rows, so the grids show no striping.
    ''' </summary>
    Dim Gridheaderbcolor As Color = Color.LightSkyBlue
    Dim gridheaderfcolor As Color = Color.Black
    Dim gridline As Color = Color.DarkGray
    Dim gridfcolor As Color = Color.Black
    Dim gridbcolor As Color = Color.White
    Dim gridaltfcolor As Color = Color.Black
    Dim gridaltbcolor As Color = Color.White
    Dim gridselfcolor As Color = Color.Black
    ''' <summary>
    ''' Selected cells turn light cyan and keep black text.
    ''' </summary>
    Dim gridselbcolor As Color = Color.LightCyan
    ''' <summary>
    ''' D1 is always styled. D2 to D4 are skipped when their Name is "DGV1", so a caller with fewer
    ''' than four grids can fill the spare slots with a grid of that name. Every argument must be
    ''' non-null because its Name is read. D1 and D2 get 35 px headers and an explicit cell font. D3
    ''' and D4 get 30 px headers and keep whatever cell font they inherit.
    ''' </summary>
    Sub DGVView(ByVal D1 As DataGridView, ByVal D2 As DataGridView, ByVal D3 As DataGridView, ByVal D4 As DataGridView)
        With D1
            ' Must be False for the header BackColor and ForeColor below to show, because the
            ' system header style would otherwise draw over them.
            .EnableHeadersVisualStyles = False
            .ColumnHeadersHeight = 35
            ' Stops the user or autosizing from changing the header height set just above.
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .ColumnHeadersDefaultCellStyle.BackColor = Gridheaderbcolor
            .ColumnHeadersDefaultCellStyle.ForeColor = gridheaderfcolor
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ColumnHeadersDefaultCellStyle.Font = New Font("Segoe UI", 9, FontStyle.Bold)
            .GridColor = gridline
            .BackgroundColor = MainColor
            .DefaultCellStyle.BackColor = gridbcolor
            .DefaultCellStyle.SelectionBackColor = gridselbcolor
            .DefaultCellStyle.Font = New Font("Segoe UI", 9)
            .AlternatingRowsDefaultCellStyle.BackColor = gridaltbcolor
            .AlternatingRowsDefaultCellStyle.SelectionBackColor = gridselbcolor
            .DefaultCellStyle.ForeColor = gridfcolor
            .DefaultCellStyle.SelectionForeColor = gridselfcolor
            .AlternatingRowsDefaultCellStyle.ForeColor = gridaltfcolor
            .AlternatingRowsDefaultCellStyle.SelectionForeColor = gridselfcolor
            .BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            ' The user selects single cells rather than whole rows.
            .SelectionMode = DataGridViewSelectionMode.CellSelect
            .RowHeadersVisible = False
            .AllowUserToResizeColumns = False
            ' The row template only shapes rows created from it, so rows already in the grid keep
            ' their height.
            .RowTemplate.MinimumHeight = 25
        End With
        ' Repeats D1's settings exactly, including the 35 px header height and the cell font.
        If D2.Name <> "DGV1" Then
            With D2
                .EnableHeadersVisualStyles = False
                .ColumnHeadersHeight = 35
                .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
                .ColumnHeadersDefaultCellStyle.BackColor = Gridheaderbcolor
                .ColumnHeadersDefaultCellStyle.ForeColor = gridheaderfcolor
                .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .ColumnHeadersDefaultCellStyle.Font = New Font("Segoe UI", 9, FontStyle.Bold)
                .GridColor = gridline
                .BackgroundColor = MainColor
                .DefaultCellStyle.BackColor = gridbcolor
                .DefaultCellStyle.SelectionBackColor = gridselbcolor
                .DefaultCellStyle.Font = New Font("Segoe UI", 9)
                .AlternatingRowsDefaultCellStyle.BackColor = gridaltbcolor
                .AlternatingRowsDefaultCellStyle.SelectionBackColor = gridselbcolor
                .DefaultCellStyle.ForeColor = gridfcolor
                .DefaultCellStyle.SelectionForeColor = gridselfcolor
                .AlternatingRowsDefaultCellStyle.ForeColor = gridaltfcolor
                .AlternatingRowsDefaultCellStyle.SelectionForeColor = gridselfcolor
                .BorderStyle = BorderStyle.Fixed3D
                .SelectionMode = DataGridViewSelectionMode.CellSelect
                .RowHeadersVisible = False
                .AllowUserToResizeColumns = False
                .RowTemplate.MinimumHeight = 25
            End With
        End If

        ' Same as D1, except for a 30 px header and no DefaultCellStyle.Font.
        If D3.Name <> "DGV1" Then
            With D3
                .EnableHeadersVisualStyles = False
                .ColumnHeadersHeight = 30
                .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
                .ColumnHeadersDefaultCellStyle.BackColor = Gridheaderbcolor
                .ColumnHeadersDefaultCellStyle.ForeColor = gridheaderfcolor
                .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .ColumnHeadersDefaultCellStyle.Font = New Font("Segoe UI", 9, FontStyle.Bold)
                .GridColor = gridline
                .BackgroundColor = MainColor
                .DefaultCellStyle.BackColor = gridbcolor
                .DefaultCellStyle.SelectionBackColor = gridselbcolor
                .AlternatingRowsDefaultCellStyle.BackColor = gridaltbcolor
                .AlternatingRowsDefaultCellStyle.SelectionBackColor = gridselbcolor

                .DefaultCellStyle.ForeColor = gridfcolor
                .DefaultCellStyle.SelectionForeColor = gridselfcolor
                .AlternatingRowsDefaultCellStyle.ForeColor = gridaltfcolor
                .AlternatingRowsDefaultCellStyle.SelectionForeColor = gridselfcolor
                .BorderStyle = BorderStyle.Fixed3D
                .SelectionMode = DataGridViewSelectionMode.CellSelect
                .RowHeadersVisible = False
                .AllowUserToResizeColumns = False
                .RowTemplate.MinimumHeight = 25
            End With
        End If
        ' Identical to the D3 block.
        If D4.Name <> "DGV1" Then
            With D4
                .EnableHeadersVisualStyles = False
                .ColumnHeadersHeight = 30
                .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
                .ColumnHeadersDefaultCellStyle.BackColor = Gridheaderbcolor
                .ColumnHeadersDefaultCellStyle.ForeColor = gridheaderfcolor
                .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .ColumnHeadersDefaultCellStyle.Font = New Font("Segoe UI", 9, FontStyle.Bold)
                .GridColor = gridline
                .BackgroundColor = MainColor
                .DefaultCellStyle.BackColor = gridbcolor
                .DefaultCellStyle.SelectionBackColor = gridselbcolor
                .AlternatingRowsDefaultCellStyle.BackColor = gridaltbcolor
                .AlternatingRowsDefaultCellStyle.SelectionBackColor = gridselbcolor
                .DefaultCellStyle.ForeColor = gridfcolor
                .DefaultCellStyle.SelectionForeColor = gridselfcolor
                .AlternatingRowsDefaultCellStyle.ForeColor = gridaltfcolor
                .AlternatingRowsDefaultCellStyle.SelectionForeColor = gridselfcolor
                .BorderStyle = BorderStyle.Fixed3D
                .SelectionMode = DataGridViewSelectionMode.CellSelect
                .RowHeadersVisible = False
                .AllowUserToResizeColumns = False
                .RowTemplate.MinimumHeight = 25
            End With
        End If
    End Sub
    ''' <summary>
    ''' For each column name, the header and the cells turn PapayaWhip. Selected cells stay
    ''' PapayaWhip with red text, so in these columns a selection shows only through the text color.
    ''' An empty array does nothing. A name that matches no column makes Columns(name) return
    ''' Nothing, and the next access then throws.
    ''' </summary>
    Sub DGVStyle(ByVal D1 As DataGridView, ByVal ColNm() As String)
        For i As Integer = 0 To ColNm.Length - 1
            ' The header cell color only shows when EnableHeadersVisualStyles is False, as DGVView
            ' sets it.
            D1.Columns(ColNm(i)).HeaderCell.Style.BackColor = Color.PapayaWhip
            ' CellTemplate styles apply to cells created later, so call this before the rows are
            ' filled for existing cells to pick it up.
            D1.Columns(ColNm(i)).CellTemplate.Style.BackColor = Color.PapayaWhip
            D1.Columns(ColNm(i)).CellTemplate.Style.SelectionBackColor = Color.PapayaWhip
            D1.Columns(ColNm(i)).CellTemplate.Style.SelectionForeColor = Color.Red
        Next
    End Sub

    ''' <summary>
    ''' Sets window behavior, then recolors controls in three layers: direct children of the form,
    ''' the children of any GroupBox or Panel, and the children of each TabPage in a TabControl.
    ''' Controls nested deeper than these layers keep their current colors.
    ''' </summary>
    Sub FormView(ByVal Frm As Form)
        Frm.ShowIcon = False
        ' KeyPreview makes the form receive key events before the focused control.
        Frm.KeyPreview = True
        Frm.MaximizeBox = False
        Frm.BackColor = SubColorLight
        ' With Manual, the form opens at its Location property instead of being positioned by the
        ' system.
        Frm.StartPosition = FormStartPosition.Manual

        ' Each test is separate, so a control of a type that matches more than one branch is
        ' painted by each of them in order.
        For Each i As Control In Frm.Controls
            If TypeOf i Is TextBox Then
                i.BackColor = tbbcolor
                i.ForeColor = tbfcolor
            End If
            If TypeOf i Is ComboBox Then
                i.BackColor = tbbcolor
                i.ForeColor = tbfcolor
            End If
            If TypeOf i Is CheckBox Then
                i.BackColor = lbbcolor
                i.ForeColor = lbfcolor
            End If
            If TypeOf i Is Button Then
                i.BackColor = btnbcolor
                i.ForeColor = btnfcolor
            End If
            If TypeOf i Is Telerik.WinControls.UI.RadButton Then
                i.BackColor = btnbcolor
                i.ForeColor = btnfcolor
            End If
            If TypeOf i Is Label Then
                i.ForeColor = lbfcolor
                i.BackColor = lbbcolor
            End If
            If TypeOf i Is RadioButton Then
                i.ForeColor = lbfcolor
                i.BackColor = lbbcolor
            End If
            If TypeOf i Is MaskedTextBox Then
                i.BackColor = tbbcolor
                i.ForeColor = tbfcolor
            End If
            If TypeOf i Is TreeView Then
                i.BackColor = lbbcolor
                i.ForeColor = lbfcolor
            End If
            ' The GroupBox itself uses label colors. Every child first gets the label fore color,
            ' and the type checks below then override it.
            If TypeOf i Is GroupBox Then
                i.ForeColor = lbfcolor
                i.BackColor = lbbcolor
                For Each k As Control In i.Controls
                    k.ForeColor = lbfcolor
                    If TypeOf k Is Button Then
                        k.BackColor = btnbcolor
                        k.ForeColor = btnfcolor
                    End If
                    If TypeOf k Is Telerik.WinControls.UI.RadButton Then
                        k.BackColor = btnbcolor
                        k.ForeColor = btnfcolor
                    End If
                    If TypeOf k Is TextBox Then
                        k.BackColor = tbbcolor
                        k.ForeColor = tbfcolor
                    End If
                    If TypeOf k Is Label Then
                        k.ForeColor = lbfcolor
                        k.BackColor = lbbcolor
                    End If
                    If TypeOf k Is MaskedTextBox Then
                        k.BackColor = tbbcolor
                        k.ForeColor = tbfcolor
                    End If
                    If TypeOf k Is CheckBox Then
                        k.BackColor = lbbcolor
                        k.ForeColor = lbfcolor
                    End If
                    If TypeOf k Is RadioButton Then
                        k.BackColor = lbbcolor
                        k.ForeColor = lbfcolor
                    End If
                    If TypeOf k Is ComboBox Then
                        k.BackColor = tbbcolor
                        k.ForeColor = tbfcolor
                    End If
                Next
            End If
            ' The Panel's own colors are left unchanged. A GroupBox inside it is recolored, but
            ' that GroupBox's own children are not visited.
            If TypeOf i Is Panel Then
                For Each k As Control In i.Controls
                    k.ForeColor = lbfcolor
                    If TypeOf k Is GroupBox Then
                        k.BackColor = lbbcolor
                        k.ForeColor = lbfcolor
                    End If
                    If TypeOf k Is TextBox Then
                        k.BackColor = tbbcolor
                        k.ForeColor = tbfcolor
                    End If
                    If TypeOf k Is Label Then
                        k.BackColor = lbbcolor
                        k.ForeColor = lbfcolor
                    End If
                    If TypeOf k Is MaskedTextBox Then
                        k.BackColor = tbbcolor
                        k.ForeColor = tbfcolor
                    End If
                    If TypeOf k Is CheckBox Then
                        k.BackColor = lbbcolor
                        k.ForeColor = lbfcolor
                    End If
                    If TypeOf k Is RadioButton Then
                        k.BackColor = lbbcolor
                        k.ForeColor = lbfcolor
                    End If
                    If TypeOf k Is Button Then
                        k.BackColor = btnbcolor
                        k.ForeColor = btnfcolor
                    End If
                    If TypeOf k Is Telerik.WinControls.UI.RadButton Then
                        k.BackColor = btnbcolor
                        k.ForeColor = btnfcolor
                    End If
                    If TypeOf k Is ComboBox Then
                        k.BackColor = tbbcolor
                        k.ForeColor = tbfcolor
                    End If
                Next
            End If
            ' Only TabPage children are handled. Inside a page, only text boxes, labels, buttons
            ' and combo boxes are recolored, so check boxes, radio buttons and masked boxes there
            ' keep their colors.
            If TypeOf i Is TabControl Then
                For Each k As Control In i.Controls
                    If TypeOf k Is TabPage Then
                        k.BackColor = TPbcolor
                        k.ForeColor = TPfcolor
                        For Each m As Control In k.Controls
                            If TypeOf m Is TextBox Then
                                m.BackColor = tbbcolor
                                m.ForeColor = tbfcolor
                            End If
                            If TypeOf m Is Label Then
                                m.BackColor = lbbcolor
                                m.ForeColor = lbfcolor
                            End If
                            ' Or evaluates both type tests, which here only costs one extra check.
                            If TypeOf m Is Button Or TypeOf m Is Telerik.WinControls.UI.RadButton Then
                                m.BackColor = btnbcolor
                                m.ForeColor = btnfcolor
                            End If
                            If TypeOf m Is ComboBox Then
                                m.BackColor = tbbcolor
                                m.ForeColor = tbfcolor
                            End If
                        Next
                    End If
                Next
            End If
        Next
    End Sub
    ''' <summary>
    ''' Maximizes the form and removes the minimize and maximize boxes without touching colors, so
    ''' it can be called alongside FormView.
    ''' </summary>
    Sub FormStyle(ByVal Frm As Form)
        Frm.WindowState = FormWindowState.Maximized
        Frm.MaximizeBox = False
        Frm.MinimizeBox = False

    End Sub
End Module
