<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FMasterTubeEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FMasterTubeEdit))
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnOwnPick = New System.Windows.Forms.Button()
        Me.BtnOwnClear = New System.Windows.Forms.Button()
        Me.tbownname = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbtubeserial = New System.Windows.Forms.TextBox()
        Me.tbremarks = New System.Windows.Forms.TextBox()
        Me.tbitemname = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'BtnSave
        '
        Me.BtnSave.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.Image = My.Resources.Resources.save
        Me.BtnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSave.Location = New System.Drawing.Point(195, 242)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(117, 31)
        Me.BtnSave.TabIndex = 30
        Me.BtnSave.Text = "EDIT"
        Me.BtnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnOwnPick
        '
        Me.BtnOwnPick.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOwnPick.Image = CType(resources.GetObject("BtnOwnPick.Image"), System.Drawing.Image)
        Me.BtnOwnPick.Location = New System.Drawing.Point(286, 109)
        Me.BtnOwnPick.Name = "BtnOwnPick"
        Me.BtnOwnPick.Size = New System.Drawing.Size(26, 26)
        Me.BtnOwnPick.TabIndex = 40
        Me.BtnOwnPick.TabStop = False
        Me.BtnOwnPick.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnOwnPick.UseVisualStyleBackColor = True
        '
        'BtnOwnClear
        '
        Me.BtnOwnClear.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOwnClear.Image = CType(resources.GetObject("BtnOwnClear.Image"), System.Drawing.Image)
        Me.BtnOwnClear.Location = New System.Drawing.Point(260, 109)
        Me.BtnOwnClear.Name = "BtnOwnClear"
        Me.BtnOwnClear.Size = New System.Drawing.Size(26, 26)
        Me.BtnOwnClear.TabIndex = 39
        Me.BtnOwnClear.TabStop = False
        Me.BtnOwnClear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnOwnClear.UseVisualStyleBackColor = True
        '
        'tbownname
        '
        Me.tbownname.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbownname.Location = New System.Drawing.Point(130, 111)
        Me.tbownname.Name = "tbownname"
        Me.tbownname.ReadOnly = True
        Me.tbownname.Size = New System.Drawing.Size(129, 23)
        Me.tbownname.TabIndex = 38
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(41, 114)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 15)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "Pemlilik"
        '
        'tbtubeserial
        '
        Me.tbtubeserial.Enabled = False
        Me.tbtubeserial.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbtubeserial.Location = New System.Drawing.Point(130, 62)
        Me.tbtubeserial.Name = "tbtubeserial"
        Me.tbtubeserial.Size = New System.Drawing.Size(182, 33)
        Me.tbtubeserial.TabIndex = 36
        '
        'tbremarks
        '
        Me.tbremarks.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbremarks.Location = New System.Drawing.Point(130, 148)
        Me.tbremarks.Multiline = True
        Me.tbremarks.Name = "tbremarks"
        Me.tbremarks.Size = New System.Drawing.Size(182, 78)
        Me.tbremarks.TabIndex = 42
        '
        'tbitemname
        '
        Me.tbitemname.Enabled = False
        Me.tbitemname.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbitemname.Location = New System.Drawing.Point(130, 32)
        Me.tbitemname.Name = "tbitemname"
        Me.tbitemname.ReadOnly = True
        Me.tbitemname.Size = New System.Drawing.Size(182, 23)
        Me.tbitemname.TabIndex = 32
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(41, 148)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 30)
        Me.Label9.TabIndex = 41
        Me.Label9.Text = "Keterangan" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tambahan"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(41, 73)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 15)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "Nomor Tabung"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(41, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 15)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "Kategori Item"
        '
        'FMasterTubeEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ClientSize = New System.Drawing.Size(376, 360)
        Me.Controls.Add(Me.BtnOwnPick)
        Me.Controls.Add(Me.BtnOwnClear)
        Me.Controls.Add(Me.tbownname)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tbtubeserial)
        Me.Controls.Add(Me.tbremarks)
        Me.Controls.Add(Me.tbitemname)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BtnSave)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FMasterTubeEdit"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EDIT TABUNG"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnOwnPick As System.Windows.Forms.Button
    Friend WithEvents BtnOwnClear As System.Windows.Forms.Button
    Friend WithEvents tbownname As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbtubeserial As System.Windows.Forms.TextBox
    Friend WithEvents tbremarks As System.Windows.Forms.TextBox
    Friend WithEvents tbitemname As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
