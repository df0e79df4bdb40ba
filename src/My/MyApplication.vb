Namespace My

    ' The application's start: the main window is the DynoMonitor default instance, which the
    ' other forms read through DynoMonitor.Xgraf and the like.
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.DynoMonitor.DynoMonitor
        End Sub

    End Class

End Namespace
