<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FChangePassword
    Inherits Telerik.WinControls.UI.RadForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FChangePassword))
        Me.tboldpwd = New System.Windows.Forms.TextBox()
        Me.tbnewpwd = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnlogin = New Telerik.WinControls.UI.RadButton()
        Me.BWUpdateLauncher = New System.ComponentModel.BackgroundWorker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbconfirmpwd = New System.Windows.Forms.TextBox()
        CType(Me.btnlogin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tboldpwd
        '
        Me.tboldpwd.Font = New System.Drawing.Font("Segoe UI Semibold", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tboldpwd.ForeColor = System.Drawing.Color.Maroon
        Me.tboldpwd.Location = New System.Drawing.Point(157, 38)
        Me.tboldpwd.MaxLength = 45
        Me.tboldpwd.Name = "tboldpwd"
        Me.tboldpwd.Size = New System.Drawing.Size(181, 26)
        Me.tboldpwd.TabIndex = 0
        '
        'tbnewpwd
        '
        Me.tbnewpwd.Font = New System.Drawing.Font("Segoe UI Semibold", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbnewpwd.ForeColor = System.Drawing.Color.Maroon
        Me.tbnewpwd.Location = New System.Drawing.Point(157, 72)
        Me.tbnewpwd.MaxLength = 45
        Me.tbnewpwd.Name = "tbnewpwd"
        Me.tbnewpwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbnewpwd.Size = New System.Drawing.Size(181, 26)
        Me.tbnewpwd.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(32, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 19)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Password Lama"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(32, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 19)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Password Baru"
        '
        'btnlogin
        '
        Me.btnlogin.Font = New System.Drawing.Font("Segoe UI Semibold", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnlogin.ForeColor = System.Drawing.Color.Black
        Me.btnlogin.Location = New System.Drawing.Point(190, 173)
        Me.btnlogin.Name = "btnlogin"
        Me.btnlogin.Size = New System.Drawing.Size(148, 30)
        Me.btnlogin.TabIndex = 4
        Me.btnlogin.Text = "Save"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(32, 107)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 38)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Konfirmasi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Password Baru"
        '
        'tbconfirmpwd
        '
        Me.tbconfirmpwd.Font = New System.Drawing.Font("Segoe UI Semibold", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbconfirmpwd.ForeColor = System.Drawing.Color.Maroon
        Me.tbconfirmpwd.Location = New System.Drawing.Point(157, 110)
        Me.tbconfirmpwd.MaxLength = 45
        Me.tbconfirmpwd.Name = "tbconfirmpwd"
        Me.tbconfirmpwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbconfirmpwd.Size = New System.Drawing.Size(181, 26)
        Me.tbconfirmpwd.TabIndex = 6
        '
        'FChangePassword
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ClientSize = New System.Drawing.Size(360, 227)
        Me.ControlBox = False
        Me.Controls.Add(Me.tbconfirmpwd)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnlogin)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbnewpwd)
        Me.Controls.Add(Me.tboldpwd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FChangePassword"
        Me.RootElement.ApplyShapeToControl = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FENSAREX Oxygen"
        CType(Me.btnlogin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tboldpwd As System.Windows.Forms.TextBox
    Friend WithEvents tbnewpwd As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnlogin As Telerik.WinControls.UI.RadButton
    Friend WithEvents BWUpdateLauncher As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbconfirmpwd As System.Windows.Forms.TextBox
End Class
