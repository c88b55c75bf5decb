''' <summary>
''' Shows the zaman control in a full-screen view. On load, it scales zaman's font by how many whole
''' times zaman's width fits into the form's width, then centres zaman. Escape or a click on the
''' form clears anaform.tamEkran and closes the form. Clicking zaman starts or stops anaform.Timer1.
''' </summary>
Public Class tam_ekran

    Private Sub tam_ekran_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Keys.Escape is 27, so ChrW gives the Escape character that KeyPress reports.
        If e.KeyChar = ChrW(Keys.Escape) Then
            anaform.tamEkran = False
            Me.Close()
        End If
    End Sub

    Private Sub tam_ekran_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim fmWidth As Integer
        Dim fmHeight As Integer
        Dim txtWidth As Integer
        Dim txtHeight As Integer

        Dim fontWidth As Single
        Dim fontHeight As Single

        Dim txtLeft As Single
        Dim txtTop As Single

        Dim t_font As System.Drawing.Font

        fmWidth = Me.Width
        fmHeight = Me.Height

        txtWidth = zaman.Width
        txtHeight = zaman.Height

        ' For example, a 1920-wide form and a 200-wide zaman give 9.6, which floors to a factor of
        ' 9.
        fontWidth = Math.Floor(fmWidth / txtWidth)
        fontHeight = Math.Floor(fmHeight / txtHeight)

        t_font = New Drawing.Font(zaman.Font.FontFamily, zaman.Font.Size * fontWidth, zaman.Font.Style)

        zaman.Font = t_font

        ' zaman.Width and zaman.Height are read again after the font change, so the centring uses
        ' whatever size zaman has with the new font.
        txtLeft = Math.Floor((fmWidth - zaman.Width) / 2)
        txtTop = Math.Floor((fmHeight - zaman.Height) / 2)

        zaman.Left = txtLeft
        zaman.Top = txtTop

    End Sub

    Private Sub tam_ekran_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick
        anaform.tamEkran = False
        Me.Close()
    End Sub

    Private Sub zaman_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles zaman.Click
        ' The ticking flag is flipped together with Timer1, so the flag keeps matching whether the
        ' timer runs.
        If anaform.ticking = True Then
            anaform.ticking = False
            anaform.Timer1.Stop()
        Else
            anaform.ticking = True
            anaform.Timer1.Start()
        End If
    End Sub

End Class
