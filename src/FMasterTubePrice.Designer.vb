<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FMasterTubePrice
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FMasterTubePrice))
        Me.DGV1 = New System.Windows.Forms.DataGridView()
        Me.tbitemname = New System.Windows.Forms.TextBox()
        Me.BtnPCSearchFirst = New System.Windows.Forms.Button()
        Me.tbpcname = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BtnShow = New System.Windows.Forms.Button()
        Me.BtnItemSearch = New System.Windows.Forms.Button()
        Me.BtnClear = New System.Windows.Forms.Button()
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
        Me.DGV1.Location = New System.Drawing.Point(12, 113)
        Me.DGV1.Name = "DGV1"
        Me.DGV1.RowHeadersVisible = False
        Me.DGV1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV1.Size = New System.Drawing.Size(405, 398)
        Me.DGV1.TabIndex = 8
        '
        'tbitemname
        '
        Me.tbitemname.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbitemname.Location = New System.Drawing.Point(106, 54)
        Me.tbitemname.Name = "tbitemname"
        Me.tbitemname.ReadOnly = True
        Me.tbitemname.Size = New System.Drawing.Size(186, 23)
        Me.tbitemname.TabIndex = 4
        '
        'BtnPCSearchFirst
        '
        Me.BtnPCSearchFirst.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPCSearchFirst.Image = CType(resources.GetObject("BtnPCSearchFirst.Image"), System.Drawing.Image)
        Me.BtnPCSearchFirst.Location = New System.Drawing.Point(319, 22)
        Me.BtnPCSearchFirst.Name = "BtnPCSearchFirst"
        Me.BtnPCSearchFirst.Size = New System.Drawing.Size(26, 26)
        Me.BtnPCSearchFirst.TabIndex = 2
        Me.BtnPCSearchFirst.TabStop = False
        Me.BtnPCSearchFirst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnPCSearchFirst.UseVisualStyleBackColor = True
        '
        'tbpcname
        '
        Me.tbpcname.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbpcname.Location = New System.Drawing.Point(106, 24)
        Me.tbpcname.Name = "tbpcname"
        Me.tbpcname.ReadOnly = True
        Me.tbpcname.Size = New System.Drawing.Size(214, 23)
        Me.tbpcname.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Kategori Harga"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(13, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 15)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Item"
        '
        'BtnShow
        '
        Me.BtnShow.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnShow.Image = CType(resources.GetObject("BtnShow.Image"), System.Drawing.Image)
        Me.BtnShow.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnShow.Location = New System.Drawing.Point(269, 81)
        Me.BtnShow.Name = "BtnShow"
        Me.BtnShow.Size = New System.Drawing.Size(76, 26)
        Me.BtnShow.TabIndex = 7
        Me.BtnShow.TabStop = False
        Me.BtnShow.Text = "CARI"
        Me.BtnShow.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnShow.UseVisualStyleBackColor = True
        '
        'BtnItemSearch
        '
        Me.BtnItemSearch.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnItemSearch.Image = CType(resources.GetObject("BtnItemSearch.Image"), System.Drawing.Image)
        Me.BtnItemSearch.Location = New System.Drawing.Point(319, 52)
        Me.BtnItemSearch.Name = "BtnItemSearch"
        Me.BtnItemSearch.Size = New System.Drawing.Size(26, 26)
        Me.BtnItemSearch.TabIndex = 6
        Me.BtnItemSearch.TabStop = False
        Me.BtnItemSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnItemSearch.UseVisualStyleBackColor = True
        '
        'BtnClear
        '
        Me.BtnClear.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClear.Image = My.Resources.Resources.delete
        Me.BtnClear.Location = New System.Drawing.Point(294, 52)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(26, 26)
        Me.BtnClear.TabIndex = 5
        Me.BtnClear.TabStop = False
        Me.BtnClear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnClear.UseVisualStyleBackColor = True
        '
        'FMasterTubePrice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(720, 523)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtnClear)
        Me.Controls.Add(Me.BtnItemSearch)
        Me.Controls.Add(Me.BtnShow)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.BtnPCSearchFirst)
        Me.Controls.Add(Me.tbpcname)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tbitemname)
        Me.Controls.Add(Me.DGV1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FMasterTubePrice"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "-"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DGV1 As System.Windows.Forms.DataGridView
    Friend WithEvents tbitemname As System.Windows.Forms.TextBox
    Friend WithEvents BtnPCSearchFirst As System.Windows.Forms.Button
    Friend WithEvents tbpcname As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnShow As System.Windows.Forms.Button
    Friend WithEvents BtnItemSearch As System.Windows.Forms.Button
    Friend WithEvents BtnClear As System.Windows.Forms.Button
End Class
