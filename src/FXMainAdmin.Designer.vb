<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FXMainAdmin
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
        Me.PVMain = New Telerik.WinControls.UI.RadPageView()
        Me.PBottom = New System.Windows.Forms.Panel()
        Me.PBKoneksi = New System.Windows.Forms.PictureBox()
        Me.lbkoneksi = New System.Windows.Forms.Label()
        Me.PBServer = New System.Windows.Forms.PictureBox()
        Me.lbserver = New System.Windows.Forms.Label()
        Me.RWB1 = New Telerik.WinControls.UI.RadWaitingBar()
        Me.WaitingBarIndicatorElement1 = New Telerik.WinControls.UI.WaitingBarIndicatorElement()
        Me.WaitingBarIndicatorElement2 = New Telerik.WinControls.UI.WaitingBarIndicatorElement()
        Me.RTV1 = New Telerik.WinControls.UI.RadTreeView()
        Me.RadTitleBar1 = New Telerik.WinControls.UI.RadTitleBar()
        Me.BW1 = New System.ComponentModel.BackgroundWorker()
        CType(Me.PVMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PBottom.SuspendLayout()
        CType(Me.PBKoneksi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBServer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PVMain
        '
        Me.PVMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PVMain.Location = New System.Drawing.Point(200, 30)
        Me.PVMain.Name = "PVMain"
        Me.PVMain.Size = New System.Drawing.Size(824, 512)
        Me.PVMain.TabIndex = 0
        '
        'PBottom
        '
        Me.PBottom.BackColor = System.Drawing.Color.LightSkyBlue
        Me.PBottom.Controls.Add(Me.RWB1)
        Me.PBottom.Controls.Add(Me.lbserver)
        Me.PBottom.Controls.Add(Me.PBServer)
        Me.PBottom.Controls.Add(Me.lbkoneksi)
        Me.PBottom.Controls.Add(Me.PBKoneksi)
        Me.PBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PBottom.Location = New System.Drawing.Point(0, 542)
        Me.PBottom.Name = "PBottom"
        Me.PBottom.Size = New System.Drawing.Size(1024, 26)
        Me.PBottom.TabIndex = 1
        '
        'PBKoneksi
        '
        Me.PBKoneksi.Dock = System.Windows.Forms.DockStyle.Left
        Me.PBKoneksi.Image = Global.RallaBex.My.Resources.Resources.round_ok
        Me.PBKoneksi.Name = "PBKoneksi"
        Me.PBKoneksi.Size = New System.Drawing.Size(26, 26)
        Me.PBKoneksi.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PBKoneksi.TabStop = False
        '
        'lbkoneksi
        '
        Me.lbkoneksi.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbkoneksi.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbkoneksi.Name = "lbkoneksi"
        Me.lbkoneksi.Size = New System.Drawing.Size(140, 26)
        Me.lbkoneksi.Text = "-"
        Me.lbkoneksi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PBServer
        '
        Me.PBServer.Dock = System.Windows.Forms.DockStyle.Left
        Me.PBServer.Image = Global.RallaBex.My.Resources.Resources.round_ok
        Me.PBServer.Name = "PBServer"
        Me.PBServer.Size = New System.Drawing.Size(26, 26)
        Me.PBServer.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PBServer.TabStop = False
        '
        'lbserver
        '
        Me.lbserver.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbserver.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbserver.Name = "lbserver"
        Me.lbserver.Size = New System.Drawing.Size(140, 26)
        Me.lbserver.Text = "-"
        Me.lbserver.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RWB1
        '
        Me.RWB1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RWB1.Name = "RWB1"
        Me.RWB1.Size = New System.Drawing.Size(150, 26)
        Me.RWB1.WaitingIndicators.Add(Me.WaitingBarIndicatorElement1)
        Me.RWB1.WaitingIndicators.Add(Me.WaitingBarIndicatorElement2)
        '
        'WaitingBarIndicatorElement1
        '
        Me.WaitingBarIndicatorElement1.Name = "WaitingBarIndicatorElement1"
        '
        'WaitingBarIndicatorElement2
        '
        Me.WaitingBarIndicatorElement2.Name = "WaitingBarIndicatorElement2"
        '
        'RTV1
        '
        Me.RTV1.Dock = System.Windows.Forms.DockStyle.Left
        Me.RTV1.Location = New System.Drawing.Point(0, 30)
        Me.RTV1.Name = "RTV1"
        Me.RTV1.Size = New System.Drawing.Size(200, 512)
        Me.RTV1.TabIndex = 2
        '
        'RadTitleBar1
        '
        Me.RadTitleBar1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.RadTitleBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RadTitleBar1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.RadTitleBar1.Name = "RadTitleBar1"
        Me.RadTitleBar1.Size = New System.Drawing.Size(1024, 30)
        Me.RadTitleBar1.Text = "FENSAREX Oxygen - ADMIN"
        Me.RadTitleBar1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FXMainAdmin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 568)
        Me.Controls.Add(Me.PVMain)
        Me.Controls.Add(Me.RTV1)
        Me.Controls.Add(Me.RadTitleBar1)
        Me.Controls.Add(Me.PBottom)
        Me.Name = "FXMainAdmin"
        Me.Text = "FENSAREX Oxygen - ADMIN"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PVMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PBottom.ResumeLayout(False)
        CType(Me.PBKoneksi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBServer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PVMain As Telerik.WinControls.UI.RadPageView
    Friend WithEvents PBottom As System.Windows.Forms.Panel
    Friend WithEvents RTV1 As Telerik.WinControls.UI.RadTreeView
    Friend WithEvents RadTitleBar1 As Telerik.WinControls.UI.RadTitleBar
    Friend WithEvents BW1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents lbkoneksi As System.Windows.Forms.Label
    Friend WithEvents PBKoneksi As System.Windows.Forms.PictureBox
    Friend WithEvents lbserver As System.Windows.Forms.Label
    Friend WithEvents PBServer As System.Windows.Forms.PictureBox
    Friend WithEvents RWB1 As Telerik.WinControls.UI.RadWaitingBar
    Friend WithEvents WaitingBarIndicatorElement1 As Telerik.WinControls.UI.WaitingBarIndicatorElement
    Friend WithEvents WaitingBarIndicatorElement2 As Telerik.WinControls.UI.WaitingBarIndicatorElement
End Class
