<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FMasterTube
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FMasterTube))
        Me.DGV1 = New System.Windows.Forms.DataGridView()
        Me.GBSearch = New System.Windows.Forms.GroupBox()
        Me.tbsearch = New System.Windows.Forms.TextBox()
        Me.tbtubeserial = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tbitemname = New System.Windows.Forms.TextBox()
        Me.tbremarks = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbownname = New System.Windows.Forms.TextBox()
        Me.BtnOwnPick = New System.Windows.Forms.Button()
        Me.BtnOwnClear = New System.Windows.Forms.Button()
        Me.BtnItemPick = New System.Windows.Forms.Button()
        Me.BtnItemClear = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.tbitemprefix = New System.Windows.Forms.TextBox()
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBSearch.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGV1
        '
        Me.DGV1.AllowUserToAddRows = False
        Me.DGV1.AllowUserToDeleteRows = False
        Me.DGV1.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DGV1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV1.DefaultCellStyle = DataGridViewCellStyle3
        Me.DGV1.Location = New System.Drawing.Point(12, 58)
        Me.DGV1.Name = "DGV1"
        Me.DGV1.ReadOnly = True
        Me.DGV1.RowHeadersVisible = False
        Me.DGV1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV1.Size = New System.Drawing.Size(462, 453)
        Me.DGV1.TabIndex = 1
        '
        'GBSearch
        '
        Me.GBSearch.Controls.Add(Me.BtnSearch)
        Me.GBSearch.Controls.Add(Me.tbsearch)
        Me.GBSearch.Location = New System.Drawing.Point(12, 21)
        Me.GBSearch.Name = "GBSearch"
        Me.GBSearch.Size = New System.Drawing.Size(271, 37)
        Me.GBSearch.TabIndex = 0
        Me.GBSearch.TabStop = False
        '
        'tbsearch
        '
        Me.tbsearch.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbsearch.Location = New System.Drawing.Point(6, 11)
        Me.tbsearch.Name = "tbsearch"
        Me.tbsearch.Size = New System.Drawing.Size(179, 23)
        Me.tbsearch.TabIndex = 0
        '
        'tbtubeserial
        '
        Me.tbtubeserial.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbtubeserial.Location = New System.Drawing.Point(618, 85)
        Me.tbtubeserial.Name = "tbtubeserial"
        Me.tbtubeserial.Size = New System.Drawing.Size(133, 33)
        Me.tbtubeserial.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(480, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Kategori Item"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(480, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 15)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Nomor Tabung"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(480, 171)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 30)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Keterangan" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tambahan"
        '
        'tbitemname
        '
        Me.tbitemname.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbitemname.Location = New System.Drawing.Point(569, 55)
        Me.tbitemname.Name = "tbitemname"
        Me.tbitemname.ReadOnly = True
        Me.tbitemname.Size = New System.Drawing.Size(129, 23)
        Me.tbitemname.TabIndex = 3
        '
        'tbremarks
        '
        Me.tbremarks.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbremarks.Location = New System.Drawing.Point(569, 171)
        Me.tbremarks.Multiline = True
        Me.tbremarks.Name = "tbremarks"
        Me.tbremarks.Size = New System.Drawing.Size(182, 78)
        Me.tbremarks.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(480, 137)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 15)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Pemlilik"
        '
        'tbownname
        '
        Me.tbownname.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbownname.Location = New System.Drawing.Point(569, 134)
        Me.tbownname.Name = "tbownname"
        Me.tbownname.ReadOnly = True
        Me.tbownname.Size = New System.Drawing.Size(129, 23)
        Me.tbownname.TabIndex = 9
        '
        'BtnOwnPick
        '
        Me.BtnOwnPick.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOwnPick.Image = CType(resources.GetObject("BtnOwnPick.Image"), System.Drawing.Image)
        Me.BtnOwnPick.Location = New System.Drawing.Point(725, 132)
        Me.BtnOwnPick.Name = "BtnOwnPick"
        Me.BtnOwnPick.Size = New System.Drawing.Size(26, 26)
        Me.BtnOwnPick.TabIndex = 11
        Me.BtnOwnPick.TabStop = False
        Me.BtnOwnPick.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnOwnPick.UseVisualStyleBackColor = True
        '
        'BtnOwnClear
        '
        Me.BtnOwnClear.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOwnClear.Image = CType(resources.GetObject("BtnOwnClear.Image"), System.Drawing.Image)
        Me.BtnOwnClear.Location = New System.Drawing.Point(699, 132)
        Me.BtnOwnClear.Name = "BtnOwnClear"
        Me.BtnOwnClear.Size = New System.Drawing.Size(26, 26)
        Me.BtnOwnClear.TabIndex = 10
        Me.BtnOwnClear.TabStop = False
        Me.BtnOwnClear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnOwnClear.UseVisualStyleBackColor = True
        '
        'BtnItemPick
        '
        Me.BtnItemPick.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnItemPick.Image = CType(resources.GetObject("BtnItemPick.Image"), System.Drawing.Image)
        Me.BtnItemPick.Location = New System.Drawing.Point(725, 53)
        Me.BtnItemPick.Name = "BtnItemPick"
        Me.BtnItemPick.Size = New System.Drawing.Size(26, 26)
        Me.BtnItemPick.TabIndex = 5
        Me.BtnItemPick.TabStop = False
        Me.BtnItemPick.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnItemPick.UseVisualStyleBackColor = True
        '
        'BtnItemClear
        '
        Me.BtnItemClear.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnItemClear.Image = CType(resources.GetObject("BtnItemClear.Image"), System.Drawing.Image)
        Me.BtnItemClear.Location = New System.Drawing.Point(699, 53)
        Me.BtnItemClear.Name = "BtnItemClear"
        Me.BtnItemClear.Size = New System.Drawing.Size(26, 26)
        Me.BtnItemClear.TabIndex = 4
        Me.BtnItemClear.TabStop = False
        Me.BtnItemClear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnItemClear.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.Image = My.Resources.Resources.save
        Me.BtnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSave.Location = New System.Drawing.Point(634, 255)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(117, 31)
        Me.BtnSave.TabIndex = 14
        Me.BtnSave.Text = "TAMBAH"
        Me.BtnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnSearch
        '
        Me.BtnSearch.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSearch.Image = My.Resources.Resources.lens
        Me.BtnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSearch.Location = New System.Drawing.Point(191, 8)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(71, 27)
        Me.BtnSearch.TabIndex = 1
        Me.BtnSearch.Text = "CARI"
        Me.BtnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'tbitemprefix
        '
        Me.tbitemprefix.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbitemprefix.Location = New System.Drawing.Point(569, 85)
        Me.tbitemprefix.Name = "tbitemprefix"
        Me.tbitemprefix.ReadOnly = True
        Me.tbitemprefix.Size = New System.Drawing.Size(47, 33)
        Me.tbitemprefix.TabIndex = 15
        '
        'FMasterTube
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(794, 523)
        Me.ControlBox = False
        Me.Controls.Add(Me.tbitemprefix)
        Me.Controls.Add(Me.BtnOwnPick)
        Me.Controls.Add(Me.BtnOwnClear)
        Me.Controls.Add(Me.tbownname)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tbtubeserial)
        Me.Controls.Add(Me.BtnItemPick)
        Me.Controls.Add(Me.BtnItemClear)
        Me.Controls.Add(Me.tbremarks)
        Me.Controls.Add(Me.tbitemname)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GBSearch)
        Me.Controls.Add(Me.DGV1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FMasterTube"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "-"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBSearch.ResumeLayout(False)
        Me.GBSearch.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DGV1 As System.Windows.Forms.DataGridView
    Friend WithEvents GBSearch As System.Windows.Forms.GroupBox
    Friend WithEvents tbsearch As System.Windows.Forms.TextBox
    Friend WithEvents BtnSearch As System.Windows.Forms.Button
    Friend WithEvents tbtubeserial As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tbitemname As System.Windows.Forms.TextBox
    Friend WithEvents tbremarks As System.Windows.Forms.TextBox
    Friend WithEvents BtnItemClear As System.Windows.Forms.Button
    Friend WithEvents BtnItemPick As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbownname As System.Windows.Forms.TextBox
    Friend WithEvents BtnOwnPick As System.Windows.Forms.Button
    Friend WithEvents BtnOwnClear As System.Windows.Forms.Button
    Friend WithEvents tbitemprefix As System.Windows.Forms.TextBox
End Class
