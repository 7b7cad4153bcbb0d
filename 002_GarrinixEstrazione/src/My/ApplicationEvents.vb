Namespace My

    ' Sono disponibili i seguenti eventi per MyApplication:
    ' UnhandledException: generato quando nell'applicazione si verifica un'eccezione non gestita.
    Partial Friend Class MyApplication

        ''' <summary>
        ''' As the Windows Forms default dialog does, an error escaping an event handler is shown and
        ''' the program goes on (Mono's application framework would otherwise end the program).
        ''' </summary>
        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            MsgBox(e.Exception.Message & If(e.Exception.InnerException Is Nothing, "", vbCrLf & e.Exception.InnerException.Message), MsgBoxStyle.Exclamation)
            e.ExitApplication = False
        End Sub
    End Class
End Namespace
