Namespace My

    Partial Friend Class MyApplication

        ' firstStart marks that this run has shown the stopwatch already, so that a later show of it
        ' stays in stopwatch mode; it is saved with the other settings, so each run begins without it.
        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            My.Settings.firstStart = False
        End Sub
    End Class
End Namespace
