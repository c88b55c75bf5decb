' One test a job of the main window and the full-screen view.
Public Class IsTestleri

    <Fact>
    Sub Acilis_sifir_gosterir_ve_yalniz_baslat_acik()
        Calistir(Sub(f)
                     Assert.Equal("00:00:00", f.zaman.Text)
                     Assert.Equal({True, False, False}, {f.baslat.Enabled, f.duraklat.Enabled, f.durdur.Enabled})
                     Assert.Equal("Gong 1", f.seslerBox.SelectedItem)
                     ' The start hands this same default instance to My.Application as its main form.
                     Dim uygulama As Object = Geri_Sayim.My.MyProject.Application
                     Dim taban As Type = GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase)
                     ' OnCreateMainForm is protected, so it is called through reflection on the
                     ' base class. The call still dispatches to the program's own override.
                     ' Afterwards MainForm must be the very object f that Calistir created, not a
                     ' second anaform.
                     taban.GetMethod("OnCreateMainForm", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(uygulama, Nothing)
                     Assert.Same(f, taban.GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(uygulama))
                 End Sub)
    End Sub

    <Fact>
    Sub Hazir_dugme_sureyi_isminden_alir()
        Calistir(Sub(f)
                     ' Each preset button sets zaman directly, with no ayarla_btn press. A later
                     ' press replaces the duration rather than adding to it: 30 s followed by 15
                     ' min gives 00:15:00, not 00:15:30.
                     f.Button_30_sn.PerformClick()
                     Assert.Equal("00:00:30", f.zaman.Text)
                     f.Button_15_dk.PerformClick()
                     Assert.Equal("00:15:00", f.zaman.Text)
                     f.Button_2_sa.PerformClick()
                     Assert.Equal("02:00:00", f.zaman.Text)
                 End Sub)
    End Sub

    <Fact>
    Sub Sa_Dk_Sn_ve_Ayarla_sureyi_kurar()
        Calistir(Sub(f)
                     For Each kutu As TextBox In {f.TextBox1, f.TextBox2, f.TextBox3}
                         ' GotFocus is raised through its protected method. Each box must come up
                         ' empty, so its default text is gone before digits are typed into it.
                         Olay(kutu, "OnGotFocus", EventArgs.Empty)
                         Assert.Equal("", kutu.Text)
                     Next
                     f.TextBox1.Text = "1"
                     f.TextBox2.Text = "2"
                     f.TextBox3.Text = "5"
                     ' The three boxes are read as hours, minutes and seconds, and each part is
                     ' shown with two digits: 1, 2 and 5 become 01:02:05.
                     f.ayarla_btn.PerformClick()
                     Assert.Equal("01:02:05", f.zaman.Text)
                 End Sub)
    End Sub

    <Fact>
    Sub Baslat_her_tikte_geri_sayar_ve_on_saniyede_kirmizi()
        Calistir(Sub(f)
                     f.TextBox3.Text = "12"
                     f.ayarla_btn.PerformClick()
                     f.baslat.PerformClick()
                     Assert.True(f.Timer1.Enabled)
                     Assert.Equal({False, True, True}, {f.baslat.Enabled, f.duraklat.Enabled, f.durdur.Enabled})
                     ' Ticks are driven by hand through OnTick, so no real time passes. The first
                     ' tick after starting from a set duration takes nothing off: two ticks from
                     ' 12 give 00:00:11, not 00:00:10.
                     Tik(f, 2)
                     Assert.Equal("00:00:11", f.zaman.Text)
                     Assert.Equal(Color.Black, f.zaman.ForeColor)
                     Tik(f)
                     ' The colour changes at 10 seconds, not above: 11 is still black, and 10 is
                     ' red. The full-screen instance gets the same text and colour even though it
                     ' is not shown.
                     Assert.Equal("00:00:10", f.zaman.Text)
                     Assert.Equal("00:00:10", TamEkran.zaman.Text)
                     Assert.Equal(Color.Red, f.zaman.ForeColor)
                     Assert.Equal(Color.Red, TamEkran.zaman.ForeColor)
                 End Sub)
    End Sub

    <Fact>
    Sub Duraklat_kalani_tutar_durdur_tum_sureye_doner()
        Calistir(Sub(f)
                     f.Button_30_sn.PerformClick()
                     f.baslat.PerformClick()
                     ' Because the first tick is idle, three ticks from 30 give 28. After duraklat
                     ' and baslat, the next tick takes a second off at once (28 to 27), unlike the
                     ' first start.
                     Tik(f, 3)
                     f.duraklat.PerformClick()
                     Assert.False(f.Timer1.Enabled)
                     Assert.True(f.baslat.Enabled)
                     Assert.Equal("00:00:28", f.zaman.Text)
                     f.baslat.PerformClick()
                     Tik(f)
                     Assert.Equal("00:00:27", f.zaman.Text)
                     ' durdur goes back to the whole set duration, 30, not to the remaining 27.
                     f.durdur.PerformClick()
                     Assert.False(f.Timer1.Enabled)
                     Assert.Equal("00:00:30", f.zaman.Text)
                     ' Paused once 00:00:01 is shown, with nothing left to count, Start still resumes.
                     f.TextBox3.Text = "1"
                     f.ayarla_btn.PerformClick()
                     f.baslat.PerformClick()
                     Tik(f)
                     f.duraklat.PerformClick()
                     f.baslat.PerformClick()
                     Assert.True(f.Timer1.Enabled)
                 End Sub)
    End Sub

    <Fact>
    Sub Sure_bitince_Sure_Bitti_yazar_ve_Baslat_ayni_sureyi_yineler()
        Calistir(Sub(f)
                     f.TextBox3.Text = "2"
                     f.ayarla_btn.PerformClick()
                     f.baslat.PerformClick()
                     ' From 2 s, the ticks give unchanged, then 1, then 0. The end text appears
                     ' only on the fourth tick, so 00:00:00 stays on screen for one full tick.
                     Tik(f, 3)
                     Assert.Equal("00:00:00", f.zaman.Text)
                     Tik(f)
                     Assert.Equal("Süre Bitti", f.zaman.Text)
                     Assert.Equal("Süre Bitti", TamEkran.zaman.Text)
                     Assert.False(f.Timer1.Enabled)
                     Assert.Equal({True, False, False}, {f.baslat.Enabled, f.duraklat.Enabled, f.durdur.Enabled})
                     ' baslat after the end reruns the same 2 s without ayarla_btn. Its first tick
                     ' shows the full 00:00:02 again.
                     f.baslat.PerformClick()
                     Tik(f)
                     Assert.Equal("00:00:02", f.zaman.Text)
                 End Sub)
    End Sub

    <Fact>
    Sub Tam_ekran_zamani_gosterir_tiklayinca_duraklar_Esc_ve_yana_tik_kapatir()
        Calistir(Sub(f)
                     f.Button_30_sn.PerformClick()
                     f.baslat.PerformClick()
                     Tik(f)
                     Dim gorulen As String = Nothing
                     Dim ilkTik, ikinciTik As Boolean
                     ' This must be registered before tamekran_btn is pressed, because the
                     ' button's ShowDialog blocks until the queued action closes the view. What
                     ' the action sees is kept in locals and asserted afterwards.
                     GosterilinceYap(Sub(t)
                                         gorulen = t.zaman.Text
                                         Olay(t.zaman, "OnClick", EventArgs.Empty)
                                         ' The first click on the view's zaman pauses, so Timer1
                                         ' and ticking must both be off (Or). The second click
                                         ' resumes, so both must be on (And).
                                         ilkTik = f.Timer1.Enabled Or f.ticking
                                         Olay(t.zaman, "OnClick", EventArgs.Empty)
                                         ikinciTik = f.Timer1.Enabled And f.ticking
                                         Olay(t, "OnKeyPress", New KeyPressEventArgs(ChrW(Keys.Escape)))
                                     End Sub)
                     f.tamekran_btn.PerformClick()
                     ' The view opens showing the main form's current time, here still 00:00:30
                     ' after the idle first tick.
                     Assert.Equal("00:00:30", gorulen)
                     Assert.False(ilkTik)
                     Assert.True(ikinciTik)
                     Assert.False(TamEkran.Visible)
                     Assert.False(f.tamEkran)

                     ' A left click on the view itself, rather than on its zaman, also closes it
                     ' and clears tamEkran.
                     GosterilinceYap(Sub(t) Olay(t, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0)))
                     f.tamekran_btn.PerformClick()
                     Assert.False(TamEkran.Visible)
                     Assert.False(f.tamEkran)
                 End Sub)
    End Sub

    <Fact>
    Sub Ses_kutusu_listeyi_ve_Cal_i_acar_her_ses_bir_kaynak()
        Calistir(Sub(f)
                     Assert.False(f.seslerBox.Enabled)
                     f.sesCheck.Checked = True
                     Assert.True(f.seslerBox.Enabled)
                     Assert.True(f.sesCal.Enabled)
                     f.seslerBox.SelectedIndex = 4
                     ' Playing index 4 is only checked to raise no exception.
                     f.sesCal.PerformClick()
                     f.sesCheck.Checked = False
                     Assert.False(f.sesCal.Enabled)
                     Assert.Equal(7, f.seslerBox.Items.Count)
                     For Each ses As String In f.seslerBox.Items
                         ' Each item with spaces turned into underscores must name a stream
                         ' resource, e.g. "Gong 1" becomes Gong_1.
                         Assert.IsAssignableFrom(Of IO.Stream)(Geri_Sayim.My.Resources.ResourceManager.GetObject(ses.Replace(" ", "_")))
                     Next
                 End Sub)
    End Sub
End Class
