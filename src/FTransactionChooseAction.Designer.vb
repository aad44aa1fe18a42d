<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FTransactionChooseAction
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FTransactionChooseAction))
        Me.lbremarks = New System.Windows.Forms.Label
        Me.BtnPrintSJ = New System.Windows.Forms.Button
        Me.BtnPrintInvoice = New System.Windows.Forms.Button
        Me.BtnPrintInvSJ = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lbremarks
        '
        Me.lbremarks.AutoSize = True
        Me.lbremarks.BackColor = System.Drawing.Color.Transparent
        Me.lbremarks.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbremarks.Location = New System.Drawing.Point(41, 26)
        Me.lbremarks.Name = "lbremarks"
        Me.lbremarks.Size = New System.Drawing.Size(16, 18)
        Me.lbremarks.TabIndex = 29
        Me.lbremarks.Text = "-"
        '
        'BtnPrintSJ
        '
        Me.BtnPrintSJ.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrintSJ.Image = CType(resources.GetObject("BtnPrintSJ.Image"), System.Drawing.Image)
        Me.BtnPrintSJ.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPrintSJ.Location = New System.Drawing.Point(42, 109)
        Me.BtnPrintSJ.Name = "BtnPrintSJ"
        Me.BtnPrintSJ.Size = New System.Drawing.Size(232, 31)
        Me.BtnPrintSJ.TabIndex = 31
        Me.BtnPrintSJ.Text = "SURAT JALAN"
        Me.BtnPrintSJ.UseVisualStyleBackColor = True
        '
        'BtnPrintInvoice
        '
        Me.BtnPrintInvoice.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrintInvoice.Image = CType(resources.GetObject("BtnPrintInvoice.Image"), System.Drawing.Image)
        Me.BtnPrintInvoice.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPrintInvoice.Location = New System.Drawing.Point(42, 72)
        Me.BtnPrintInvoice.Name = "BtnPrintInvoice"
        Me.BtnPrintInvoice.Size = New System.Drawing.Size(232, 31)
        Me.BtnPrintInvoice.TabIndex = 30
        Me.BtnPrintInvoice.Text = "FAKTUR"
        Me.BtnPrintInvoice.UseVisualStyleBackColor = True
        '
        'BtnPrintInvSJ
        '
        Me.BtnPrintInvSJ.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrintInvSJ.Image = CType(resources.GetObject("BtnPrintInvSJ.Image"), System.Drawing.Image)
        Me.BtnPrintInvSJ.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPrintInvSJ.Location = New System.Drawing.Point(42, 145)
        Me.BtnPrintInvSJ.Name = "BtnPrintInvSJ"
        Me.BtnPrintInvSJ.Size = New System.Drawing.Size(232, 31)
        Me.BtnPrintInvSJ.TabIndex = 32
        Me.BtnPrintInvSJ.Text = "FAKTUR  &&  SURAT JALAN"
        Me.BtnPrintInvSJ.UseVisualStyleBackColor = True
        '
        'FTransactionChooseAction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(316, 188)
        Me.Controls.Add(Me.BtnPrintInvSJ)
        Me.Controls.Add(Me.BtnPrintSJ)
        Me.Controls.Add(Me.BtnPrintInvoice)
        Me.Controls.Add(Me.lbremarks)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FTransactionChooseAction"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbremarks As System.Windows.Forms.Label
    Friend WithEvents BtnPrintSJ As System.Windows.Forms.Button
    Friend WithEvents BtnPrintInvoice As System.Windows.Forms.Button
    Friend WithEvents BtnPrintInvSJ As System.Windows.Forms.Button
End Class
