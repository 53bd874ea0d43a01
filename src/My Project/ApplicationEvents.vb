Namespace My

    Partial Friend Class MyApplication

        ' The first command-line argument, where given, is the channel server's address.
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            If e.CommandLine.Count > 0 Then Form1.server = e.CommandLine(0)
        End Sub
    End Class

End Namespace
