Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Microsoft_ISO_Downloader_1._0.Form1
        End Sub
    End Class
End Namespace
