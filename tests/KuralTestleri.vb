' The rules the jobs rest on.
Public Class KuralTestleri

    <Fact>
    Sub Sure_yokken_Baslat_bir_sey_yapmaz()
        Calistir(Sub(f)
                     ' With zaman at 00:00:00, baslat neither starts Timer1 nor changes the three
                     ' buttons' states.
                     f.baslat.PerformClick()
                     Assert.False(f.Timer1.Enabled)
                     Assert.Equal({True, False, False}, {f.baslat.Enabled, f.duraklat.Enabled, f.durdur.Enabled})
                 End Sub)
    End Sub

    <Fact>
    Sub Sayarken_hazir_dugme_ve_Ayarla_sureyi_degistirmez()
        Calistir(Sub(f)
                     f.Button_30_sn.PerformClick()
                     f.baslat.PerformClick()
                     Tik(f)
                     f.Button_2_sa.PerformClick()
                     f.TextBox3.Text = "5"
                     f.ayarla_btn.PerformClick()
                     ' While counting, the preset buttons and ayarla_btn are ignored. The next
                     ' tick gives 29, so the countdown keeps its old 30 s duration.
                     Assert.Equal("00:00:30", f.zaman.Text)
                     Tik(f)
                     Assert.Equal("00:00:29", f.zaman.Text)
                 End Sub)
    End Sub

    <Fact>
    Sub Bos_ya_da_sayi_olmayan_kutu_sifir_sayilir()
        Calistir(Sub(f)
                     f.TextBox2.Text = ""
                     f.TextBox3.Text = "7"
                     f.ayarla_btn.PerformClick()
                     ' TextBox1 keeps its default "Sa", which is not a number, and TextBox2 is
                     ' empty. Both count as zero, giving 00:00:07.
                     Assert.Equal("Sa", f.TextBox1.Text)
                     Assert.Equal("00:00:07", f.zaman.Text)
                 End Sub)
    End Sub

    <Fact>
    Sub Kutular_rakam_disi_tusu_yutar()
        Calistir(Sub(f)
                     For Each kutu As TextBox In {f.TextBox1, f.TextBox2, f.TextBox3}
                         ' Tus returns Handled: a letter is swallowed, while a digit and Backspace
                         ' pass through to the box.
                         Assert.True(Tus(kutu, "a"c))
                         Assert.False(Tus(kutu, "5"c))
                         Assert.False(Tus(kutu, ChrW(Keys.Back)))
                     Next
                 End Sub)
    End Sub

    <Fact>
    Sub Enter_24_ustu_saati_60_ustu_dakika_ve_saniyeyi_siler()
        Calistir(Sub(f)
                     ' Enter is always handled. The limits are inclusive: 24 hours and 60 minutes
                     ' stay, while 25 and 61 are cleared to empty. Seconds are checked only above
                     ' the limit, with 61.
                     For Each durum In {Tuple.Create(f.TextBox1, "24", "24"), Tuple.Create(f.TextBox1, "25", ""),
                                        Tuple.Create(f.TextBox2, "60", "60"), Tuple.Create(f.TextBox2, "61", ""),
                                        Tuple.Create(f.TextBox3, "61", "")}
                         durum.Item1.Text = durum.Item2
                         Assert.True(Tus(durum.Item1, ChrW(Keys.Return)))
                         Assert.Equal(durum.Item3, durum.Item1.Text)
                     Next
                 End Sub)
    End Sub

    <Fact>
    Sub Sure_bitince_tam_ekran_secili_ise_acilir()
        Calistir(Sub(f)
                     f.TextBox3.Text = "1"
                     f.ayarla_btn.PerformClick()
                     f.tamEkranBitir.Checked = True
                     f.baslat.PerformClick()
                     Dim gorulen As String = Nothing
                     GosterilinceYap(Sub(t)
                                         gorulen = t.zaman.Text
                                         Olay(t, "OnKeyPress", New KeyPressEventArgs(ChrW(Keys.Escape)))
                                     End Sub)
                     ' One second set: the first tick is idle, the second reaches 00:00:00, and
                     ' the third ends the count. Because tamEkranBitir is checked, that third tick
                     ' opens the view already showing "Süre Bitti". Escape closes it so ShowDialog
                     ' returns inside the tick.
                     Tik(f, 3)
                     Assert.Equal("Süre Bitti", gorulen)
                     Assert.False(TamEkran.Visible)
                 End Sub)
    End Sub
End Class
