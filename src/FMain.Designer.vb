<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FMain))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbusername = New System.Windows.Forms.Label()
        Me.lbremarks = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MSMaster = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSMasterPriceCat = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSMasterCustomer = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSMasterItems = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSMasterTube = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSMasterTubePrice = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSTransaksi = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSTransaksiPenjualan = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSTransaksiPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSPiutang = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSPiutangPelunasan = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSTabung = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSTabungMasuk = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSTabungMutasi = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSTabungAfkir = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSRepHarga = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSRepPenjualan = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSRepTabung = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSRepPiutang = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSRepPenerimaan = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSRepTabungOwner = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSChangePassword = New System.Windows.Forms.ToolStripMenuItem()
        Me.PVMain = New Telerik.WinControls.UI.RadPageView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PVMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Panel1.Controls.Add(Me.lbusername)
        Me.Panel1.Controls.Add(Me.lbremarks)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(766, 81)
        Me.Panel1.TabIndex = 0
        '
        'lbusername
        '
        Me.lbusername.Dock = System.Windows.Forms.DockStyle.Right
        Me.lbusername.Font = New System.Drawing.Font("Segoe UI Semibold", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbusername.Location = New System.Drawing.Point(274, 0)
        Me.lbusername.Name = "lbusername"
        Me.lbusername.Size = New System.Drawing.Size(492, 81)
        Me.lbusername.TabIndex = 1
        Me.lbusername.Text = "-"
        Me.lbusername.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbremarks
        '
        Me.lbremarks.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbremarks.Font = New System.Drawing.Font("Segoe UI Semibold", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbremarks.Location = New System.Drawing.Point(0, 0)
        Me.lbremarks.Name = "lbremarks"
        Me.lbremarks.Size = New System.Drawing.Size(492, 81)
        Me.lbremarks.TabIndex = 0
        Me.lbremarks.Text = "-"
        Me.lbremarks.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.LightGray
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MSMaster, Me.MSTransaksi, Me.MSPiutang, Me.MSTabung, Me.MSReport, Me.MSChangePassword})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 81)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(4, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(766, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MSMaster
        '
        Me.MSMaster.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MSMasterPriceCat, Me.MSMasterCustomer, Me.MSMasterItems, Me.MSMasterTube, Me.MSMasterTubePrice})
        Me.MSMaster.Name = "MSMaster"
        Me.MSMaster.Size = New System.Drawing.Size(55, 20)
        Me.MSMaster.Text = "Master"
        '
        'MSMasterPriceCat
        '
        Me.MSMasterPriceCat.Name = "MSMasterPriceCat"
        Me.MSMasterPriceCat.Size = New System.Drawing.Size(153, 22)
        Me.MSMasterPriceCat.Text = "Kategori Harga"
        '
        'MSMasterCustomer
        '
        Me.MSMasterCustomer.Name = "MSMasterCustomer"
        Me.MSMasterCustomer.Size = New System.Drawing.Size(153, 22)
        Me.MSMasterCustomer.Text = "Customer"
        '
        'MSMasterItems
        '
        Me.MSMasterItems.Name = "MSMasterItems"
        Me.MSMasterItems.Size = New System.Drawing.Size(153, 22)
        Me.MSMasterItems.Text = "Items"
        '
        'MSMasterTube
        '
        Me.MSMasterTube.Name = "MSMasterTube"
        Me.MSMasterTube.Size = New System.Drawing.Size(153, 22)
        Me.MSMasterTube.Text = "Tabung"
        '
        'MSMasterTubePrice
        '
        Me.MSMasterTubePrice.Name = "MSMasterTubePrice"
        Me.MSMasterTubePrice.Size = New System.Drawing.Size(153, 22)
        Me.MSMasterTubePrice.Text = "Harga"
        '
        'MSTransaksi
        '
        Me.MSTransaksi.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MSTransaksiPenjualan, Me.MSTransaksiPrint})
        Me.MSTransaksi.Name = "MSTransaksi"
        Me.MSTransaksi.Size = New System.Drawing.Size(67, 20)
        Me.MSTransaksi.Text = "Transaksi"
        '
        'MSTransaksiPenjualan
        '
        Me.MSTransaksiPenjualan.Name = "MSTransaksiPenjualan"
        Me.MSTransaksiPenjualan.Size = New System.Drawing.Size(126, 22)
        Me.MSTransaksiPenjualan.Text = "Penjualan"
        '
        'MSTransaksiPrint
        '
        Me.MSTransaksiPrint.Name = "MSTransaksiPrint"
        Me.MSTransaksiPrint.Size = New System.Drawing.Size(126, 22)
        Me.MSTransaksiPrint.Text = "Print"
        '
        'MSPiutang
        '
        Me.MSPiutang.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MSPiutangPelunasan})
        Me.MSPiutang.Name = "MSPiutang"
        Me.MSPiutang.Size = New System.Drawing.Size(60, 20)
        Me.MSPiutang.Text = "Piutang"
        '
        'MSPiutangPelunasan
        '
        Me.MSPiutangPelunasan.Name = "MSPiutangPelunasan"
        Me.MSPiutangPelunasan.Size = New System.Drawing.Size(128, 22)
        Me.MSPiutangPelunasan.Text = "Pelunasan"
        '
        'MSTabung
        '
        Me.MSTabung.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MSTabungMasuk, Me.MSTabungMutasi, Me.MSTabungAfkir})
        Me.MSTabung.Name = "MSTabung"
        Me.MSTabung.Size = New System.Drawing.Size(59, 20)
        Me.MSTabung.Text = "Tabung"
        '
        'MSTabungMasuk
        '
        Me.MSTabungMasuk.Name = "MSTabungMasuk"
        Me.MSTabungMasuk.Size = New System.Drawing.Size(110, 22)
        Me.MSTabungMasuk.Text = "Masuk"
        '
        'MSTabungMutasi
        '
        Me.MSTabungMutasi.Name = "MSTabungMutasi"
        Me.MSTabungMutasi.Size = New System.Drawing.Size(110, 22)
        Me.MSTabungMutasi.Text = "Mutasi"
        '
        'MSTabungAfkir
        '
        Me.MSTabungAfkir.Name = "MSTabungAfkir"
        Me.MSTabungAfkir.Size = New System.Drawing.Size(110, 22)
        Me.MSTabungAfkir.Text = "Afkir"
        '
        'MSReport
        '
        Me.MSReport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MSRepHarga, Me.MSRepPenjualan, Me.MSRepTabung, Me.MSRepPiutang, Me.MSRepPenerimaan, Me.MSRepTabungOwner})
        Me.MSReport.Name = "MSReport"
        Me.MSReport.Size = New System.Drawing.Size(54, 20)
        Me.MSReport.Text = "Report"
        '
        'MSRepHarga
        '
        Me.MSRepHarga.Name = "MSRepHarga"
        Me.MSRepHarga.Size = New System.Drawing.Size(182, 22)
        Me.MSRepHarga.Text = "Harga"
        '
        'MSRepPenjualan
        '
        Me.MSRepPenjualan.Name = "MSRepPenjualan"
        Me.MSRepPenjualan.Size = New System.Drawing.Size(182, 22)
        Me.MSRepPenjualan.Text = "Penjualan"
        '
        'MSRepTabung
        '
        Me.MSRepTabung.Name = "MSRepTabung"
        Me.MSRepTabung.Size = New System.Drawing.Size(182, 22)
        Me.MSRepTabung.Text = "Tabung"
        '
        'MSRepPiutang
        '
        Me.MSRepPiutang.Name = "MSRepPiutang"
        Me.MSRepPiutang.Size = New System.Drawing.Size(182, 22)
        Me.MSRepPiutang.Text = "Piutang"
        '
        'MSRepPenerimaan
        '
        Me.MSRepPenerimaan.Name = "MSRepPenerimaan"
        Me.MSRepPenerimaan.Size = New System.Drawing.Size(182, 22)
        Me.MSRepPenerimaan.Text = "Penerimaan"
        '
        'MSRepTabungOwner
        '
        Me.MSRepTabungOwner.Name = "MSRepTabungOwner"
        Me.MSRepTabungOwner.Size = New System.Drawing.Size(182, 22)
        Me.MSRepTabungOwner.Text = "Kepemilikan Tabung"
        '
        'MSChangePassword
        '
        Me.MSChangePassword.Name = "MSChangePassword"
        Me.MSChangePassword.Size = New System.Drawing.Size(100, 20)
        Me.MSChangePassword.Text = "Ganti Password"
        '
        'PVMain
        '
        Me.PVMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PVMain.Location = New System.Drawing.Point(0, 105)
        Me.PVMain.Margin = New System.Windows.Forms.Padding(2)
        Me.PVMain.Name = "PVMain"
        Me.PVMain.Size = New System.Drawing.Size(766, 243)
        Me.PVMain.TabIndex = 2
        Me.PVMain.Text = "RadPageView1"
        CType(Me.PVMain.GetChildAt(0), Telerik.WinControls.UI.RadPageViewStripElement).ShowItemPinButton = False
        CType(Me.PVMain.GetChildAt(0), Telerik.WinControls.UI.RadPageViewStripElement).StripButtons = CType(-1, Telerik.WinControls.UI.StripViewButtons)
        CType(Me.PVMain.GetChildAt(0), Telerik.WinControls.UI.RadPageViewStripElement).ShowItemCloseButton = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 348)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(766, 18)
        Me.Panel2.TabIndex = 3
        '
        'FMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(766, 366)
        Me.Controls.Add(Me.PVMain)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "FMain"
        Me.Text = "FENSAREX Oxygen"
        Me.Panel1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PVMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents PVMain As Telerik.WinControls.UI.RadPageView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents MSMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSMasterPriceCat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSRepHarga As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSRepPenjualan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSRepTabung As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSMasterCustomer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSMasterItems As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSMasterTube As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSMasterTubePrice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSTransaksi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSTransaksiPenjualan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSTransaksiPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSTabung As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSTabungMasuk As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSTabungMutasi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSTabungAfkir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSRepPiutang As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSRepPenerimaan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSRepTabungOwner As ToolStripMenuItem
    Friend WithEvents MSPiutang As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSPiutangPelunasan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSChangePassword As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbremarks As System.Windows.Forms.Label
    Friend WithEvents lbusername As System.Windows.Forms.Label
End Class
