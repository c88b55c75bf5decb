Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Geri_Sayim.anaform
        End Sub

        ' Under Mono a Label with BorderStyle FixedSingle, such as the clock, paints its text only
        ' with compatible text rendering, which the generated Main reads from here.
        Protected Shared Shadows ReadOnly Property UseCompatibleTextRendering() As Boolean
            Get
                Return True
            End Get
        End Property
    End Class
End Namespace
