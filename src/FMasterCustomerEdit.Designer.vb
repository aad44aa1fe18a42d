<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FMasterCustomerEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FMasterCustomerEdit))
        Me.tbcustname = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbppnno = New System.Windows.Forms.RadioButton()
        Me.rbppnyes = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbtubeno = New System.Windows.Forms.RadioButton()
        Me.rbtubeyes = New System.Windows.Forms.RadioButton()
        Me.tbpcname1 = New System.Windows.Forms.TextBox()
        Me.tbpcname2 = New System.Windows.Forms.TextBox()
        Me.tbpcname3 = New System.Windows.Forms.TextBox()
        Me.tbaddress = New System.Windows.Forms.TextBox()
        Me.tbcity = New System.Windows.Forms.TextBox()
        Me.tbphone = New System.Windows.Forms.TextBox()
        Me.tbhp = New System.Windows.Forms.TextBox()
        Me.tbremarks = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnPCClearFirst = New System.Windows.Forms.Button()
        Me.BtnPCSearchFirst = New System.Windows.Forms.Button()
        Me.BtnPCSearchSecond = New System.Windows.Forms.Button()
        Me.BtnPCClearSecond = New System.Windows.Forms.Button()
        Me.BtnPCSearchThird = New System.Windows.Forms.Button()
        Me.BtnPCClearThird = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbcustname
        '
        Me.tbcustname.Enabled = False
        Me.tbcustname.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbcustname.Location = New System.Drawing.Point(166, 113)
        Me.tbcustname.Name = "tbcustname"
        Me.tbcustname.Size = New System.Drawing.Size(239, 23)
        Me.tbcustname.TabIndex = 15
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(39, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Kategori Harga 1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(39, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 15)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Kategori Harga 2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(39, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 15)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Kategori Harga 3"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(39, 116)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 15)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Nama Customer"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(43, 233)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 15)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Alamat"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(43, 262)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 15)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Kota"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(42, 291)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 15)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Telp."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(42, 320)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(23, 15)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "HP"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(39, 355)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(126, 15)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "Keterangan Tambahan"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbppnno)
        Me.GroupBox1.Controls.Add(Me.rbppnyes)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(39, 143)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(314, 35)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dikenakan PPN"
        '
        'rbppnno
        '
        Me.rbppnno.AutoSize = True
        Me.rbppnno.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbppnno.Location = New System.Drawing.Point(184, 10)
        Me.rbppnno.Name = "rbppnno"
        Me.rbppnno.Size = New System.Drawing.Size(58, 19)
        Me.rbppnno.TabIndex = 1
        Me.rbppnno.Text = "TIDAK"
        Me.rbppnno.UseVisualStyleBackColor = True
        '
        'rbppnyes
        '
        Me.rbppnyes.AutoSize = True
        Me.rbppnyes.Checked = True
        Me.rbppnyes.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbppnyes.Location = New System.Drawing.Point(127, 10)
        Me.rbppnyes.Name = "rbppnyes"
        Me.rbppnyes.Size = New System.Drawing.Size(39, 19)
        Me.rbppnyes.TabIndex = 0
        Me.rbppnyes.TabStop = True
        Me.rbppnyes.Text = "YA"
        Me.rbppnyes.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbtubeno)
        Me.GroupBox2.Controls.Add(Me.rbtubeyes)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(39, 184)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(314, 36)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Memiliki Tabung"
        '
        'rbtubeno
        '
        Me.rbtubeno.AutoSize = True
        Me.rbtubeno.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtubeno.Location = New System.Drawing.Point(184, 13)
        Me.rbtubeno.Name = "rbtubeno"
        Me.rbtubeno.Size = New System.Drawing.Size(58, 19)
        Me.rbtubeno.TabIndex = 3
        Me.rbtubeno.Text = "TIDAK"
        Me.rbtubeno.UseVisualStyleBackColor = True
        '
        'rbtubeyes
        '
        Me.rbtubeyes.AutoSize = True
        Me.rbtubeyes.Checked = True
        Me.rbtubeyes.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtubeyes.Location = New System.Drawing.Point(127, 13)
        Me.rbtubeyes.Name = "rbtubeyes"
        Me.rbtubeyes.Size = New System.Drawing.Size(39, 19)
        Me.rbtubeyes.TabIndex = 2
        Me.rbtubeyes.TabStop = True
        Me.rbtubeyes.Text = "YA"
        Me.rbtubeyes.UseVisualStyleBackColor = True
        '
        'tbpcname1
        '
        Me.tbpcname1.Enabled = False
        Me.tbpcname1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbpcname1.Location = New System.Drawing.Point(166, 25)
        Me.tbpcname1.Name = "tbpcname1"
        Me.tbpcname1.ReadOnly = True
        Me.tbpcname1.Size = New System.Drawing.Size(187, 23)
        Me.tbpcname1.TabIndex = 3
        '
        'tbpcname2
        '
        Me.tbpcname2.Enabled = False
        Me.tbpcname2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbpcname2.Location = New System.Drawing.Point(166, 54)
        Me.tbpcname2.Name = "tbpcname2"
        Me.tbpcname2.ReadOnly = True
        Me.tbpcname2.Size = New System.Drawing.Size(187, 23)
        Me.tbpcname2.TabIndex = 7
        '
        'tbpcname3
        '
        Me.tbpcname3.Enabled = False
        Me.tbpcname3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbpcname3.Location = New System.Drawing.Point(166, 84)
        Me.tbpcname3.Name = "tbpcname3"
        Me.tbpcname3.ReadOnly = True
        Me.tbpcname3.Size = New System.Drawing.Size(187, 23)
        Me.tbpcname3.TabIndex = 11
        '
        'tbaddress
        '
        Me.tbaddress.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbaddress.Location = New System.Drawing.Point(166, 230)
        Me.tbaddress.Name = "tbaddress"
        Me.tbaddress.Size = New System.Drawing.Size(239, 23)
        Me.tbaddress.TabIndex = 19
        '
        'tbcity
        '
        Me.tbcity.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbcity.Location = New System.Drawing.Point(166, 259)
        Me.tbcity.Name = "tbcity"
        Me.tbcity.Size = New System.Drawing.Size(239, 23)
        Me.tbcity.TabIndex = 21
        '
        'tbphone
        '
        Me.tbphone.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbphone.Location = New System.Drawing.Point(166, 288)
        Me.tbphone.Name = "tbphone"
        Me.tbphone.Size = New System.Drawing.Size(239, 23)
        Me.tbphone.TabIndex = 23
        '
        'tbhp
        '
        Me.tbhp.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbhp.Location = New System.Drawing.Point(166, 317)
        Me.tbhp.Name = "tbhp"
        Me.tbhp.Size = New System.Drawing.Size(239, 23)
        Me.tbhp.TabIndex = 26
        '
        'tbremarks
        '
        Me.tbremarks.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbremarks.Location = New System.Drawing.Point(166, 352)
        Me.tbremarks.Multiline = True
        Me.tbremarks.Name = "tbremarks"
        Me.tbremarks.Size = New System.Drawing.Size(239, 95)
        Me.tbremarks.TabIndex = 29
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(411, 322)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 12)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "6281112345678"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(411, 293)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 12)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "6221-555123"
        '
        'BtnSave
        '
        Me.BtnSave.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.Image = My.Resources.Resources.save
        Me.BtnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSave.Location = New System.Drawing.Point(288, 453)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(117, 31)
        Me.BtnSave.TabIndex = 30
        Me.BtnSave.Text = "EDIT"
        Me.BtnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnPCClearFirst
        '
        Me.BtnPCClearFirst.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPCClearFirst.Image = CType(resources.GetObject("BtnPCClearFirst.Image"), System.Drawing.Image)
        Me.BtnPCClearFirst.Location = New System.Drawing.Point(354, 23)
        Me.BtnPCClearFirst.Name = "BtnPCClearFirst"
        Me.BtnPCClearFirst.Size = New System.Drawing.Size(26, 26)
        Me.BtnPCClearFirst.TabIndex = 4
        Me.BtnPCClearFirst.TabStop = False
        Me.BtnPCClearFirst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnPCClearFirst.UseVisualStyleBackColor = True
        '
        'BtnPCSearchFirst
        '
        Me.BtnPCSearchFirst.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPCSearchFirst.Image = CType(resources.GetObject("BtnPCSearchFirst.Image"), System.Drawing.Image)
        Me.BtnPCSearchFirst.Location = New System.Drawing.Point(379, 23)
        Me.BtnPCSearchFirst.Name = "BtnPCSearchFirst"
        Me.BtnPCSearchFirst.Size = New System.Drawing.Size(26, 26)
        Me.BtnPCSearchFirst.TabIndex = 5
        Me.BtnPCSearchFirst.TabStop = False
        Me.BtnPCSearchFirst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnPCSearchFirst.UseVisualStyleBackColor = True
        '
        'BtnPCSearchSecond
        '
        Me.BtnPCSearchSecond.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPCSearchSecond.Image = CType(resources.GetObject("BtnPCSearchSecond.Image"), System.Drawing.Image)
        Me.BtnPCSearchSecond.Location = New System.Drawing.Point(379, 52)
        Me.BtnPCSearchSecond.Name = "BtnPCSearchSecond"
        Me.BtnPCSearchSecond.Size = New System.Drawing.Size(26, 26)
        Me.BtnPCSearchSecond.TabIndex = 9
        Me.BtnPCSearchSecond.TabStop = False
        Me.BtnPCSearchSecond.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnPCSearchSecond.UseVisualStyleBackColor = True
        '
        'BtnPCClearSecond
        '
        Me.BtnPCClearSecond.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPCClearSecond.Image = CType(resources.GetObject("BtnPCClearSecond.Image"), System.Drawing.Image)
        Me.BtnPCClearSecond.Location = New System.Drawing.Point(354, 52)
        Me.BtnPCClearSecond.Name = "BtnPCClearSecond"
        Me.BtnPCClearSecond.Size = New System.Drawing.Size(26, 26)
        Me.BtnPCClearSecond.TabIndex = 8
        Me.BtnPCClearSecond.TabStop = False
        Me.BtnPCClearSecond.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnPCClearSecond.UseVisualStyleBackColor = True
        '
        'BtnPCSearchThird
        '
        Me.BtnPCSearchThird.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPCSearchThird.Image = CType(resources.GetObject("BtnPCSearchThird.Image"), System.Drawing.Image)
        Me.BtnPCSearchThird.Location = New System.Drawing.Point(379, 83)
        Me.BtnPCSearchThird.Name = "BtnPCSearchThird"
        Me.BtnPCSearchThird.Size = New System.Drawing.Size(26, 26)
        Me.BtnPCSearchThird.TabIndex = 13
        Me.BtnPCSearchThird.TabStop = False
        Me.BtnPCSearchThird.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnPCSearchThird.UseVisualStyleBackColor = True
        '
        'BtnPCClearThird
        '
        Me.BtnPCClearThird.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPCClearThird.Image = CType(resources.GetObject("BtnPCClearThird.Image"), System.Drawing.Image)
        Me.BtnPCClearThird.Location = New System.Drawing.Point(354, 83)
        Me.BtnPCClearThird.Name = "BtnPCClearThird"
        Me.BtnPCClearThird.Size = New System.Drawing.Size(26, 26)
        Me.BtnPCClearThird.TabIndex = 12
        Me.BtnPCClearThird.TabStop = False
        Me.BtnPCClearThird.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnPCClearThird.UseVisualStyleBackColor = True
        '
        'FMasterCustomerEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ClientSize = New System.Drawing.Size(509, 495)
        Me.Controls.Add(Me.tbpcname3)
        Me.Controls.Add(Me.tbpcname2)
        Me.Controls.Add(Me.tbpcname1)
        Me.Controls.Add(Me.BtnPCSearchThird)
        Me.Controls.Add(Me.BtnPCClearThird)
        Me.Controls.Add(Me.BtnPCSearchSecond)
        Me.Controls.Add(Me.BtnPCClearSecond)
        Me.Controls.Add(Me.BtnPCSearchFirst)
        Me.Controls.Add(Me.BtnPCClearFirst)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.tbremarks)
        Me.Controls.Add(Me.tbhp)
        Me.Controls.Add(Me.tbphone)
        Me.Controls.Add(Me.tbcity)
        Me.Controls.Add(Me.tbaddress)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbcustname)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FMasterCustomerEdit"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EDIT CUSTOMER"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbcustname As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents BtnSave As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbppnyes As System.Windows.Forms.RadioButton
    Friend WithEvents tbpcname1 As System.Windows.Forms.TextBox
    Friend WithEvents tbpcname2 As System.Windows.Forms.TextBox
    Friend WithEvents tbpcname3 As System.Windows.Forms.TextBox
    Friend WithEvents rbppnno As System.Windows.Forms.RadioButton
    Friend WithEvents rbtubeno As System.Windows.Forms.RadioButton
    Friend WithEvents rbtubeyes As System.Windows.Forms.RadioButton
    Friend WithEvents tbaddress As System.Windows.Forms.TextBox
    Friend WithEvents tbcity As System.Windows.Forms.TextBox
    Friend WithEvents tbphone As System.Windows.Forms.TextBox
    Friend WithEvents tbhp As System.Windows.Forms.TextBox
    Friend WithEvents tbremarks As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents BtnPCClearFirst As System.Windows.Forms.Button
    Friend WithEvents BtnPCSearchFirst As System.Windows.Forms.Button
    Friend WithEvents BtnPCSearchSecond As System.Windows.Forms.Button
    Friend WithEvents BtnPCClearSecond As System.Windows.Forms.Button
    Friend WithEvents BtnPCSearchThird As System.Windows.Forms.Button
    Friend WithEvents BtnPCClearThird As System.Windows.Forms.Button
End Class
