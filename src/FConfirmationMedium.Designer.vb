<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FConfirmationMedium
    Inherits RallaBex.FConfirmation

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
        Me.SuspendLayout()
        '
        'lbconf
        '
        Me.lbconf.Size = New System.Drawing.Size(460, 170)
        '
        'BtnYes
        '
        Me.BtnYes.Location = New System.Drawing.Point(158, 214)
        '
        'BtnNo
        '
        Me.BtnNo.Location = New System.Drawing.Point(270, 214)
        '
        'FConfirmationMedium
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(532, 255)
        Me.Name = "FConfirmationMedium"
        Me.ResumeLayout(False)

    End Sub
End Class
