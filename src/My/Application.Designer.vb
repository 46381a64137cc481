Namespace My

    Partial Friend Class MyApplication

        ' The compiler's My template gives Sub Main; it asks this part for the main form.
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.FluxY.FluxY
        End Sub
    End Class
End Namespace
