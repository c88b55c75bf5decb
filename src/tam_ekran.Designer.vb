<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tam_ekran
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
        Me.zaman = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'zaman
        '
        Me.zaman.AutoSize = True
        Me.zaman.BackColor = System.Drawing.Color.White
        Me.zaman.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.zaman.Font = New System.Drawing.Font("Microsoft Sans Serif", 50.0!)
        Me.zaman.ForeColor = System.Drawing.Color.Black
        Me.zaman.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.zaman.Location = New System.Drawing.Point(50, 109)
        Me.zaman.Name = "zaman"
        Me.zaman.Size = New System.Drawing.Size(295, 78)
        Me.zaman.TabIndex = 1
        Me.zaman.Text = "00:00:00"
        Me.zaman.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tam_ekran
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 300)
        Me.ControlBox = False
        Me.Controls.Add(Me.zaman)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "tam_ekran"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "tam_ekran"
        Me.TopMost = True
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents zaman As System.Windows.Forms.Label
End Class
