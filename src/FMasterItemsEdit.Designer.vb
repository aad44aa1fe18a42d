<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FMasterItemsEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FMasterItemsEdit))
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.tbmetric = New System.Windows.Forms.TextBox()
        Me.tbprefix = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.rbformulano = New System.Windows.Forms.RadioButton()
        Me.rbformulayes = New System.Windows.Forms.RadioButton()
        Me.tbdensity = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbstockno = New System.Windows.Forms.RadioButton()
        Me.rbstockyes = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbitemname = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rbtubeno = New System.Windows.Forms.RadioButton()
        Me.rbtubeyes = New System.Windows.Forms.RadioButton()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnSave
        '
        Me.BtnSave.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.Image = My.Resources.Resources.save
        Me.BtnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSave.Location = New System.Drawing.Point(196, 285)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(117, 31)
        Me.BtnSave.TabIndex = 9
        Me.BtnSave.Text = "EDIT"
        Me.BtnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'tbmetric
        '
        Me.tbmetric.Enabled = False
        Me.tbmetric.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbmetric.Location = New System.Drawing.Point(111, 80)
        Me.tbmetric.Name = "tbmetric"
        Me.tbmetric.Size = New System.Drawing.Size(202, 23)
        Me.tbmetric.TabIndex = 5
        '
        'tbprefix
        '
        Me.tbprefix.Enabled = False
        Me.tbprefix.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbprefix.Location = New System.Drawing.Point(111, 49)
        Me.tbprefix.Name = "tbprefix"
        Me.tbprefix.Size = New System.Drawing.Size(202, 23)
        Me.tbprefix.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(55, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 15)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Satuan"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(55, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Prefix"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.rbformulano)
        Me.GroupBox2.Controls.Add(Me.rbformulayes)
        Me.GroupBox2.Controls.Add(Me.tbdensity)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(58, 212)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(255, 67)
        Me.GroupBox2.TabIndex = 8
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbstockno)
        Me.GroupBox1.Controls.Add(Me.rbstockyes)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(58, 130)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(255, 35)
        Me.GroupBox1.TabIndex = 6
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
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(55, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 15)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Items"
        '
        'tbitemname
        '
        Me.tbitemname.Enabled = False
        Me.tbitemname.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbitemname.Location = New System.Drawing.Point(111, 18)
        Me.tbitemname.Name = "tbitemname"
        Me.tbitemname.Size = New System.Drawing.Size(202, 23)
        Me.tbitemname.TabIndex = 1
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbtubeno)
        Me.GroupBox3.Controls.Add(Me.rbtubeyes)
        Me.GroupBox3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(58, 171)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(255, 35)
        Me.GroupBox3.TabIndex = 7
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
        'FMasterItemsEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ClientSize = New System.Drawing.Size(376, 360)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.tbmetric)
        Me.Controls.Add(Me.tbprefix)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tbitemname)
        Me.Controls.Add(Me.BtnSave)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FMasterItemsEdit"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EDIT ITEMS"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents tbmetric As System.Windows.Forms.TextBox
    Friend WithEvents tbprefix As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rbformulano As System.Windows.Forms.RadioButton
    Friend WithEvents rbformulayes As System.Windows.Forms.RadioButton
    Friend WithEvents tbdensity As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbstockno As System.Windows.Forms.RadioButton
    Friend WithEvents rbstockyes As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbitemname As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtubeno As System.Windows.Forms.RadioButton
    Friend WithEvents rbtubeyes As System.Windows.Forms.RadioButton
End Class
