Namespace My

    Partial Friend Class MyApplication

        ' The right-click script starts "BlogQuoter.exe quot" for the quoter window; with no
        ' argument the Setup window opens.
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            If Me.CommandLineArgs.Contains("quot") Then
                Me.MainForm = Global.BlogQuoter.quoter
            Else
                Me.MainForm = Global.BlogQuoter.Form1
            End If
        End Sub
    End Class

End Namespace
