Namespace My
    ' Gli eventi seguenti sono disponibili per MyApplication:
    ' Startup: generato all'avvio dell'applicazione, prima della creazione del form di avvio.
    Partial Friend Class MyApplication

        ' RenviFen starts this program with one argument, the first line of its SerialConn.txt.
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            If e.CommandLine.Count > 0 Then RigaDiComando = e.CommandLine(0)
        End Sub
    End Class
End Namespace
