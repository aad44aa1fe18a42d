<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FReportHarga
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FReportHarga))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.BtnCustSearchB = New System.Windows.Forms.Button()
        Me.BtnCustClearB = New System.Windows.Forms.Button()
        Me.BtnRepB = New System.Windows.Forms.Button()
        Me.tbcustB = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BtnSearchItemA = New System.Windows.Forms.Button()
        Me.BtnItemClearA = New System.Windows.Forms.Button()
        Me.tbcatpriceA = New System.Windows.Forms.TextBox()
        Me.BtnPCSearchA = New System.Windows.Forms.Button()
        Me.BtnPCClearA = New System.Windows.Forms.Button()
        Me.BtnRepA = New System.Windows.Forms.Button()
        Me.tbitemA = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CRV1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(239, 377)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.BtnCustSearchB)
        Me.GroupBox2.Controls.Add(Me.BtnCustClearB)
        Me.GroupBox2.Controls.Add(Me.BtnRepB)
        Me.GroupBox2.Controls.Add(Me.tbcustB)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(9, 222)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(218, 116)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Laporan Customer"
        '
        'BtnCustSearchB
        '
        Me.BtnCustSearchB.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCustSearchB.Image = CType(resources.GetObject("BtnCustSearchB.Image"), System.Drawing.Image)
        Me.BtnCustSearchB.Location = New System.Drawing.Point(180, 41)
        Me.BtnCustSearchB.Name = "BtnCustSearchB"
        Me.BtnCustSearchB.Size = New System.Drawing.Size(26, 26)
        Me.BtnCustSearchB.TabIndex = 3
        Me.BtnCustSearchB.TabStop = False
        Me.BtnCustSearchB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnCustSearchB.UseVisualStyleBackColor = True
        '
        'BtnCustClearB
        '
        Me.BtnCustClearB.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCustClearB.Image = CType(resources.GetObject("BtnCustClearB.Image"), System.Drawing.Image)
        Me.BtnCustClearB.Location = New System.Drawing.Point(155, 41)
        Me.BtnCustClearB.Name = "BtnCustClearB"
        Me.BtnCustClearB.Size = New System.Drawing.Size(26, 26)
        Me.BtnCustClearB.TabIndex = 2
        Me.BtnCustClearB.TabStop = False
        Me.BtnCustClearB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnCustClearB.UseVisualStyleBackColor = True
        '
        'BtnRepB
        '
        Me.BtnRepB.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRepB.Image = My.Resources.Resources.script
        Me.BtnRepB.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnRepB.Location = New System.Drawing.Point(103, 73)
        Me.BtnRepB.Name = "BtnRepB"
        Me.BtnRepB.Size = New System.Drawing.Size(103, 27)
        Me.BtnRepB.TabIndex = 4
        Me.BtnRepB.Text = "Laporan"
        Me.BtnRepB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnRepB.UseVisualStyleBackColor = True
        '
        'tbcustB
        '
        Me.tbcustB.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbcustB.Location = New System.Drawing.Point(20, 42)
        Me.tbcustB.Name = "tbcustB"
        Me.tbcustB.Size = New System.Drawing.Size(134, 25)
        Me.tbcustB.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(17, 23)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 17)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Customer"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtnSearchItemA)
        Me.GroupBox1.Controls.Add(Me.BtnItemClearA)
        Me.GroupBox1.Controls.Add(Me.tbcatpriceA)
        Me.GroupBox1.Controls.Add(Me.BtnPCSearchA)
        Me.GroupBox1.Controls.Add(Me.BtnPCClearA)
        Me.GroupBox1.Controls.Add(Me.BtnRepA)
        Me.GroupBox1.Controls.Add(Me.tbitemA)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(9, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(218, 171)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Laporan Harga Tabung"
        '
        'BtnSearchItemA
        '
        Me.BtnSearchItemA.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSearchItemA.Image = CType(resources.GetObject("BtnSearchItemA.Image"), System.Drawing.Image)
        Me.BtnSearchItemA.Location = New System.Drawing.Point(180, 90)
        Me.BtnSearchItemA.Name = "BtnSearchItemA"
        Me.BtnSearchItemA.Size = New System.Drawing.Size(26, 26)
        Me.BtnSearchItemA.TabIndex = 7
        Me.BtnSearchItemA.TabStop = False
        Me.BtnSearchItemA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSearchItemA.UseVisualStyleBackColor = True
        '
        'BtnItemClearA
        '
        Me.BtnItemClearA.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnItemClearA.Image = CType(resources.GetObject("BtnItemClearA.Image"), System.Drawing.Image)
        Me.BtnItemClearA.Location = New System.Drawing.Point(155, 90)
        Me.BtnItemClearA.Name = "BtnItemClearA"
        Me.BtnItemClearA.Size = New System.Drawing.Size(26, 26)
        Me.BtnItemClearA.TabIndex = 6
        Me.BtnItemClearA.TabStop = False
        Me.BtnItemClearA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnItemClearA.UseVisualStyleBackColor = True
        '
        'tbcatpriceA
        '
        Me.tbcatpriceA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbcatpriceA.Location = New System.Drawing.Point(20, 47)
        Me.tbcatpriceA.Name = "tbcatpriceA"
        Me.tbcatpriceA.Size = New System.Drawing.Size(134, 23)
        Me.tbcatpriceA.TabIndex = 1
        '
        'BtnPCSearchA
        '
        Me.BtnPCSearchA.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPCSearchA.Image = CType(resources.GetObject("BtnPCSearchA.Image"), System.Drawing.Image)
        Me.BtnPCSearchA.Location = New System.Drawing.Point(180, 46)
        Me.BtnPCSearchA.Name = "BtnPCSearchA"
        Me.BtnPCSearchA.Size = New System.Drawing.Size(26, 26)
        Me.BtnPCSearchA.TabIndex = 3
        Me.BtnPCSearchA.TabStop = False
        Me.BtnPCSearchA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnPCSearchA.UseVisualStyleBackColor = True
        '
        'BtnPCClearA
        '
        Me.BtnPCClearA.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPCClearA.Image = CType(resources.GetObject("BtnPCClearA.Image"), System.Drawing.Image)
        Me.BtnPCClearA.Location = New System.Drawing.Point(155, 46)
        Me.BtnPCClearA.Name = "BtnPCClearA"
        Me.BtnPCClearA.Size = New System.Drawing.Size(26, 26)
        Me.BtnPCClearA.TabIndex = 2
        Me.BtnPCClearA.TabStop = False
        Me.BtnPCClearA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnPCClearA.UseVisualStyleBackColor = True
        '
        'BtnRepA
        '
        Me.BtnRepA.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRepA.Image = My.Resources.Resources.script
        Me.BtnRepA.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnRepA.Location = New System.Drawing.Point(103, 122)
        Me.BtnRepA.Name = "BtnRepA"
        Me.BtnRepA.Size = New System.Drawing.Size(103, 27)
        Me.BtnRepA.TabIndex = 8
        Me.BtnRepA.Text = "Laporan"
        Me.BtnRepA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnRepA.UseVisualStyleBackColor = True
        '
        'tbitemA
        '
        Me.tbitemA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbitemA.Location = New System.Drawing.Point(20, 91)
        Me.tbitemA.Name = "tbitemA"
        Me.tbitemA.Size = New System.Drawing.Size(134, 23)
        Me.tbitemA.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 73)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 17)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Item"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(17, 30)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 17)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Kat. Harga"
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
        Me.CRV1.Size = New System.Drawing.Size(623, 377)
        Me.CRV1.TabIndex = 48
        Me.CRV1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        Me.CRV1.ViewTimeSelectionFormula = ""
        '
        'FReportHarga
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(862, 377)
        Me.Controls.Add(Me.CRV1)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FReportHarga"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Laporan - Harga"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbitemA As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbcustB As System.Windows.Forms.TextBox
    Friend WithEvents BtnRepA As System.Windows.Forms.Button
    Friend WithEvents BtnRepB As System.Windows.Forms.Button
    Friend WithEvents BtnPCSearchA As System.Windows.Forms.Button
    Friend WithEvents BtnPCClearA As System.Windows.Forms.Button
    Friend WithEvents tbcatpriceA As System.Windows.Forms.TextBox
    Friend WithEvents BtnSearchItemA As System.Windows.Forms.Button
    Friend WithEvents BtnItemClearA As System.Windows.Forms.Button
    Friend WithEvents BtnCustSearchB As System.Windows.Forms.Button
    Friend WithEvents BtnCustClearB As System.Windows.Forms.Button
    Friend WithEvents CRV1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
End Class
