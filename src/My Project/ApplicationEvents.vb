Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' Under Mono, the WCF client's synchronous call waits for a completion that is posted to the
            ' window's synchronization context, which that very call blocks: the program installs none.
            WindowsFormsSynchronizationContext.AutoInstall = False
        End Sub
    End Class
End Namespace
