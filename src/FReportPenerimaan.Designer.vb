<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FReportPenerimaan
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FReportPenerimaan))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbpayment = New System.Windows.Forms.ComboBox()
        Me.BtnCustSearchA = New System.Windows.Forms.Button()
        Me.BtnCustClearA = New System.Windows.Forms.Button()
        Me.DTP2A = New System.Windows.Forms.DateTimePicker()
        Me.DTP1A = New System.Windows.Forms.DateTimePicker()
        Me.tbcustA = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnRepA = New System.Windows.Forms.Button()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CRV1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(239, 554)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cbpayment)
        Me.GroupBox1.Controls.Add(Me.BtnCustSearchA)
        Me.GroupBox1.Controls.Add(Me.BtnCustClearA)
        Me.GroupBox1.Controls.Add(Me.DTP2A)
        Me.GroupBox1.Controls.Add(Me.DTP1A)
        Me.GroupBox1.Controls.Add(Me.tbcustA)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.BtnRepA)
        Me.GroupBox1.Controls.Add(Me.CheckBox5)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(218, 273)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Laporan Penerimaan"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 165)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 17)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Pembayaran"
        '
        'cbpayment
        '
        Me.cbpayment.BackColor = System.Drawing.SystemColors.Control
        Me.cbpayment.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbpayment.FormattingEnabled = True
        Me.cbpayment.Location = New System.Drawing.Point(14, 182)
        Me.cbpayment.Name = "cbpayment"
        Me.cbpayment.Size = New System.Drawing.Size(194, 25)
        Me.cbpayment.TabIndex = 12
        '
        'BtnCustSearchA
        '
        Me.BtnCustSearchA.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCustSearchA.Image = CType(resources.GetObject("BtnCustSearchA.Image"), System.Drawing.Image)
        Me.BtnCustSearchA.Location = New System.Drawing.Point(182, 134)
        Me.BtnCustSearchA.Name = "BtnCustSearchA"
        Me.BtnCustSearchA.Size = New System.Drawing.Size(26, 26)
        Me.BtnCustSearchA.TabIndex = 3
        Me.BtnCustSearchA.TabStop = False
        Me.BtnCustSearchA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnCustSearchA.UseVisualStyleBackColor = True
        '
        'BtnCustClearA
        '
        Me.BtnCustClearA.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCustClearA.Image = CType(resources.GetObject("BtnCustClearA.Image"), System.Drawing.Image)
        Me.BtnCustClearA.Location = New System.Drawing.Point(155, 134)
        Me.BtnCustClearA.Name = "BtnCustClearA"
        Me.BtnCustClearA.Size = New System.Drawing.Size(26, 26)
        Me.BtnCustClearA.TabIndex = 2
        Me.BtnCustClearA.TabStop = False
        Me.BtnCustClearA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnCustClearA.UseVisualStyleBackColor = True
        '
        'DTP2A
        '
        Me.DTP2A.CalendarFont = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP2A.CustomFormat = "dd/MM/yyyy"
        Me.DTP2A.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP2A.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP2A.Location = New System.Drawing.Point(78, 84)
        Me.DTP2A.Name = "DTP2A"
        Me.DTP2A.Size = New System.Drawing.Size(134, 23)
        Me.DTP2A.TabIndex = 3
        '
        'DTP1A
        '
        Me.DTP1A.CalendarFont = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP1A.CustomFormat = "dd/MM/yyyy"
        Me.DTP1A.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP1A.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP1A.Location = New System.Drawing.Point(78, 55)
        Me.DTP1A.Name = "DTP1A"
        Me.DTP1A.Size = New System.Drawing.Size(134, 23)
        Me.DTP1A.TabIndex = 2
        '
        'tbcustA
        '
        Me.tbcustA.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbcustA.Location = New System.Drawing.Point(14, 135)
        Me.tbcustA.Name = "tbcustA"
        Me.tbcustA.Size = New System.Drawing.Size(143, 25)
        Me.tbcustA.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 88)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 17)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Sampai"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 116)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 17)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Customer"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 59)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 17)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Dari"
        '
        'BtnRepA
        '
        Me.BtnRepA.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRepA.Image = Global.RallaBex.My.Resources.Resources.script
        Me.BtnRepA.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnRepA.Location = New System.Drawing.Point(105, 221)
        Me.BtnRepA.Name = "BtnRepA"
        Me.BtnRepA.Size = New System.Drawing.Size(103, 27)
        Me.BtnRepA.TabIndex = 8
        Me.BtnRepA.Text = "Laporan"
        Me.BtnRepA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnRepA.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox5.Location = New System.Drawing.Point(78, 35)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(66, 21)
        Me.CheckBox5.TabIndex = 11
        Me.CheckBox5.Text = "Semua"
        Me.CheckBox5.UseVisualStyleBackColor = True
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
        Me.CRV1.Size = New System.Drawing.Size(623, 554)
        Me.CRV1.TabIndex = 48
        Me.CRV1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        Me.CRV1.ViewTimeSelectionFormula = ""
        '
        'FReportPenerimaan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(862, 554)
        Me.Controls.Add(Me.CRV1)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FReportPenerimaan"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Laporan - Harga"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbcustA As System.Windows.Forms.TextBox
    Friend WithEvents BtnRepA As System.Windows.Forms.Button
    Friend WithEvents BtnCustSearchA As System.Windows.Forms.Button
    Friend WithEvents BtnCustClearA As System.Windows.Forms.Button
    Friend WithEvents CRV1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DTP2A As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTP1A As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents cbpayment As ComboBox
End Class
