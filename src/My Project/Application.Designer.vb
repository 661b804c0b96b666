Namespace My
    Partial Friend Class MyApplication
        ' The main window is the default instance Form1, on which FreeEULA sets EULAaccepted.
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.AllThumbs.Form1
        End Sub
    End Class
End Namespace
