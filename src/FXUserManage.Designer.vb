<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FXUserManage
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
        Me.DGV1 = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbpwd = New System.Windows.Forms.TextBox()
        Me.tbnama = New System.Windows.Forms.TextBox()
        Me.BtnEdit = New Telerik.WinControls.UI.RadButton()
        Me.BtnAdd = New Telerik.WinControls.UI.RadButton()
        Me.lbedit = New System.Windows.Forms.Label()
        Me.tbedit = New System.Windows.Forms.TextBox()
        Me.BtnResetPWD = New Telerik.WinControls.UI.RadButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cbtransaksiprint = New System.Windows.Forms.CheckBox()
        Me.cbtransaksipenjualan = New System.Windows.Forms.CheckBox()
        Me.tbsearch = New System.Windows.Forms.TextBox()
        Me.btnSearch = New Telerik.WinControls.UI.RadButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.cbmastertabung = New System.Windows.Forms.CheckBox()
        Me.cbmasteritem = New System.Windows.Forms.CheckBox()
        Me.cbmastercustomer = New System.Windows.Forms.CheckBox()
        Me.cbmasterkategoriharga = New System.Windows.Forms.CheckBox()
        Me.GBKontrak = New System.Windows.Forms.GroupBox()
        Me.cbreporttabung = New System.Windows.Forms.CheckBox()
        Me.cbreportpenjualan = New System.Windows.Forms.CheckBox()
        Me.cbreportharga = New System.Windows.Forms.CheckBox()
        Me.cbmasterharga = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cbpiutangpelunasan = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cbtabungmutasi = New System.Windows.Forms.CheckBox()
        Me.cbtabungafkir = New System.Windows.Forms.CheckBox()
        Me.cbtabungmasuk = New System.Windows.Forms.CheckBox()
        Me.cbreportpiutang = New System.Windows.Forms.CheckBox()
        Me.cbreportpenerimaan = New System.Windows.Forms.CheckBox()
        Me.cbreportkepemilikantabung = New System.Windows.Forms.CheckBox()
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.BtnEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnResetPWD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.btnSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GBKontrak.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGV1
        '
        Me.DGV1.AllowUserToAddRows = False
        Me.DGV1.AllowUserToDeleteRows = False
        Me.DGV1.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DGV1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV1.Location = New System.Drawing.Point(13, 63)
        Me.DGV1.Margin = New System.Windows.Forms.Padding(4)
        Me.DGV1.Name = "DGV1"
        Me.DGV1.ReadOnly = True
        Me.DGV1.Size = New System.Drawing.Size(201, 496)
        Me.DGV1.TabIndex = 3
        Me.DGV1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "USERNAME"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.tbpwd)
        Me.GroupBox2.Controls.Add(Me.tbnama)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(221, 63)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(351, 83)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Tambah Data"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 17)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "PASSWORD"
        '
        'tbpwd
        '
        Me.tbpwd.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbpwd.Location = New System.Drawing.Point(127, 50)
        Me.tbpwd.Margin = New System.Windows.Forms.Padding(4)
        Me.tbpwd.MaxLength = 90
        Me.tbpwd.Name = "tbpwd"
        Me.tbpwd.Size = New System.Drawing.Size(194, 23)
        Me.tbpwd.TabIndex = 3
        '
        'tbnama
        '
        Me.tbnama.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbnama.Location = New System.Drawing.Point(127, 19)
        Me.tbnama.Margin = New System.Windows.Forms.Padding(4)
        Me.tbnama.MaxLength = 90
        Me.tbnama.Name = "tbnama"
        Me.tbnama.Size = New System.Drawing.Size(194, 23)
        Me.tbnama.TabIndex = 1
        '
        'BtnEdit
        '
        Me.BtnEdit.AllowShowFocusCues = False
        Me.BtnEdit.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.BtnEdit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnEdit.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEdit.ForeColor = System.Drawing.Color.Navy
        Me.BtnEdit.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.BtnEdit.Location = New System.Drawing.Point(394, 428)
        Me.BtnEdit.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(93, 28)
        Me.BtnEdit.TabIndex = 13
        Me.BtnEdit.TabStop = False
        Me.BtnEdit.Text = "UBAH"
        Me.BtnEdit.Visible = False
        '
        'BtnAdd
        '
        Me.BtnAdd.AllowShowFocusCues = False
        Me.BtnAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.BtnAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnAdd.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAdd.ForeColor = System.Drawing.Color.Navy
        Me.BtnAdd.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.BtnAdd.Location = New System.Drawing.Point(495, 427)
        Me.BtnAdd.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(105, 28)
        Me.BtnAdd.TabIndex = 14
        Me.BtnAdd.Text = "TAMBAH"
        '
        'lbedit
        '
        Me.lbedit.AutoSize = True
        Me.lbedit.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbedit.Location = New System.Drawing.Point(227, 157)
        Me.lbedit.Name = "lbedit"
        Me.lbedit.Size = New System.Drawing.Size(37, 17)
        Me.lbedit.TabIndex = 5
        Me.lbedit.Text = "EDIT"
        Me.lbedit.Visible = False
        '
        'tbedit
        '
        Me.tbedit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbedit.Location = New System.Drawing.Point(348, 153)
        Me.tbedit.Margin = New System.Windows.Forms.Padding(4)
        Me.tbedit.MaxLength = 90
        Me.tbedit.Name = "tbedit"
        Me.tbedit.ReadOnly = True
        Me.tbedit.Size = New System.Drawing.Size(194, 23)
        Me.tbedit.TabIndex = 6
        Me.tbedit.Visible = False
        '
        'BtnResetPWD
        '
        Me.BtnResetPWD.AllowShowFocusCues = False
        Me.BtnResetPWD.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.BtnResetPWD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnResetPWD.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnResetPWD.ForeColor = System.Drawing.Color.Navy
        Me.BtnResetPWD.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.BtnResetPWD.Location = New System.Drawing.Point(258, 428)
        Me.BtnResetPWD.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnResetPWD.Name = "BtnResetPWD"
        Me.BtnResetPWD.Size = New System.Drawing.Size(130, 28)
        Me.BtnResetPWD.TabIndex = 12
        Me.BtnResetPWD.TabStop = False
        Me.BtnResetPWD.Text = "RESET PWD"
        Me.BtnResetPWD.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cbtransaksiprint)
        Me.GroupBox3.Controls.Add(Me.cbtransaksipenjualan)
        Me.GroupBox3.Location = New System.Drawing.Point(367, 187)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(121, 70)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Transaksi"
        '
        'cbtransaksiprint
        '
        Me.cbtransaksiprint.AutoSize = True
        Me.cbtransaksiprint.Location = New System.Drawing.Point(7, 48)
        Me.cbtransaksiprint.Name = "cbtransaksiprint"
        Me.cbtransaksiprint.Size = New System.Drawing.Size(51, 19)
        Me.cbtransaksiprint.TabIndex = 2
        Me.cbtransaksiprint.TabStop = False
        Me.cbtransaksiprint.Text = "Print"
        Me.cbtransaksiprint.UseVisualStyleBackColor = True
        '
        'cbtransaksipenjualan
        '
        Me.cbtransaksipenjualan.AutoSize = True
        Me.cbtransaksipenjualan.Location = New System.Drawing.Point(7, 23)
        Me.cbtransaksipenjualan.Name = "cbtransaksipenjualan"
        Me.cbtransaksipenjualan.Size = New System.Drawing.Size(78, 19)
        Me.cbtransaksipenjualan.TabIndex = 0
        Me.cbtransaksipenjualan.TabStop = False
        Me.cbtransaksipenjualan.Text = "Penjualan"
        Me.cbtransaksipenjualan.UseVisualStyleBackColor = True
        '
        'tbsearch
        '
        Me.tbsearch.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbsearch.Location = New System.Drawing.Point(13, 35)
        Me.tbsearch.Margin = New System.Windows.Forms.Padding(4)
        Me.tbsearch.MaxLength = 90
        Me.tbsearch.Name = "tbsearch"
        Me.tbsearch.Size = New System.Drawing.Size(161, 23)
        Me.tbsearch.TabIndex = 1
        Me.tbsearch.TabStop = False
        '
        'btnSearch
        '
        Me.btnSearch.AllowShowFocusCues = False
        Me.btnSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btnSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSearch.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.ForeColor = System.Drawing.Color.Navy
        Me.btnSearch.Image = My.Resources.Resources.lens
        Me.btnSearch.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSearch.Location = New System.Drawing.Point(178, 35)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(30, 24)
        Me.btnSearch.TabIndex = 2
        Me.btnSearch.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cbmasterharga)
        Me.GroupBox5.Controls.Add(Me.cbmastertabung)
        Me.GroupBox5.Controls.Add(Me.cbmasteritem)
        Me.GroupBox5.Controls.Add(Me.cbmastercustomer)
        Me.GroupBox5.Controls.Add(Me.cbmasterkategoriharga)
        Me.GroupBox5.Location = New System.Drawing.Point(230, 187)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(131, 234)
        Me.GroupBox5.TabIndex = 10
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Master"
        '
        'cbmastertabung
        '
        Me.cbmastertabung.AutoSize = True
        Me.cbmastertabung.Location = New System.Drawing.Point(7, 107)
        Me.cbmastertabung.Name = "cbmastertabung"
        Me.cbmastertabung.Size = New System.Drawing.Size(66, 19)
        Me.cbmastertabung.TabIndex = 3
        Me.cbmastertabung.TabStop = False
        Me.cbmastertabung.Text = "Tabung"
        Me.cbmastertabung.UseVisualStyleBackColor = True
        '
        'cbmasteritem
        '
        Me.cbmasteritem.AutoSize = True
        Me.cbmasteritem.Location = New System.Drawing.Point(7, 80)
        Me.cbmasteritem.Name = "cbmasteritem"
        Me.cbmasteritem.Size = New System.Drawing.Size(50, 19)
        Me.cbmasteritem.TabIndex = 2
        Me.cbmasteritem.TabStop = False
        Me.cbmasteritem.Text = "Item"
        Me.cbmasteritem.UseVisualStyleBackColor = True
        '
        'cbmastercustomer
        '
        Me.cbmastercustomer.AutoSize = True
        Me.cbmastercustomer.Location = New System.Drawing.Point(7, 51)
        Me.cbmastercustomer.Name = "cbmastercustomer"
        Me.cbmastercustomer.Size = New System.Drawing.Size(78, 19)
        Me.cbmastercustomer.TabIndex = 1
        Me.cbmastercustomer.TabStop = False
        Me.cbmastercustomer.Text = "Customer"
        Me.cbmastercustomer.UseVisualStyleBackColor = True
        '
        'cbmasterkategoriharga
        '
        Me.cbmasterkategoriharga.AutoSize = True
        Me.cbmasterkategoriharga.Location = New System.Drawing.Point(7, 23)
        Me.cbmasterkategoriharga.Name = "cbmasterkategoriharga"
        Me.cbmasterkategoriharga.Size = New System.Drawing.Size(105, 19)
        Me.cbmasterkategoriharga.TabIndex = 0
        Me.cbmasterkategoriharga.TabStop = False
        Me.cbmasterkategoriharga.Text = "Kategori Harga"
        Me.cbmasterkategoriharga.UseVisualStyleBackColor = True
        '
        'GBKontrak
        '
        Me.GBKontrak.Controls.Add(Me.cbreportkepemilikantabung)
        Me.GBKontrak.Controls.Add(Me.cbreportpenerimaan)
        Me.GBKontrak.Controls.Add(Me.cbreportpiutang)
        Me.GBKontrak.Controls.Add(Me.cbreporttabung)
        Me.GBKontrak.Controls.Add(Me.cbreportpenjualan)
        Me.GBKontrak.Controls.Add(Me.cbreportharga)
        Me.GBKontrak.Location = New System.Drawing.Point(494, 187)
        Me.GBKontrak.Name = "GBKontrak"
        Me.GBKontrak.Size = New System.Drawing.Size(145, 234)
        Me.GBKontrak.TabIndex = 10
        Me.GBKontrak.TabStop = False
        Me.GBKontrak.Text = "Report"
        '
        'cbreporttabung
        '
        Me.cbreporttabung.AutoSize = True
        Me.cbreporttabung.Location = New System.Drawing.Point(7, 80)
        Me.cbreporttabung.Name = "cbreporttabung"
        Me.cbreporttabung.Size = New System.Drawing.Size(66, 19)
        Me.cbreporttabung.TabIndex = 2
        Me.cbreporttabung.TabStop = False
        Me.cbreporttabung.Text = "Tabung"
        Me.cbreporttabung.UseVisualStyleBackColor = True
        '
        'cbreportpenjualan
        '
        Me.cbreportpenjualan.AutoSize = True
        Me.cbreportpenjualan.Location = New System.Drawing.Point(7, 52)
        Me.cbreportpenjualan.Name = "cbreportpenjualan"
        Me.cbreportpenjualan.Size = New System.Drawing.Size(78, 19)
        Me.cbreportpenjualan.TabIndex = 1
        Me.cbreportpenjualan.TabStop = False
        Me.cbreportpenjualan.Text = "Penjualan"
        Me.cbreportpenjualan.UseVisualStyleBackColor = True
        '
        'cbreportharga
        '
        Me.cbreportharga.AutoSize = True
        Me.cbreportharga.Location = New System.Drawing.Point(7, 23)
        Me.cbreportharga.Name = "cbreportharga"
        Me.cbreportharga.Size = New System.Drawing.Size(58, 19)
        Me.cbreportharga.TabIndex = 0
        Me.cbreportharga.TabStop = False
        Me.cbreportharga.Text = "Harga"
        Me.cbreportharga.UseVisualStyleBackColor = True
        '
        'cbmasterharga
        '
        Me.cbmasterharga.AutoSize = True
        Me.cbmasterharga.Location = New System.Drawing.Point(7, 132)
        Me.cbmasterharga.Name = "cbmasterharga"
        Me.cbmasterharga.Size = New System.Drawing.Size(58, 19)
        Me.cbmasterharga.TabIndex = 4
        Me.cbmasterharga.TabStop = False
        Me.cbmasterharga.Text = "Harga"
        Me.cbmasterharga.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbpiutangpelunasan)
        Me.GroupBox1.Location = New System.Drawing.Point(367, 260)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(121, 53)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Piutang"
        '
        'cbpiutangpelunasan
        '
        Me.cbpiutangpelunasan.AutoSize = True
        Me.cbpiutangpelunasan.Location = New System.Drawing.Point(7, 23)
        Me.cbpiutangpelunasan.Name = "cbpiutangpelunasan"
        Me.cbpiutangpelunasan.Size = New System.Drawing.Size(80, 19)
        Me.cbpiutangpelunasan.TabIndex = 0
        Me.cbpiutangpelunasan.TabStop = False
        Me.cbpiutangpelunasan.Text = "Pelunasan"
        Me.cbpiutangpelunasan.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cbtabungmutasi)
        Me.GroupBox4.Controls.Add(Me.cbtabungafkir)
        Me.GroupBox4.Controls.Add(Me.cbtabungmasuk)
        Me.GroupBox4.Location = New System.Drawing.Point(367, 319)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(121, 99)
        Me.GroupBox4.TabIndex = 9
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Tabung"
        '
        'cbtabungmutasi
        '
        Me.cbtabungmutasi.AutoSize = True
        Me.cbtabungmutasi.Location = New System.Drawing.Point(7, 48)
        Me.cbtabungmutasi.Name = "cbtabungmutasi"
        Me.cbtabungmutasi.Size = New System.Drawing.Size(62, 19)
        Me.cbtabungmutasi.TabIndex = 2
        Me.cbtabungmutasi.TabStop = False
        Me.cbtabungmutasi.Text = "Mutasi"
        Me.cbtabungmutasi.UseVisualStyleBackColor = True
        '
        'cbtabungafkir
        '
        Me.cbtabungafkir.AutoSize = True
        Me.cbtabungafkir.Location = New System.Drawing.Point(7, 73)
        Me.cbtabungafkir.Name = "cbtabungafkir"
        Me.cbtabungafkir.Size = New System.Drawing.Size(51, 19)
        Me.cbtabungafkir.TabIndex = 1
        Me.cbtabungafkir.TabStop = False
        Me.cbtabungafkir.Text = "Afkir"
        Me.cbtabungafkir.UseVisualStyleBackColor = True
        '
        'cbtabungmasuk
        '
        Me.cbtabungmasuk.AutoSize = True
        Me.cbtabungmasuk.Location = New System.Drawing.Point(7, 23)
        Me.cbtabungmasuk.Name = "cbtabungmasuk"
        Me.cbtabungmasuk.Size = New System.Drawing.Size(61, 19)
        Me.cbtabungmasuk.TabIndex = 0
        Me.cbtabungmasuk.TabStop = False
        Me.cbtabungmasuk.Text = "Masuk"
        Me.cbtabungmasuk.UseVisualStyleBackColor = True
        '
        'cbreportpiutang
        '
        Me.cbreportpiutang.AutoSize = True
        Me.cbreportpiutang.Location = New System.Drawing.Point(7, 107)
        Me.cbreportpiutang.Name = "cbreportpiutang"
        Me.cbreportpiutang.Size = New System.Drawing.Size(67, 19)
        Me.cbreportpiutang.TabIndex = 4
        Me.cbreportpiutang.TabStop = False
        Me.cbreportpiutang.Text = "Piutang"
        Me.cbreportpiutang.UseVisualStyleBackColor = True
        '
        'cbreportpenerimaan
        '
        Me.cbreportpenerimaan.AutoSize = True
        Me.cbreportpenerimaan.Location = New System.Drawing.Point(6, 132)
        Me.cbreportpenerimaan.Name = "cbreportpenerimaan"
        Me.cbreportpenerimaan.Size = New System.Drawing.Size(89, 19)
        Me.cbreportpenerimaan.TabIndex = 5
        Me.cbreportpenerimaan.TabStop = False
        Me.cbreportpenerimaan.Text = "Penerimaan"
        Me.cbreportpenerimaan.UseVisualStyleBackColor = True
        '
        'cbreportkepemilikantabung
        '
        Me.cbreportkepemilikantabung.AutoSize = True
        Me.cbreportkepemilikantabung.Location = New System.Drawing.Point(7, 158)
        Me.cbreportkepemilikantabung.Name = "cbreportkepemilikantabung"
        Me.cbreportkepemilikantabung.Size = New System.Drawing.Size(134, 19)
        Me.cbreportkepemilikantabung.TabIndex = 6
        Me.cbreportkepemilikantabung.TabStop = False
        Me.cbreportkepemilikantabung.Text = "Kepemilikan Tabung"
        Me.cbreportkepemilikantabung.UseVisualStyleBackColor = True
        '
        'FXUserManage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1370, 627)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GBKontrak)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.tbsearch)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.BtnResetPWD)
        Me.Controls.Add(Me.tbedit)
        Me.Controls.Add(Me.lbedit)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.DGV1)
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.BtnAdd)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FXUserManage"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "FXMasterRegion"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.BtnEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnResetPWD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.btnSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GBKontrak.ResumeLayout(False)
        Me.GBKontrak.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DGV1 As System.Windows.Forms.DataGridView
    Friend WithEvents BtnAdd As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents tbnama As System.Windows.Forms.TextBox
    Friend WithEvents BtnEdit As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbpwd As System.Windows.Forms.TextBox
    Friend WithEvents lbedit As System.Windows.Forms.Label
    Friend WithEvents tbedit As System.Windows.Forms.TextBox
    Friend WithEvents BtnResetPWD As Telerik.WinControls.UI.RadButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cbtransaksipenjualan As System.Windows.Forms.CheckBox
    Friend WithEvents cbtransaksiprint As System.Windows.Forms.CheckBox
    Friend WithEvents tbsearch As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As Telerik.WinControls.UI.RadButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents cbmasterkategoriharga As System.Windows.Forms.CheckBox
    Friend WithEvents cbmastercustomer As System.Windows.Forms.CheckBox
    Friend WithEvents cbmasteritem As System.Windows.Forms.CheckBox
    Friend WithEvents GBKontrak As System.Windows.Forms.GroupBox
    Friend WithEvents cbreporttabung As System.Windows.Forms.CheckBox
    Friend WithEvents cbreportpenjualan As System.Windows.Forms.CheckBox
    Friend WithEvents cbreportharga As System.Windows.Forms.CheckBox
    Friend WithEvents cbmastertabung As System.Windows.Forms.CheckBox
    Friend WithEvents cbmasterharga As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cbpiutangpelunasan As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cbtabungmutasi As System.Windows.Forms.CheckBox
    Friend WithEvents cbtabungafkir As System.Windows.Forms.CheckBox
    Friend WithEvents cbtabungmasuk As System.Windows.Forms.CheckBox
    Friend WithEvents cbreportkepemilikantabung As System.Windows.Forms.CheckBox
    Friend WithEvents cbreportpenerimaan As System.Windows.Forms.CheckBox
    Friend WithEvents cbreportpiutang As System.Windows.Forms.CheckBox
End Class
