''' <summary>
''' A countdown timer form that keeps the remaining seconds in sure and the value to reset to in
''' ilksure, and mirrors every display change onto the zaman label of the tam_ekran form. A duration
''' is set either from the hour, minute and second text boxes or from preset buttons whose names
''' carry the amount and unit. The start, pause and stop buttons drive Timer1 and toggle each
''' other's Enabled state. Each tick shows the time and then decrements it. At expiry the form
''' resets, can open the full-screen form and can play a sound from the resources. The ticking flag
''' blocks changes to the duration while the timer runs.
''' </summary>
Public Class anaform
    Dim sure As Double = 0
    ''' <summary>
    ''' Starts at 0 and is set only together with sure, so stop and expiry can restore the last
    ''' chosen duration.
    ''' </summary>
    Dim ilksure As Double = sure
    Public ticking As Boolean = False
    ''' <summary>
    ''' Set when the full-screen form has been shown, so expiry does not open it again while this
    ''' stays True.
    ''' </summary>
    Public tamEkran As Boolean = False
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The display comes before the decrement, so 00:00:00 is shown before sure reaches -1. A
        ' 3-second run shows 3, 2, 1, 0 and ends on the fifth tick.
        If sure < 0 Then 'sure bitti ise
            Timer1.Stop()
            ticking = False
            tam_ekran.zaman.Text = "Süre Bitti"
            zaman.Text = "Süre Bitti"
            baslat.Enabled = True
            duraklat.Enabled = False
            durdur.Enabled = False
            sure = ilksure
            If tamEkran = False And tamEkranBitir.Checked Then
                tamEkran = True
                ' ShowDialog is modal, so the sound below only plays after the full-screen form is
                ' closed.
                tam_ekran.ShowDialog()
            End If
            If sesCheck.Checked Then
                ' The resource name is the selected list text with spaces turned into underscores.
                Dim caldirilacak As String = seslerBox.SelectedItem.Replace(" ", "_")
                My.Computer.Audio.Play(My.Resources.ResourceManager.GetObject(caldirilacak), AudioPlayMode.Background)
            End If
        Else
            zamanYaz()
            sure = sure - 1
        End If
    End Sub

    Private Sub anaform_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        baslat.Enabled = True
        duraklat.Enabled = False
        durdur.Enabled = False
        ' This needs seslerBox to hold at least one item.
        seslerBox.SelectedIndex = 0
        zaman.Text = String.Format("{0:d2}:{1:d2}:{2:d2}", 0, 0, 0)
    End Sub

    Private Sub baslat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles baslat.Click
        ' An ilksure of 0 means no duration has been set, so the start is ignored.
        If ilksure = 0 Then
            Exit Sub
        End If
        ticking = True
        Timer1.Start()
        baslat.Enabled = False
        duraklat.Enabled = True
        durdur.Enabled = True
    End Sub

    Private Sub duraklat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles duraklat.Click
        ' Pausing keeps sure, so the next start continues from where it stopped.
        Timer1.Stop()
        ticking = False
        baslat.Enabled = True
        duraklat.Enabled = False
        durdur.Enabled = False
    End Sub

    Private Sub durdur_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles durdur.Click
        Timer1.Stop()
        ticking = False
        baslat.Enabled = True
        duraklat.Enabled = False
        durdur.Enabled = False
        ' Stop differs from pause by restoring the chosen duration and redrawing it.
        sure = ilksure
        zamanYaz()
    End Sub


    Private Sub zamanYaz()
        Dim saat, dakika, saniye As Integer
        ' Floor before the implicit Integer conversion keeps the value from rounding up. For
        ' example, 3725 gives 1 hour, floor(125/60)=2 minutes and 3725 Mod 60=5 seconds, shown as
        ' 01:02:05.
        saat = Math.Floor(sure / 3600)
        dakika = Math.Floor((sure - saat * 60 * 60) / 60)
        saniye = sure Mod 60
        ' The last ten seconds and the zero display are drawn in red.
        If sure < 11 Then
            zaman.ForeColor = Color.Red
            tam_ekran.zaman.ForeColor = Color.Red
        Else
            tam_ekran.zaman.ForeColor = Color.Black
            zaman.ForeColor = Color.Black
        End If
        tam_ekran.zaman.Text = String.Format("{0:d2}:{1:d2}:{2:d2}", saat, dakika, saniye)
        zaman.Text = String.Format("{0:d2}:{1:d2}:{2:d2}", saat, dakika, saniye)
    End Sub

    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus, TextBox2.GotFocus, TextBox3.GotFocus
        Dim gelenTextBox As TextBox = DirectCast(sender, TextBox)
        ' Clears the placeholder labels so the user can type straight in.
        If gelenTextBox.Text = "Sa" Or gelenTextBox.Text = "Dk" Or gelenTextBox.Text = "Sn" Then
            gelenTextBox.Text = ""
        End If
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        Dim gelenTextBox As TextBox = DirectCast(sender, TextBox)
        ' Only digits and control keys get through. Enter is swallowed after clearing an hour
        ' value above 24.
        If Not IsNumeric(e.KeyChar) Then
            If Char.IsControl(e.KeyChar) Then
                'Return tuşuna basınca, veri 0-24 arasımı diye kontrol eder.
                If e.KeyChar = ChrW(Keys.Return) Then
                    If Val(gelenTextBox.Text) > 24 Then
                        gelenTextBox.Text = "" 'ERROR//
                    Else

                    End If
                    e.Handled = True
                End If
                Exit Sub
            End If
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Shared by the minute and second boxes, with a limit of 60 applied on Enter.
    ''' </summary>
    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress, TextBox3.KeyPress
        Dim gelenTextBox As TextBox = DirectCast(sender, TextBox)
        If Not IsNumeric(e.KeyChar) Then
            If Char.IsControl(e.KeyChar) Then
                'Return tuşuna basınca, veri 0-60 arasımı diye kontrol eder.
                If e.KeyChar = ChrW(Keys.Return) Then
                    If Val(gelenTextBox.Text) > 60 Then
                        gelenTextBox.Text = "" 'ERROR//
                    Else

                    End If
                    e.Handled = True
                End If
                Exit Sub
            End If
            e.Handled = True
        End If
    End Sub

    Private Sub ayarla_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ayarla_btn.Click
        If ticking = True Then Exit Sub
        Dim t1, t2, t3 As Double
        t1 = 0 : t2 = 0 : t3 = 0
        ' A box that is empty or still shows its placeholder counts as 0. For example, 1, 30 and
        ' "Sn" give 3600+1800+0=5400, shown as 01:30:00.
        If IsNumeric(TextBox1.Text) Then
            t1 = Val(TextBox1.Text)
        End If
        If IsNumeric(TextBox2.Text) Then
            t2 = Val(TextBox2.Text)
        End If
        If IsNumeric(TextBox3.Text) Then
            t3 = Val(TextBox3.Text)
        End If
        sure = (t1 * 60 * 60) + (t2 * 60) + t3
        ilksure = sure
        zamanYaz()
    End Sub

    Private Sub sureAyarla(ByVal saat As Integer, ByVal dakika As Integer, ByVal saniye As Integer)
        sure = (saat * 60 * 60) + (dakika * 60) + saniye
        ilksure = sure
        zamanYaz()
    End Sub

    Private Sub hazirSure_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_30_sn.Click, Button_5_dk.Click, Button_40_dk.Click, Button_1_dk.Click, Button_3_dk.Click, Button_10_dk.Click, Button_15_dk.Click, Button_20_dk.Click, Button_25_dk.Click, Button_30_dk.Click, Button_2_sa.Click, Button_1_sa.Click
        If ticking = True Then Exit Sub
        Dim dugme As Button = DirectCast(sender, Button)
        Dim dugmeIsmi As String = dugme.Name
        ' A name such as Button_5_dk splits into Button, 5 and dk. Element 1 is converted
        ' implicitly to the amount and element 2 picks the unit, so renaming a button changes its
        ' preset.
        Dim isimArray() As String = dugmeIsmi.Split("_"c)
        If isimArray(2) = "sn" Then
            sureAyarla(0, 0, isimArray(1))
        End If
        If isimArray(2) = "dk" Then
            sureAyarla(0, isimArray(1), 0)
        End If
        If isimArray(2) = "sa" Then
            sureAyarla(isimArray(1), 0, 0)
        End If
    End Sub

    Private Sub tamekran_btn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tamekran_btn.Click
        tamEkran = True
        ' Opened modally, and it also sets the flag that stops the automatic display at expiry.
        tam_ekran.ShowDialog()
    End Sub

    Private Sub sesCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sesCheck.CheckedChanged
        ' The sound list and the preview button are usable only while sound is turned on.
        If sesCheck.Checked Then
            seslerBox.Enabled = True
            sesCal.Enabled = True
        Else
            seslerBox.Enabled = False
            sesCal.Enabled = False
        End If
    End Sub

    Private Sub sesCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sesCal.Click
        ' Plays the same resource that expiry would play, as a preview.
        Dim caldirilacak As String = seslerBox.SelectedItem.Replace(" ", "_")
        My.Computer.Audio.Play(My.Resources.ResourceManager.GetObject(caldirilacak), AudioPlayMode.Background)
    End Sub
End Class
