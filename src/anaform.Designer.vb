<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class anaform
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(anaform))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.zaman = New System.Windows.Forms.Label
        Me.Button_30_sn = New System.Windows.Forms.Button
        Me.Button_1_dk = New System.Windows.Forms.Button
        Me.Button_3_dk = New System.Windows.Forms.Button
        Me.Button_5_dk = New System.Windows.Forms.Button
        Me.Button_10_dk = New System.Windows.Forms.Button
        Me.Button_15_dk = New System.Windows.Forms.Button
        Me.Button_20_dk = New System.Windows.Forms.Button
        Me.Button_25_dk = New System.Windows.Forms.Button
        Me.Button_30_dk = New System.Windows.Forms.Button
        Me.Button_40_dk = New System.Windows.Forms.Button
        Me.Button_1_sa = New System.Windows.Forms.Button
        Me.Button_2_sa = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.ayarla_btn = New System.Windows.Forms.Button
        Me.sesCheck = New System.Windows.Forms.CheckBox
        Me.seslerBox = New System.Windows.Forms.ComboBox
        Me.sesCal = New System.Windows.Forms.Button
        Me.tamekran_btn = New System.Windows.Forms.Button
        Me.baslat = New System.Windows.Forms.Button
        Me.durdur = New System.Windows.Forms.Button
        Me.duraklat = New System.Windows.Forms.Button
        Me.tamEkranBitir = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'zaman
        '
        Me.zaman.BackColor = System.Drawing.Color.White
        Me.zaman.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.zaman, "zaman")
        Me.zaman.ForeColor = System.Drawing.Color.Black
        Me.zaman.Name = "zaman"
        '
        'Button_30_sn
        '
        resources.ApplyResources(Me.Button_30_sn, "Button_30_sn")
        Me.Button_30_sn.Name = "Button_30_sn"
        Me.Button_30_sn.TabStop = False
        Me.Button_30_sn.UseVisualStyleBackColor = True
        '
        'Button_1_dk
        '
        resources.ApplyResources(Me.Button_1_dk, "Button_1_dk")
        Me.Button_1_dk.Name = "Button_1_dk"
        Me.Button_1_dk.TabStop = False
        Me.Button_1_dk.UseVisualStyleBackColor = True
        '
        'Button_3_dk
        '
        resources.ApplyResources(Me.Button_3_dk, "Button_3_dk")
        Me.Button_3_dk.Name = "Button_3_dk"
        Me.Button_3_dk.TabStop = False
        Me.Button_3_dk.UseVisualStyleBackColor = True
        '
        'Button_5_dk
        '
        resources.ApplyResources(Me.Button_5_dk, "Button_5_dk")
        Me.Button_5_dk.Name = "Button_5_dk"
        Me.Button_5_dk.TabStop = False
        Me.Button_5_dk.UseVisualStyleBackColor = True
        '
        'Button_10_dk
        '
        resources.ApplyResources(Me.Button_10_dk, "Button_10_dk")
        Me.Button_10_dk.Name = "Button_10_dk"
        Me.Button_10_dk.TabStop = False
        Me.Button_10_dk.UseVisualStyleBackColor = True
        '
        'Button_15_dk
        '
        resources.ApplyResources(Me.Button_15_dk, "Button_15_dk")
        Me.Button_15_dk.Name = "Button_15_dk"
        Me.Button_15_dk.TabStop = False
        Me.Button_15_dk.UseVisualStyleBackColor = True
        '
        'Button_20_dk
        '
        resources.ApplyResources(Me.Button_20_dk, "Button_20_dk")
        Me.Button_20_dk.Name = "Button_20_dk"
        Me.Button_20_dk.TabStop = False
        Me.Button_20_dk.UseVisualStyleBackColor = True
        '
        'Button_25_dk
        '
        resources.ApplyResources(Me.Button_25_dk, "Button_25_dk")
        Me.Button_25_dk.Name = "Button_25_dk"
        Me.Button_25_dk.TabStop = False
        Me.Button_25_dk.UseVisualStyleBackColor = True
        '
        'Button_30_dk
        '
        resources.ApplyResources(Me.Button_30_dk, "Button_30_dk")
        Me.Button_30_dk.Name = "Button_30_dk"
        Me.Button_30_dk.TabStop = False
        Me.Button_30_dk.UseVisualStyleBackColor = True
        '
        'Button_40_dk
        '
        resources.ApplyResources(Me.Button_40_dk, "Button_40_dk")
        Me.Button_40_dk.Name = "Button_40_dk"
        Me.Button_40_dk.TabStop = False
        Me.Button_40_dk.UseVisualStyleBackColor = True
        '
        'Button_1_sa
        '
        resources.ApplyResources(Me.Button_1_sa, "Button_1_sa")
        Me.Button_1_sa.Name = "Button_1_sa"
        Me.Button_1_sa.TabStop = False
        Me.Button_1_sa.UseVisualStyleBackColor = True
        '
        'Button_2_sa
        '
        resources.ApplyResources(Me.Button_2_sa, "Button_2_sa")
        Me.Button_2_sa.Name = "Button_2_sa"
        Me.Button_2_sa.TabStop = False
        Me.Button_2_sa.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.Name = "TextBox1"
        '
        'TextBox2
        '
        resources.ApplyResources(Me.TextBox2, "TextBox2")
        Me.TextBox2.Name = "TextBox2"
        '
        'TextBox3
        '
        resources.ApplyResources(Me.TextBox3, "TextBox3")
        Me.TextBox3.Name = "TextBox3"
        '
        'ayarla_btn
        '
        resources.ApplyResources(Me.ayarla_btn, "ayarla_btn")
        Me.ayarla_btn.Name = "ayarla_btn"
        Me.ayarla_btn.UseVisualStyleBackColor = True
        '
        'sesCheck
        '
        resources.ApplyResources(Me.sesCheck, "sesCheck")
        Me.sesCheck.Name = "sesCheck"
        Me.sesCheck.UseVisualStyleBackColor = True
        '
        'seslerBox
        '
        resources.ApplyResources(Me.seslerBox, "seslerBox")
        Me.seslerBox.FormattingEnabled = True
        Me.seslerBox.Items.AddRange(New Object() {resources.GetString("seslerBox.Items"), resources.GetString("seslerBox.Items1"), resources.GetString("seslerBox.Items2"), resources.GetString("seslerBox.Items3"), resources.GetString("seslerBox.Items4"), resources.GetString("seslerBox.Items5"), resources.GetString("seslerBox.Items6")})
        Me.seslerBox.Name = "seslerBox"
        '
        'sesCal
        '
        resources.ApplyResources(Me.sesCal, "sesCal")
        Me.sesCal.Name = "sesCal"
        Me.sesCal.UseVisualStyleBackColor = True
        '
        'tamekran_btn
        '
        resources.ApplyResources(Me.tamekran_btn, "tamekran_btn")
        Me.tamekran_btn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tamekran_btn.Image = My.Resources.Resources.play
        Me.tamekran_btn.Name = "tamekran_btn"
        Me.tamekran_btn.TabStop = False
        Me.tamekran_btn.UseVisualStyleBackColor = True
        '
        'baslat
        '
        resources.ApplyResources(Me.baslat, "baslat")
        Me.baslat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.baslat.Image = My.Resources.Resources.play
        Me.baslat.Name = "baslat"
        Me.baslat.TabStop = False
        Me.baslat.UseVisualStyleBackColor = True
        '
        'durdur
        '
        resources.ApplyResources(Me.durdur, "durdur")
        Me.durdur.ForeColor = System.Drawing.SystemColors.ControlText
        Me.durdur.Image = My.Resources.Resources.stopp
        Me.durdur.Name = "durdur"
        Me.durdur.TabStop = False
        Me.durdur.UseVisualStyleBackColor = True
        '
        'duraklat
        '
        resources.ApplyResources(Me.duraklat, "duraklat")
        Me.duraklat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.duraklat.Image = My.Resources.Resources.pause
        Me.duraklat.Name = "duraklat"
        Me.duraklat.TabStop = False
        Me.duraklat.UseVisualStyleBackColor = True
        '
        'tamEkranBitir
        '
        resources.ApplyResources(Me.tamEkranBitir, "tamEkranBitir")
        Me.tamEkranBitir.Name = "tamEkranBitir"
        Me.tamEkranBitir.Tag = ""
        Me.tamEkranBitir.UseVisualStyleBackColor = True
        '
        'anaform
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tamEkranBitir)
        Me.Controls.Add(Me.sesCal)
        Me.Controls.Add(Me.seslerBox)
        Me.Controls.Add(Me.sesCheck)
        Me.Controls.Add(Me.ayarla_btn)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button_2_sa)
        Me.Controls.Add(Me.Button_1_sa)
        Me.Controls.Add(Me.Button_15_dk)
        Me.Controls.Add(Me.Button_40_dk)
        Me.Controls.Add(Me.Button_10_dk)
        Me.Controls.Add(Me.Button_30_dk)
        Me.Controls.Add(Me.Button_5_dk)
        Me.Controls.Add(Me.Button_25_dk)
        Me.Controls.Add(Me.Button_3_dk)
        Me.Controls.Add(Me.Button_20_dk)
        Me.Controls.Add(Me.Button_1_dk)
        Me.Controls.Add(Me.Button_30_sn)
        Me.Controls.Add(Me.zaman)
        Me.Controls.Add(Me.tamekran_btn)
        Me.Controls.Add(Me.baslat)
        Me.Controls.Add(Me.durdur)
        Me.Controls.Add(Me.duraklat)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "anaform"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents duraklat As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents zaman As System.Windows.Forms.Label
    Friend WithEvents baslat As System.Windows.Forms.Button
    Friend WithEvents durdur As System.Windows.Forms.Button
    Friend WithEvents Button_30_sn As System.Windows.Forms.Button
    Friend WithEvents Button_1_dk As System.Windows.Forms.Button
    Friend WithEvents Button_3_dk As System.Windows.Forms.Button
    Friend WithEvents Button_5_dk As System.Windows.Forms.Button
    Friend WithEvents Button_10_dk As System.Windows.Forms.Button
    Friend WithEvents Button_15_dk As System.Windows.Forms.Button
    Friend WithEvents Button_20_dk As System.Windows.Forms.Button
    Friend WithEvents Button_25_dk As System.Windows.Forms.Button
    Friend WithEvents Button_30_dk As System.Windows.Forms.Button
    Friend WithEvents Button_40_dk As System.Windows.Forms.Button
    Friend WithEvents Button_1_sa As System.Windows.Forms.Button
    Friend WithEvents Button_2_sa As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents ayarla_btn As System.Windows.Forms.Button
    Friend WithEvents tamekran_btn As System.Windows.Forms.Button
    Friend WithEvents sesCheck As System.Windows.Forms.CheckBox
    Friend WithEvents seslerBox As System.Windows.Forms.ComboBox
    Friend WithEvents sesCal As System.Windows.Forms.Button
    Friend WithEvents tamEkranBitir As System.Windows.Forms.CheckBox

End Class
