<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FMasterItems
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DGV1 = New System.Windows.Forms.DataGridView()
        Me.GBSearch = New System.Windows.Forms.GroupBox()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.tbsearch = New System.Windows.Forms.TextBox()
        Me.tbitemname = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbstockno = New System.Windows.Forms.RadioButton()
        Me.rbstockyes = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.rbformulano = New System.Windows.Forms.RadioButton()
        Me.rbformulayes = New System.Windows.Forms.RadioButton()
        Me.tbdensity = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbprefix = New System.Windows.Forms.TextBox()
        Me.tbmetric = New System.Windows.Forms.TextBox()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rbtubeno = New System.Windows.Forms.RadioButton()
        Me.rbtubeyes = New System.Windows.Forms.RadioButton()
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBSearch.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGV1
        '
        Me.DGV1.AllowUserToAddRows = False
        Me.DGV1.AllowUserToDeleteRows = False
        Me.DGV1.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DGV1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV1.DefaultCellStyle = DataGridViewCellStyle4
        Me.DGV1.Location = New System.Drawing.Point(12, 58)
        Me.DGV1.Name = "DGV1"
        Me.DGV1.ReadOnly = True
        Me.DGV1.RowHeadersVisible = False
        Me.DGV1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV1.Size = New System.Drawing.Size(528, 453)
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
        'BtnSearch
        '
        Me.BtnSearch.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSearch.Image = Global.RallaBex.My.Resources.Resources.lens
        Me.BtnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSearch.Location = New System.Drawing.Point(191, 8)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(71, 27)
        Me.BtnSearch.TabIndex = 1
        Me.BtnSearch.Text = "CARI"
        Me.BtnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'tbsearch
        '
        Me.tbsearch.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbsearch.Location = New System.Drawing.Point(6, 11)
        Me.tbsearch.Name = "tbsearch"
        Me.tbsearch.Size = New System.Drawing.Size(179, 23)
        Me.tbsearch.TabIndex = 0
        '
        'tbitemname
        '
        Me.tbitemname.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbitemname.Location = New System.Drawing.Point(602, 55)
        Me.tbitemname.Name = "tbitemname"
        Me.tbitemname.Size = New System.Drawing.Size(202, 23)
        Me.tbitemname.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(546, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 15)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Items"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbstockno)
        Me.GroupBox1.Controls.Add(Me.rbstockyes)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(549, 158)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(255, 35)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Stock"
        '
        'rbstockno
        '
        Me.rbstockno.AutoSize = True
        Me.rbstockno.Checked = True
        Me.rbstockno.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbstockno.Location = New System.Drawing.Point(167, 10)
        Me.rbstockno.Name = "rbstockno"
        Me.rbstockno.Size = New System.Drawing.Size(58, 19)
        Me.rbstockno.TabIndex = 1
        Me.rbstockno.TabStop = True
        Me.rbstockno.Text = "TIDAK"
        Me.rbstockno.UseVisualStyleBackColor = True
        '
        'rbstockyes
        '
        Me.rbstockyes.AutoSize = True
        Me.rbstockyes.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbstockyes.Location = New System.Drawing.Point(97, 10)
        Me.rbstockyes.Name = "rbstockyes"
        Me.rbstockyes.Size = New System.Drawing.Size(39, 19)
        Me.rbstockyes.TabIndex = 0
        Me.rbstockyes.Text = "YA"
        Me.rbstockyes.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.rbformulano)
        Me.GroupBox2.Controls.Add(Me.rbformulayes)
        Me.GroupBox2.Controls.Add(Me.tbdensity)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(549, 248)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(255, 67)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Formula"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(95, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 15)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "Massa Jenis"
        '
        'rbformulano
        '
        Me.rbformulano.AutoSize = True
        Me.rbformulano.Checked = True
        Me.rbformulano.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbformulano.Location = New System.Drawing.Point(167, 13)
        Me.rbformulano.Name = "rbformulano"
        Me.rbformulano.Size = New System.Drawing.Size(58, 19)
        Me.rbformulano.TabIndex = 3
        Me.rbformulano.TabStop = True
        Me.rbformulano.Text = "TIDAK"
        Me.rbformulano.UseVisualStyleBackColor = True
        '
        'rbformulayes
        '
        Me.rbformulayes.AutoSize = True
        Me.rbformulayes.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbformulayes.Location = New System.Drawing.Point(99, 13)
        Me.rbformulayes.Name = "rbformulayes"
        Me.rbformulayes.Size = New System.Drawing.Size(39, 19)
        Me.rbformulayes.TabIndex = 2
        Me.rbformulayes.Text = "YA"
        Me.rbformulayes.UseVisualStyleBackColor = True
        '
        'tbdensity
        '
        Me.tbdensity.Enabled = False
        Me.tbdensity.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbdensity.Location = New System.Drawing.Point(169, 38)
        Me.tbdensity.Name = "tbdensity"
        Me.tbdensity.Size = New System.Drawing.Size(56, 23)
        Me.tbdensity.TabIndex = 26
        Me.tbdensity.Text = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(546, 89)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 15)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Prefix"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(546, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 15)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Satuan"
        '
        'tbprefix
        '
        Me.tbprefix.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbprefix.Location = New System.Drawing.Point(602, 86)
        Me.tbprefix.Name = "tbprefix"
        Me.tbprefix.Size = New System.Drawing.Size(202, 23)
        Me.tbprefix.TabIndex = 5
        '
        'tbmetric
        '
        Me.tbmetric.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbmetric.Location = New System.Drawing.Point(602, 117)
        Me.tbmetric.Name = "tbmetric"
        Me.tbmetric.Size = New System.Drawing.Size(202, 23)
        Me.tbmetric.TabIndex = 7
        '
        'BtnSave
        '
        Me.BtnSave.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.Image = Global.RallaBex.My.Resources.Resources.save
        Me.BtnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSave.Location = New System.Drawing.Point(687, 321)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(117, 31)
        Me.BtnSave.TabIndex = 11
        Me.BtnSave.Text = "TAMBAH"
        Me.BtnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbtubeno)
        Me.GroupBox3.Controls.Add(Me.rbtubeyes)
        Me.GroupBox3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(549, 202)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(255, 35)
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Tabung"
        '
        'rbtubeno
        '
        Me.rbtubeno.AutoSize = True
        Me.rbtubeno.Checked = True
        Me.rbtubeno.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtubeno.Location = New System.Drawing.Point(167, 10)
        Me.rbtubeno.Name = "rbtubeno"
        Me.rbtubeno.Size = New System.Drawing.Size(58, 19)
        Me.rbtubeno.TabIndex = 1
        Me.rbtubeno.TabStop = True
        Me.rbtubeno.Text = "TIDAK"
        Me.rbtubeno.UseVisualStyleBackColor = True
        '
        'rbtubeyes
        '
        Me.rbtubeyes.AutoSize = True
        Me.rbtubeyes.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtubeyes.Location = New System.Drawing.Point(97, 10)
        Me.rbtubeyes.Name = "rbtubeyes"
        Me.rbtubeyes.Size = New System.Drawing.Size(39, 19)
        Me.rbtubeyes.TabIndex = 0
        Me.rbtubeyes.Text = "YA"
        Me.rbtubeyes.UseVisualStyleBackColor = True
        '
        'FMasterItems
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(834, 523)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.tbmetric)
        Me.Controls.Add(Me.tbprefix)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.tbitemname)
        Me.Controls.Add(Me.GBSearch)
        Me.Controls.Add(Me.DGV1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FMasterItems"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "-"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBSearch.ResumeLayout(False)
        Me.GBSearch.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DGV1 As System.Windows.Forms.DataGridView
    Friend WithEvents GBSearch As System.Windows.Forms.GroupBox
    Friend WithEvents tbsearch As System.Windows.Forms.TextBox
    Friend WithEvents BtnSearch As System.Windows.Forms.Button
    Friend WithEvents tbitemname As System.Windows.Forms.TextBox
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbstockyes As System.Windows.Forms.RadioButton
    Friend WithEvents rbstockno As System.Windows.Forms.RadioButton
    Friend WithEvents rbformulano As System.Windows.Forms.RadioButton
    Friend WithEvents rbformulayes As System.Windows.Forms.RadioButton
    Friend WithEvents tbdensity As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbprefix As System.Windows.Forms.TextBox
    Friend WithEvents tbmetric As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtubeno As System.Windows.Forms.RadioButton
    Friend WithEvents rbtubeyes As System.Windows.Forms.RadioButton

End Class
