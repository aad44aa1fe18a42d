<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FReportTabung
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FReportTabung))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.BtnRepBBSB = New System.Windows.Forms.Button()
        Me.BtnCustSearchB = New System.Windows.Forms.Button()
        Me.BtnCustClearB = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnClearItemB = New System.Windows.Forms.Button()
        Me.BtnRepCustB = New System.Windows.Forms.Button()
        Me.BtnSearchItemB = New System.Windows.Forms.Button()
        Me.tbcustB = New System.Windows.Forms.TextBox()
        Me.tbitemb = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cbtubeprefix = New System.Windows.Forms.ComboBox()
        Me.cbafkir = New System.Windows.Forms.CheckBox()
        Me.cbmutasi = New System.Windows.Forms.CheckBox()
        Me.cbmasuk = New System.Windows.Forms.CheckBox()
        Me.cbjual = New System.Windows.Forms.CheckBox()
        Me.cbinput = New System.Windows.Forms.CheckBox()
        Me.tbtubeA = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DTP2A = New System.Windows.Forms.DateTimePicker()
        Me.DTP1A = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BtnSearchItemA = New System.Windows.Forms.Button()
        Me.BtnItemClearA = New System.Windows.Forms.Button()
        Me.BtnRepA = New System.Windows.Forms.Button()
        Me.tbitemA = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CRV1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(239, 545)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.BtnRepBBSB)
        Me.GroupBox2.Controls.Add(Me.BtnCustSearchB)
        Me.GroupBox2.Controls.Add(Me.BtnCustClearB)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.BtnClearItemB)
        Me.GroupBox2.Controls.Add(Me.BtnRepCustB)
        Me.GroupBox2.Controls.Add(Me.BtnSearchItemB)
        Me.GroupBox2.Controls.Add(Me.tbcustB)
        Me.GroupBox2.Controls.Add(Me.tbitemb)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(9, 310)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(218, 208)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Laporan Posisi Tabung"
        '
        'BtnRepBBSB
        '
        Me.BtnRepBBSB.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRepBBSB.Image = My.Resources.Resources.script
        Me.BtnRepBBSB.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnRepBBSB.Location = New System.Drawing.Point(99, 153)
        Me.BtnRepBBSB.Name = "BtnRepBBSB"
        Me.BtnRepBBSB.Size = New System.Drawing.Size(103, 27)
        Me.BtnRepBBSB.TabIndex = 8
        Me.BtnRepBBSB.Text = "FENSAREX"
        Me.BtnRepBBSB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnRepBBSB.UseVisualStyleBackColor = True
        '
        'BtnCustSearchB
        '
        Me.BtnCustSearchB.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCustSearchB.Image = CType(resources.GetObject("BtnCustSearchB.Image"), System.Drawing.Image)
        Me.BtnCustSearchB.Location = New System.Drawing.Point(180, 41)
        Me.BtnCustSearchB.Name = "BtnCustSearchB"
        Me.BtnCustSearchB.Size = New System.Drawing.Size(26, 26)
        Me.BtnCustSearchB.TabIndex = 3
        Me.BtnCustSearchB.TabStop = False
        Me.BtnCustSearchB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnCustSearchB.UseVisualStyleBackColor = True
        '
        'BtnCustClearB
        '
        Me.BtnCustClearB.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCustClearB.Image = CType(resources.GetObject("BtnCustClearB.Image"), System.Drawing.Image)
        Me.BtnCustClearB.Location = New System.Drawing.Point(155, 41)
        Me.BtnCustClearB.Name = "BtnCustClearB"
        Me.BtnCustClearB.Size = New System.Drawing.Size(26, 26)
        Me.BtnCustClearB.TabIndex = 2
        Me.BtnCustClearB.TabStop = False
        Me.BtnCustClearB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnCustClearB.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(17, 70)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 17)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Item"
        '
        'BtnClearItemB
        '
        Me.BtnClearItemB.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClearItemB.Image = CType(resources.GetObject("BtnClearItemB.Image"), System.Drawing.Image)
        Me.BtnClearItemB.Location = New System.Drawing.Point(155, 86)
        Me.BtnClearItemB.Name = "BtnClearItemB"
        Me.BtnClearItemB.Size = New System.Drawing.Size(26, 26)
        Me.BtnClearItemB.TabIndex = 6
        Me.BtnClearItemB.TabStop = False
        Me.BtnClearItemB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnClearItemB.UseVisualStyleBackColor = True
        '
        'BtnRepCustB
        '
        Me.BtnRepCustB.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRepCustB.Image = My.Resources.Resources.script
        Me.BtnRepCustB.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnRepCustB.Location = New System.Drawing.Point(99, 120)
        Me.BtnRepCustB.Name = "BtnRepCustB"
        Me.BtnRepCustB.Size = New System.Drawing.Size(103, 27)
        Me.BtnRepCustB.TabIndex = 9
        Me.BtnRepCustB.Text = "Customer"
        Me.BtnRepCustB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnRepCustB.UseVisualStyleBackColor = True
        '
        'BtnSearchItemB
        '
        Me.BtnSearchItemB.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSearchItemB.Image = CType(resources.GetObject("BtnSearchItemB.Image"), System.Drawing.Image)
        Me.BtnSearchItemB.Location = New System.Drawing.Point(180, 86)
        Me.BtnSearchItemB.Name = "BtnSearchItemB"
        Me.BtnSearchItemB.Size = New System.Drawing.Size(26, 26)
        Me.BtnSearchItemB.TabIndex = 7
        Me.BtnSearchItemB.TabStop = False
        Me.BtnSearchItemB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSearchItemB.UseVisualStyleBackColor = True
        '
        'tbcustB
        '
        Me.tbcustB.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbcustB.Location = New System.Drawing.Point(20, 42)
        Me.tbcustB.Name = "tbcustB"
        Me.tbcustB.Size = New System.Drawing.Size(134, 25)
        Me.tbcustB.TabIndex = 1
        '
        'tbitemb
        '
        Me.tbitemb.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbitemb.Location = New System.Drawing.Point(20, 87)
        Me.tbitemb.Name = "tbitemb"
        Me.tbitemb.Size = New System.Drawing.Size(134, 23)
        Me.tbitemb.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(17, 23)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 17)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Customer"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbtubeprefix)
        Me.GroupBox1.Controls.Add(Me.cbafkir)
        Me.GroupBox1.Controls.Add(Me.cbmutasi)
        Me.GroupBox1.Controls.Add(Me.cbmasuk)
        Me.GroupBox1.Controls.Add(Me.cbjual)
        Me.GroupBox1.Controls.Add(Me.cbinput)
        Me.GroupBox1.Controls.Add(Me.tbtubeA)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.DTP2A)
        Me.GroupBox1.Controls.Add(Me.DTP1A)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.BtnSearchItemA)
        Me.GroupBox1.Controls.Add(Me.BtnItemClearA)
        Me.GroupBox1.Controls.Add(Me.BtnRepA)
        Me.GroupBox1.Controls.Add(Me.tbitemA)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(9, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(218, 254)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Laporan Harga Tabung"
        '
        'cbtubeprefix
        '
        Me.cbtubeprefix.BackColor = System.Drawing.SystemColors.Control
        Me.cbtubeprefix.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbtubeprefix.FormattingEnabled = True
        Me.cbtubeprefix.Location = New System.Drawing.Point(90, 82)
        Me.cbtubeprefix.Name = "cbtubeprefix"
        Me.cbtubeprefix.Size = New System.Drawing.Size(52, 23)
        Me.cbtubeprefix.TabIndex = 5
        '
        'cbafkir
        '
        Me.cbafkir.AutoSize = True
        Me.cbafkir.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbafkir.Location = New System.Drawing.Point(144, 130)
        Me.cbafkir.Name = "cbafkir"
        Me.cbafkir.Size = New System.Drawing.Size(53, 21)
        Me.cbafkir.TabIndex = 11
        Me.cbafkir.TabStop = False
        Me.cbafkir.Text = "Afkir"
        Me.cbafkir.UseVisualStyleBackColor = True
        '
        'cbmutasi
        '
        Me.cbmutasi.AutoSize = True
        Me.cbmutasi.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbmutasi.Location = New System.Drawing.Point(144, 111)
        Me.cbmutasi.Name = "cbmutasi"
        Me.cbmutasi.Size = New System.Drawing.Size(66, 21)
        Me.cbmutasi.TabIndex = 10
        Me.cbmutasi.TabStop = False
        Me.cbmutasi.Text = "Mutasi"
        Me.cbmutasi.UseVisualStyleBackColor = True
        '
        'cbmasuk
        '
        Me.cbmasuk.AutoSize = True
        Me.cbmasuk.Checked = True
        Me.cbmasuk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbmasuk.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbmasuk.Location = New System.Drawing.Point(20, 130)
        Me.cbmasuk.Name = "cbmasuk"
        Me.cbmasuk.Size = New System.Drawing.Size(124, 21)
        Me.cbmasuk.TabIndex = 8
        Me.cbmasuk.TabStop = False
        Me.cbmasuk.Text = "Masuk (Kembali)"
        Me.cbmasuk.UseVisualStyleBackColor = True
        '
        'cbjual
        '
        Me.cbjual.AutoSize = True
        Me.cbjual.Checked = True
        Me.cbjual.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbjual.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbjual.Location = New System.Drawing.Point(20, 150)
        Me.cbjual.Name = "cbjual"
        Me.cbjual.Size = New System.Drawing.Size(82, 21)
        Me.cbjual.TabIndex = 9
        Me.cbjual.TabStop = False
        Me.cbjual.Text = "Penjualan"
        Me.cbjual.UseVisualStyleBackColor = True
        '
        'cbinput
        '
        Me.cbinput.AutoSize = True
        Me.cbinput.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbinput.Location = New System.Drawing.Point(20, 111)
        Me.cbinput.Name = "cbinput"
        Me.cbinput.Size = New System.Drawing.Size(103, 21)
        Me.cbinput.TabIndex = 7
        Me.cbinput.TabStop = False
        Me.cbinput.Text = "Input Tabung"
        Me.cbinput.UseVisualStyleBackColor = True
        '
        'tbtubeA
        '
        Me.tbtubeA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbtubeA.Location = New System.Drawing.Point(144, 82)
        Me.tbtubeA.Name = "tbtubeA"
        Me.tbtubeA.Size = New System.Drawing.Size(68, 23)
        Me.tbtubeA.TabIndex = 6
        Me.tbtubeA.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 83)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 17)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "No Tabung"
        '
        'DTP2A
        '
        Me.DTP2A.CalendarFont = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP2A.CustomFormat = "dd/MM/yyyy"
        Me.DTP2A.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP2A.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP2A.Location = New System.Drawing.Point(90, 53)
        Me.DTP2A.Name = "DTP2A"
        Me.DTP2A.Size = New System.Drawing.Size(122, 23)
        Me.DTP2A.TabIndex = 3
        '
        'DTP1A
        '
        Me.DTP1A.CalendarFont = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP1A.CustomFormat = "dd/MM/yyyy"
        Me.DTP1A.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP1A.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP1A.Location = New System.Drawing.Point(90, 24)
        Me.DTP1A.Name = "DTP1A"
        Me.DTP1A.Size = New System.Drawing.Size(122, 23)
        Me.DTP1A.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 57)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 17)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Sampai"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 28)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 17)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Dari"
        '
        'BtnSearchItemA
        '
        Me.BtnSearchItemA.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSearchItemA.Image = CType(resources.GetObject("BtnSearchItemA.Image"), System.Drawing.Image)
        Me.BtnSearchItemA.Location = New System.Drawing.Point(180, 189)
        Me.BtnSearchItemA.Name = "BtnSearchItemA"
        Me.BtnSearchItemA.Size = New System.Drawing.Size(26, 26)
        Me.BtnSearchItemA.TabIndex = 15
        Me.BtnSearchItemA.TabStop = False
        Me.BtnSearchItemA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSearchItemA.UseVisualStyleBackColor = True
        '
        'BtnItemClearA
        '
        Me.BtnItemClearA.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnItemClearA.Image = CType(resources.GetObject("BtnItemClearA.Image"), System.Drawing.Image)
        Me.BtnItemClearA.Location = New System.Drawing.Point(155, 189)
        Me.BtnItemClearA.Name = "BtnItemClearA"
        Me.BtnItemClearA.Size = New System.Drawing.Size(26, 26)
        Me.BtnItemClearA.TabIndex = 14
        Me.BtnItemClearA.TabStop = False
        Me.BtnItemClearA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnItemClearA.UseVisualStyleBackColor = True
        '
        'BtnRepA
        '
        Me.BtnRepA.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRepA.Image = My.Resources.Resources.script
        Me.BtnRepA.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnRepA.Location = New System.Drawing.Point(109, 219)
        Me.BtnRepA.Name = "BtnRepA"
        Me.BtnRepA.Size = New System.Drawing.Size(103, 27)
        Me.BtnRepA.TabIndex = 16
        Me.BtnRepA.Text = "Laporan"
        Me.BtnRepA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnRepA.UseVisualStyleBackColor = True
        '
        'tbitemA
        '
        Me.tbitemA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbitemA.Location = New System.Drawing.Point(15, 190)
        Me.tbitemA.Name = "tbitemA"
        Me.tbitemA.Size = New System.Drawing.Size(139, 23)
        Me.tbitemA.TabIndex = 13
        Me.tbitemA.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 172)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 17)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Item"
        '
        'CRV1
        '
        Me.CRV1.ActiveViewIndex = -1
        Me.CRV1.AutoScroll = True
        Me.CRV1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CRV1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CRV1.DisplayBackgroundEdge = False
        Me.CRV1.DisplayStatusBar = False
        Me.CRV1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CRV1.Location = New System.Drawing.Point(239, 0)
        Me.CRV1.Name = "CRV1"
        Me.CRV1.SelectionFormula = ""
        Me.CRV1.ShowCloseButton = False
        Me.CRV1.ShowCopyButton = False
        Me.CRV1.ShowExportButton = False
        Me.CRV1.ShowGotoPageButton = False
        Me.CRV1.ShowGroupTreeButton = False
        Me.CRV1.ShowLogo = False
        Me.CRV1.ShowParameterPanelButton = False
        Me.CRV1.ShowRefreshButton = False
        Me.CRV1.ShowTextSearchButton = False
        Me.CRV1.ShowZoomButton = False
        Me.CRV1.Size = New System.Drawing.Size(623, 545)
        Me.CRV1.TabIndex = 1
        Me.CRV1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        Me.CRV1.ViewTimeSelectionFormula = ""
        '
        'FReportTabung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(862, 545)
        Me.Controls.Add(Me.CRV1)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FReportTabung"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Laporan - Harga"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbitemA As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbcustB As System.Windows.Forms.TextBox
    Friend WithEvents BtnRepA As System.Windows.Forms.Button
    Friend WithEvents BtnRepCustB As System.Windows.Forms.Button
    Friend WithEvents BtnSearchItemB As System.Windows.Forms.Button
    Friend WithEvents BtnClearItemB As System.Windows.Forms.Button
    Friend WithEvents tbitemb As System.Windows.Forms.TextBox
    Friend WithEvents BtnSearchItemA As System.Windows.Forms.Button
    Friend WithEvents BtnItemClearA As System.Windows.Forms.Button
    Friend WithEvents BtnCustSearchB As System.Windows.Forms.Button
    Friend WithEvents BtnCustClearB As System.Windows.Forms.Button
    Friend WithEvents CRV1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbtubeA As System.Windows.Forms.TextBox
    Friend WithEvents DTP2A As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTP1A As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbinput As System.Windows.Forms.CheckBox
    Friend WithEvents cbjual As System.Windows.Forms.CheckBox
    Friend WithEvents cbmasuk As System.Windows.Forms.CheckBox
    Friend WithEvents cbmutasi As System.Windows.Forms.CheckBox
    Friend WithEvents cbafkir As System.Windows.Forms.CheckBox
    Friend WithEvents BtnRepBBSB As System.Windows.Forms.Button
    Friend WithEvents cbtubeprefix As System.Windows.Forms.ComboBox
End Class
