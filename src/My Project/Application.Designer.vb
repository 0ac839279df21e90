Namespace My

    Partial Friend Class MyApplication

        ' The main form is Form1's default instance, the same Form1 that Module1 writes to.
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.TL_TooL.Form1
        End Sub

        ' Mono draws no text in auto-sized labels with a border unless compatible text rendering is on.
        Protected Shared Shadows ReadOnly Property UseCompatibleTextRendering() As Boolean
            Get
                Return True
            End Get
        End Property
    End Class
End Namespace
