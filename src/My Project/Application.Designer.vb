Namespace My

    ' The compiler's My template supplies Sub Main, which runs this application: Main is the form it
    ' creates and shows first.
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.LanroLio.Main
        End Sub
    End Class
End Namespace
