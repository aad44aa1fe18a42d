<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FTransactionPenjualanFormula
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
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.tbhasilb = New System.Windows.Forms.TextBox()
        Me.tbhasil = New System.Windows.Forms.TextBox()
        Me.tbqty = New System.Windows.Forms.TextBox()
        Me.tbmjenis = New System.Windows.Forms.TextBox()
        Me.tbvar = New System.Windows.Forms.TextBox()
        Me.tbtb = New System.Windows.Forms.TextBox()
        Me.tbta = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(34, 212)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(130, 18)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Var x M. Jenis"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(47, 75)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 14)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "1"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(47, 36)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(16, 14)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(34, 266)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 18)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Qty"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(34, 173)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 18)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "M. Jenis"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(34, 134)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 18)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Var"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(34, 71)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(20, 18)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "T"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(34, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(20, 18)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "T"
        '
        'BtnSearch
        '
        Me.BtnSearch.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSearch.Image = Global.RallaBex.My.Resources.Resources.round_ok
        Me.BtnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSearch.Location = New System.Drawing.Point(172, 316)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(117, 27)
        Me.BtnSearch.TabIndex = 2
        Me.BtnSearch.Text = "OK"
        Me.BtnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'tbhasilb
        '
        Me.tbhasilb.BackColor = System.Drawing.Color.Azure
        Me.tbhasilb.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbhasilb.Location = New System.Drawing.Point(258, 209)
        Me.tbhasilb.Margin = New System.Windows.Forms.Padding(6)
        Me.tbhasilb.MaxLength = 8
        Me.tbhasilb.Name = "tbhasilb"
        Me.tbhasilb.Size = New System.Drawing.Size(76, 27)
        Me.tbhasilb.TabIndex = 30
        Me.tbhasilb.Text = "0"
        Me.tbhasilb.Visible = False
        '
        'tbhasil
        '
        Me.tbhasil.BackColor = System.Drawing.Color.Azure
        Me.tbhasil.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbhasil.Location = New System.Drawing.Point(172, 209)
        Me.tbhasil.Margin = New System.Windows.Forms.Padding(6)
        Me.tbhasil.MaxLength = 8
        Me.tbhasil.Name = "tbhasil"
        Me.tbhasil.Size = New System.Drawing.Size(76, 27)
        Me.tbhasil.TabIndex = 29
        Me.tbhasil.Text = "0"
        '
        'tbqty
        '
        Me.tbqty.BackColor = System.Drawing.Color.Azure
        Me.tbqty.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbqty.Location = New System.Drawing.Point(172, 263)
        Me.tbqty.Margin = New System.Windows.Forms.Padding(6)
        Me.tbqty.MaxLength = 8
        Me.tbqty.Name = "tbqty"
        Me.tbqty.ReadOnly = True
        Me.tbqty.Size = New System.Drawing.Size(76, 27)
        Me.tbqty.TabIndex = 28
        Me.tbqty.Text = "0"
        '
        'tbmjenis
        '
        Me.tbmjenis.BackColor = System.Drawing.Color.Azure
        Me.tbmjenis.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbmjenis.Location = New System.Drawing.Point(172, 170)
        Me.tbmjenis.Margin = New System.Windows.Forms.Padding(6)
        Me.tbmjenis.MaxLength = 8
        Me.tbmjenis.Name = "tbmjenis"
        Me.tbmjenis.Size = New System.Drawing.Size(76, 27)
        Me.tbmjenis.TabIndex = 27
        Me.tbmjenis.Text = "0"
        '
        'tbvar
        '
        Me.tbvar.BackColor = System.Drawing.Color.Azure
        Me.tbvar.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbvar.Location = New System.Drawing.Point(172, 131)
        Me.tbvar.Margin = New System.Windows.Forms.Padding(6)
        Me.tbvar.MaxLength = 8
        Me.tbvar.Name = "tbvar"
        Me.tbvar.Size = New System.Drawing.Size(76, 27)
        Me.tbvar.TabIndex = 26
        Me.tbvar.Text = "0"
        '
        'tbtb
        '
        Me.tbtb.BackColor = System.Drawing.Color.Azure
        Me.tbtb.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbtb.Location = New System.Drawing.Point(172, 68)
        Me.tbtb.Margin = New System.Windows.Forms.Padding(6)
        Me.tbtb.MaxLength = 8
        Me.tbtb.Name = "tbtb"
        Me.tbtb.Size = New System.Drawing.Size(76, 27)
        Me.tbtb.TabIndex = 25
        Me.tbtb.Text = "0"
        '
        'tbta
        '
        Me.tbta.BackColor = System.Drawing.Color.Azure
        Me.tbta.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbta.Location = New System.Drawing.Point(172, 29)
        Me.tbta.Margin = New System.Windows.Forms.Padding(6)
        Me.tbta.MaxLength = 8
        Me.tbta.Name = "tbta"
        Me.tbta.Size = New System.Drawing.Size(76, 27)
        Me.tbta.TabIndex = 24
        Me.tbta.Text = "0"
        '
        'FTransactionPenjualanFormula
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(380, 404)
        Me.Controls.Add(Me.tbhasilb)
        Me.Controls.Add(Me.tbhasil)
        Me.Controls.Add(Me.tbqty)
        Me.Controls.Add(Me.tbmjenis)
        Me.Controls.Add(Me.tbvar)
        Me.Controls.Add(Me.tbtb)
        Me.Controls.Add(Me.tbta)
        Me.Controls.Add(Me.BtnSearch)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label10)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FTransactionPenjualanFormula"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Formula"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents BtnSearch As System.Windows.Forms.Button
    Friend WithEvents tbhasilb As System.Windows.Forms.TextBox
    Friend WithEvents tbhasil As System.Windows.Forms.TextBox
    Friend WithEvents tbqty As System.Windows.Forms.TextBox
    Friend WithEvents tbmjenis As System.Windows.Forms.TextBox
    Friend WithEvents tbvar As System.Windows.Forms.TextBox
    Friend WithEvents tbtb As System.Windows.Forms.TextBox
    Friend WithEvents tbta As System.Windows.Forms.TextBox
End Class
