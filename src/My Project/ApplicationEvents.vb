Namespace My
    Partial Friend Class MyApplication
        ''' <summary>
        ''' An error that no screen catches shows its message and the program goes on, as the default error box of
        ''' the framework does; without a handler Mono's runtime closes the program.
        ''' </summary>
        Private Sub MyApplication_UnhandledException(sender As Object, e As ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            MsgBox(e.Exception.Message, MsgBoxStyle.Critical)
            e.ExitApplication = False
        End Sub
    End Class
End Namespace
