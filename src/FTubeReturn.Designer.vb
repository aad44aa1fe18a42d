<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FTubeReturn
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FTubeReturn))
        Me.DGV1 = New System.Windows.Forms.DataGridView()
        Me.tbtubetotal = New System.Windows.Forms.TextBox()
        Me.tbtubepick = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbRefSJ = New System.Windows.Forms.TextBox()
        Me.tbRefFaktur = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DTP1 = New System.Windows.Forms.DateTimePicker()
        Me.tbRemarks = New System.Windows.Forms.TextBox()
        Me.tbcustname = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cbprefix = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbSerial = New System.Windows.Forms.TextBox()
        Me.lblastnumber = New System.Windows.Forms.Label()
        Me.BtnCustomerPick = New System.Windows.Forms.Button()
        Me.BtnCustomerClear = New System.Windows.Forms.Button()
        Me.BtnOK = New System.Windows.Forms.Button()
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGV1
        '
        Me.DGV1.AllowUserToAddRows = False
        Me.DGV1.AllowUserToDeleteRows = False
        Me.DGV1.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DGV1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGV1.Location = New System.Drawing.Point(389, 75)
        Me.DGV1.Name = "DGV1"
        Me.DGV1.RowHeadersVisible = False
        Me.DGV1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV1.Size = New System.Drawing.Size(314, 350)
        Me.DGV1.TabIndex = 17
        '
        'tbtubetotal
        '
        Me.tbtubetotal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbtubetotal.Location = New System.Drawing.Point(471, 428)
        Me.tbtubetotal.Name = "tbtubetotal"
        Me.tbtubetotal.ReadOnly = True
        Me.tbtubetotal.Size = New System.Drawing.Size(45, 25)
        Me.tbtubetotal.TabIndex = 28
        Me.tbtubetotal.Text = "0"
        Me.tbtubetotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbtubepick
        '
        Me.tbtubepick.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbtubepick.Location = New System.Drawing.Point(604, 428)
        Me.tbtubepick.Name = "tbtubepick"
        Me.tbtubepick.ReadOnly = True
        Me.tbtubepick.Size = New System.Drawing.Size(45, 25)
        Me.tbtubepick.TabIndex = 29
        Me.tbtubepick.Text = "0"
        Me.tbtubepick.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(386, 431)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 17)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "Total Tabung"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(526, 431)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 17)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "Total Dipilih"
        '
        'tbRefSJ
        '
        Me.tbRefSJ.BackColor = System.Drawing.SystemColors.Window
        Me.tbRefSJ.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRefSJ.Location = New System.Drawing.Point(94, 129)
        Me.tbRefSJ.Margin = New System.Windows.Forms.Padding(6)
        Me.tbRefSJ.MaxLength = 40
        Me.tbRefSJ.Name = "tbRefSJ"
        Me.tbRefSJ.Size = New System.Drawing.Size(263, 23)
        Me.tbRefSJ.TabIndex = 9
        '
        'tbRefFaktur
        '
        Me.tbRefFaktur.BackColor = System.Drawing.SystemColors.Window
        Me.tbRefFaktur.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRefFaktur.Location = New System.Drawing.Point(95, 94)
        Me.tbRefFaktur.Margin = New System.Windows.Forms.Padding(6)
        Me.tbRefFaktur.MaxLength = 40
        Me.tbRefFaktur.Name = "tbRefFaktur"
        Me.tbRefFaktur.Size = New System.Drawing.Size(263, 23)
        Me.tbRefFaktur.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 132)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 15)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Ref. SJ"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(11, 98)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 15)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Ref. Faktur"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 15)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Tanggal"
        '
        'DTP1
        '
        Me.DTP1.CustomFormat = "dd/MM/yyyy"
        Me.DTP1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP1.Location = New System.Drawing.Point(96, 27)
        Me.DTP1.Name = "DTP1"
        Me.DTP1.Size = New System.Drawing.Size(262, 23)
        Me.DTP1.TabIndex = 1
        '
        'tbRemarks
        '
        Me.tbRemarks.BackColor = System.Drawing.SystemColors.Window
        Me.tbRemarks.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRemarks.Location = New System.Drawing.Point(94, 164)
        Me.tbRemarks.Margin = New System.Windows.Forms.Padding(6)
        Me.tbRemarks.MaxLength = 40
        Me.tbRemarks.Multiline = True
        Me.tbRemarks.Name = "tbRemarks"
        Me.tbRemarks.Size = New System.Drawing.Size(263, 84)
        Me.tbRemarks.TabIndex = 11
        '
        'tbcustname
        '
        Me.tbcustname.BackColor = System.Drawing.SystemColors.Window
        Me.tbcustname.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbcustname.Location = New System.Drawing.Point(96, 59)
        Me.tbcustname.Margin = New System.Windows.Forms.Padding(6)
        Me.tbcustname.MaxLength = 40
        Me.tbcustname.Name = "tbcustname"
        Me.tbcustname.Size = New System.Drawing.Size(199, 23)
        Me.tbcustname.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 63)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 15)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Customer"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(10, 165)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 44)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Keterangan"
        '
        'cbprefix
        '
        Me.cbprefix.BackColor = System.Drawing.Color.Azure
        Me.cbprefix.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbprefix.FormattingEnabled = True
        Me.cbprefix.Location = New System.Drawing.Point(478, 24)
        Me.cbprefix.MaxDropDownItems = 20
        Me.cbprefix.Name = "cbprefix"
        Me.cbprefix.Size = New System.Drawing.Size(72, 29)
        Me.cbprefix.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(387, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 21)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "No Tabung"
        '
        'tbSerial
        '
        Me.tbSerial.BackColor = System.Drawing.Color.Azure
        Me.tbSerial.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSerial.Location = New System.Drawing.Point(555, 23)
        Me.tbSerial.Margin = New System.Windows.Forms.Padding(6)
        Me.tbSerial.MaxLength = 8
        Me.tbSerial.Multiline = True
        Me.tbSerial.Name = "tbSerial"
        Me.tbSerial.Size = New System.Drawing.Size(94, 30)
        Me.tbSerial.TabIndex = 15
        Me.tbSerial.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblastnumber
        '
        Me.lblastnumber.BackColor = System.Drawing.Color.Transparent
        Me.lblastnumber.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblastnumber.Location = New System.Drawing.Point(391, 54)
        Me.lblastnumber.Name = "lblastnumber"
        Me.lblastnumber.Size = New System.Drawing.Size(263, 20)
        Me.lblastnumber.TabIndex = 16
        Me.lblastnumber.Text = "-"
        Me.lblastnumber.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnCustomerPick
        '
        Me.BtnCustomerPick.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCustomerPick.Image = CType(resources.GetObject("BtnCustomerPick.Image"), System.Drawing.Image)
        Me.BtnCustomerPick.Location = New System.Drawing.Point(324, 55)
        Me.BtnCustomerPick.Name = "BtnCustomerPick"
        Me.BtnCustomerPick.Size = New System.Drawing.Size(33, 30)
        Me.BtnCustomerPick.TabIndex = 5
        Me.BtnCustomerPick.TabStop = False
        Me.BtnCustomerPick.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnCustomerPick.UseVisualStyleBackColor = True
        '
        'BtnCustomerClear
        '
        Me.BtnCustomerClear.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCustomerClear.Image = CType(resources.GetObject("BtnCustomerClear.Image"), System.Drawing.Image)
        Me.BtnCustomerClear.Location = New System.Drawing.Point(295, 55)
        Me.BtnCustomerClear.Name = "BtnCustomerClear"
        Me.BtnCustomerClear.Size = New System.Drawing.Size(33, 30)
        Me.BtnCustomerClear.TabIndex = 4
        Me.BtnCustomerClear.TabStop = False
        Me.BtnCustomerClear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnCustomerClear.UseVisualStyleBackColor = True
        '
        'BtnOK
        '
        Me.BtnOK.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOK.Image = My.Resources.round_ok
        Me.BtnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnOK.Location = New System.Drawing.Point(272, 257)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(85, 27)
        Me.BtnOK.TabIndex = 12
        Me.BtnOK.Text = "OK"
        Me.BtnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'FTubeReturn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(729, 496)
        Me.Controls.Add(Me.tbtubepick)
        Me.Controls.Add(Me.cbprefix)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tbSerial)
        Me.Controls.Add(Me.BtnCustomerPick)
        Me.Controls.Add(Me.BtnCustomerClear)
        Me.Controls.Add(Me.tbRefSJ)
        Me.Controls.Add(Me.tbRefFaktur)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.DTP1)
        Me.Controls.Add(Me.tbRemarks)
        Me.Controls.Add(Me.tbcustname)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tbtubetotal)
        Me.Controls.Add(Me.DGV1)
        Me.Controls.Add(Me.BtnOK)
        Me.Controls.Add(Me.lblastnumber)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FTubeReturn"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tabung - Kembali"
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents DGV1 As System.Windows.Forms.DataGridView
    Friend WithEvents tbtubetotal As System.Windows.Forms.TextBox
    Friend WithEvents tbtubepick As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbRefSJ As System.Windows.Forms.TextBox
    Friend WithEvents tbRefFaktur As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DTP1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents tbRemarks As System.Windows.Forms.TextBox
    Friend WithEvents tbcustname As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents BtnCustomerPick As System.Windows.Forms.Button
    Friend WithEvents BtnCustomerClear As System.Windows.Forms.Button
    Friend WithEvents cbprefix As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbSerial As System.Windows.Forms.TextBox
    Friend WithEvents lblastnumber As System.Windows.Forms.Label
End Class
