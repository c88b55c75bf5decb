' Runs every test on one thread, as the program runs on its one UI thread: the default form
' instances of My.Forms, which anaform and tam_ekran use to reach each other, belong to the
' thread that makes them.
Module Ekran
    Private ReadOnly isler As New System.Collections.Concurrent.BlockingCollection(Of Action)

    Sub New()
        Dim isci As New Thread(Sub()
                                   For Each isBir As Action In isler.GetConsumingEnumerable()
                                       isBir()
                                   Next
                               End Sub)
        isci.IsBackground = True
        isci.SetApartmentState(ApartmentState.STA)
        isci.Start()
    End Sub

    ReadOnly Property TamEkran As Geri_Sayim.tam_ekran
        Get
            Return Geri_Sayim.My.MyProject.Forms.tam_ekran
        End Get
    End Property

    ' Shows a new default anaform, as the program starts it, and runs the test on it.
    Sub Calistir(test As Action(Of Geri_Sayim.anaform))
        Dim hata As Exception = Nothing
        Dim bitti As New ManualResetEventSlim
        isler.Add(Sub()
                      Try
                          Geri_Sayim.My.MyProject.Forms.tam_ekran = Nothing
                          Geri_Sayim.My.MyProject.Forms.anaform = Nothing
                          Dim f As Geri_Sayim.anaform = Geri_Sayim.My.MyProject.Forms.anaform
                          f.Show()
                          test(f)
                      Catch ex As Exception
                          hata = ex
                      Finally
                          bitti.Set()
                      End Try
                  End Sub)
        Assert.True(bitti.Wait(TimeSpan.FromSeconds(30)), "the UI thread hangs")
        If hata IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(hata).Throw()
    End Sub

    ' Raises an event that has no public trigger through its protected On... method.
    Sub Olay(nesne As Object, metot As String, e As EventArgs)
        nesne.GetType().GetMethod(metot, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(nesne, New Object() {e})
    End Sub

    Sub Tik(f As Geri_Sayim.anaform, Optional kez As Integer = 1)
        For i As Integer = 1 To kez
            Olay(f.Timer1, "OnTick", EventArgs.Empty)
        Next
    End Sub

    ' Presses a key in a box and tells whether the box swallowed it.
    Function Tus(kutu As TextBox, karakter As Char) As Boolean
        Dim e As New KeyPressEventArgs(karakter)
        Olay(kutu, "OnKeyPress", e)
        Return e.Handled
    End Function

    ' Runs ne once the full-screen view is next shown, from inside its ShowDialog; ne must close
    ' the view for ShowDialog to return, and records what it sees for the test to check after.
    Sub GosterilinceYap(ne As Action(Of Geri_Sayim.tam_ekran))
        Dim t As Geri_Sayim.tam_ekran = TamEkran
        Dim isleyici As EventHandler = Nothing
        isleyici = Sub()
                       If Not t.Visible Then Exit Sub
                       RemoveHandler t.VisibleChanged, isleyici
                       t.BeginInvoke(ne, t)
                   End Sub
        AddHandler t.VisibleChanged, isleyici
    End Sub
End Module
