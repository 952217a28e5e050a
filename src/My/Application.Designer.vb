Namespace My

    ' The start: the compiler's My template supplies Main, which runs this application.
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.CSI.Form1
        End Sub
    End Class
End Namespace
