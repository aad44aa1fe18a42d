<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FTransactionPenjualan
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FTransactionPenjualan))
        Me.DGV1 = New System.Windows.Forms.DataGridView()
        Me.tbsearch = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tbcustname = New System.Windows.Forms.TextBox()
        Me.tbremarks = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cbcustprice = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DTP1 = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cbpayment = New System.Windows.Forms.ComboBox()
        Me.rbbayarhutang = New System.Windows.Forms.RadioButton()
        Me.rbbayarcash = New System.Windows.Forms.RadioButton()
        Me.tbtotal = New System.Windows.Forms.TextBox()
        Me.DGV2 = New System.Windows.Forms.DataGridView()
        Me.tbtotaltubebbs = New System.Windows.Forms.TextBox()
        Me.tbtotaltubemr = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.BtnCustomerPick = New System.Windows.Forms.Button()
        Me.BtnCustomerClear = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.tbtubeserial = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cbtubeprefix = New System.Windows.Forms.ComboBox()
        Me.lbcustname = New System.Windows.Forms.Label()
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DGV2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGV1
        '
        Me.DGV1.AllowUserToAddRows = False
        Me.DGV1.AllowUserToDeleteRows = False
        Me.DGV1.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DGV1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV1.DefaultCellStyle = DataGridViewCellStyle29
        Me.DGV1.Location = New System.Drawing.Point(27, 141)
        Me.DGV1.Name = "DGV1"
        Me.DGV1.RowHeadersVisible = False
        Me.DGV1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV1.Size = New System.Drawing.Size(489, 184)
        Me.DGV1.TabIndex = 11
        '
        'tbsearch
        '
        Me.tbsearch.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbsearch.Location = New System.Drawing.Point(89, 107)
        Me.tbsearch.Name = "tbsearch"
        Me.tbsearch.Size = New System.Drawing.Size(128, 23)
        Me.tbsearch.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(28, 332)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 15)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Keterangan"
        '
        'tbcustname
        '
        Me.tbcustname.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbcustname.Location = New System.Drawing.Point(89, 48)
        Me.tbcustname.Name = "tbcustname"
        Me.tbcustname.Size = New System.Drawing.Size(169, 23)
        Me.tbcustname.TabIndex = 3
        '
        'tbremarks
        '
        Me.tbremarks.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbremarks.Location = New System.Drawing.Point(115, 331)
        Me.tbremarks.Multiline = True
        Me.tbremarks.Name = "tbremarks"
        Me.tbremarks.Size = New System.Drawing.Size(401, 41)
        Me.tbremarks.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(24, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Tanggal"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Customer"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(27, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 15)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Harga"
        '
        'cbcustprice
        '
        Me.cbcustprice.BackColor = System.Drawing.SystemColors.Control
        Me.cbcustprice.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbcustprice.FormattingEnabled = True
        Me.cbcustprice.Location = New System.Drawing.Point(89, 77)
        Me.cbcustprice.Name = "cbcustprice"
        Me.cbcustprice.Size = New System.Drawing.Size(220, 23)
        Me.cbcustprice.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(27, 112)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 15)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Item"
        '
        'DTP1
        '
        Me.DTP1.CustomFormat = "dd / MM / yyyy"
        Me.DTP1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP1.Location = New System.Drawing.Point(89, 17)
        Me.DTP1.Name = "DTP1"
        Me.DTP1.Size = New System.Drawing.Size(220, 23)
        Me.DTP1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(29, 394)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 20)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Total"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbpayment)
        Me.GroupBox1.Controls.Add(Me.rbbayarhutang)
        Me.GroupBox1.Controls.Add(Me.rbbayarcash)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(251, 378)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(265, 47)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Pembayaran"
        '
        'cbpayment
        '
        Me.cbpayment.BackColor = System.Drawing.SystemColors.Control
        Me.cbpayment.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbpayment.FormattingEnabled = True
        Me.cbpayment.Location = New System.Drawing.Point(69, 16)
        Me.cbpayment.Name = "cbpayment"
        Me.cbpayment.Size = New System.Drawing.Size(105, 23)
        Me.cbpayment.TabIndex = 1
        '
        'rbbayarhutang
        '
        Me.rbbayarhutang.AutoSize = True
        Me.rbbayarhutang.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbbayarhutang.Location = New System.Drawing.Point(180, 18)
        Me.rbbayarhutang.Name = "rbbayarhutang"
        Me.rbbayarhutang.Size = New System.Drawing.Size(73, 19)
        Me.rbbayarhutang.TabIndex = 2
        Me.rbbayarhutang.Text = "HUTANG"
        Me.rbbayarhutang.UseVisualStyleBackColor = True
        '
        'rbbayarcash
        '
        Me.rbbayarcash.AutoSize = True
        Me.rbbayarcash.Checked = True
        Me.rbbayarcash.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbbayarcash.Location = New System.Drawing.Point(7, 18)
        Me.rbbayarcash.Name = "rbbayarcash"
        Me.rbbayarcash.Size = New System.Drawing.Size(56, 19)
        Me.rbbayarcash.TabIndex = 0
        Me.rbbayarcash.TabStop = True
        Me.rbbayarcash.Text = "CASH"
        Me.rbbayarcash.UseVisualStyleBackColor = True
        '
        'tbtotal
        '
        Me.tbtotal.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbtotal.Location = New System.Drawing.Point(115, 390)
        Me.tbtotal.Name = "tbtotal"
        Me.tbtotal.ReadOnly = True
        Me.tbtotal.Size = New System.Drawing.Size(130, 27)
        Me.tbtotal.TabIndex = 15
        Me.tbtotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DGV2
        '
        Me.DGV2.AllowUserToAddRows = False
        Me.DGV2.AllowUserToDeleteRows = False
        Me.DGV2.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DGV2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV2.DefaultCellStyle = DataGridViewCellStyle30
        Me.DGV2.Location = New System.Drawing.Point(522, 50)
        Me.DGV2.Name = "DGV2"
        Me.DGV2.ReadOnly = True
        Me.DGV2.RowHeadersVisible = False
        Me.DGV2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV2.Size = New System.Drawing.Size(308, 375)
        Me.DGV2.TabIndex = 22
        '
        'tbtotaltubebbs
        '
        Me.tbtotaltubebbs.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbtotaltubebbs.Location = New System.Drawing.Point(756, 431)
        Me.tbtotaltubebbs.Name = "tbtotaltubebbs"
        Me.tbtotaltubebbs.ReadOnly = True
        Me.tbtotaltubebbs.Size = New System.Drawing.Size(50, 23)
        Me.tbtotaltubebbs.TabIndex = 25
        Me.tbtotaltubebbs.Text = "0"
        Me.tbtotaltubebbs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbtotaltubemr
        '
        Me.tbtotaltubemr.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbtotaltubemr.Location = New System.Drawing.Point(756, 456)
        Me.tbtotaltubemr.Name = "tbtotaltubemr"
        Me.tbtotaltubemr.Size = New System.Drawing.Size(50, 23)
        Me.tbtotaltubemr.TabIndex = 27
        Me.tbtotaltubemr.Text = "0"
        Me.tbtotaltubemr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(677, 434)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 15)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Tabung FENSAREX"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(677, 459)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 15)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "Tabung MR"
        '
        'BtnSearch
        '
        Me.BtnSearch.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSearch.Image = My.Resources.Resources.lens
        Me.BtnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSearch.Location = New System.Drawing.Point(217, 105)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(92, 26)
        Me.BtnSearch.TabIndex = 10
        Me.BtnSearch.Text = "CARI"
        Me.BtnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'BtnCustomerPick
        '
        Me.BtnCustomerPick.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCustomerPick.Image = CType(resources.GetObject("BtnCustomerPick.Image"), System.Drawing.Image)
        Me.BtnCustomerPick.Location = New System.Drawing.Point(284, 46)
        Me.BtnCustomerPick.Name = "BtnCustomerPick"
        Me.BtnCustomerPick.Size = New System.Drawing.Size(26, 26)
        Me.BtnCustomerPick.TabIndex = 5
        Me.BtnCustomerPick.TabStop = False
        Me.BtnCustomerPick.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnCustomerPick.UseVisualStyleBackColor = True
        '
        'BtnCustomerClear
        '
        Me.BtnCustomerClear.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCustomerClear.Image = CType(resources.GetObject("BtnCustomerClear.Image"), System.Drawing.Image)
        Me.BtnCustomerClear.Location = New System.Drawing.Point(258, 46)
        Me.BtnCustomerClear.Name = "BtnCustomerClear"
        Me.BtnCustomerClear.Size = New System.Drawing.Size(26, 26)
        Me.BtnCustomerClear.TabIndex = 4
        Me.BtnCustomerClear.TabStop = False
        Me.BtnCustomerClear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnCustomerClear.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.Image = My.Resources.Resources.save
        Me.BtnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSave.Location = New System.Drawing.Point(251, 441)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(253, 31)
        Me.BtnSave.TabIndex = 17
        Me.BtnSave.Text = "SIMPAN PENJUALAN"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'tbtubeserial
        '
        Me.tbtubeserial.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbtubeserial.Location = New System.Drawing.Point(652, 25)
        Me.tbtubeserial.Name = "tbtubeserial"
        Me.tbtubeserial.Size = New System.Drawing.Size(70, 23)
        Me.tbtubeserial.TabIndex = 21
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Segoe UI Semilight", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(747, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 26)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "Tabung " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "yang ada di FENSAREX"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(519, 30)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 17)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "No Tabung"
        '
        'cbtubeprefix
        '
        Me.cbtubeprefix.BackColor = System.Drawing.SystemColors.Control
        Me.cbtubeprefix.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbtubeprefix.FormattingEnabled = True
        Me.cbtubeprefix.Location = New System.Drawing.Point(598, 25)
        Me.cbtubeprefix.Name = "cbtubeprefix"
        Me.cbtubeprefix.Size = New System.Drawing.Size(52, 23)
        Me.cbtubeprefix.TabIndex = 20
        '
        'lbcustname
        '
        Me.lbcustname.AutoSize = True
        Me.lbcustname.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbcustname.Location = New System.Drawing.Point(316, 50)
        Me.lbcustname.Name = "lbcustname"
        Me.lbcustname.Size = New System.Drawing.Size(12, 15)
        Me.lbcustname.TabIndex = 28
        Me.lbcustname.Text = "-"
        '
        'FTransactionPenjualan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(842, 523)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbcustname)
        Me.Controls.Add(Me.cbtubeprefix)
        Me.Controls.Add(Me.tbtubeserial)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.tbtotaltubebbs)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tbtotaltubemr)
        Me.Controls.Add(Me.DGV2)
        Me.Controls.Add(Me.tbtotal)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DTP1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cbcustprice)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tbsearch)
        Me.Controls.Add(Me.BtnSearch)
        Me.Controls.Add(Me.BtnCustomerPick)
        Me.Controls.Add(Me.BtnCustomerClear)
        Me.Controls.Add(Me.tbremarks)
        Me.Controls.Add(Me.tbcustname)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.DGV1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FTransactionPenjualan"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "-"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DGV2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DGV1 As System.Windows.Forms.DataGridView
    Friend WithEvents tbsearch As System.Windows.Forms.TextBox
    Friend WithEvents BtnSearch As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tbcustname As System.Windows.Forms.TextBox
    Friend WithEvents tbremarks As System.Windows.Forms.TextBox
    Friend WithEvents BtnCustomerClear As System.Windows.Forms.Button
    Friend WithEvents BtnCustomerPick As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbcustprice As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DTP1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbbayarhutang As System.Windows.Forms.RadioButton
    Friend WithEvents rbbayarcash As System.Windows.Forms.RadioButton
    Friend WithEvents cbpayment As System.Windows.Forms.ComboBox
    Friend WithEvents tbtotal As System.Windows.Forms.TextBox
    Friend WithEvents DGV2 As System.Windows.Forms.DataGridView
    Friend WithEvents tbtotaltubebbs As System.Windows.Forms.TextBox
    Friend WithEvents tbtotaltubemr As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tbtubeserial As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cbtubeprefix As System.Windows.Forms.ComboBox
    Friend WithEvents lbcustname As System.Windows.Forms.Label
End Class
