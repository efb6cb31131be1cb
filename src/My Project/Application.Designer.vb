Namespace My
    ' The compiler's WindowsForms My template supplies Sub Main, which runs this application.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.FileSplitter.Main
        End Sub
    End Class
End Namespace
